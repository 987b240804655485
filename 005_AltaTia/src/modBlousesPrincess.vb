''' <summary>
''' Draws the four princess-seam blouse variants. All points are module-level fields shared by the
''' front and back routines, so each routine recomputes them and overwrites what the previous call
''' left. The waistline is Y = 0. Layers 100/102 hold the front and side-front pieces, and layers
''' 104/105 hold the back and side-back pieces.
''' </summary>
Module modBlousesPrincess
    Private Cb As Double
    Private FWDart As Double
    Private BWDart As Double
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private NeckPt As Point2d
    Private BNeckPt As Point2d
    Private ShoulderPt As Point2d
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private FUDartPoint As Point2d
    Private FLDartPoint As Point2d
    Private BUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private Distance As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d

    Private Depth As Double
    Private FChest As Double
    Private BChest As Double
    Private FWaist As Double
    Private BWaist As Double
    Private FHip As Double
    Private BHip As Double
    Private FArmDepth As Point2d
    Private BArmDepth As Point2d
    Private ArmscyeTop As Point2d
    Private UArmMid As Point2d
    Private LArmMid As Point2d
    Private HemAllowance As Double
    Private ShoulderRight As Point2d

    Private P0, P1, P2 As Point2d

    Private P3, P4, P5 As Point2d
    Private LegLength As Double
    Private dAngle As Double

    ''' <summary>
    ''' Princess seam running from the shoulder. The main front goes on layer 100 and the side front
    ''' on layer 102. The shoulder length it stores in gdFShLth is later read by the back routines.
    ''' </summary>
    Friend Sub BlouseShoulderPrincessFront()
        Try

            'Get the skirt fin length and derive all necessary garment specific settings.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            'get the waist dart width
            FWDart = GetFrontDartWidth(FWaist, FHip)

            'Calculations
            Depth = udtMeas.Cb * 0.44

            'FRONT ARMSCYE/SEAMLINE DEPTH POINT
            FArmDepth.X = -FChest
            ' Depth is 44% of Cb, for example Cb 16 gives 7.04. With Cf 15 and Armdrop 1 the arm
            ' depth point sits at Y 6.96.
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            'Set up the Left Dart.
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            ' The dart legs sit symmetrically about the dart point on the waistline, for example
            ' FWDart 1.5 puts them 0.75 either side.
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            'FRONT NECKLINE
            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            'FRONT SHOULDER
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'get the neck point
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Shoulder drop on the front if shoulder slope occurs.
            If udtSetting.ShoulderLength > 0 Then
                ' The shoulder is raised 0.25 only when a shoulder length is set, and this happens
                ' before the point is relocated.
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            'Shoulder point locate
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' The back routines read this value, so the back shoulder comes out the same length as
            ' the front.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'Get the shoulder seamline length.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            'Become the 50% of this length
            LegLength = LegLength / 2.0# + udtSetting.ShoulderDartPos
            'Locate a point To act As a guide To the dart.
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            'Add the line between the neck and thr new shoulder point.
            AddLineBP(NeckPt, ShoulderRight)
            ' This is the middle point of the three-point arc, 0.25 off the dart point. Both
            ' pieces use the same arc, so both seam lines match.
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25
            'Add the arc to the underarm dart.
            AddArcBP(ShoulderRight, dpP1, FUDartPoint)
            'Add a line to the right waistline dart side.
            AddLineBP(FUDartPoint, WaistRightDart)
            ' Both DrawStyleText and DrawText read gsPieceName, so it must be set before each
            ' call.
            dpP0.X = -2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            'Draw piece name.
            DrawStyleText(dpP0, 100)

            'NOW LAY DOWN THE SEAMLINE WHICH WILL BE THE NEW STITCHING LINE
            'Changes to accomodate the new Cameo Vision drawing engine.
            gActiveCAD.SetLayer(-1, 102)
            ' From here on, lines belong to the side front piece. The dart's left leg goes here
            ' and the right leg went on the main piece.
            gActiveCAD.SetColor(-1, colUSFront)

            ' The shoulder is split at ShoulderRight. The neck-side part belongs to the main piece
            ' and the armhole-side part to the side piece. For example, a 5 shoulder with
            ' ShoulderDartPos 0.5 splits 3 from the neck.
            AddLineBP(ShoulderRight, ShoulderPt)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25
            'Add the arc to the underarm dart.
            AddArcBP(ShoulderRight, dpP1, FUDartPoint)
            'Add a line to the left waistline dart side.
            AddLineBP(FUDartPoint, WaistLeftDart)

            'FLATTERER SEAM ARMHOLE CURVE
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' The armhole's turning point is halfway between shoulder and arm depth heights,
            ' shifted by FChestLevel. For example, shoulder Y 14 and arm depth Y 7 give 10.5 plus
            ' the level.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeTop)


            ' The grainline is placed from FSideWaist before the wedding-dress case below can move
            ' that point.
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = FrontFinLength + 4
            dpP1.X = FSideWaist.X + 2
            dpP1.Y = FArmDepth.Y
            DrawGrainline(dpP0, dpP1)

            'SIDE SEAM -  HIP/FINISHED LENGTH (for wedding dresses)
            If (udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2) Then
                ' Here the side waist collapses onto the arm depth point. No side seam is drawn,
                ' the recorded side seam length becomes 0, and the skirt is built from the arm
                ' depth point.
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                'Otherwise add the line.
                AddLineBP(FArmDepth, FSideWaist)
            End If
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'if there are waist darts selected then draw them in fully
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            'Add the front waist skirt
            If giGarmentType <> 5 Then DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            'call the procedure for drawing the seam allowance - SHEATH DRESS
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            ' Allowances are added to each layer separately while both pieces still share
            ' coordinates. Separation follows after.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            'Draw piece name - draw this on the softline layer as it now pertains to the new piece
            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FArmDepth.Y - 1
            ' The name is drawn on layer 102 so it moves with the side front when that layer is
            ' separated.
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            'Separate the pieces to avoid overlap and confusion for the user.
            Call GetSeparatePiecesFrontOffset(dpP0)
            ' Only layer 102 is moved. The main front stays in place.
            SeparatePieces(102, dpP0)
        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back of the shoulder princess. The back is mirrored, so the dart's left leg is on the main
    ''' back (104) and the right leg on the side back (105). Unlike the front, there is no error
    ''' handler here.
    ''' </summary>
    Friend Sub BlouseShoulderPrincessBack()

        'Get the skirt fin length and derive all necessary garment specific settings.
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        'Get the back dart point X variable.
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Get the back side waist point variable using the relationship between back chest and waist values.
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        'Get the back dart width.
        BWDart = GetBackDartWidth(BWaist, BHip)

        'Calculations
        Depth = udtMeas.Cb * 0.44

        'BACK ARMSCYE/SEAMLINE DEPTH POINT
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The back is measured from the far side of the body width. For example, gdBodyWidth 20
        ' and BChest 9 give X −11.
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        'BACK NECKLINE
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'Set up the left dart point - this is the true dart point.
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        'Set up the right dart point.
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0
        'BACK SHOULDER
        BNeckPt.X = gdpBNeckPt.X 'possible error - gives same X as front neck point.
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'Shoulder slope
        If udtSetting.ShoulderLength > 0 Then
            ShoulderPt.Y = ShoulderPt.Y + 0.25
        End If

        'shoulder point
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        'Get the shoulder seamline length.
        LegLength = LINELENGTH(BNeckPt, ShoulderPt)

        'Become the 50% of this length

        LegLength = LegLength / 2.0# + udtSetting.ShoulderDartPos

        'Locate a point To act As a guide To the dart.
        Locate(BNeckPt, ShoulderPt, LegLength, ShoulderRight)
        'Add the line between the neck and thr new shoulder point.
        AddLineBP(BNeckPt, ShoulderRight)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        'Add the arc to the underarm dart.
        AddArcBP(ShoulderRight, dpP1, BUDartPoint)
        'Add a line to the left waistline dart side.Changes made for Cameo Vision 7 layering structure.
        AddLineBP(BUDartPoint, WaistLeftDart)

        'Need to create the shoulder seamline on the back now.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        ' This is the armhole-side shoulder segment for the side back piece.
        AddLineBP(ShoulderRight, ShoulderPt)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        'Add the arc to the underarm dart.
        AddArcBP(ShoulderRight, dpP1, BUDartPoint)
        'Add a line to the right waistline dart side.
        AddLineBP(BUDartPoint, WaistRightDart)

        'FLATTERER SEAM ARMHOLE CURVE
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        ' The back offsets are mirrored from the front: the mid point goes inward 0.125 and
        ' ArmscyeTop moves by adding BChestWidth instead of subtracting.
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop)

        'Decided to hard-code this grainlin due to Cameo Vision issues.
        dpP0.X = BSideWaist.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BSideWaist.X - 2
        dpP1.Y = BackFinLength + 4
        DrawGrainline(dpP0, dpP1)


        'SIDE SEAM -
        'Improved as on the front above - in both code and interface
        If (udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2) Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            'Otherwise add the line.
            AddLineBP(BArmDepth, BSideWaist)
        End If

        'if there are waist darts selected then draw them in fully
        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        'Add the back waist skirt
        If giGarmentType <> 5 Then DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        'Add the piece name on the hardline
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        'Draw piece name on softline layer as this is where it will go when sent to destination CAD.
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        'call the procedure for drawing the seam allowance - SHEATH DRESS
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        'Now separate the pieces.
        Call GetSeparatePiecesBackOffset(dpP0)

        ' The side back moves first. Its offset is kept in gdSideBackXOffset so later drop lines
        ' can be placed on it.
        SeparatePieces(105, dpP0)

        'save the offset so that when drop lines are added we draw them in the correct place (half corsage princess or wrap).
        gdSideBackXOffset = dpP0.X
        ' The main back then moves 3 less in X and not at all in Y. For example, an offset of 20
        ' moves it 17.
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0

        SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Princess seam running from the armhole. The whole shoulder stays on the main front, and the
    ''' armhole is split at ArmscyeTop. The upper arc goes on the main front and the lower arc on
    ''' the side front.
    ''' </summary>
    Friend Sub BlouseArmscyePrincessFront()
        Try
            'Get the skirt fin length and derive all necessary garment specific settings.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            'get the waist dart width
            FWDart = GetFrontDartWidth(FWaist, FHip)

            'Calculations
            Depth = udtMeas.Cb * 0.44

            'FRONT ARMSCYE/SEAMLINE DEPTH POINT
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            'Set up the Left Dart.
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0

            'FRONT NECKLINE
            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            'FRONT SHOULDER
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'get the neck point
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Shoulder drop on the front if shoulder slope occurs.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            'Shoulder point locate
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'Add the line between the two points.
            AddLineBP(NeckPt, ShoulderPt)

            'FLATTERER SEAM ARMHOLE CURVE
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            'Draw the upper portion of the armhole - UNDER RELEASE REVISION (Feb 2017).
            AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            ' The upper arc length is kept so the full armhole length can be summed after the
            ' lower arc is drawn.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
            ' This marks where the two armhole arcs meet, which is the matching point between the
            ' two pieces. The front uses a filled rectangle and the back a filled circle.
            FilledRectangleMarking(ArmscyeTop)

            'Add the arc to the underarm dart.
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25

            ' Both piece outlines leave the armhole at ArmscyeTop through the same arc, so the two
            ' seam lines match.
            AddArcBP(ArmscyeTop, dpP1, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            'Add the piece name and style name.Changes made for Cameo Vision 7 layering structure.

            dpP0.X = -2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            'Draw piece name.
            DrawStyleText(dpP0, 100)

            'NOW LAY DOWN THE SEAMLINE WHICH WILL BE THE NEW STITCHING LINE
            'Changes to accomodate the new Cameo Vision drawing engine.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25

            'Add the arc to the underarm dart.
            AddArcBP(ArmscyeTop, dpP1, FUDartPoint)
            'Add a line to the left waistline dart side.
            AddLineBP(FUDartPoint, WaistLeftDart)
            'Draw the lower portion of the armhole - UNDER RELEASE REVISION (Feb 2017)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            ' The total armhole length is the upper arc from the main front plus the lower arc
            ' from the side front.
            gdFArmLength = gdFArmTop + gdFArmBot

            'Now lets add a filled marking point to mark the end of the curve.
            FilledRectangleMarking(ArmscyeTop)



            'Add the grainlin for this pattern piece.
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = FrontFinLength + 4
            dpP1.X = FSideWaist.X + 2
            dpP1.Y = FArmDepth.Y
            DrawGrainline(dpP0, dpP1)

            'SIDE SEAM -  HIP/FINISHED LENGTH (for wedding dresses)
            If (udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2) Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                'Otherwise draw the line in the normal manner.
                AddLineBP(FArmDepth, FSideWaist)
            End If

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'if there are waist darts selected then draw them in fully
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            'Add the front waist skirt
            If giGarmentType <> 5 Then DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            'call the procedure for drawing the seam allowance
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            'Draw piece name - draw this on the softline layer as it now pertains to the new piece
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            'Also separate the pieces so as to maximise layout efficiency and avoid overlap.
            Call GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)
        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back of the armhole princess. The upper armhole arc goes on layer 104 and the lower arc on
    ''' layer 105. gdFShLth from the front routine sets the shoulder length.
    ''' </summary>
    Friend Sub BlouseArmscyePrincessBack()

        'Get the skirt fin length and derive all necessary garment specific settings.
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        'Get the back dart point X variable.
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        'Get the back side waist point variable using the relationship between back chest and waist values.
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        'Get the back dart width.
        BWDart = GetBackDartWidth(BWaist, BHip)

        'Calculations
        Depth = udtMeas.Cb * 0.44

        'BACK ARMSCYE/SEAMLINE DEPTH POINT
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        'BACK NECKLINE
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        'Set up the left dart point - this is the true dart point.
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        'Set up the right dart point.
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0
        'BACK SHOULDER
        BNeckPt.X = gdpBNeckPt.X 'possible error - gives same X as front neck point.
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = ShoulderPt.Y + 0.25

        ' The shoulder slope is applied to the local ShoulderPt only, as in the shoulder
        ' variant.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt) 'when calc'd gsShoulderLength = 3.81
        AddLineBP(BNeckPt, ShoulderPt)

        'FLATTERER SEAM ARMHOLE CURVE
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        'Draw the upper portion of the armhole - UNDER RELEASE REVISION (Feb 2017)
        AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
        FilledCircleMarking(ArmscyeTop)

        'Add the arc to the underarm dart.
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25

        'Changes made for Cameo Vision 7 layering structure.
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        'Add a line to the left waistline dart side.
        AddLineBP(BUDartPoint, WaistLeftDart)


        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25

        'Add the arc to the underarm dart.
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        'Add a line to the right waistline dart side.
        AddLineBP(BUDartPoint, WaistRightDart)
        'Draw the lower portion of the armhole - UNDER RELEASE REVISION (Feb 2017)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        ' The total back armhole length is the upper arc from the main back plus the lower arc
        ' from the side back.
        gdBArmLength = gdBArmTop + gdBArmBot

        'Add a filled circle marking Point
        'Now lets add a filled circle marking point to mark the end of the curve.
        FilledCircleMarking(ArmscyeTop)


        'BACK GRAINLINE for this pattern piece.
        'Decided to hard-code this grainlin due to Cameo Vision issues.
        dpP0.X = BSideWaist.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BSideWaist.X - 2
        dpP1.Y = BackFinLength + 4
        DrawGrainline(dpP0, dpP1)


        'SIDE SEAM -  (for wedding dresses)
        If (udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2) Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            'Otherewise draw the line in the normal manner.
            AddLineBP(BArmDepth, BSideWaist)
        End If

        'if there are waist darts selected then draw them in fully
        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        'Add the back waist skirt
        If giGarmentType <> 5 Then DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)


        'Add the piece name on the hardline
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        'Add the piece name on the softline
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        'call the procedure for drawing the seam allowance
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        Call GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(105, dpP0)
        'save the offset so that when drop lines are added we draw them in the correct place (half corsage princess or wrap).
        gdSideBackXOffset = dpP0.X
        ' This is the same separation as in the shoulder variant: the side back moves by the
        ' offset, and the main back moves 3 less in X.
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

End Module
