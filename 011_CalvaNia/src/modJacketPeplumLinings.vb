' Draws the lining and facing pieces for peplum jackets onto CAD layers, with one front routine
' per bodice variant: darted, dartless, gathered and shoulder princess. Each front routine draws
' on layers 129 and 177, adds seams and labels, then calls its back routine, which draws on layers
' 139 and 178. The routines share state through the module's private fields and the program's
' globals. A front routine must run before its back: the back reads the front's side-seam length
' from gdFSideseamLength so the two side seams match. Errors raised in a back routine reach the
' calling front routine's Catch, because the back is called inside that Try.
Option Explicit On
Module modJacketPeplumLinings
    ''' <summary>
    ''' Points shared by all routines in the module. Each routine sets the ones it needs before use,
    ''' so a value may still hold whatever an earlier routine left in it. LiningPeplumBack declares
    ''' a local BNeckPt, so only LiningPeplumNoDartsBack and LiningPeplumGathersBack write this
    ''' field.
    ''' </summary>
    Private MidCfWaist, BNeckPt, FSideHem, BSideHem, FSideHip, BSideHip, FUDartPoint, FLDartPoint, BUDartPoint, BLDartPoint As Point2d
    Private FArmDepth, BArmDepth As Point2d
    Private FrontFinLength, BackFinLength As Double
    Private ArmscyeTop, ArmscyeBottom As Point2d
    Private ShoulderLeft, ShoulderRight As Point2d
    Private NeckPt, ShoulderPt, LArmMid, UarmMid As Point2d

    Private SideDartAngle As Double
    Private SideDartCenter, SideDartPt, SideTop, SideBottom As Point2d
    Private WaistLeftDart, WaistRightDart As Point2d
    Private BChest As Double
    Private BSideWaist As Point2d
    ''' <summary>
    ''' Scratch points that are reused for line endpoints, label positions and separation offsets; a
    ''' value carries no meaning from one step to the next.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d
    Private FChest As Double
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private LegLength As Double
    ''' <summary>
    ''' Scratch points for match marks, rotated points and seam offsets, reassigned before each use.
    ''' </summary>
    Private P0, P1, P2 As Point2d
    Private FWDart As Double
    Private FHip, BHip As Double
    Private dAngle As Double
    Private SideBottomLength As Double
    Private SideTopLength As Double
    Private BustAdj As Double
    Private BWaist As Double
    Private HemAllowance As Double
    Private BWDart As Double
    ''' <summary>
    ''' Width of the facing along the shoulder line, computed again in every routine. In most cases
    ''' it is the smaller of FacingWidth and half the front shoulder minus 0.25. For example,
    ''' gdFShLth = 5 gives 2.25, so a FacingWidth of 2.5 is cut to 2.25 and a FacingWidth of 2 stays
    ''' 2.
    ''' </summary>
    Private dFacingWidth As Double
    Private FacingTopPt As Point2d
    Private FacingMidPt As Point2d
    Private FacingBotPt As Point2d

    Friend Sub LiningPeplumFront()
        Try
            ' Everything drawn before the next SetLayer call goes onto the front facing piece.
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)

            ' These calls fill the fields passed to them with the bust adjustment, finished
            ' lengths, dart points, and chest, waist and hip widths; the code below reads those
            ' fields.
            BustCupAdjustment(BustAdj)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            ' Armhole depth is two thirds of the Cf measurement; for example, Cf = 15 gives 10.
            Depth = udtMeas.Cf / 3 * 2

            ' Supplies the side bust dart points and the starting side-waist and armhole-depth
            ' points that the rest of the front is built from.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The side dart's opening angle at the bust point; LiningNecklines receives it below.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' With no front torso darts, the side waist moves out to the full front waist width,
            ' since no dart takes up any of it. The front has centre front at X = 0 and the side
            ' toward negative X.
            If udtStyle.NumFTorsoDarts = 0 Then FSideWaist.X = -FWaist

            FWDart = GetFrontDartWidth(FWaist, FHip)
            ' The two points define the horizontal finished-length line at Y = FrontFinLength.
            ' FindInt moves FSideWaist to where the side line through SideBottom crosses that
            ' line.
            MidCfWaist.X = 0
            MidCfWaist.Y = FrontFinLength
            dpP0.X = -20
            dpP0.Y = FrontFinLength
            FindInt(SideBottom, FSideWaist, MidCfWaist, dpP0, FSideWaist)
            ' The dart feet sit on Y = 0, centred under the bust point. For example, FUDartPoint.X
            ' = -4 and FWDart = 1 put the feet at -4.5 (toward the side) and -3.5.
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            ' For belted fronts or ULength 2 or 3, Locate places each dart foot FrontFinLength
            ' along the line through the foot and the bust point.
            If (udtStyle.BeltedFront Or (udtStyle.ULength = 2 Or udtStyle.ULength = 3)) Then

                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If

            ' Lowers the armhole point by twice the bust cup adjustment; for example, BustAdj =
            ' 0.25 lowers it by 0.5.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cf / 3 * 2

            ' LiningNecklines runs before the global neck and shoulder points are copied below, so
            ' the copies hold the values left after it.
            LiningNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            If ((gdFShLth / 2) - 0.25) < udtSetting.FacingWidth Then
                dFacingWidth = ((gdFShLth / 2) - 0.25)
            Else
                dFacingWidth = udtSetting.FacingWidth
            End If
            ' The facing's inner edge starts dFacingWidth along the shoulder from the neck point.
            ' It runs straight down at X = -dFacingWidth to the bust point's height, then to the
            ' finished length, and closes back to centre front.
            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y

            AddLineBP(FacingTopPt, FacingMidPt)

            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength

            AddLineBP(FacingMidPt, FacingBotPt)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(FacingBotPt, dpP0)

            ' The same inner-edge lines are drawn again on the lining layer, so the lining's edge
            ' matches the facing's. The lining's shoulder then runs from the facing point to the
            ' shoulder point.
            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)

            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            AddLineBP(FacingTopPt, ShoulderPt)

            DrawLiningFrontArmhole(NeckPt, ShoulderPt, FChest, Depth, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' Both dart legs go from the dart point to the side seam, and the dart end is trued
            ' before the side seam is drawn.
            DrawDartLeg(SideDartPt, SideTop)
            DrawDartLeg(SideDartPt, SideBottom)
            TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)

            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            ' The lining hem runs from the foot of the facing edge to the side-waist point found
            ' by FindInt above.
            AddLineBP(FacingBotPt, FSideWaist)

            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = FrontFinLength
            ' Waist darts are added only when the style has front torso darts; the dart feet
            ' computed above are passed in.
            If udtStyle.NumFTorsoDarts > 0 Then
                PeplumLiningFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            End If
            ' Seam allowances are added to each layer only when SeamAll is positive, and after all
            ' outlines on that layer are complete.
            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(177, colFacingSideFront, True)

            ' Both labels sit 1 above the armhole depth; the lining label is 4 in from the armhole
            ' point.
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, 177)
            dpP0.X = -3
            dpP0.Y = 0
            ' SeparatePieces runs on layer 177 only after its outline, seams and label are on the
            ' layer.
            SeparatePieces(177, dpP0)
            ' The back is drawn last, using the finished lengths, widths and globals set during
            ' the front.
            LiningPeplumBack()
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the front routines, this one has no error handler of its own, so any failure goes to
    ''' whichever routine called it.
    ''' </summary>
    Friend Sub LiningPeplumBack()
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        HemAllowance = udtSetting.SeamAll


        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cf / 3 * 2

        ' The back is measured from centre back at X = -gdBodyWidth toward positive X. For
        ' example, gdBodyWidth 20 and BHip 10 give a side point at -(20 - 9.25) = -10.75, so 0.75
        ' is taken off the hip width.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength

        BWDart = GetBackDartWidth(BWaist, BHip)

        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0

        ' Same dart-foot relocation as on the front, but keyed on BeltedBack.
        If (udtStyle.BeltedBack Or (udtStyle.ULength = 2 Or udtStyle.ULength = 3)) Then

            Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If

        ' This local shadows the module field of the same name, so the field is left unchanged
        ' here.
        Dim BNeckPt As Point2d
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The armhole point starts at chest width and armhole depth. It is then moved along the
        ' side line so that its distance from the side waist equals the front side-seam length,
        ' less the belt width for belted backs, so the front and back side seams match.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        Select Case udtStyle.BeltedBack
            Case False
                Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case True
                Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
        End Select

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)
        ' For FDarts 8, 9, 12 and 13, the facing takes exactly half the front shoulder, with
        ' neither the 0.25 reduction nor the FacingWidth cap.
        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
                dFacingWidth = gdFShLth / 2
            Case Else
                If ((gdFShLth / 2) - 0.25) < udtSetting.FacingWidth Then
                    dFacingWidth = ((gdFShLth / 2) - 0.25)
                Else
                    dFacingWidth = udtSetting.FacingWidth
                End If
        End Select
        Locate(gdpBNeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(gdpBNeckPt, FacingTopPt)
        FacingBotPt.X = -gdBodyWidth
        ' The back facing ends at centre back, at Cb less the back neck depth and the facing
        ' width; for example, 16 - 1 - 2.5 = 12.5. The arc's middle point lies 0.25 in from centre
        ' back at that height.
        FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y

        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        ' Back shoulder length, measured through the facing point. When it is longer than the
        ' front shoulder, the excess is eased: one mark goes on the facing point and one goes the
        ' excess further along toward the shoulder. For example, 5.25 against 5 puts the second
        ' mark 0.25 away.
        LegLength = LINELENGTH(BNeckPt, FacingTopPt) + LINELENGTH(FacingTopPt, ShoulderPt)

        If LegLength > gdFShLth Then
            Locate(FacingTopPt, ShoulderPt, LegLength - gdFShLth, dpP0)
            EaseCircleMarking(dpP0)
            EaseCircleMarking(FacingTopPt)
        End If

        AddLineBP(FacingTopPt, ShoulderPt)
        ' The facing arc is drawn again on the lining layer, so the lining's neck edge matches the
        ' facing.
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' With a finished length set, the side point is rebuilt at hip width on Y = 0 and then
        ' placed BackFinLength from the armhole along that line. A zero length keeps the earlier
        ' side point.
        If BackFinLength <> 0 Then
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0
            Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        End If

        Select Case udtStyleText.UStyle
            ' Cropped styles get a vertical side seam by giving the side point the armhole's X.
            Case "Crop Top", "Cropped"
                BSideWaist.X = BArmDepth.X
            Case Else
        End Select

        AddLineBP(BArmDepth, BSideWaist)

        ' The hem runs from centre back at the finished length to the side point.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then
            PeplumLiningBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
        End If

        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(178, colFacingSideBack, True)


        ' Labels are placed relative to centre back: the facing label 2 below the facing's lower
        ' end, the lining label 2 below the armhole depth.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = FacingBotPt.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, 178)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Lining Back"
        DrawText(dpP0, 139)
        dpP0.X = -FHip
        dpP0.Y = 0
        ' Both back pieces get the same X offset of -FHip; the facing layer also gets Y = 3.
        SeparatePieces(139, dpP0)

        dpP0.Y = 3
        SeparatePieces(178, dpP0)

    End Sub

    Friend Sub LiningPeplumNoDartsFront()
        Dim GapG As Double = 0
        Try

            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            BustCupAdjustment(BustAdj)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FWDart = GetFrontDartWidth(FWaist, FHip)
            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2
            ' Sets the armhole depth to half of Cb less 0.625, whatever Cf is. For example, Cf 15
            ' and Cb 16 give Depth 10, GapG 10 + 1 - 8 = 3, and Depth 10 - 2.625 = 7.375.
            GapG = Depth + 1 - (udtMeas.Cb / 2)
            Depth = Depth - (GapG - 0.375)
            ' No side dart is taken on this front, so the angle is zeroed instead of keeping a
            ' value from an earlier routine.
            SideDartAngle = 0
            ' The armhole point is placed Armdrop along the line from the chest point at armhole
            ' depth toward the hip point at the finished length, then lowered by 0.5.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + (0.5)


            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            If (udtStyle.BeltedFront Or (udtStyle.ULength = 2 Or udtStyle.ULength = 3)) Then

                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
            ' LiningNoDartNecklines runs before the global neck and shoulder points are copied
            ' below, so the copies hold the values left after it.
            LiningNoDartNecklines(FrontFinLength, BackFinLength)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            If ((gdFShLth / 2) - 0.25) < udtSetting.FacingWidth Then
                dFacingWidth = ((gdFShLth / 2) - 0.25)
            Else
                dFacingWidth = udtSetting.FacingWidth
            End If
            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y

            AddLineBP(FacingTopPt, FacingMidPt)

            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength

            AddLineBP(FacingMidPt, FacingBotPt)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(FacingBotPt, dpP0)

            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)

            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            AddLineBP(FacingTopPt, ShoulderPt)
            DrawLiningFrontArmhole(NeckPt, ShoulderPt, FChest, Depth, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            ' The side seam runs from the armhole point through full front waist width on Y = 0,
            ' extended to the finished-length line by FindInt.
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0
            MidCfWaist.X = 0
            MidCfWaist.Y = FrontFinLength
            dpP0.X = -20
            dpP0.Y = FrontFinLength

            FindInt(FArmDepth, FSideWaist, MidCfWaist, dpP0, FSideWaist)

            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    FSideWaist.X = FArmDepth.X
                Case Else
            End Select
            AddLineBP(FArmDepth, FSideWaist)

            ' Stored for the back routine to match. A belted front adds the belt width and 0.25;
            ' for example, 12 + 1.5 + 0.25 = 13.75.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            If udtStyle.BeltedFront Then gdFSideseamLength = gdFSideseamLength + udtSetting.BeltWidth + 0.25
            AddLineBP(FacingBotPt, FSideWaist)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(177, colFacingSideFront, True)

            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, 177)
            dpP0.X = -3
            dpP0.Y = 0
            ' SeparatePieces runs on layer 177 only after its outline, seams and label are on the
            ' layer.
            SeparatePieces(177, dpP0)

            ' The matching dartless back reads gdFSideseamLength set above.
            LiningPeplumNoDartsBack()
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub LiningPeplumNoDartsBack()
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cf / 3 * 2

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' WaistFit 1 tapers the side to the back waist width, and WaistFit 2 drops it straight
        ' from the armhole. Any other value leaves BSideWaist as an earlier routine left it.
        Select Case udtStyle.WaistFit
            Case 1
                BSideWaist.X = -(gdBodyWidth - BWaist)
                BSideWaist.Y = BackFinLength
            Case 2
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = BackFinLength
        End Select
        ' The armhole point is moved along the side line to match the front side-seam length, less
        ' the belt width when the back is belted.
        Select Case udtStyle.BeltedBack
            Case False
                Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case True
                Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
        End Select
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)
        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
                dFacingWidth = (gdFShLth / 2)
            Case Else
                If ((gdFShLth / 2) - 0.25) < udtSetting.FacingWidth Then
                    dFacingWidth = ((gdFShLth / 2) - 0.25)
                Else
                    dFacingWidth = udtSetting.FacingWidth
                End If
        End Select
        ' Same facing construction as LiningPeplumBack, but this dartless back draws no ease marks
        ' on the shoulder.
        Locate(gdpBNeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(gdpBNeckPt, FacingTopPt)
        FacingBotPt.X = -gdBodyWidth
        FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' Same finished-length rebuild as LiningPeplumBack, but it starts from the back waist
        ' width instead of the hip width less 0.75.
        If BackFinLength <> 0 Then
            BSideWaist.X = -(gdBodyWidth - BWaist)
            BSideWaist.Y = 0
            Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        End If

        ' This runs after the BackFinLength block, so cropped styles keep a vertical side seam.
        Select Case udtStyleText.UStyle
            Case "Crop Top", "Cropped"
                BSideWaist.X = BArmDepth.X
            Case Else
        End Select
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideWaist)


        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(178, colFacingSideBack, True)


        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = FacingBotPt.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, 178)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Lining Back"
        DrawText(dpP0, 139)
        dpP0.X = -FHip
        dpP0.Y = 0
        SeparatePieces(139, dpP0)

        dpP0.Y = 3
        SeparatePieces(178, dpP0)
    End Sub


    Friend Sub LiningPeplumGathersFront()
        Try

            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Only the height of the side-waist point is reset, before it is extended to the
            ' finished-length line.
            FSideWaist.Y = 0

            MidCfWaist.X = 0
            MidCfWaist.Y = FrontFinLength
            dpP0.X = -20
            dpP0.Y = FrontFinLength
            FindInt(SideBottom, FSideWaist, MidCfWaist, dpP0, FSideWaist)

            ' This routine does not call GetFrontDartWidth, so FWDart keeps the value it already
            ' holds.
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            If (udtStyle.BeltedFront Or (udtStyle.ULength = 2 Or udtStyle.ULength = 3)) Then

                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cf / 3 * 2

            LiningNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            If ((gdFShLth / 2) - 0.25) < udtSetting.FacingWidth Then
                dFacingWidth = ((gdFShLth / 2) - 0.25)
            Else
                dFacingWidth = udtSetting.FacingWidth
            End If

            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)

            FacingMidPt.X = -(dFacingWidth)
            FacingMidPt.Y = FUDartPoint.Y

            AddLineBP(FacingTopPt, FacingMidPt)

            FacingBotPt.X = -(dFacingWidth)
            FacingBotPt.Y = FrontFinLength

            AddLineBP(FacingMidPt, FacingBotPt)

            dpP0.X = 0
            dpP0.Y = FacingBotPt.Y
            ' This routine draws the facing hem with DrawHemline instead of a plain line.
            DrawHemline(FacingBotPt, dpP0)
            ' Hem allowance lines for the facing: one runs across, HemAllowance above the hem, out
            ' to SeamAll past the facing edge; the other runs up that outer line. For example,
            ' dFacingWidth 2.5 and SeamAll 0.625 put it at X = -3.125.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength - HemAllowance
                dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                dpP1.Y = FacingBotPt.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = FacingBotPt.X - udtSetting.SeamAll
                dpP0.Y = FrontFinLength
                dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                dpP1.Y = FacingBotPt.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If

            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)

            ' The lining layer repeats the facing's inner edge so the two pieces share it.
            AddLineBP(FacingTopPt, ShoulderPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y

            AddLineBP(FacingTopPt, FacingMidPt)

            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength

            AddLineBP(FacingMidPt, FacingBotPt)

            DrawLiningFrontArmhole(NeckPt, ShoulderPt, FChest, Depth, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf
            ' Converts HemFlare × 1.3 into an angle, with a vertical reference line of length Cf;
            ' for example, a flare of 2 becomes 2.6.
            dAngle = INCHtoRAD(dpP0, dpP1, (udtSetting.HemFlare * 1.3))
            ' Both points are turned about the bust point from a point under the armhole on Y = 0.
            ' Turning by the negative dart angle gives P0, whose distance from the armhole point
            ' is held in gdFSideseamLength for a moment. Turning by the negative flare angle gives
            ' the side hem direction.
            dpP1.X = FArmDepth.X
            dpP1.Y = 0
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)
            gdFSideseamLength = LINELENGTH(FArmDepth, P0)
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideHem)

            ' The hem point is then placed that length minus FrontFinLength from the armhole
            ' point, along the flared line.
            Locate(FArmDepth, FSideHem, gdFSideseamLength - FrontFinLength, FSideHem)
            AddLineBP(FArmDepth, FSideHem)

            ' The stored side-seam length is measured again from the flared seam actually drawn,
            ' plus the belt width and 0.25 when the front is belted.
            Select Case udtStyle.BeltedFront
                Case False
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
                Case True
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem) + udtSetting.BeltWidth + 0.25
            End Select

            dpP0.X = FacingBotPt.X
            dpP0.Y = FrontFinLength - udtSetting.CfExtension
            dpP1.X = FacingBotPt.X - 0.25
            dpP1.Y = FrontFinLength - udtSetting.CfExtension
            ' The hem curves from the facing edge, raised by CfExtension, through a point 0.25
            ' further out, to the side hem.
            DrawHemlineCurve(dpP0, dpP1, FSideHem)
            If udtSetting.SeamAll > 0 Then
                ' Locate and LinePt with ±gdRAngle move FArmDepth and FSideHem SeamAll off the
                ' side seam, overwriting both fields. From here on, the hem seam and the lining
                ' label below use these moved points, not the drawn seam.
                Locate(FArmDepth, FSideHem, udtSetting.SeamAll, P0)
                Locate(FSideHem, FArmDepth, udtSetting.SeamAll, P1)
                LinePt(FArmDepth, P0, udtSetting.SeamAll, -gdRAngle, FArmDepth)
                LinePt(FSideHem, P1, udtSetting.SeamAll, gdRAngle, FSideHem)
                Locate(FSideHem, FArmDepth, -HemAllowance, P0)
                DrawHemlineSeam(FSideHem, P0)
                dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                dpP0.Y = FrontFinLength - HemAllowance - udtSetting.CfExtension
                dpP1.X = FacingBotPt.X - 0.25
                dpP1.Y = FrontFinLength - HemAllowance - udtSetting.CfExtension
                ' The hem seam curve runs HemAllowance above the drawn hem, from SeamAll inside
                ' the facing edge out to the moved side hem point. A short vertical line then
                ' closes it at the facing edge.
                DrawHemlineSeamCurve(dpP0, dpP1, P0)
                dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                dpP0.Y = FrontFinLength - udtSetting.CfExtension
                dpP1.X = FacingBotPt.X + udtSetting.SeamAll
                dpP1.Y = FrontFinLength - HemAllowance - udtSetting.CfExtension
                DrawHemlineSeam(dpP0, dpP1)
                ' Unlike the other front routines, both layers get seam allowances inside this
                ' block, after the hem seam lines are drawn.
                AddSeams(129, colFacingFront, True)
                AddSeams(177, colFacingSideFront, True)

            End If

            dpP0.X = FacingMidPt.X
            dpP0.Y = Depth
            gsPieceName = "Facing Front"
            DrawText(dpP0, 129)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = Depth
            gsPieceName = "Lining Front"
            DrawText(dpP0, 177)
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(177, dpP0)
            ' The gathered back reads gdFSideseamLength, which the flared side seam set above.
            LiningPeplumGathersBack()
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Friend Sub LiningPeplumGathersBack()
        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        HemAllowance = udtSetting.SeamAll

        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The back armhole is raised by Armdrop, measured from two thirds of Cf.
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' The side line from the armhole to the hip point on Y = 0 is turned by the angle
        ' INCHtoRAD gives for 4 to flare the back. The armhole point then moves 1.5 along it, and
        ' the hem point is placed the front side-seam length from the moved armhole.
        dAngle = INCHtoRAD(BArmDepth, BSideWaist, 4)
        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        LinePt(BArmDepth, BSideWaist, LegLength, dAngle, BSideWaist)
        Locate(BArmDepth, BSideWaist, 1.5, BArmDepth)
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideHem)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)

        If ((gdFShLth / 2) - 0.25) < udtSetting.FacingWidth Then
            dFacingWidth = ((gdFShLth / 2) - 0.25)
        Else
            dFacingWidth = udtSetting.FacingWidth
        End If

        Locate(gdpBNeckPt, ShoulderPt, dFacingWidth, FacingTopPt)

        AddLineBP(gdpBNeckPt, FacingTopPt)

        FacingBotPt.X = -gdBodyWidth
        FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth

        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y

        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' The flared back side seam runs straight to the hem point. The hem curves from centre
        ' back at the finished length, through a point 0.25 in, to that side hem.
        AddLineBP(BArmDepth, BSideHem)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength

        dpP1.X = -gdBodyWidth + 0.25
        dpP1.Y = BackFinLength

        AddArcBP(dpP0, dpP1, BSideHem)

        If udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(178, colFacingSideBack, True)

        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = FacingBotPt.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, 178)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth
        gsPieceName = "Lining Back"
        DrawText(dpP0, 139)
        ' The separation offset grows with the flare; for example, HemFlare 2 gives X = -4.
        dpP0.X = -(udtSetting.HemFlare * 2)
        dpP0.Y = 0
        SeparatePieces(139, dpP0)

        dpP0.Y = 3
        SeparatePieces(178, dpP0)
    End Sub

    Friend Sub LiningPeplumShoulderPrincessFront()
        Try
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cf / 3 * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FWDart = GetFrontDartWidth(FWaist, FHip)
            FSideWaist.Y = 0

            MidCfWaist.X = 0
            MidCfWaist.Y = FrontFinLength
            dpP0.X = -20
            dpP0.Y = FrontFinLength
            FindInt(SideBottom, FSideWaist, MidCfWaist, dpP0, FSideWaist)

            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            If (udtStyle.BeltedFront Or (udtStyle.ULength = 2 Or udtStyle.ULength = 3)) Then

                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If

            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cf / 3 * 2
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The princess line meets the shoulder half its length plus ShoulderDartPos from the
            ' neck; for example, shoulder 5 and position 0.5 put it 3 from the neck.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' Each armhole and shoulder point keeps its distance from the bust point and is turned
            ' by the side dart angle. This closes the side dart into the princess seam. ArmscyeTop
            ' is then set to the turned point, so both armhole arcs meet there.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' ShoulderLeft is ShoulderRight turned by the dart angle, so the princess seam ends at
            ' two shoulder points, one for each panel.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            LiningNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)

            ' The centre panel on layer 129 runs from the neck to the princess shoulder point,
            ' down to the bust point and the right dart foot, then across the hem to centre front.
            ' Its notch points 0.25 toward centre front, and its two match marks sit 2 from the
            ' bust point.
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, WaistRightDart)

            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)

            AddLineBP(ShoulderLeft, ShoulderPt)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            ' Both armhole arc lengths are stored globally, and so is their sum.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)

            ' The side panel's princess edge runs straight from ShoulderLeft to a point 2 from the
            ' bust point. It then curves through a point 1.75 toward the left dart foot and
            ' reaches the dart foot through P1. Its notch points 0.25 toward the side.
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)

            AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            ' The side-seam length is stored before the cropped and WaistFit 2 adjustments below,
            ' so it measures to the unadjusted side-waist point.
            If udtStyle.BeltedFront Then
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End If

            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    FSideWaist.X = FArmDepth.X
                Case Else
            End Select
            ' WaistFit 2 drops the side seam straight from the armhole point, as cropped styles
            ' do.
            If udtStyle.WaistFit = 2 Then FSideWaist.X = FArmDepth.X

            AddLineBP(FArmDepth, FSideWaist)
            AddLineBP(FSideWaist, WaistLeftDart)

            ' The grainline is placed 3 in from the armhole point, from armhole depth to 3 below
            ' the finished length.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' The front waist darts are drawn with PeplumFrontWaistDarts, not the lining version
            ' used by LiningPeplumFront.
            If udtStyle.NumFTorsoDarts > 0 Then PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 129)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 177)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(177, colFacingSideFront, True)

            dpP0.X = -4
            dpP0.Y = 0
            SeparatePieces(177, dpP0)

            ' The shoulder princess front shares the darted back, which reads the side-seam length
            ' stored above.
            LiningPeplumBack()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
