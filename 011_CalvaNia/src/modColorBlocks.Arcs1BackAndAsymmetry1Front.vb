' Builds one garment's back and front pattern pieces and draws them on the active CAD drawing.
' Arcs1StraightBack produces five back pieces on layers 205–209, and Asymmetry1Front produces five
' front pieces on layers 200–204. Each routine first loads measurements into shared module fields
' through the Get* and Calc* helpers and derives every key point. It then draws one piece at a
' time: it selects a layer and colour on gActiveCAD, adds lines and arcs, and sets gsPieceName
' just before each DrawText call. Seams are added per layer only when udtSetting.SeamAll > 0, and
' SeparatePieces then moves each layer by a fixed offset.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modColorBlocks

    ''' <summary>
    ''' Draws the back as Upper Right Back (205), Upper Left Back (208), Right Back (206), Left Back
    ''' (209) and Lower Skirt Back (207).
    ''' </summary>
    Friend Sub Arcs1StraightBack()
        Dim ptLine As Point2d

        ' ptLine sits at the centre-back X with Y = 0; the no-dart branch aims the shoulder dart
        ' point toward it.
        ptLine = New Point2d

        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        GetCbNeckPoint(CbNeckPt)
        ' Arm depth is two thirds of the Cf measurement, so Cf 15 gives Depth 10.
        Depth = udtMeas.Cf / 3 * 2

        With ptLine
            .X = CbNeckPt.X
            .Y = 0
        End With

        ' Both X values are negative, measured back from gdBodyWidth; for example, width 10 and
        ' BChest 9 give X = -1.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The hip is reduced by 0.75 first, so width 10 and BHip 9.75 give X = -1.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' BArmDepth and BSideWaist must be filled before this call because both are passed in.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' With back darts, CalcBackShoulderDarts fills the global dart points, which are copied
        ' here. Without darts, both dart points are the same shoulder midpoint and the dart tip is
        ' placed 3 along the line toward ptLine.
        If udtStyle.BDarts > 0 Then
            CalcBackShoulderDarts()

            dpLeftBDart.X = gdpLeftBackDt.X
            dpLeftBDart.Y = gdpLeftBackDt.Y
            dpRightBDart.X = gdpRightBackDt.X
            dpRightBDart.Y = gdpRightBackDt.Y
            dpBShoulderDtPt.X = gdpBShoulderDtPt.X
            dpBShoulderDtPt.Y = gdpBShoulderDtPt.Y
        Else
            Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
            LocateMid(BNeckPt, ShoulderPt, dpLeftBDart)
            LocateMid(BNeckPt, ShoulderPt, dpRightBDart)
            ' Locate writes straight into gdpBShoulderDtPt, and the next lines copy it, so both
            ' branches leave dpBShoulderDtPt and the global holding the same point.
            Locate(dpLeftBDart, ptLine, 3, gdpBShoulderDtPt)
            dpBShoulderDtPt.X = gdpBShoulderDtPt.X
            dpBShoulderDtPt.Y = gdpBShoulderDtPt.Y
        End If

        ' The armhole and the left-side (R*) points must exist before drawing, because the later
        ' layers use them.
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        CalculateBackLeftSidePoints()

        ' dpP0 lies 0.25 right of RBArmDepth at back arm depth, and dpP1 lies on centre back at
        ' BackFinLength. FindArcInt returns P3RB, the end of the centre-back line on every upper
        ' piece. lReturnVal is not checked.
        dpP0.X = RBArmDepth.X + 0.25
        dpP0.Y = BArmDepth.Y
        dpP1.X = CbNeckPt.X
        dpP1.Y = BackFinLength
        FindArcInt(CbNeckPt, dpP1, dpBShoulderDtPt, dpP0, RBArmDepth, P3RB, dpP2, lReturnVal)
        ' P3LB becomes the middle point of the shoulder-to-P3RB arcs on layers 205 and 206.
        LocatePtArc(dpBShoulderDtPt, P3RB, RBArmDepth, 0.25, P3LB)
        ' P0RT is halfway between the left side hip and hem. It feeds the second intersection and
        ' forms the top corner of the lower skirt.
        LocateMid(RBSideHip, RBSideHem, P0RT)

        dpP0.X = P0RT.X + 0.25
        dpP0.Y = P0RT.Y
        dpP1.X = CbNeckPt.X
        dpP1.Y = BackFinLength
        ' This second intersection gives P0RB, the lower end of the P3RB–P0RB line.
        FindArcInt(CbNeckPt, dpP1, P0RT, dpP0, BSideHip, P0RB, dpP2, lReturnVal)
        LocatePtArc(BSideHip, dpP0, P0RT, 0.25, P0LB)

        ' Layer and colour are set before any Add call, and the same layer number is later passed
        ' to DrawText, AddSeams and SeparatePieces.
        gActiveCAD.SetLayer(-1, 205)
        gActiveCAD.SetColor(-1, colBlock6)
        AddLineBP(CbNeckPt, P3RB)
        AddLineBP(BNeckPt, dpLeftBDart)

        If udtStyle.BDarts > 0 Then
            AddLineBP(dpLeftBDart, dpBShoulderDtPt)
            CircleMarking(dpBShoulderDtPt)
            AddArcBP(dpBShoulderDtPt, P3LB, P3RB)
        Else
            AddArcBP(dpLeftBDart, P3LB, P3RB)
        End If

        ' The neck arc's middle point is offset 0.25 toward the piece's own side: plus here, minus
        ' for the left piece.
        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP0, BNeckPt)
        dpP0.X = CbNeckPt.X + 1
        dpP0.Y = CbNeckPt.Y - 1
        gsPieceName = "Upper Right Back"
        DrawText(dpP0, 205)
        gActiveCAD.SetLayer(-1, 208)
        gActiveCAD.SetColor(-1, colBlock9)
        ' Shared edges are drawn again on every layer that uses them, so each piece is closed on
        ' its own layer.
        AddLineBP(CbNeckPt, P3RB)
        dpP0.X = CbNeckPt.X - 0.25
        dpP0.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP0, RNeckPt)
        DrawLeftBackShoulderLine(RNeckPt, RShoulderPt)
        DrawBackArmhole(RNeckPt, RShoulderPt, BChest, RBArmDepth, RUarmMid, RArmscyeTop, RLArmMid)
        dpP0.X = RBArmDepth.X + 0.25
        dpP0.Y = BArmDepth.Y
        AddArcBP(P3RB, dpP0, RBArmDepth)
        dpP0.X = RArmscyeTop.X + 3
        dpP0.Y = RArmscyeTop.Y
        gsPieceName = "Upper Left Back"
        DrawText(dpP0, 208)
        gActiveCAD.SetLayer(-1, 206)
        gActiveCAD.SetColor(-1, colBlock7)
        AddLineBP(dpRightBDart, ShoulderPt)

        If udtStyle.BDarts > 0 Then
            AddLineBP(dpRightBDart, dpBShoulderDtPt)
            CircleMarking(dpBShoulderDtPt)
            AddArcBP(dpBShoulderDtPt, P3LB, P3RB)
        Else
            AddArcBP(dpRightBDart, P3LB, P3RB)
        End If

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        DrawSheathBackSideseam(BArmDepth, BSideWaist)

        ' A straight waist-to-hip side results when WaistFit is 2, or when HemlineSweep is 2; any
        ' other combination curves through BMidHip. For example, WaistFit 1 with HemlineSweep 2
        ' gives a line.
        Select Case udtStyle.WaistFit
            Case Is = 2    'Straight
                AddLineBP(BSideWaist, BSideHip)

            Case Else
                Select Case udtStyle.HemlineSweep
                    Case Is = 2    ' Straight
                        AddLineBP(BSideWaist, BSideHip)
                    Case Else
                        AddArcBP(BSideWaist, BMidHip, BSideHip)
                End Select

        End Select

        ' This arc through P0LB is the seam between the Right Back and the Lower Skirt Back.
        AddArcBP(BSideHip, P0LB, P0RB)
        AddLineBP(P3RB, P0RB)

        dpP0.X = CbNeckPt.X + 2
        dpP0.Y = BArmDepth.Y - 3
        gsPieceName = "Right Back"
        DrawText(dpP0, 206)
        gActiveCAD.SetLayer(-1, 209)
        gActiveCAD.SetColor(-1, colBlock10)
        AddLineBP(P3RB, P0RB)

        dpP0.X = RBArmDepth.X + 0.25
        dpP0.Y = BArmDepth.Y
        AddArcBP(P3RB, dpP0, RBArmDepth)
        DrawSheathBackSideseam(RBArmDepth, RBSideWaist)

        Select Case udtStyle.WaistFit
            Case Is = 2    'Straight
                AddLineBP(RBSideWaist, RBSideHip)

            Case Else
                Select Case udtStyle.HemlineSweep
                    Case Is = 2    ' Straight
                        AddLineBP(RBSideWaist, RBSideHip)
                    Case Else
                        AddArcBP(RBSideWaist, RBMidHip, RBSideHip)
                End Select

        End Select

        AddLineBP(RBSideHip, P0RT)
        dpP0.X = P0RT.X + 0.25
        dpP0.Y = P0RT.Y
        AddArcBP(P0RB, dpP0, P0RT)
        dpP0.X = RBArmDepth.X + 3
        dpP0.Y = BArmDepth.Y - 3
        gsPieceName = "Left Back"
        DrawText(dpP0, 209)
        gActiveCAD.SetLayer(-1, 207)
        gActiveCAD.SetColor(-1, colBlock8)
        dpP0.X = P0RT.X + 0.25
        dpP0.Y = P0RT.Y
        ' The skirt's top edge is an arc from BSideHip to P0RT through a point 0.25 right of P0RT.
        AddArcBP(BSideHip, dpP0, P0RT)
        AddLineBP(P0RT, RBSideHem)
        AddLineBP(BSideHip, BSideHem)

        ' HemlineSweep 2 marks an arc through CbHem and adds the flared allowance. Other values
        ' mark between the two side hem points and add the straight allowance.
        Select Case udtStyle.HemlineSweep
            Case Is = 2    ' Straight
                DrawArcMarkings(BSideHem, CbHem, RBSideHem)
                If udtSetting.SeamAll > 0 Then DrawFlaredBackHemAllowance(True, CbHem, BSideHem, RBSideHem)
            Case Else
                DrawMarkings(BSideHem, RBSideHem)
                If udtSetting.SeamAll > 0 Then DrawStraightBackHemAllowance(True, BSideHem, RBSideHem)
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = P0RT.Y - 1
        gsPieceName = "Lower Skirt Back"
        DrawText(dpP0, 207)

        ' Seams are added layer by layer before the pieces are separated.
        If udtSetting.SeamAll > 0 Then AddSeams(205, colBlock6, True)
        If udtSetting.SeamAll > 0 Then AddSeams(206, colBlock7, True)
        If udtSetting.SeamAll > 0 Then AddSeams(207, colBlock8, True)
        If udtSetting.SeamAll > 0 Then AddSeams(208, colBlock9, True)
        If udtSetting.SeamAll > 0 Then AddSeams(209, colBlock10, True)

        ' The offsets spread the pieces into a grid: X is -15 or -20, and Y is 8, 0 or -8.
        dpP0.X = -15
        dpP0.Y = 8
        SeparatePieces(205, dpP0)
        dpP0.X = -20
        dpP0.Y = 8
        SeparatePieces(208, dpP0)
        dpP0.X = -15
        dpP0.Y = 0
        SeparatePieces(206, dpP0)
        dpP0.X = -20
        dpP0.Y = 0
        SeparatePieces(209, dpP0)
        dpP0.X = -15
        dpP0.Y = -8
        SeparatePieces(207, dpP0)
        ' gdBackXOffset takes the last offset used, -15, from layer 207.
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the front as Left Front (200), Right Front (201), Lower Left Front (202), Lower Center
    ''' Front (203) and Lower Right Front (204). Any exception goes to GeneralError and is not
    ''' rethrown.
    ''' </summary>
    Friend Sub Asymmetry1Front()
        Try
            ' giFBodySide starts at 0 and is switched to 1 between the two neckline calls, so it
            ' ends at 1.
            giFBodySide = 0
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            GetCfNeckPoint(CfNeckPt)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = udtMeas.Cf / 3 * 2

            ' With no front darts, Depth is lowered. For example, Cf 15 and Cb 16 give Depth 10
            ' and CbWaist 10 + 1 - 8 = 3, so Depth becomes 10 - 2.625 = 7.375. FArmDepth is then
            ' located Armdrop along from chest toward hip and raised by 0.5.
            Select Case udtStyle.FDarts
                Case Is = 0
                    CbWaist = Depth + 1 - udtMeas.Cb / 2
                    Depth = Depth - (CbWaist - 0.375)
                    SideDartAngle = 0
                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5
                ' With darts, the side bust dart is computed, its angle is taken at FUDartPoint,
                ' and FArmDepth is raised by twice BustAdj.
                Case Else
                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, _
                     SideDartCenter, SideDartPt)
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
                    FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            End Select

            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Upper darts are computed only for FDarts 4, 5 or 6, while the drawing selects below
            ' use 1, 2, 4 and 5.
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, _
                        FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, _
                        ArmscyeBottom)
            End Select

            ' The right-side (R*) points must be ready before layer 201 is drawn.
            CalculateFrontRightSidePoints()

            ' P0, the shoulder-line midpoint, starts the style arc on both upper fronts.
            LocateMid(NeckPt, ShoulderPt, P0)
            P0LT.X = FUDartPoint.X
            ' P0LT sits below the bust dart point at half the hip depth, so HipDepth 8 gives Y =
            ' -4.
            P0LT.Y = -udtSetting.HipDepth / 2

            ' A straight sweep places P0LB and P0RB HipDepth along each waist-to-hem side line;
            ' otherwise they copy the hip points.
            Select Case udtStyle.HemlineSweep
                Case Is = 2   ' Straight
                    Locate(FSideWaist, FSideHem, udtSetting.HipDepth, P0LB)
                    Locate(RFSideWaist, RFSideHem, udtSetting.HipDepth, P0RB)
                Case Else
                    P0LB.X = FSideHip.X
                    P0LB.Y = FSideHip.Y
                    P0RB.X = RFSideHip.X
                    P0RB.Y = RFSideHip.Y
            End Select

            ' The opposite distances 4 and -4 put P0RT and P1LT on either side of P0LT along the
            ' arc.
            LocatePtArc(P0LT, FUDartPoint, P0, 4, P0RT)
            LocatePtArc(P0LT, FUDartPoint, P0, -4, P1LT)
            ' FCenterHem X is a third of FHip to the left, so FHip 12 gives -4; its Y is 5 below
            ' FSideHem's. RFCenterHem uses a drop of 3.
            FCenterHem.X = -(FHip / 3)
            FCenterHem.Y = FSideHem.Y - 5
            RFCenterHem.X = RNeckPt.X
            RFCenterHem.Y = RFSideHem.Y - 3
            LocateMid(FCenterHem, FSideHem, P2LB)
            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            DrawBustPt(BustAdj)
            AddLineBP(ShoulderPt, P0)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, _
                ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                    DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, _
                        ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            End Select

            AddArcBP(P0, FUDartPoint, P0LT)
            AddLineBP(P0LT, P0LB)

            ' With Or, either option equal to 2 gives a straight side ending at P0LB; otherwise
            ' the arc ends at FSideHip.
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(FSideWaist, P0LB)
            Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
            End If

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y + 1
            dpP1.X = dpP0.X
            dpP1.Y = -3
            DrawGrainline(dpP0, dpP1)
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Left Front"
            DrawText(dpP0, 200)
            ' The neckline is drawn twice onto layer 201, first with body side 0 and then with
            ' side 1.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 201, colBlock2)
            giFBodySide = 1
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 201, colBlock2)
            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)

            AddLineBP(P0, NeckPt)
            DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, _
                RArmscyeTop, RArmscyeBottom, RLArmMid)
            DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)

            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                    DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight, _
                        RArmscyeTop, RArmscyeBottom, RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
            End Select

            ' The right piece shares the arc start at P0 through FUDartPoint but ends at P0RT
            ' instead of P0LT.
            AddArcBP(P0, FUDartPoint, P0RT)
            AddLineBP(P0RT, P0RB)

            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(RFSideWaist, P0RB)
            Else
                AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
            End If

            dpP0.X = CfNeckPt.X
            dpP0.Y = CfNeckPt.Y - 3
            dpP1.X = dpP0.X
            dpP1.Y = 0
            DrawGrainline(dpP0, dpP1)
            dpP0.X = RFArmDepth.X - 5
            dpP0.Y = RFArmDepth.Y
            gsPieceName = "Right Front"
            DrawStyleText(dpP0, 201)
            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)

            ' dpP0 is reused as the middle point of the P1LT–P0LT arc.
            LocatePtArc(P1LT, P0LT, P0RT, 0.25, dpP0)
            AddArcBP(P1LT, dpP0, P0LT)
            AddLineBP(P1LT, P2LB)
            AddLineBP(P0LT, P0LB)
            AddLineBP(P0LB, FSideHem)
            AddLineBP(FSideHem, P2LB)
            dpP0.X = P0LB.X + 2
            dpP0.Y = P0LB.Y
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = P0LB.X + 1
            dpP0.Y = P0LB.Y
            gsPieceName = "Lower Left Front"
            DrawText(dpP0, 202)
            gActiveCAD.SetLayer(-1, 203)
            gActiveCAD.SetColor(-1, colBlock4)

            ' The center piece is bounded by both style lines, the arc from P0RT through P0LT to
            ' P1LT, and hem edges meeting at FCenterHem.
            AddLineBP(P1LT, P2LB)
            AddLineBP(P0RT, P0RB)
            AddArcBP(P0RT, P0LT, P1LT)
            AddLineBP(P2LB, FCenterHem)
            AddLineBP(FCenterHem, P0RB)
            dpP0.X = P1LT.X + 2
            dpP0.Y = P0RT.Y - 3
            dpP1.X = dpP0.X
            dpP1.Y = P2LB.Y + 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = P1LT.X + 4
            dpP0.Y = P1LT.Y - 2
            gsPieceName = "Lower Center Front"
            DrawText(dpP0, 203)
            gActiveCAD.SetLayer(-1, 204)
            gActiveCAD.SetColor(-1, colBlock5)

            AddArcBP(P0RT, P0LT, P1LT)
            AddLineBP(P0RT, P0RB)
            AddLineBP(RFCenterHem, RFSideHem)
            AddLineBP(RFCenterHem, P1LT)
            AddLineBP(P0RB, RFSideHem)
            dpP0.X = P0RB.X - 4
            dpP0.Y = P0RB.Y
            dpP1.X = dpP0.X
            dpP1.Y = RFCenterHem.Y + 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = P1LT.X + 4
            dpP0.Y = P1LT.Y - 2
            gsPieceName = "Lower Right Front"
            DrawText(dpP0, 204)

            ' Seams for the five front layers follow the same SeamAll rule as the back.
            If udtSetting.SeamAll > 0 Then AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then AddSeams(202, colBlock3, True)
            If udtSetting.SeamAll > 0 Then AddSeams(203, colBlock4, True)
            If udtSetting.SeamAll > 0 Then AddSeams(204, colBlock5, True)

            ' Layer 200 stays in place. 201 moves 6 right, 202 moves 6 down, 203 moves both, and
            ' 204 moves 25 right and 6 down.
            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(201, dpP0)
            dpP0.X = 0
            dpP0.Y = -6
            SeparatePieces(202, dpP0)
            dpP0.X = 6
            dpP0.Y = -6
            SeparatePieces(203, dpP0)
            dpP0.X = 25
            dpP0.Y = -6
            SeparatePieces(204, dpP0)
        Catch ex As System.Exception
            Dim sMethodName As String

            ' The method name comes from reflection so that GeneralError can report where the
            ' failure happened.
            sMethodName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)
        End Try
    End Sub


End Module
