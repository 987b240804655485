' Builds the front and back pattern outlines for a sheath whose upper part is cut as a yoke, in
' shoulder, armhole, chest, neckline, tuxedo and decorative variants. Each routine reads
' measurements from udtMeas, settings from udtSetting and choices from udtStyle. It fixes neck,
' shoulder, armhole and side-seam points and hands them to a matching yoke routine such as
' ShoulderYokeFront or ArmscyeYokeBack. It then draws the lower piece from the yoke line down on
' its own CAD layer, adding darts, skirt, casing, label and seam allowance as the style asks. The
' routines share the module's Private point fields as scratch state, and each one reloads those
' fields before use. The back routines size the back shoulder from gdFShLth, which the front
' routines in this module assign, so a back routine should run after its front routine.
Imports CADEngineCameo
Imports DevExpress.XtraEditors

''' <summary>
''' Every routine below overwrites the Private fields it uses before reading them, so no routine
''' depends on the values another routine leaves behind, apart from the globals such as gdFShLth.
''' </summary>
Module modSheathYoked

    ''' <summary>
    ''' Receives the result of gActiveCAD.Last in SheathDecoFront, just before the handle it yields
    ''' is passed to SetMirrorLineXData.
    ''' </summary>
    Private bReturnVal As Boolean = False

    Private CfNeckPt As modStructures.Point2d
    Private CbNeckPt As modStructures.Point2d
    Private YokeCfPt As modStructures.Point2d
    Private YokeCbPt As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d
    ''' <summary>
    ''' GetSkirtFinLength fills FrontFinLength (and BackFinLength) at the start of every routine.
    ''' YokeDepth is the Y height of the yoke seam at the centre line and is set differently by each
    ''' yoke style.
    ''' </summary>
    Private FrontFinLength, YokeDepth As Double
    ''' <summary>
    ''' Underarm end of the front side seam: X is -FChest, so the front centre sits at X = 0 and the
    ''' side lies at negative X. YokeGathers settings can move it further.
    ''' </summary>
    Private FArmDepth As modStructures.Point2d
    ''' <summary>
    ''' Underarm end of the back side seam at X = -(gdBodyWidth - BChest). The back centre line lies
    ''' at X = -gdBodyWidth, so the back piece mirrors the front on the same axis.
    ''' </summary>
    Private BArmDepth As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private SideDartAngle As Double '2016.11.17
    ''' <summary>
    ''' Shared by front and back: loaded from gdpFShldPt or gdpBShldPt in each routine, then
    ''' extended or rotated there.
    ''' </summary>
    Private ShoulderPt As modStructures.Point2d
    Private NeckPt As modStructures.Point2d
    Private BNeckPt As modStructures.Point2d
    ''' <summary>
    ''' UArmMid is the middle control point of the upper armhole arc. LArmMid is the middle point of
    ''' the lower arc, always 0.25 below ArmscyeTop.
    ''' </summary>
    Private UArmMid As modStructures.Point2d
    Private LArmMid As modStructures.Point2d
    Private CbWaist As Double
    Private FSideWaist As modStructures.Point2d
    Private FSideHip As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private BSideHip As modStructures.Point2d
    Private FSideHem As modStructures.Point2d
    Private BSideHem As modStructures.Point2d
    Private WaistRightDart As modStructures.Point2d
    Private WaistLeftDart As modStructures.Point2d
    '2016.06.03
    Private YokeSsLength, DartAngle As Double
    Private ReturnVal As Boolean
    Private WaistLeft As modStructures.Point2d
    Private WaistRight As modStructures.Point2d
    Private WaistDartPt As modStructures.Point2d
    Private SideDartCenter As modStructures.Point2d
    Private dSideDartAngle As Double
    Private dWaistDartAngle As Double
    Private ArmscyeBottom As modStructures.Point2d
    ''' <summary>
    ''' Join between the upper and lower armhole arcs. The front marks it with a filled rectangle
    ''' and the back with a filled circle. In the armhole and neckline yoke routines it is also
    ''' where the yoke seam ends.
    ''' </summary>
    Private ArmscyeTop As modStructures.Point2d
    Private MidShlth As modStructures.Point2d
    Private BChest As Double
    ''' <summary>
    ''' Scratch points reused for arc middles, yoke corners, label positions and separation offsets.
    ''' A value holds only until the next assignment.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As modStructures.Point2d
    Private FShHt, FChest, Depth, YokeCfLength, FWaist As Double
    Private BustPt As modStructures.Point2d, LegLength As Double
    Private Cb, Chest, FSw As Double
    ''' <summary>
    ''' P0 is the point where the tuxedo style 2 yoke edge meets its arc.
    ''' </summary>
    Private P0, P1, P2, P3, P4, P5, P6, P7 As modStructures.Point2d
    Private BackFinLength, FinLength, FWDart, FHip, BHip As Double
    ''' <summary>
    ''' dAngle and LegLength are scratch values for turning points about the side waist when yoke
    ''' gathers are added, and for other distances.
    ''' </summary>
    Private dAngle As Double
    Private SideTop, SideBottom, SideDartPt As modStructures.Point2d
    Private BustAdj, BWaist, HemAllowance, FExtension, BExtension As Double

    ''' <summary>
    ''' Front of the shoulder-yoke sheath. It places the neck, shoulder, armhole and underarm points
    ''' and passes them, ungathered, to ShoulderYokeFront. It then draws the lower front on layer
    ''' 100 from the yoke seam down. It also sets gdFShLth, which the back routines read.
    ''' </summary>
    Friend Sub SheathShoulderYokeFront()

        ' Any exception ends the routine and is reported through GeneralError with this method's
        ' name; entities already added stay in the drawing.
        Try

            'Upper Front

            '2016.06.23 - A
            GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            ' FExtension is passed on to DrawAlternateCenterFront below. BExtension is filled here
            ' but only the back routines use it.
            GetExtensions(FExtension, BExtension)

            ' Called before gdpFNeckPt and gdpFShldPt are read at the neck and shoulder steps
            ' below.
            CalcNeckline()
            CalcNeckShoulderPoints()

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' Takes the chest, waist and hip widths from the three calls above, so those calls
            ' must come first.
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Worked example: Cb = 16 gives Depth = 7.04. With Cf = 17 and Armdrop = 0.5, the next
            ' lines put FArmDepth.Y at 17 - 7.04 - 0.5 = 9.46.
            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The shoulder tip is lifted 0.25 only when a positive shoulder length is set. A zero
            ' setting leaves the stored point as it is.
            If udtSetting.ShoulderLength > 0.0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            ' Locate places a point a distance from its first point toward its second;
            ' SheathDecoFront uses it to find the middle of the side seam. A negative
            ' ShoulderLength distance therefore pushes the tip away from the neck by that amount,
            ' and a zero distance leaves it unchanged.
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' Kept globally as the final front shoulder length. The back routines pass it to
            ' Locate so the back shoulder comes out the same length.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' Upper armhole middle: 0.125 toward centre front and 0.75 below the shoulder tip.
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ' ArmscyeTop.Y is halfway between shoulder and underarm heights, adjusted by
            ' FChestLevel, less Armdrop. Example: shoulder Y 16 and FArmDepth.Y 9.46 give midpoint
            ' 12.73. FChestLevel 0 and Armdrop 0.5 then give 12.23.
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' Yoke seam height at centre front. Example: Cf 17, FNeckDepth 3, FYokeDepth 2 give
            ' YokeDepth 12.
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth

            ' The yoke piece receives the points before the gathers adjustment below. Only the
            ' lower front is widened for gathers.
            ShoulderYokeFront(NeckPt, ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, 0, YokeDepth)

            Dim dpMid As New modStructures.Point2d
            dpMid.X = 0
            dpMid.Y = udtMeas.Cf - udtSetting.FNeckDepth

            Dim dpFin As New modStructures.Point2d
            dpFin.X = 0
            dpFin.Y = FrontFinLength - udtSetting.CfExtension

            ' Centre-front end of the yoke seam. The lower front's centre line and yoke edge both
            ' start here.
            Dim dpYoke As New modStructures.Point2d
            dpYoke.X = 0
            dpYoke.Y = YokeDepth

            ' Layer 100 and colUFront are made current before the lower front is drawn, and the
            ' "Front" label and seams later target layer 100.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The centre-front edge is drawn from the yoke height rather than the neck, since the
            ' yoke piece covers the part above.
            DrawAlternateCenterFront(dpYoke, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            ' WaistFit 3 widens the piece by sliding the armhole points outward. Example:
            ' YokeGathers 1 moves ShoulderPt.X from -5 to -6. Any other fit turns the points about
            ' the side waist instead. Both branches are skipped when YokeGathers is 0.
            Select Case udtStyle.WaistFit

                Case 3
                    If udtSetting.YokeGathers <> 0 Then
                        '2016.09.21
                        ShoulderPt.X -= udtSetting.YokeGathers
                        UArmMid.X -= udtSetting.YokeGathers
                        ArmscyeTop.X -= udtSetting.YokeGathers
                        FArmDepth.X -= udtSetting.YokeGathers
                    End If

                Case Else

                    If udtSetting.YokeGathers <> 0 Then
                        ' dAngle comes from INCHtoRAD on the side waist, underarm point and
                        ' gathers amount. Each point is then re-placed by LinePt at its own
                        ' distance from FSideWaist using that angle.
                        dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                        LegLength = LINELENGTH(ShoulderPt, FSideWaist)
                        LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)
                        LegLength = LINELENGTH(UArmMid, FSideWaist)
                        LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)
                        LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                        LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                        ' The armhole join height is reset by the same formula as before. It uses
                        ' the turned ShoulderPt.Y but the FArmDepth.Y from before that point is
                        ' turned on the next lines.
                        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
                        LegLength = LINELENGTH(FArmDepth, FSideWaist)
                        LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
                    End If

            End Select

            '2016.09.28
            Select Case udtStyle.YokeStyle

                ' Style 2 curves the yoke seam through a point 0.25 in from centre front at yoke
                ' height. Every other style uses a straight line from the centre to the shoulder.
                Case 2
                    dpP1.X = -0.25
                    dpP1.Y = dpYoke.Y
                    AddArcBP(ShoulderPt, dpP1, dpYoke)

                Case Else
                    AddLineBP(dpYoke, ShoulderPt)

            End Select

            ' Upper armhole arc. Its length is kept in gdFArmTop and summed with the lower arc
            ' into gdFArmLength.
            AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)

            ' LArmMid is reset here because ArmscyeTop may have moved in the gathers step.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            '2020.02.01
            FilledRectangleMarking(ArmscyeTop)

            ' A side seam is drawn only for WaistFit 1 or 2, or garment type 5. Otherwise
            ' FSideWaist collapses onto FArmDepth, so gdFSideseamLength comes out 0 and the later
            ' dart and skirt steps start from the underarm point.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Or giGarmentType = 5 Then
                AddLineBP(FArmDepth, FSideWaist)
            Else
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            End If

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Waist darts are added only when the style asks for at least one front torso dart.
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'Front Skirt
            '2015.03.28
            If giGarmentType <> 5 Then
                ' Garment type 5 stops at the bodice and gets no skirt. The same type also skips
                ' seam allowance below.
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            '2016.07.23
            If udtStyle.Casing Then
                ' The casing is sized from FChest, not the waist width.
                DrawFrontWaistCasing(FChest)
            End If
            'Front Notation. 20161.07.19
            dpP0.X = -4
            ' The "Front" label goes 4 to the side of centre front at height Depth.
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            '2016.07.24
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                ' Seam allowance is added to layer 100 only when SeamAll is positive and the
                ' garment is not type 5.
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back of the shoulder-yoke sheath. It mirrors the front on the same axis with the centre back
    ''' at X = -gdBodyWidth and hands the points to ShoulderYokeBack. It then draws the lower back
    ''' on layer 104 and moves that layer aside. It uses gdFShLth from the front routine.
    ''' </summary>
    Friend Sub SheathShoulderYokeBack()

        'Upper Back
        '2016.06.23 - B'

        GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' Takes the back chest, waist and hip widths from the three calls above.
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44

        ' Example: gdBodyWidth 20 and BChest 9 put the back underarm at X = -11, while a front
        ' FChest of 9 puts the front one at -9.
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The back underarm height is built from the front length Cf, the same as the front, so
        ' both underarm points share one height.
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' Stretches or shortens the back shoulder from the back neck so it matches the front
        ' length in gdFShLth.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        ' Back offsets mirror the front's: X moves the other way, so +BChestWidth replaces
        ' -FChestWidth.
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop

        ' Back yoke height at centre back. Example: Cb 16, BNeckDepth 1, BYokeDepth 3 give 12.
        YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth

        GetExtensions(FExtension, BExtension)

        ShoulderYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

        Dim dpFin As New modStructures.Point2d
        dpFin.X = -gdBodyWidth
        dpFin.Y = YokeDepth

        Dim dpYoke As New modStructures.Point2d
        dpYoke.X = -gdBodyWidth
        dpYoke.Y = BackFinLength - udtSetting.CbExtension

        ' dpN is the centre-back end of the yoke seam. The centre-back edge, the yoke seam and the
        ' "Back" label are placed from it.
        Dim dpN As New modStructures.Point2d
        dpN.X = -gdBodyWidth
        dpN.Y = YokeDepth

        ' Layer 104 and colUBack are made current before the lower back is drawn. The seam and
        ' separation steps at the end act on layer 104.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        DrawAlternateCenterBack(dpN, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        Select Case udtStyle.WaistFit

            ' For WaistFit 3 the points slide toward the side by YokeGathers, with no zero check.
            ' BArmDepth.Y is also reset to Depth, so from here the underarm height no longer
            ' includes Cf or Armdrop.
            Case 3
                ShoulderPt.X += udtSetting.YokeGathers
                UArmMid.X += udtSetting.YokeGathers
                ArmscyeTop.X += udtSetting.YokeGathers
                BArmDepth.X += udtSetting.YokeGathers
                BArmDepth.Y = Depth

            Case Else
                ' The rotation runs with -dAngle, the opposite way to the front, because the back
                ' lies mirrored on the axis. It runs even when YokeGathers is 0.
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ShoulderPt, BSideWaist)
                LinePt(BSideWaist, ShoulderPt, LegLength, -dAngle, ShoulderPt)
                LegLength = LINELENGTH(UArmMid, BSideWaist)
                LinePt(BSideWaist, UArmMid, LegLength, -dAngle, UArmMid)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)

        End Select

        '2016.09.30
        Select Case udtStyle.YokeStyle

            ' Style 2 curves the back yoke seam through a point 0.25 in from the centre back line.
            ' Other styles draw a straight seam.
            Case 2
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = dpN.Y
                AddArcBP(ShoulderPt, dpP1, dpN)

            Case Else
                AddLineBP(dpN, ShoulderPt)

        End Select

        AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)

        ' Lower armhole arc through a point 0.25 below ArmscyeTop. The total gdBArmLength joins
        ' the top and bottom arcs.
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        ' The back armhole join is marked with a filled circle where the front uses a filled
        ' rectangle.
        FilledCircleMarking(ArmscyeTop)

        ' Same side-seam rule as the front: without WaistFit 1 or 2 or garment type 5, BSideWaist
        ' collapses onto BArmDepth.
        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Or giGarmentType = 5 Then
            AddLineBP(BArmDepth, BSideWaist)
        Else
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        'Back Skirt
        If giGarmentType <> 5 Then
            ' Garment type 5 gets no back skirt, and it skips seam allowance below.
            DrawSheathBackSkirt(BSideWaist, BHip)
        End If

        If udtStyle.Casing Then
            DrawBackWaistCasing(BChest)
        End If
        'Back Notation. 2016.07.19
        dpP0.X = -(gdBodyWidth - 2)
        ' The "Back" label sits 2 in from the centre back and 2 below the yoke seam.
        dpP0.Y = dpN.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        '2016.07.24
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            '2017.01.09
            AddSeams(104, colUBack, True)
        End If

        ' GetSeparatePiecesBackOffset fills dpP0 with the offset used to move layer 104. The X
        ' part is then kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Front of the armhole-yoke sheath. The yoke seam runs from the centre front to the armhole
    ''' join instead of the shoulder. The gathers step only moves the armhole join and underarm
    ''' points.
    ''' </summary>
    Friend Sub SheathArmscyeYokeFront()

        Try

            GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            GetExtensions(FExtension, BExtension)

            CalcNeckline()
            CalcNeckShoulderPoints()

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0.0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            '2020.09.13
            Select Case udtStyle.YokeStyle

                ' Styles 1 and 4 put the yoke seam at the armhole join height. Other styles drop
                ' it FYokeDepth lower. Example: ArmscyeTop.Y 12.23 and FYokeDepth 2 give 10.23.
                Case 1, 4
                    YokeDepth = ArmscyeTop.Y

                Case Else
                    YokeDepth = ArmscyeTop.Y - udtSetting.FYokeDepth

            End Select

            ' The yoke routine receives the ungathered armhole points, as in the shoulder yoke.
            ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, 0, YokeDepth)

            Dim dpMid As New modStructures.Point2d
            dpMid.X = 0
            dpMid.Y = udtMeas.Cf - udtSetting.FNeckDepth

            Dim dpFin As New modStructures.Point2d
            dpFin.X = 0
            dpFin.Y = FrontFinLength - udtSetting.CfExtension

            Dim dpYoke As New modStructures.Point2d
            dpYoke.X = 0
            dpYoke.Y = YokeDepth

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            DrawAlternateCenterFront(dpYoke, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            Select Case udtStyle.WaistFit

                ' Only the armhole join and underarm move for WaistFit 3; the shoulder belongs to
                ' the yoke here.
                Case 3
                    ArmscyeTop.X -= udtSetting.YokeGathers
                    FArmDepth.X -= udtSetting.YokeGathers

                Case Else
                    ' The turn about the side waist runs even when YokeGathers is 0, unlike the
                    ' shoulder-yoke front.
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                    LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                    ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)

            End Select

            '2016.09.28
            Select Case udtStyle.YokeStyle

                ' Style 2 curves the seam from ArmscyeTop through a point 0.25 from centre front.
                ' Other styles draw a straight line.
                Case 2
                    dpP1.X = -0.25
                    dpP1.Y = dpYoke.Y
                    AddArcBP(ArmscyeTop, dpP1, dpYoke)

                Case Else
                    AddLineBP(dpYoke, ArmscyeTop)

                    ' Style 4 also gets a circle marking 0.5 to the side of centre front on the
                    ' yoke line.
                    If udtStyle.YokeStyle = 4 Then
                        dpP0.X = dpYoke.X - 0.5
                        dpP0.Y = dpYoke.Y
                        CircleMarking(dpP0)
                    End If

            End Select

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            ' The lower arc length is summed with the gdFArmTop value as it stands, since this
            ' routine draws no upper armhole arc.
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Or giGarmentType = 5 Then
                AddLineBP(FArmDepth, FSideWaist)
            Else
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            End If

            ' Measured after the collapse step, so it is 0 when the fit gives no side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'Front Skirt
            '2015.03.28
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            '2016.07.23
            If udtStyle.Casing Then
                DrawFrontWaistCasing(FChest)
            End If
            'Front Notation. 20161.07.19
            dpP0.X = -3
            ' The "Front" label is put at the underarm height, 3 from centre front.
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            '2016.07.24
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                '2017.01.09
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back of the armhole-yoke sheath, mirroring SheathArmscyeYokeFront on layer 104. The back
    ''' yoke seam ends at ArmscyeTop and only the lower armhole is drawn.
    ''' </summary>
    Friend Sub SheathArmscyeYokeBack()

        'Upper Back
        '2016.06.23 - B

        GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop

        Select Case udtStyle.YokeStyle

            ' Styles 1 and 4 put the back yoke at the armhole join height. Others drop it by
            ' BYokeDepth.
            Case 1, 4
                YokeDepth = ArmscyeTop.Y

            Case Else
                YokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth

        End Select

        GetExtensions(FExtension, BExtension)

        ' ArmscyeYokeBack gets the ungathered points. The lower back's armhole points are changed
        ' afterwards.
        ArmscyeYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

        Dim dpFin As New modStructures.Point2d
        dpFin.X = -gdBodyWidth
        dpFin.Y = YokeDepth

        Dim dpYoke As New modStructures.Point2d
        dpYoke.X = -gdBodyWidth
        dpYoke.Y = BackFinLength - udtSetting.CbExtension

        Dim dpN As New modStructures.Point2d
        dpN.X = -gdBodyWidth
        dpN.Y = YokeDepth

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        DrawAlternateCenterBack(dpN, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        Select Case udtStyle.WaistFit

            ' WaistFit 3 slides only ArmscyeTop and BArmDepth, and resets the underarm height to
            ' Depth.
            Case 3
                ArmscyeTop.X += udtSetting.YokeGathers
                BArmDepth.X += udtSetting.YokeGathers
                BArmDepth.Y = Depth

            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)

        End Select

        '2016.09.30
        Select Case udtStyle.YokeStyle

            ' Style 2 arcs the back yoke seam through a point 0.25 from centre back. Other styles
            ' draw it straight.
            Case 2
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = dpN.Y
                AddArcBP(ArmscyeTop, dpP1, dpN)

            Case Else
                AddLineBP(dpN, ArmscyeTop)

        End Select

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        ' Filled circle marks the back armhole join.
        FilledCircleMarking(ArmscyeTop)

        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Or giGarmentType = 5 Then
            AddLineBP(BArmDepth, BSideWaist)
        Else
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        'Back Skirt
        If giGarmentType <> 5 Then
            DrawSheathBackSkirt(BSideWaist, BHip)
        End If

        If udtStyle.Casing Then
            DrawBackWaistCasing(BChest)
        End If
        'Back Notation. 2016.07.19
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = dpN.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        '2016.07.24
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            '2017.01.09
            AddSeams(104, colUBack, True)
        End If

        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Front of the chest-yoke sheath. The yoke seam meets the side seam a set distance below the
    ''' underarm rather than the armhole. The gathers amount moves only that seam end outward, and
    ''' no armhole is drawn on the lower front.
    ''' </summary>
    Friend Sub SheathChestYokeFront()

        Try

            GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            GetExtensions(FExtension, BExtension)

            CalcNeckline()
            CalcNeckShoulderPoints()

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0.0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            '2022.04.20
            Dim YokeEndPt As New modStructures.Point2d
            ' YokeEndPt lies FYokeDepth along the side seam from the underarm toward the side
            ' waist. Example: FYokeDepth 3 puts it 3 down the seam line.
            Locate(FArmDepth, FSideWaist, udtSetting.FYokeDepth, YokeEndPt)

            Dim dpMid As New modStructures.Point2d
            dpMid.X = 0
            dpMid.Y = udtMeas.Cf - udtSetting.FNeckDepth

            Dim dpFin As New modStructures.Point2d
            dpFin.X = 0
            dpFin.Y = FrontFinLength - udtSetting.CfExtension

            Dim dpYoke As New modStructures.Point2d
            dpYoke.X = 0
            ' The centre end of the yoke seam starts level with YokeEndPt.
            dpYoke.Y = YokeEndPt.Y

            ' The chest yoke piece is built from the side seam point before the gathers shift on
            ' the next lines.
            ChestYokeFront(ShoulderPt, YokeEndPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, 0)

            ' YokeSsLength is the yoke's share of the side seam, measured before YokeGathers moves
            ' YokeEndPt outward in X.
            YokeSsLength = LINELENGTH(FArmDepth, YokeEndPt)

            '2016.06.03
            YokeEndPt.X -= udtSetting.YokeGathers   '2016.08.10


            Select Case udtStyle.YokeStyle

                ' Styles 2 and 3 drop the centre-front end by FYokeDepth, so the seam slopes from
                ' the side down to the centre.
                Case 2, 3
                    dpYoke.X = 0
                    dpYoke.Y = YokeEndPt.Y - udtSetting.FYokeDepth

            End Select

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The centre-front edge starts at dpYoke, after any style drop.
            DrawAlternateCenterFront(dpYoke, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            Select Case udtStyle.YokeStyle

                ' Style 2 arcs from the side end through a point 0.25 from centre front to the
                ' centre. Others draw a straight seam.
                Case 2
                    dpP1.X = -0.25
                    dpP1.Y = dpYoke.Y
                    '2022.04.20
                    AddArcBP(YokeEndPt, dpP1, dpYoke)

                Case Else
                    '2022.04.20
                    AddLineBP(dpYoke, YokeEndPt)

            End Select

            ' The side seam starts at the gathered YokeEndPt. Without a side seam, the side waist
            ' collapses onto that point.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Or giGarmentType = 5 Then
                '2022.04.20
                AddLineBP(YokeEndPt, FSideWaist)
            Else
                FSideWaist.X = YokeEndPt.X
                FSideWaist.Y = YokeEndPt.Y
            End If

            ' Measured from FArmDepth, not YokeEndPt, so the figure includes the yoke's share of
            ' the side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'Front Skirt
            '2015.03.28
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            '2016.07.23
            If udtStyle.Casing Then
                DrawFrontWaistCasing(FChest)
            End If
            'Front Notation. 20161.07.19
            dpP0.X = -4
            ' The "Front" label is 4 from centre front, 1 below the seam's centre end.
            dpP0.Y = dpYoke.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            '2016.07.24
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                '2017.01.09
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back of the chest-yoke sheath, mirroring SheathChestYokeFront on layer 104. The back yoke
    ''' seam meets the side seam BYokeDepth below the underarm.
    ''' </summary>
    Friend Sub SheathChestYokeBack()

        'Upper Back
        '2016.06.23 - B

        GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop

        GetExtensions(FExtension, BExtension)

        '2022.04.20 - Name change to BackSideSeam.
        Dim BackSideSeam As New modStructures.Point2d
        ' BackSideSeam lies BYokeDepth along the back side seam from the underarm toward the side
        ' waist.
        Locate(BArmDepth, BSideWaist, udtSetting.BYokeDepth, BackSideSeam)

        Dim dpFin As New modStructures.Point2d
        dpFin.X = -gdBodyWidth
        dpFin.Y = YokeDepth

        Dim dpYoke As New modStructures.Point2d
        dpYoke.X = -gdBodyWidth
        dpYoke.Y = BackFinLength - udtSetting.CbExtension

        Dim dpN As New modStructures.Point2d
        dpN.X = -gdBodyWidth
        ' The centre-back end of the yoke seam starts level with BackSideSeam.
        dpN.Y = BackSideSeam.Y

        ' ChestYokeBack receives BackSideSeam before YokeGathers moves it toward the side on the
        ' lines below.
        ChestYokeBack(BNeckPt, ShoulderPt, BackSideSeam, UArmMid, ArmscyeTop, BArmDepth)

        ' The yoke's share of the back side seam, measured before the gathers shift.
        YokeSsLength = LINELENGTH(BArmDepth, BackSideSeam)

        '2022.04.20
        BackSideSeam.X += udtSetting.YokeGathers

        Select Case udtStyle.YokeStyle

            ' Styles 2 and 3 lower the center back end; the drop amount is BYokeDepth.
            Case 2, 3
                dpN.X = -gdBodyWidth
                dpN.Y = BackSideSeam.Y - udtSetting.BYokeDepth

        End Select

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        DrawAlternateCenterBack(dpN, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        ' Styles 3 and the default both draw a straight seam; only their centre-end heights
        ' differ.
        Select Case udtStyle.YokeStyle

            Case 3
                AddLineBP(dpN, BackSideSeam)

            Case 2
                ' Style 2 arcs from the centre end through a point 0.25 toward the side to
                ' BackSideSeam.
                dpP1.X = dpN.X + 0.25
                dpP1.Y = dpN.Y
                AddArcBP(dpN, dpP1, BackSideSeam)

            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackSideSeam.Y
                AddLineBP(dpN, BackSideSeam)

        End Select

        ' Same side-seam rule as the other routines, starting from the gathered BackSideSeam.
        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Or giGarmentType = 5 Then
            '2022.04.20
            AddLineBP(BackSideSeam, BSideWaist)
        Else
            '2022.04.20
            BSideWaist.X = BackSideSeam.X
            BSideWaist.Y = BackSideSeam.Y
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        'Back Skirt
        If giGarmentType <> 5 Then
            DrawSheathBackSkirt(BSideWaist, BHip)
        End If

        If udtStyle.Casing Then
            DrawBackWaistCasing(BChest)
        End If
        'Back Notation. 2016.07.19
        dpP0.X = -(gdBodyWidth - 2)
        ' The "Back" label sits 1 below the centre end of the yoke seam.
        dpP0.Y = dpN.Y - 1
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        '2016.07.24
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            '2017.01.09
            AddSeams(104, colUBack, True)
        End If

        ' The offset used to move layer 104 aside is also kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Decorative yoke front, split over three layers. Layer 101 holds the upper front, 100 the
    ''' centre front panel and 102 the side front. The panel and side front share a seam running
    ''' from the dart point to dpMid2, where the dart line meets the yoke edge. Layers 101 and 102
    ''' are moved off the main piece at the end.
    ''' </summary>
    Friend Sub SheathDecoFront()

        Try

            GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            GetExtensions(FExtension, BExtension)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            CalcNeckline()
            CalcNeckShoulderPoints()

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            '2016.11.02
            If udtSetting.SeamAll = 0 Then
                ' With no seam allowance the hem allowance is also zeroed, so dpFin and the skirt
                ' use the bare length.
                HemAllowance = 0
            End If

            ' The waist dart legs sit half the dart width each side of the dart point on the Y = 0
            ' line. Example: FWDart 1.5 and FUDartPoint.X -4 put them at -3.25 and -4.75.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0.0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' DecoYokeFront is handed the shoulder and armhole points computed above.
            DecoYokeFront(NeckPt, ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth)

            ' The yoke line is fixed 5 below the front neck depth. Example: Cf 17 and FNeckDepth 3
            ' give 9.
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - 5

            Dim dpMid As New modStructures.Point2d
            dpMid.X = 0
            dpMid.Y = udtMeas.Cf - udtSetting.FNeckDepth

            Dim dpFin As New modStructures.Point2d
            dpFin.X = 0
            ' This piece's centre-front line ends above the hem allowance, unlike the other
            ' routines.
            dpFin.Y = FrontFinLength - udtSetting.CfExtension - HemAllowance

            Dim dpYoke As New modStructures.Point2d
            dpYoke.X = 0
            dpYoke.Y = YokeDepth

            Dim dpNCf As New modStructures.Point2d
            ' dpNCf is 2 to the side of centre front and 2 above the yoke line. The yoke edges to
            ' the shoulder middle and to the side seam both start here.
            dpNCf.X = -2
            dpNCf.Y = YokeDepth + 2

            ' Layer 101 collects the upper front, bounded by the neck-side edge, half the
            ' shoulder, the armhole and the side edge.
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            ' The upper front edge meets the shoulder at its midpoint, and only the outer half of
            ' the shoulder is drawn on this layer.
            LocateMid(NeckPt, ShoulderPt, MidShlth)
            AddLineBP(dpNCf, MidShlth)
            AddLineBP(MidShlth, ShoulderPt)

            AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            '2020.02.01
            FilledRectangleMarking(ArmscyeTop)

            ' Measured before dpsw is placed halfway along it. This routine has no step that
            ' collapses the side seam.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)

            '2016.10.30
            If udtSetting.StretchType > 2 Then
                ' For StretchType above 2, DrawDOGS runs between two points 3 above the armhole
                ' join: one 1 to the side of it, the other 2 from centre front.
                dpP0.X = ArmscyeTop.X + 1
                dpP0.Y = ArmscyeTop.Y + 3
                dpP1.X = -2
                dpP1.Y = ArmscyeTop.Y + 3
                '2016.10.30
                DrawDOGS(dpP0, dpP1)
            End If

            Dim dpsw As New modStructures.Point2d

            ' dpsw is the midpoint of the side seam. The upper front's lower edge runs from dpNCf
            ' to it.
            Locate(FArmDepth, FSideWaist, gdFSideseamLength / 2, dpsw)
            AddLineBP(dpNCf, dpsw)
            AddLineBP(FArmDepth, dpsw)

            ' Layer 100 now receives the centre front panel.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Dim dpMid2 As New modStructures.Point2d
            ' dpMid2 is the point FindInt returns for the line through WaistRightDart and
            ' FUDartPoint and the edge dpNCf–dpsw. It becomes a corner shared by the panel and the
            ' side front.
            FindInt(WaistRightDart, FUDartPoint, dpNCf, dpsw, dpMid2)

            DrawCF(dpYoke, dpFin)
            ' The handle of the centre-front line just drawn is fetched so SetMirrorLineXData can
            ' mark that line.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)

            ' Panel outline: centre front up to the yoke line, across to dpNCf, down the yoke edge
            ' to dpMid2, then down the dart to the waist.
            AddLineBP(dpYoke, dpNCf)
            AddLineBP(dpNCf, dpMid2)
            AddLineBP(dpMid2, FUDartPoint)

            AddLineBP(WaistRightDart, FUDartPoint)

            ' Layer 102 receives the side front, bounded by the shared seam, the left dart leg,
            ' the lower yoke edge and the side seam.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The same seam from dpMid2 to the dart point is drawn again here so the side front
            ' has its own copy on layer 102.
            AddLineBP(dpMid2, FUDartPoint)

            AddLineBP(WaistLeftDart, FUDartPoint)

            AddLineBP(dpsw, dpMid2)
            AddLineBP(FSideWaist, dpsw)

            If giGarmentType <> 5 Then
                ' The princess skirt continues from both dart legs and the side waist, and is
                ' skipped for garment type 5.
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If

            'Front Notation. 20161.07.19
            dpP0.X = dpMid2.X + 1
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = dpMid2.Y + 1
            gsPieceName = "Upper Front"
            DrawText(dpP0, 101)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = dpsw.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            ' Seam allowance is added to each of the three layers separately, under the same
            ' condition.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                '2017.01.09
                AddSeams(100, colUFront, True)
            End If

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                '2017.01.09
                AddSeams(101, colUCFront, True)
            End If

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                '2017.01.09
                AddSeams(102, colUSFront, True)
            End If

            ' Layer 101 moves by (-4, 4) and layer 102 by (-3, 0), so the pieces no longer overlap
            ' the panel.
            dpP0.X = -4
            dpP0.Y = 4
            SeparatePieces(101, dpP0)

            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front of the neckline-yoke sheath. The yoke seam runs from centre front at the front neck
    ''' depth straight to the armhole join. Only the lower armhole arc is drawn on the lower front.
    ''' </summary>
    Friend Sub SheathNecklineYokeFront()

        Try

            'Upper Front
            '2016.06.23 - A
            GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

            GetExtensions(FExtension, BExtension)

            CalcNeckline()
            CalcNeckShoulderPoints()

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0.0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            Dim dpMid As New modStructures.Point2d
            dpMid.X = 0
            dpMid.Y = udtMeas.Cf - udtSetting.FNeckDepth

            Dim dpFin As New modStructures.Point2d
            dpFin.X = 0
            dpFin.Y = FrontFinLength - udtSetting.CfExtension

            Dim dpYoke As New modStructures.Point2d
            dpYoke.X = 0
            ' The yoke seam starts at the front neck depth on centre front. Example: Cf 17 and
            ' FNeckDepth 3 give 14.
            dpYoke.Y = dpMid.Y

            ' NecklineYokeFront gets the ungathered armhole points and the neck depth height.
            NecklineYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, 0, dpMid.Y)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            DrawAlternateCenterFront(dpYoke, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            ' As in the armhole yoke, only the armhole join and underarm move for gathers. The
            ' turn runs even when YokeGathers is 0.
            Select Case udtStyle.WaistFit

                Case 3
                    ArmscyeTop.X -= udtSetting.YokeGathers
                    FArmDepth.X -= udtSetting.YokeGathers

                Case Else
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                    LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                    ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)

            End Select

            ' This yoke has a straight seam for every YokeStyle.
            AddLineBP(dpYoke, ArmscyeTop)

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            ' Adds the lower arc to the gdFArmTop value as it stands, since no upper arc is drawn
            ' here.
            gdFArmLength = gdFArmTop + gdFArmBot
            '2020.02.01
            FilledRectangleMarking(ArmscyeTop)

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Or giGarmentType = 5 Then
                AddLineBP(FArmDepth, FSideWaist)
            Else
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            End If

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'Front Skirt
            '2015.03.28
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            '2016.07.23
            If udtStyle.Casing Then
                DrawFrontWaistCasing(FChest)
            End If
            'Front Notation. 20161.07.19
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            '2016.07.24
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                '2017.01.09
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back of the neckline-yoke sheath on layer 104, with the yoke seam starting at the back neck
    ''' depth on centre back.
    ''' </summary>
    Friend Sub SheathNecklineYokeBack()

        'Upper Back
        '2016.06.23 - B

        GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop

        Dim dpMid As New modStructures.Point2d
        dpMid.X = -gdBodyWidth
        ' Back neck depth height on centre back. Example: Cb 16 and BNeckDepth 1 give 15.
        dpMid.Y = udtMeas.Cb - udtSetting.BNeckDepth

        Dim dpFin As New modStructures.Point2d
        dpFin.X = -gdBodyWidth
        dpFin.Y = BackFinLength - udtSetting.CbExtension

        ' YokeCbPt marks where the centre-back edge, yoke seam and label start.
        YokeCbPt.X = -gdBodyWidth
        YokeCbPt.Y = dpMid.Y

        GetExtensions(FExtension, BExtension)

        ' NecklineYokeBack receives the ungathered points and the back neck height.
        NecklineYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, dpMid.Y)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        DrawAlternateCenterBack(YokeCbPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        Select Case udtStyle.WaistFit

            Case 3
                ArmscyeTop.X += udtSetting.YokeGathers
                BArmDepth.X += udtSetting.YokeGathers
                BArmDepth.Y = Depth

            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
                LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
                ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)

        End Select

        ' Style 2 arcs from the armhole join through a point 0.25 from centre back. Others use a
        ' straight seam.
        Select Case udtStyle.YokeStyle

            Case 2
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = YokeCbPt.Y
                AddArcBP(ArmscyeTop, dpP1, YokeCbPt)

            Case Else
                AddLineBP(YokeCbPt, ArmscyeTop)

        End Select

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        FilledCircleMarking(ArmscyeTop)

        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Or giGarmentType = 5 Then
            AddLineBP(BArmDepth, BSideWaist)
        Else
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        'Back Skirt
        If giGarmentType <> 5 Then
            DrawSheathBackSkirt(BSideWaist, BHip)
        End If

        If udtStyle.Casing Then
            DrawBackWaistCasing(BChest)
        End If
        'Back Notation. 2016.07.19
        dpP0.X = -(gdBodyWidth - 2)
        ' The "Back" label sits 2 below the yoke's centre end.
        dpP0.Y = YokeCbPt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        '2016.07.24
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            '2017.01.09
            AddSeams(104, colUBack, True)
        End If

        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Tuxedo yoke front. The yoke runs from the neck to a point partway along the shoulder, and
    ''' TuxedoYokeFront draws it. The lower front keeps the outer shoulder and the full armhole. Its
    ''' underarm height comes from Cf alone rather than the Cb * 0.44 depth the other routines use.
    ''' </summary>
    Friend Sub SheathTuxedoYoke()

        Try

            'Upper Front 
            GetSkirtFinLength(FrontFinLength, BackFinLength, FrontFinLength, BackFinLength, HemAllowance)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' FExtension is passed to DrawAlternateCenterFront below.
            GetExtensions(FExtension, BExtension)

            CalcNeckline()
            CalcNeckShoulderPoints()

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' Worked example: Cf 18 gives Depth 12. With Cb 16, CbWaist = 12 + 1 - 8 = 5, and
            ' Depth becomes 12 - (5 - 0.375) = 7.375.
            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth -= (CbWaist - 3 / 8)

            dpP0.X = -FChest
            dpP0.Y = Depth

            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            ' The underarm point lies Armdrop along the line from (-FChest, Depth) toward (-FHip,
            ' FrontFinLength), then is raised 0.5.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y += 0.5
            ' Set here from the first underarm point, then recomputed after the gathers and
            ' side-seam steps.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0.0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Dim CfShlPt As New modStructures.Point2d
            ' The yoke meets the shoulder at half its length plus ShoulderDartPos from the neck.
            ' Example: shoulder 5 and ShoulderDartPos 0.5 put CfShlPt 3 from the neck.
            LegLength = (gdFShLth / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, CfShlPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' Unlike the other front routines, Armdrop is not subtracted here, since it already
            ' set the underarm position above.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' Yoke seam height at centre front, the same formula as the shoulder yoke.
            YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth

            ' The yoke piece is built from the neck and CfShlPt only; the armhole points are not
            ' passed.
            TuxedoYokeFront(NeckPt, CfShlPt, 0, YokeDepth)

            YokeCfPt.X = 0
            YokeCfPt.Y = YokeDepth

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            DrawAlternateCenterFront(YokeCfPt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            Select Case udtStyle.WaistFit

                Case 3
                    If udtSetting.YokeGathers <> 0 Then
                        '2016.09.21
                        ShoulderPt.X -= udtSetting.YokeGathers
                        UArmMid.X -= udtSetting.YokeGathers
                        ArmscyeTop.X -= udtSetting.YokeGathers
                        FArmDepth.X -= udtSetting.YokeGathers
                    End If

                Case Else

                    If udtSetting.YokeGathers <> 0 Then
                        dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                        LegLength = LINELENGTH(ShoulderPt, FSideWaist)
                        LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)
                        LegLength = LINELENGTH(UArmMid, FSideWaist)
                        LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)
                        LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
                        LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
                        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
                        LegLength = LINELENGTH(FArmDepth, FSideWaist)
                        LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
                    End If

            End Select

            ' Only the outer shoulder, from the tip to CfShlPt, belongs to the lower front.
            AddLineBP(ShoulderPt, CfShlPt)

            Select Case udtStyle.YokeStyle

                ' Style 2: dpP0 is 1 toward centre front from CfShlPt.X at yoke height. LegLength
                ' is its distance to centre front, and P0 lies that far from dpP0 toward CfShlPt.
                ' Example: CfShlPt.X -3 gives dpP0.X -2 and LegLength 2. The edge runs straight to
                ' P0, then arcs through (-0.25, YokeDepth) to centre front.
                Case 2
                    dpP0.X = CfShlPt.X + 1
                    dpP0.Y = YokeDepth
                    dpP1.X = 0
                    dpP1.Y = YokeDepth
                    LegLength = LINELENGTH(dpP0, dpP1)
                    Locate(dpP0, CfShlPt, LegLength, P0)
                    AddLineBP(P0, CfShlPt)
                    dpP2.X = -0.25
                    dpP2.Y = YokeDepth
                    AddArcBP(dpP1, dpP2, P0)

                ' Style 3 runs one straight edge from centre front at yoke height to CfShlPt.
                Case 3

                    dpP0.X = 0
                    dpP0.Y = YokeDepth
                    AddLineBP(dpP0, CfShlPt)

                ' The default gives a corner at dpP0, 1 toward centre front of CfShlPt, with
                ' straight edges to CfShlPt and along the yoke line to centre front.
                Case Else
                    dpP0.X = CfShlPt.X + 1
                    dpP0.Y = YokeDepth
                    dpP1.X = 0
                    dpP1.Y = YokeDepth
                    AddLineBP(dpP0, CfShlPt)
                    AddLineBP(dpP0, dpP1)

            End Select

            AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            '2020.02.01
            FilledRectangleMarking(ArmscyeTop)

            ' This value is overwritten after the side-seam step, so the later measurement is the
            ' one kept.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Or giGarmentType = 5 Then
                AddLineBP(FArmDepth, FSideWaist)
            Else
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            End If

            ' Final side seam length, 0 when the side waist has collapsed onto the underarm point.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            'Front Skirt
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            'Front Notation. 20161.07.19
            dpP0.X = FArmDepth.X + 3
            ' The "Front" label is 3 in from the underarm side at height Depth.
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            '2016.07.24
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                '2017.01.09
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

End Module
