Imports AltaTia.modCalculations
Imports AltaTia.modConstants
Imports AltaTia.modStructures
Imports AltaTia.modGlobals
Imports AltaTia.modFunctionCalls
Imports AltaTia.modDartCalculations
Imports AltaTia.modWaistlines
Imports AltaTia.modYokes
Imports AltaTia.modNecklineCalculations
Imports AltaTia.modNecklineClosuresFront
Imports AltaTia.modNecklineClosuresBack
Imports AltaTia.modSkirtStyles
Imports AltaTia.modPeplumStyles
Imports AltaTia.modEmpireWaistlines
Imports AltaTia.modArmholeCalculations
Imports AltaTia.modDrawShoulderlines
Imports AltaTia.modSheathHemlineShapes
Imports AltaTia.modSheathWaistDarts
Imports AltaTia.modSheathSkirts
Imports AltaTia.modText
Imports AltaTia.modMarkings
Imports AltaTia.modErrorCodes
Imports AltaTia.modLayerConstants

Module modToddlersBlouses
    ''' <summary>
    ''' Working points and lengths kept at module level and shared by every routine below. Their
    ''' values persist between calls, so a field a routine reads without setting still holds
    ''' whatever an earlier routine left there.
    ''' </summary>
    Private FUDartPoint, FLDartPoint, BUDartPoint, BLDartPoint As Point2d
    Private WaistLeftDart, WaistRightDart As Point2d
    ''' <summary>
    ''' Total waist dart widths for the princess routines. Each is split evenly on either side of
    ''' the dart apex X to give the two waist dart legs.
    ''' </summary>
    Private FWDart, BWDart As Double
    Private ShoulderRight, ShoulderLeft As Point2d
    ''' <summary>
    ''' Height of the yoke seam. In the armscye-yoke routines it is set to ArmscyeTop.Y, so the seam
    ''' lies level with the armhole notch.
    ''' </summary>
    Private YokeDepth As Double
    Private YokeSsLength As Double
    Private NeckPt, BNeckPt, ShoulderPt As Point2d
    Private ArmscyeBottom, FSideWaist, BSideWaist As Point2d
    Private FExtension, BExtension As Double
    Private dpP0, dpP1, dpP2 As Point2d
    Private Depth, FChest, BChest, FWaist, BWaist, FHip, BHip, Bsw, BShHt, Cb As Double
    Private FArmDepth, BArmDepth, ArmscyeTop, UArmMid, LArmMid As Point2d
    Private FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance As Double
    Private BDartPoint As Point2d
    Private LegLength, dAngle As Double
    Private P0, P1, P2, P3, P4, P5 As Point2d

    ''' <summary>
    ''' Front of an armscye-yoke style. A level yoke seam runs from centre front to the armhole
    ''' notch, ArmscyeYokeFront draws the yoke above that seam, and this routine draws the body
    ''' below it: the seam line, the lower armhole arc, and a sheath skirt that starts right at the
    ''' underarm.
    ''' </summary>
    Friend Sub ToddlerArmscyeYokeFront()
        Try
            ' Only the centre lengths and the hem allowance are wanted here, so the two side-panel
            ' arguments are given as 0.
            GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
            GetExtensions(FExtension, BExtension)
            ' These neckline calculations run before gdpFNeckPt and gdpFShldPt are copied into
            ' NeckPt and ShoulderPt below.
            CalcNeckline()
            CalcNeckShoulderPoints()

            'ATTENTION !!!!
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' The underarm depth is 0.44 of the Cb measurement, taken down from Cf and lowered
            ' further by Armdrop. For example, Cb 10, Cf 12 and Armdrop 0.5 give Depth 4.4 and
            ' FArmDepth.Y 7.1. The X value puts the underarm one front chest width out from centre
            ' front.
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = (-FChest)
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive shoulder-length setting first raises the shoulder point by 0.25.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            ' Locate works from the shoulder point toward the neck point using the negated
            ' ShoulderLength setting, and the result replaces ShoulderPt. gdFShLth then stores the
            ' final neck-to-shoulder length, and the back routines reuse it to match their
            ' shoulder.
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' Mid-armhole guide point, 0.125 out from the shoulder and 0.75 below it.
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ' The notch sits FChestWidth in from the guide point, so its X works out to
            ' ShoulderPt.X + 0.375 - FChestWidth. Its Y is halfway between shoulder and underarm,
            ' shifted by FChestLevel and lowered by Armdrop; shoulder Y 12 and underarm Y 7.1 with
            ' Armdrop 0.5 give 9.55 + FChestLevel - 0.5.
            ArmscyeTop.X = (UArmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2)) + udtSetting.FChestLevel - udtSetting.Armdrop

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            ' The yoke seam is taken at the notch height, so the seam meets the armhole exactly at
            ' ArmscyeTop.
            YokeDepth = ArmscyeTop.Y

            ' The yoke receives the points before any gathering shift below, so only the body
            ' piece is widened.
            ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, 0, YokeDepth)

            ' P1 is where the yoke seam meets centre front. The alternate centre front and the
            ' yoke seam line both start from it.
            Dim P0, P2, P1 As Point2d
            P0.X = 0
            P0.Y = udtMeas.Cf - udtSetting.FNeckDepth

            P2.X = 0
            P2.Y = FrontFinLength - udtSetting.CfExtension

            P1.X = 0
            P1.Y = YokeDepth

            ' Layer and colour are set before the body outlines so those lines go onto the front
            ' layer.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(P1, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
            ' For gathered skirts the notch and underarm move SkirtGathers further from centre
            ' front, widening the body piece to hold the gathers. With FChest 7 and gathers 1,
            ' FArmDepth.X goes from -7 to -8.
            Select Case udtStyleText.LStyle
                Case "Gathered"
                    ArmscyeTop.X -= udtSetting.SkirtGathers
                    FArmDepth.X -= udtSetting.SkirtGathers
            End Select

            AddLineBP(P1, ArmscyeTop)

            ' The arc's middle point is recomputed after the gathering shift so it stays 0.25
            ' directly below the moved notch.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            ' The full front armhole length is the lower arc just measured plus gdFArmTop, the
            ' upper portion held in shared state.
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            FilledRectangleMarking(ArmscyeTop)

            ' The side waist is put on the underarm point, so the bodice has no side seam of its
            ' own and the skirt is drawn straight down from the underarm.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FArmDepth.Y
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            DrawSheathFrontSkirt(FSideWaist, FHip)

            ' Label position, 4 units in from centre front at the Depth height.
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            ' Seam allowances are added only when a positive allowance is set, and only after
            ' every outline on layer 100, skirt included, is in place.
            If (udtSetting.SeamAll > 0) Then
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            ' The current method's name is looked up through reflection so the error report names
            ' the routine that failed.
            Dim myName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(myName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back of the armscye-yoke style. It mirrors the front about centre back at X = -gdBodyWidth,
    ''' reuses the front shoulder length and moves the finished back clear of the front; it has no
    ''' error handler, so exceptions reach the caller.
    ''' </summary>
    Friend Sub ToddlerArmscyeYokeBack()
        GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        ' The back underarm lies BChest in from centre back. For example, gdBodyWidth 14 and
        ' BChest 6 give X = -8.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The back shoulder point is placed gdFShLth from the back neck along the neck-to-shoulder
        ' line, so both shoulder seams have the same length; this depends on a front routine
        ' having set gdFShLth first.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ' The offsets mirror the front: the signs are reversed because the back's armhole side
        ' lies at larger X than centre back.
        ArmscyeTop.X = (UArmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2)) + udtSetting.BChestLevel - udtSetting.Armdrop

        YokeDepth = ArmscyeTop.Y

        ' The extensions are fetched here so BExtension is ready for the alternate centre back
        ' drawn below.
        GetExtensions(FExtension, BExtension)

        ArmscyeYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

        Dim P0, P2, P1 As Point2d

        P0.X = -gdBodyWidth
        P0.Y = YokeDepth

        P2.X = -gdBodyWidth
        P2.Y = (BackFinLength - udtSetting.CbExtension)

        P1.X = -gdBodyWidth
        P1.Y = YokeDepth

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        DrawAlternateCenterBack(P1, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        ' On the back the side lies toward larger X, so gathering adds SkirtGathers instead of
        ' subtracting it.
        Select Case udtStyleText.LStyle
            Case "Gathered"
                ArmscyeTop.X += udtSetting.SkirtGathers
                BArmDepth.X += udtSetting.SkirtGathers
        End Select
        AddLineBP(P1, ArmscyeTop)
        ' dpP1 is the arc's middle point, 0.25 below the notch, and is worked out after the
        ' gathering shift.
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        ' The back notch is marked with a filled circle and the front notch with a filled
        ' rectangle.
        FilledCircleMarking(ArmscyeTop)

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BArmDepth.Y

        DrawSheathBackSkirt(BSideWaist, BHip)

        ' Back label, placed 2 units in from centre back and 2 below the yoke line.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = P1.Y - 2

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If (udtSetting.SeamAll > 0) Then
            AddSeams(104, colUBack, True)
        End If

        ' Offset for moving the back away from the front. Sweep 1 uses the hip width; sweep 2 uses
        ' five times the flare, so HemFlare 1.5 gives -7.5. For any other sweep value dpP0 still
        ' holds the label position set above, and that becomes the offset.
        Select Case udtStyle.HemlineSweep
            Case 1
                dpP0.X = -(FHip)
                dpP0.Y = 0
            Case 2
                dpP0.X = (-(udtSetting.HemFlare * 5))
                dpP0.Y = 0
        End Select

        ' The back layer is shifted by dpP0, and gdBackXOffset records that shift for later use.
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Front of a chest-yoke style. The yoke seam is level and meets the side seam partway between
    ''' underarm and waist. ChestYokeFront draws the yoke with the armhole, and this routine draws
    ''' the body from the seam down, including the skirt.
    ''' </summary>
    Friend Sub ToddlerChestYokeFront()
        Try
            GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0, HemAllowance)
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints()

            'ATTENTION !!!!
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = (-FChest)
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)


            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = (UArmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2)) + udtSetting.FChestLevel - udtSetting.Armdrop

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            'The length of the desired yoke seam relative to the level of the waist
            LegLength = LINELENGTH(FArmDepth, FSideWaist)

            Dim P0, P2, P1, YokeSeamPt As Point2d
            ' For a drop-waist dress the seam point is found from the side waist using the negated
            ' HipDepth. Every other style takes the midpoint of the side seam; for example, a
            ' 4-unit side seam puts it 2 below the underarm.
            If udtStyleText.UStyle = "Drop Waist Dress" Then
                Locate(FSideWaist, FArmDepth, -udtSetting.HipDepth, YokeSeamPt)
            Else  'Default is length
                Locate(FArmDepth, FSideWaist, LegLength / 2, YokeSeamPt)
            End If

            P0.X = 0
            P0.Y = udtMeas.Cf - udtSetting.FNeckDepth

            P2.X = 0
            P2.Y = (FrontFinLength - udtSetting.CfExtension)

            P1.X = 0
            ' P1 sits on centre front at the seam point's height, which keeps the yoke seam level.
            P1.Y = YokeSeamPt.Y

            ' The yoke is drawn from the seam point before the gathering shift, so the yoke keeps
            ' the true side-seam position.
            ChestYokeFront(ShoulderPt, YokeSeamPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, 0)
            Select Case udtStyleText.LStyle
                Case "Gathered"
                    ' YokeSsLength is measured before the shift, so it holds the yoke's own
                    ' side-seam length and not the widened body's.
                    YokeSsLength = LINELENGTH(FArmDepth, YokeSeamPt)
                    YokeSeamPt.X -= udtSetting.SkirtGathers
            End Select

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(P1, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            AddLineBP(P1, YokeSeamPt)

            ' The skirt now starts from the shifted seam point. The recorded side-seam length runs
            ' from the underarm to that point, so it includes any gathering offset.
            FSideWaist.X = YokeSeamPt.X
            FSideWaist.Y = YokeSeamPt.Y
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            DrawSheathFrontSkirt(FSideWaist, FHip)

            dpP0.X = -4
            ' The label goes 1 unit below the yoke seam.
            dpP0.Y = P1.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            ' When giGarmentType is 5 no seam allowances are added to this piece.
            If Not (giGarmentType = 5) Then
                If (udtSetting.SeamAll > 0) Then
                    AddSeams(100, colUFront, True)
                End If

            End If
        Catch ex As Exception
            Dim myName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(myName, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Back of the chest-yoke style, mirroring the front about centre back. The seam point is found
    ''' on the back side seam in the same way, the front shoulder length is reused, and the finished
    ''' back is shifted clear of the front.
    ''' </summary>
    Friend Sub ToddlerChestYokeBack()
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

        ArmscyeTop.X = (UArmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2)) + udtSetting.BChestLevel - udtSetting.Armdrop

        GetExtensions(FExtension, BExtension)

        'The length of the desired yoke seam relative to the level of the waist
        LegLength = LINELENGTH(BArmDepth, BSideWaist)

        Dim P0, P2, P1, YokeSeamPt As Point2d
        ' The seam point is chosen with the same rule as the front, applied to the back side seam.
        If udtStyleText.UStyle = "Drop Waist Dress" Then
            Locate(BSideWaist, BArmDepth, -udtSetting.HipDepth, YokeSeamPt)
        Else    'Default is length
            Locate(BArmDepth, BSideWaist, LegLength / 2, YokeSeamPt)
        End If

        P0.X = -gdBodyWidth
        P0.Y = YokeDepth

        P2.X = -(gdBodyWidth)
        P2.Y = BackFinLength - udtSetting.CbExtension

        P1.X = -gdBodyWidth
        P1.Y = YokeSeamPt.Y


        ' The back yoke receives the unshifted seam point, and the gathering widening below
        ' affects only the body.
        ChestYokeBack(BNeckPt, ShoulderPt, YokeSeamPt, UArmMid, ArmscyeTop, BArmDepth)
        Select Case udtStyleText.LStyle
            Case "Gathered"
                YokeSsLength = LINELENGTH(BArmDepth, YokeSeamPt)
                ' On the back, widening means moving toward larger X.
                YokeSeamPt.X += udtSetting.SkirtGathers
        End Select

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        DrawAlternateCenterBack(P1, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        dpP0.X = -gdBodyWidth
        dpP0.Y = YokeSeamPt.Y

        AddLineBP(P1, YokeSeamPt)

        BSideWaist.X = YokeSeamPt.X
        BSideWaist.Y = YokeSeamPt.Y

        DrawSheathBackSkirt(BSideWaist, BHip)

        ' A back waist casing is drawn only when the style asks for one, sized from the back chest
        ' width.
        If udtStyle.Casing Then
            DrawBackWaistCasing(BChest)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = P1.Y - 4

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If Not (giGarmentType = 5) Then
            If (udtSetting.SeamAll > 0) Then
                AddSeams(104, colUBack, True)
            End If
        End If

        ' Same offset rule as the armscye-yoke back: hip width for sweep 1 and five times the
        ' flare for sweep 2.
        Select Case udtStyle.HemlineSweep
            Case 1
                dpP0.X = -(FHip)
                dpP0.Y = 0
            Case 2
                dpP0.X = (-(udtSetting.HemFlare * 5))
                dpP0.Y = 0
        End Select

        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Straight dress bodice front that stops at the waist. The side seam is vertical below the
    ''' underarm, a level waist line runs out from centre front, and the waist and side-seam lengths
    ''' are stored in shared globals, with an optional belt.
    ''' </summary>
    Friend Sub ToddlerDressFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Here the centre lengths come from GetDressWaistLength, so FrontFinLength is the
            ' waist height used for the side waist and the waist line.
            GetDressWaistLength(FrontFinLength, BackFinLength)

            GetChest(FChest, BChest)
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = (-FChest)
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            ' The side waist shares the underarm's X, so the side seam drawn below is vertical.
            FSideWaist.X = (-FChest)
            FSideWaist.Y = FrontFinLength

            ' This bodice uses the general seam allowance as its hem allowance at the waist.
            HemAllowance = udtSetting.SeamAll

            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = (UArmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2)) + udtSetting.FChestLevel - udtSetting.Armdrop

            ' The armhole's bottom guide point is the notch itself.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y

            'Draw the front shoulder seam
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeBottom)
            AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = 0.0#
            dpP0.Y = FrontFinLength

            AddLineBP(dpP0, FSideWaist)

            ' Both ends of the waist line share the same Y, so the stored waist length equals
            ' FChest; FChest 7 gives 7.
            gdFWaistLength = LINELENGTH(dpP0, FSideWaist)
            ' Only the X of the shared side-waist point is updated here.
            gdpFSideWaist.X = FSideWaist.X
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If (udtSetting.SeamAll > 0) Then
                AddSeams(100, colUFront, True)
            End If

            ' A belt is drafted when ULength is 2 or the front is marked as belted.
            If (udtStyle.ULength = 2) Or udtStyle.BeltedFront Then
                BeltFront()
            End If

        Catch ex As Exception
            Dim myName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(myName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Straight dress bodice back, mirroring the front about centre back. It stores the back waist
    ''' length and shifts the back layer left by the front chest width.
    ''' </summary>
    Friend Sub ToddlerDressBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetChest(FChest, BChest)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        ' Vertical back side seam, BChest in from centre back, ending at the back waist height.
        BSideWaist.X = -(gdBodyWidth - BChest)
        BSideWaist.Y = BackFinLength
        HemAllowance = udtSetting.SeamAll

        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        ' Layer and colour are set again after the neckline is drawn so the remaining lines go
        ' onto the back layer, whatever layer DrawNecklineBack left active.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ' With a positive shoulder-length setting the shared back shoulder point is moved to 0.5
        ' below the back neck point. That change stays in gdpBShldPt after this routine returns; a
        ' neck Y of 13 gives a shoulder Y of 12.5.
        If udtSetting.ShoulderLength > 0 Then gdpBShldPt.Y = gdpBNeckPt.Y - 0.5
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        AddLineBP(BNeckPt, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = (UArmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2)) + udtSetting.BChestLevel - udtSetting.Armdrop

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop)
        AddLineBP(BArmDepth, BSideWaist)
        gdpBSideWaist.X = BSideWaist.X

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength

        AddLineBP(dpP0, BSideWaist)

        ' As on the front, a level waist line makes this length equal to BChest.
        gdBWaistLength = LINELENGTH(dpP0, BSideWaist)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(104, colUBack, True)
        End If

        ' A back belt is drafted when ULength is 2 or the back is marked as belted.
        If (udtStyle.ULength = 2) Or udtStyle.BeltedBack Then
            BeltBack()
        End If

        ' The back is moved left by the front chest width, and both the sloper and back offsets
        ' record that shift.
        dpP0.X = -(FChest)
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Plain blouse front. It uses the sheath waist and hip shaping from GetFrontSideWaist and the
    ''' dart points, draws the neckline, shoulder and armhole, then adds a side seam and a sheath
    ''' skirt unless the style rules them out.
    ''' </summary>
    Friend Sub ToddlerBlouseFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

            GetChest(FChest, BChest)

            'THE FOLLOWING PROCEDURE WILL CALCULATE THE DARTS FOR A SHEATH, USING THE VALUES FROM THE DRAFT
            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Underarm depth uses the same 0.44 of Cb as the yoke routines.
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = (-FChest)
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = (UArmMid.X + 0.25) - udtSetting.FChestWidth
            ' Unlike the yoke and dress routines, Armdrop is not subtracted a second time here, so
            ' the notch sits Armdrop higher for the same measurements.
            ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2)) + udtSetting.FChestLevel

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeBottom)

            ' When WaistFit is 3 and HemlineSweep is 2 no bodice side seam is drawn; the side
            ' waist is put on the underarm and the skirt starts there.
            If udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                AddLineBP(FArmDepth, FSideWaist)
            End If
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' A jumpsuit gets no skirt from this routine.
            If udtStyleText.UStyle <> "Jumpsuit" Then
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            ' Seams are added after the skirt so the skirt outlines already sit on layer 100.
            If (udtSetting.SeamAll > 0) Then
                AddSeams(100, colUFront, True)
            End If

            ' The label sits 2 units in from centre front at half the Cf height.
            dpP0.X = -2
            dpP0.Y = (udtMeas.Cf / 2)

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim myName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(myName, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Plain blouse back, mirroring the front. It reuses the front shoulder length, applies the
    ''' same side-seam and jumpsuit rules, and shifts the back clear of the front.
    ''' </summary>
    Friend Sub ToddlerBlouseBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ' As in the dress back, a positive shoulder-length setting moves the shared back shoulder
        ' point to 0.5 below the back neck, and the change persists after the routine returns.
        If udtSetting.ShoulderLength > 0 Then gdpBShldPt.Y = gdpBNeckPt.Y - 0.5
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = (UArmMid.X - 0.25) + udtSetting.BChestWidth
        ' As on the blouse front, Armdrop is not subtracted again for the notch height.
        ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2)) + udtSetting.BChestLevel
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop)
        ' Same rule as the front: with WaistFit 3 and sweep 2 the skirt starts at the underarm.
        If udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            AddLineBP(BArmDepth, BSideWaist)
        End If

        If udtStyleText.UStyle <> "Jumpsuit" Then
            DrawSheathBackSkirt(BSideWaist, BHip)
        End If

        If (udtSetting.SeamAll > 0) Then
            AddSeams(104, colUBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' Sweep 2 here uses four times the flare, not the five used in the yoke backs, so HemFlare
        ' 1.5 gives -6. Sweep 1 uses the hip width.
        Select Case udtStyle.HemlineSweep
            Case 1
                dpP0.X = -(FHip)
                dpP0.Y = 0
            Case 2
                dpP0.X = (-(udtSetting.HemFlare) * 4)
                dpP0.Y = 0
        End Select

        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Shoulder-princess blouse front drawn as two pieces, centre front on layer 100 and side front
    ''' on layer 102. The princess seam runs from a point on the shoulder, curves to the dart apex,
    ''' then goes straight to one waist dart leg; the same curve is drawn on both layers so each
    ''' piece has its own copy. The side front gets the armhole, grainline, side seam and princess
    ''' skirt, and is then moved clear of the centre front.
    ''' </summary>
    Friend Sub ToddlerBlouseShoulderPrincessFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            ' Total front waist dart width, which is split into two legs around the apex below.
            FWDart = GetFrontDartWidth(FWaist, FHip)

            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = (-FChest)
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            ' The dart legs straddle the apex X on the Y = 0 line. For example, apex X -3 with
            ' FWDart 1 gives -2.5 and -3.5; the right leg lies nearer centre front.
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' The princess seam leaves the shoulder at half the shoulder length plus
            ' ShoulderDartPos from the neck, so a 4-unit shoulder with a 0.25 setting gives 2.25.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            AddLineBP(NeckPt, ShoulderRight)
            dpP1.X = FUDartPoint.X
            ' The arc's middle point is 0.25 above the apex, which sets how the seam curves into
            ' the dart point.
            dpP1.Y = FUDartPoint.Y + 0.25  '******BringIN TO SHOULDER -- IT IS W/IN S/LINE
            AddArcBP(ShoulderRight, dpP1, FUDartPoint)
            ' The centre front piece ends at the leg nearer centre front.
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP0.X = -2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            '******BLD ON TO THE SHOULDER -- FROM THE CFNECK PT AS LONG AS \DON'T NEED TO MOVE!
            gActiveCAD.SetLayer(-1, 102)
            ' The side-front copy of the seam uses the same three arc points, then ends at the
            ' other leg, so the two pieces meet along the same curve.
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(ShoulderRight, ShoulderPt)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25  '******BringIN TO SHOULDER -- IT IS W/IN S/LINE
            AddArcBP(ShoulderRight, dpP1, FUDartPoint)
            AddLineBP(FUDartPoint, WaistLeftDart)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = (UArmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2)) + udtSetting.FChestLevel

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeTop)
            ' The grainline is drawn on the side-front layer, 2 units in from the side waist, from
            ' below the hem level up to the underarm height.
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = FrontFinLength + 4
            dpP1.X = FSideWaist.X + 2
            dpP1.Y = FArmDepth.Y
            DrawGrainline(dpP0, dpP1)


            If udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                AddLineBP(FArmDepth, FSideWaist)
            End If


            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'ADD THE SHAPING
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            If Not (giGarmentType = 5) Then
                ' The princess skirt continues both pieces from the apex and the two dart legs; it
                ' is skipped when giGarmentType is 5.
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If

            ' Seams for each layer are added after all of that layer's outlines, and are skipped
            ' when giGarmentType is 5.
            If Not (giGarmentType = 5) Then
                If (udtSetting.SeamAll > 0) Then
                    AddSeams(100, colUFront, True)
                End If
            End If

            If Not (giGarmentType = 5) Then
                If (udtSetting.SeamAll > 0) Then
                    AddSeams(102, colUSFront, True)
                End If
            End If

            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = Depth
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            ' The side front is moved 3 units left to separate it from the centre front.
            dpP0.X = -3   'REVISED TO ALLOW FOR LARGER HEMFLARE
            dpP0.Y = 0
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim myName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(myName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shoulder-princess blouse back drawn as centre back on layer 104 and side back on layer 105,
    ''' mirroring the front. The side back is separated first and the back is then moved 3 further
    ''' left.
    ''' </summary>
    Friend Sub ToddlerBlouseShoulderPrincessBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' The back dart legs straddle the back apex. The left leg lies nearer centre back, so the
        ' back layer ends there and the side back ends at the right leg.
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0.0#
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0.0#

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Unlike the plain back routines, a positive shoulder-length setting raises the back
        ' shoulder by 0.25 and leaves the shared shoulder point unchanged.
        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = ShoulderPt.Y + 0.25
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        LegLength = LINELENGTH(BNeckPt, ShoulderPt)
        ' The princess seam leaves the back shoulder at half its length plus ShoulderDartPos,
        ' matching the rule on the front.
        LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
        Locate(BNeckPt, ShoulderPt, LegLength, ShoulderRight)

        AddLineBP(BNeckPt, ShoulderRight)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25  '******BringIN TO SHOULDER -- IT IS W/IN S/LINE
        AddArcBP(ShoulderRight, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, WaistLeftDart)

        ' The side-back copy of the princess seam is drawn on layer 105, so each back piece has
        ' its own edge.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        AddLineBP(ShoulderRight, ShoulderPt)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25 '******BringIN TO SHOULDER -- IT IS W/IN S/LINE
        AddArcBP(ShoulderRight, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, WaistRightDart)


        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = (UArmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2)) + udtSetting.BChestLevel

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop)

        ' The grainline goes on the side back, 2 units from the side waist toward centre back.
        dpP0.X = BSideWaist.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BSideWaist.X - 2
        dpP1.Y = BackFinLength + 4
        DrawGrainline(dpP0, dpP1)

        If udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2 Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BArmDepth.Y
        Else
            AddLineBP(BArmDepth, BSideWaist)
        End If

        'SHAPE IF NEEDED
        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        If Not (giGarmentType = 5) Then

            DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End If

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If Not (giGarmentType = 5) Then
            If (udtSetting.SeamAll > 0) Then
                AddSeams(104, colUBack, True)
            End If

        End If

        If Not (giGarmentType = 5) Then
            If (udtSetting.SeamAll > 0) Then
                AddSeams(105, colUSBack, True)
            End If

        End If

        ' The side-back offset is -6 for sweep 1 and four times the flare for sweep 2; the back
        ' then goes 3 units further, so HemFlare 1 puts them at -4 and -7.
        Select Case udtStyle.HemlineSweep
            Case 1
                dpP0.X = -6
                dpP0.Y = 0
            Case 2
                dpP0.X = (-(udtSetting.HemFlare) * 4)
                dpP0.Y = 0
        End Select

        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Shoulder-princess dress front with an empire waist. The empire dart legs and side waist come
    ''' from CalcEmpireFrontDarts, the princess seam is drawn on both layers as in the blouse,
    ''' EmpirePrincessFrontWaistline finishes the waist, and an optional peplum is chosen by style
    ''' name.
    ''' </summary>
    Friend Sub ToddlerDressShoulderPrincessFront()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' Only the upper dart point is kept; dpP0 receives the lower point here and is then
            ' reused as scratch below.
            GetFrontDartPoint(FUDartPoint, dpP0)

            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = (-FChest)
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            HemAllowance = udtSetting.SeamAll

            ' The empire darts are worked out while FrontFinLength still holds the dress waist
            ' length. Their results are read back from gdpEmpireFRDart and gdpEmpireFLDart just
            ' below.
            CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            ' Blousing lowers the side waist by the blousing setting.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            ' The centre lengths are replaced by the empire lengths before the neckline, the
            ' grainline and the waistline use them.
            GetEmpireFinLength(FrontFinLength, BackFinLength)

            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            AddLineBP(NeckPt, ShoulderRight)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25  '******BringIN TO SHOULDER -- IT IS W/IN S/LINE
            AddArcBP(ShoulderRight, dpP1, FUDartPoint)
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(ShoulderRight, ShoulderPt)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25  '******BringIN TO SHOULDER -- IT IS W/IN S/LINE
            AddArcBP(ShoulderRight, dpP1, FUDartPoint)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = (UArmMid.X + 0.25) - udtSetting.FChestWidth
            ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2)) + udtSetting.FChestLevel

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeTop)


            ' The side-seam length is measured to the side waist after blousing has been applied.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            AddLineBP(FArmDepth, FSideWaist)
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 0.5
            DrawGrainline(dpP0, dpP1)

            EmpirePrincessFrontWaistline()

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            If (udtSetting.SeamAll > 0) Then
                AddSeams(100, colUFront, True)
            End If
            If (udtSetting.SeamAll > 0) Then
                AddSeams(102, colUSFront, True)
            End If
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(102, dpP0)


            ' Only the peplum styles listed draw anything; Split reuses the straight front, and a
            ' tail coat draws nothing on the front.
            Select Case udtStyleText.UStyle
                Case "Tail Coat"
                    'Peplum will be drawn in the back 
                Case "Peplum"
                    Select Case udtStyleText.PeplumStyle
                        Case "Straight"
                            StraightPeplumFront(FSideWaist, FHip)
                        Case "Gathered"
                            GatheredPeplum()
                        Case "Flounce"
                            CircularPeplum()
                        Case "Graduated"
                            GraduatedPeplumFront(FSideWaist, FHip)
                        Case "Split"
                            StraightPeplumFront(FSideWaist, FHip)
                        Case "Pleated"
                            PeplumKnifePleatedSkirt()
                        Case "Petal"
                            PetalPeplumFront(FSideWaist, FHip)
                        Case "Handkerchief"
                            HandkerchiefSkirt()
                        Case "Waistband"
                            PeplumWaistband()
                        Case "Scarf Hem"
                            ScarfPeplumFront(FSideWaist)
                    End Select
            End Select

        Catch ex As Exception
            Dim myName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(myName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shoulder-princess dress back with an empire waist, mirroring the front on layers 104 and
    ''' 105. It reuses the front shoulder length, separates both back pieces, and then adds the back
    ''' part of any tail coat or peplum.
    ''' </summary>
    Friend Sub ToddlerDressShoulderPrincessBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        ' The centre lengths are switched three times: empire lengths for the neckline, the dress
        ' waist length for the empire darts, then empire lengths again for the grainline and
        ' waistline. Each call overwrites both lengths, so this order controls what each step
        ' sees.
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' Blousing lowers the back side waist as on the front.
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Here any nonzero shoulder-length setting, negative included, raises the back shoulder by
        ' 0.25.
        If udtSetting.ShoulderLength <> 0 Then ShoulderPt.Y = ShoulderPt.Y + 0.25
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        LegLength = LINELENGTH(BNeckPt, ShoulderPt)
        ' The princess seam leaves the back shoulder at half its length plus ShoulderDartPos.
        LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
        Locate(BNeckPt, ShoulderPt, LegLength, ShoulderRight)
        AddLineBP(BNeckPt, ShoulderRight)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25  '******BringIN TO SHOULDER -- IT IS W/IN S/LINE
        AddArcBP(ShoulderRight, dpP1, BUDartPoint)
        ' The side-back copy of the princess curve goes on layer 105.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(ShoulderRight, ShoulderPt)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25 '******BringIN TO SHOULDER -- IT IS W/IN S/LINE
        AddArcBP(ShoulderRight, dpP1, BUDartPoint)
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = (UArmMid.X - 0.25) + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2)) + udtSetting.BChestLevel

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop)

        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.X = BSideWaist.X
        AddLineBP(BArmDepth, BSideWaist)

        ' The grainline runs on the side back, 2 units from the underarm toward centre back.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 0.5
        DrawGrainline(dpP0, dpP1)

        EmpirePrincessBackWaistline()
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)
        If (udtSetting.SeamAll > 0) Then
            AddSeams(104, colUBack, True)
        End If
        If (udtSetting.SeamAll > 0) Then
            AddSeams(105, colUSBack, True)
        End If
        ' The side back is moved three units beyond the hip width and the back five more, so FHip
        ' 8 gives -11 and -16.
        dpP0.X = -(FHip + 3)
        dpP0.Y = 0
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

        ' A tail coat draws its peplum here. Among peplums only the listed styles get a back
        ' piece, with Split and Petal reusing the straight back; other styles draw nothing on the
        ' back.
        Select Case udtStyleText.UStyle
            Case "Tail Coat"
                TailCoatPeplum()
            Case "Peplum"
                Select Case udtStyleText.PeplumStyle
                    Case "Straight"
                        StraightPeplumBack(BSideWaist, BHip)
                    Case "Graduated"
                        GraduatedPeplumBack(BSideWaist, BHip)
                    Case "Split"
                        StraightPeplumBack(BSideWaist, BHip)
                    Case "Petal"
                        StraightPeplumBack(BSideWaist, BHip)
                    Case "Scarf Hem"
                        ScarfPeplumBack(BSideWaist, BHip)
                End Select
        End Select

    End Sub

End Module
