' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modJacketPeplumLinings

    Private dpP0, dpP1, dpP2 As Point2d
    Private LegLength As Double
    Private P0, P1, P2 As Point2d
    Private FrontFinLength, BackFinLength As Double
    Private FChest As Double
    Private BChest As Double
    Private HemAllowance As Double
    Private MidCfWaist, BNeckPt, FSideHem, BSideHem, FSideHip, BSideHip, FUDartPoint, FLDartPoint, BUDartPoint, BLDartPoint As Point2d
    Private FArmDepth, BArmDepth As Point2d
    Private ArmscyeTop, ArmscyeBottom As Point2d
    Private ShoulderLeft, ShoulderRight As Point2d
    Private NeckPt, ShoulderPt, LArmMid, UarmMid As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter, SideDartPt, SideTop, SideBottom As Point2d
    Private WaistLeftDart, WaistRightDart As Point2d
    Private BWDart As Double
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private FWDart As Double
    Private FHip, BHip As Double
    Private BustAdj As Double
    Private dAngle As Double
    Private BWaist As Double
    Private dFacingWidth As Double
    Private FacingTopPt As Point2d
    Private FacingMidPt As Point2d
    Private FacingBotPt As Point2d
    Private SideBottomLength As Double
    Private SideTopLength As Double

    ''' <summary>
    ''' Shoulder princess front. The side bust dart is closed by rotating the side points about
    ''' FUDartPoint into a princess seam that runs from the shoulder. It ends by drafting the darted
    ''' back.
    ''' </summary>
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
            ' The princess seam leaves the shoulder at its midpoint plus ShoulderDartPos. For
            ' example, length 5 and position 0.5 put it 3 from the neck.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' ArmscyeTop is rotated into ArmscyeBottom first, because ArmscyeTop is overwritten
            ' with that result just below. This keeps the two armhole arcs meeting at one point.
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
            ' The rotated copy of the princess shoulder point becomes the side front's shoulder
            ' end. ShoulderRight itself stays on the front piece.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            LiningNecklines(FrontFinLength, BackFinLength, HemAllowance)

            ' The front piece runs from the neck to the princess shoulder point, down to the bust
            ' point and the waist dart leg, then across the hem to centre front.
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)
            ' Balance marks sit 2 from the bust point on each seam line of the front piece.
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
            ' Both armhole arc lengths and their sum are kept in globals for use outside this
            ' routine.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)

            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 sits 1.75 along the waist leg, so the arc P0-P2-P1 curves the side front seam
            ' around the bust.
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
            ' The side seam length is taken before the crop and WaistFit changes below, so those
            ' changes do not alter it. Belted fronts add only the belt width here.
            If udtStyle.BeltedFront Then
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End If

            Select Case udtStyleText.UStyle
                Case "Cropped"
                    FSideWaist.X = FArmDepth.X
                Case Else
            End Select
            If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X

            AddLineBP(FArmDepth, FSideWaist)
            AddLineBP(FSideWaist, WaistLeftDart)

            ' The grainline runs 3 inside the armhole depth point, from armhole depth to 3 past
            ' the finished length.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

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

            LiningPeplumBack()

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Darted front. Layer 129 receives the facing and layer 177 the front lining. The routine then
    ''' drafts the darted back through LiningPeplumBack, so any error in the back lands in this
    ''' Catch.
    ''' </summary>
    Friend Sub LiningPeplumFront()
        Try
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)

            BustCupAdjustment(BustAdj)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll
            ' Armhole depth is two thirds of Cf. For example, Cf 15 gives 10.
            Depth = udtMeas.Cf / 3 * 2

            ' This call writes SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter and
            ' SideDartPt. The lines below adjust those results, so they must come after it.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' With no front torso darts, the side waist sits at the full front waist width.
            If udtStyle.NumFTorsoDarts = 0 Then FSideWaist.X = -FWaist

            FWDart = GetFrontDartWidth(FWaist, FHip)
            MidCfWaist.X = 0
            MidCfWaist.Y = FrontFinLength
            dpP0.X = -20
            dpP0.Y = FrontFinLength
            ' MidCfWaist and dpP0 share Y = FrontFinLength, so together they give the level of the
            ' finished length. FSideWaist is overwritten by FindInt using the line
            ' SideBottom-FSideWaist.
            FindInt(SideBottom, FSideWaist, MidCfWaist, dpP0, FSideWaist)
            ' The dart legs sit either side of FUDartPoint.X, half the dart width each. For
            ' example, FWDart 1 puts them 0.5 left and 0.5 right.
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            ' For belted fronts or ULength 2 or 3, each leg is relocated against FUDartPoint by
            ' FrontFinLength. The result overwrites the leg, so the X/Y setup above must run
            ' first.
            If (udtStyle.BeltedFront Or (udtStyle.ULength = 2 Or udtStyle.ULength = 3)) Then

                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If

            ' Lowers the armhole depth by twice the bust cup adjustment. This must follow
            ' CalcSheathSideBustDart, which writes FArmDepth.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            Depth = udtMeas.Cf / 3 * 2

            LiningNecklines(FrontFinLength, BackFinLength, HemAllowance)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The facing width is capped at half the shoulder length minus 0.25. For example,
            ' shoulder 5 and setting 3 give 2.25, so the facing edge always meets the shoulder
            ' short of its middle.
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

            ' The facing edge lines are drawn again on layer 177. The facing and the lining then
            ' each carry the shared seam edge.
            gActiveCAD.SetLayer(-1, 177)
            gActiveCAD.SetColor(-1, colFacingSideFront)

            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            AddLineBP(FacingTopPt, ShoulderPt)

            DrawLiningFrontArmhole(NeckPt, ShoulderPt, FChest, Depth, FArmDepth, BustAdj, UarmMid, ArmscyeTop, ArmscyeBottom)

            DrawDartLeg(SideDartPt, SideTop)
            DrawDartLeg(SideDartPt, SideBottom)
            TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)

            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(FacingBotPt, FSideWaist)

            ' The side point moves to the hip width less 0.75 at the finished length. For example,
            ' FHip 10 gives X = -9.25.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = FrontFinLength
            If udtStyle.NumFTorsoDarts > 0 Then
                PeplumLiningFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            End If
            ' Seam allowances are added only when an allowance is set. A zero SeamAll leaves the
            ' pieces net.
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
            ' Shifts layer 177 by 3 to the right of the facing piece so the two pieces do not
            ' overlap.
            SeparatePieces(177, dpP0)
            LiningPeplumBack()
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Darted back. It has no handler of its own; when it is reached from a front routine, errors
    ''' surface in that routine's Catch. Its side seam length is driven by gdFSideseamLength.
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

        ' Back X values are measured from centre back at -gdBodyWidth. For example, gdBodyWidth 20
        ' and BHip 9 give X = -11.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength

        BWDart = GetBackDartWidth(BWaist, BHip)

        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0

        If (udtStyle.BeltedBack Or (udtStyle.ULength = 2 Or udtStyle.ULength = 3)) Then

            Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If

        ' This local BNeckPt hides the module field of the same name for the rest of this routine.
        Dim BNeckPt As Point2d
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The armhole depth point is placed along the side seam from BSideWaist by the front side
        ' seam length. A belted back deducts the belt width so that the seams match.
        Select Case udtStyle.BeltedBack
            Case False
                Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case True
                Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
        End Select

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        gActiveCAD.SetLayer(-1, 178)
        gActiveCAD.SetColor(-1, colFacingSideBack)
        ' For FDarts 8, 9, 12 and 13, the back facing width is exactly half the front shoulder
        ' length, with no 0.25 reduction.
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
        ' The facing depth at centre back is Cb less the neck depth and the facing width. For
        ' example, 16 - 1 - 3 = 12.
        FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
        ' The last two arc points sit 0.25 apart at the same level, so the facing curve finishes
        ' nearly level at centre back.
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y

        ' The same arc is drawn again on layer 139 below, so both pieces carry the facing edge.
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        ' Back shoulder length measured through the facing point. Any excess over the front
        ' shoulder length gdFShLth is marked as ease.
        LegLength = LINELENGTH(BNeckPt, FacingTopPt) + LINELENGTH(FacingTopPt, ShoulderPt)

        If LegLength > gdFShLth Then
            ' The ease starts at FacingTopPt and runs toward the shoulder by the excess. For
            ' example, 5.25 against 5 puts the second mark 0.25 along.
            Locate(FacingTopPt, ShoulderPt, LegLength - gdFShLth, dpP0)
            EaseCircleMarking(dpP0)
            EaseCircleMarking(FacingTopPt)
        End If

        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)

        ' When BackFinLength is 0 this block is skipped, so BSideWaist keeps the value set above.
        If BackFinLength <> 0 Then
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0
            Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        End If

        Select Case udtStyleText.UStyle
            ' Cropped styles give a vertical side seam straight down from the armhole depth.
            Case "Crop Top", "Cropped"
                BSideWaist.X = BArmDepth.X
            Case Else
        End Select

        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then
            PeplumLiningBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
        End If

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
        ' Both back layers move by -FHip in X. The side back layer also moves 3 in Y.
        dpP0.X = -FHip
        dpP0.Y = 0
        SeparatePieces(139, dpP0)

        dpP0.Y = 3
        SeparatePieces(178, dpP0)

    End Sub

End Module
