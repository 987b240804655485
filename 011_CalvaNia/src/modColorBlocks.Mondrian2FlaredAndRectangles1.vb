' Drafts the front pattern pieces for two colour-block styles, Mondrian2Flared and Rectangles1.
' Each sub first fills module-level points (neck, shoulder, armhole, side and hem points) from the
' measurement helpers. CalculateFrontRightSidePoints then derives the R-prefixed right-side copies
' from them, so it must run after the left points exist. Each piece is drawn on its own layer,
' from 200 upward, with its own colour. Seam allowances are optionally added per layer, and
' SeparatePieces then moves layers apart by fixed offsets.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modColorBlocks
    ''' <summary>
    ''' Order matters: measurements, neckline, side bust dart, shoulder and armhole come before the
    ''' band points, because each band point is located from those results.
    ''' </summary>
    Friend Sub Mondrian2FlaredFront()
        Try
            ' Rectangles1Front sets this to 0 for the first DrawNecklineFront call and to 1 for
            ' the second side; here it stays 0.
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
            ' The band width drives three offsets: half of it (0.75) for the neck-band corners, 1
            ' + 1.5 = 2.5 for the shifted SideTop, and twice it (3) for the hem band at P4.
            dBandWidth = 1.5
            ' Two thirds of the centre-front length, e.g. Cf 15 gives Depth 10.
            Depth = udtMeas.Cf / 3 * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Taken before SideTop and SideBottom are moved further down, so the angle reflects
            ' the original dart legs.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            'Side Dart Angle

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Must follow the left-side calculations, since RFArmDepth, RSideTop, RNeckPt and the
            ' other right points are derived from them.
            CalculateFrontRightSidePoints()

            ' dpP1 is a scratch point a quarter unit left of the centre-front neck; LocatePtArc
            ' uses it with NeckPt to place P0LT at dBandWidth / 2 along the neck curve, the left
            ' corner of the centre neck band.
            dpP1.X = CfNeckPt.X - 0.25
            dpP1.Y = CfNeckPt.Y

            LocatePtArc(CfNeckPt, dpP1, NeckPt, dBandWidth / 2, P0LT)

            dpP1.X = CfNeckPt.X + 0.25
            dpP1.Y = CfNeckPt.Y

            LocatePtArc(CfNeckPt, dpP1, RNeckPt, dBandWidth / 2, P0RT)

            Locate(FArmDepth, SideTop, 1, P1LT)
            Locate(RFArmDepth, RSideTop, 1, P1RT)

            ' The dart leg length is measured before SideTop moves, so SideBottom can be re-placed
            ' the same distance below the new SideTop (only Y changes).
            LegLength = LINELENGTH(SideTop, SideBottom)
            Locate(FArmDepth, SideTop, 1 + dBandWidth, SideTop)
            Locate(RFArmDepth, RSideTop, 1 + dBandWidth, RSideTop)

            ' Both dart points are raised to the new SideTop level so the lower sections start on
            ' a horizontal line.
            FUDartPoint.Y = SideTop.Y
            RFUDartPoint.Y = SideTop.Y

            SideBottom.Y = SideTop.Y - LegLength
            RSideBottom.Y = SideBottom.Y

            'sets p4lt point

            Locate(FSideHem, FSideWaist, dBandWidth * 2, P4LT)

            Locate(RFSideHem, RFSideWaist, dBandWidth * 2, P4RT)


            ' The Section 5 rectangle uses the neck-band corner X values and runs from SideTop
            ' down to P4LT.Y; both bottom corners use P4LT.Y so its lower edge is horizontal.
            P2LT.X = P0LT.X
            P2LT.Y = SideTop.Y

            P2LB.X = P2LT.X
            P2LB.Y = P4LT.Y

            P2RT.X = P0RT.X
            P2RT.Y = SideTop.Y

            P2RB.X = P2RT.X
            P2RB.Y = P4LT.Y

            Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)
            Locate(RFSideWaist, RFSideHem, udtSetting.HipDepth, RFSideHip)

            ' Section 1: left neck arc, shoulder, armhole, side seam down to P1LT, and the band
            ' edge at P0LT.X.
            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            dpP1.X = CfNeckPt.X - 0.25
            dpP1.Y = CfNeckPt.Y

            ' dpP1 is reused as input and output here: the point at radius 0.75 + 0.25 becomes the
            ' middle point of the three-point neck arc from P0LT to NeckPt.
            LocatePtArc(CfNeckPt, dpP1, NeckPt, dBandWidth / 2 + 0.25, dpP1)
            AddArcBP(P0LT, dpP1, NeckPt)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, _
                    FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            AddLineBP(FArmDepth, P1LT)
            ' gdFSideseamLength accumulates the front side seam over Sections 1, 4 and 6; in
            ' Section 6 both WaistFit branches add the SideBottom-to-FSideWaist length.
            gdFSideseamLength = LINELENGTH(FArmDepth, P1LT)

            ' dpP0 is the lower-left corner (P0LT.X, P1LT.Y); the two lines drop the band edge and
            ' close along the bottom to P1LT.
            dpP0.X = P0LT.X
            dpP0.Y = P1LT.Y

            AddLineBP(P0LT, dpP0)

            dpP0.X = P0LT.X
            dpP0.Y = P1LT.Y

            AddLineBP(P1LT, dpP0)

            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y
            ' gsPieceName is read by the text routines, so it must be set before each DrawText or
            ' DrawStyleText call.
            gsPieceName = "Section 1"
            DrawStyleText(dpP0, 200)

            'right top

            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)

            ' Section 2 is the centre neck band: the arc through CfNeckPt, both vertical edges
            ' down to P1 level, and the bottom edge.
            AddArcBP(P0LT, CfNeckPt, P0RT)

            dpP0.X = P0LT.X
            dpP0.Y = P1LT.Y

            AddLineBP(P0LT, dpP0)

            dpP1.X = P0RT.X
            dpP1.Y = P1RT.Y

            AddLineBP(P0RT, dpP1)
            AddLineBP(dpP0, dpP1)

            dpP0.X = P0LT.X + 1 / 8
            dpP0.Y = RArmscyeTop.Y
            gsPieceName = "Section 2"
            DrawText(dpP0, 201)

            'left top

            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)

            dpP1.X = CfNeckPt.X + 0.25
            dpP1.Y = CfNeckPt.Y

            LocatePtArc(CfNeckPt, dpP1, RNeckPt, dBandWidth / 2 + 0.25, dpP1)
            AddArcBP(P0RT, dpP1, RNeckPt)

            DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)

            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj,
                    RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

            AddLineBP(RFArmDepth, P1RT)

            dpP1.X = P0RT.X
            dpP1.Y = P1RT.Y

            AddLineBP(P0RT, dpP1)

            dpP1.X = P0RT.X
            dpP1.Y = P1RT.Y

            AddLineBP(P1RT, dpP1)

            dpP0.X = P0RT.X + 2
            dpP0.Y = CfNeckPt.Y - 2
            gsPieceName = "Section 3"
            DrawText(dpP0, 202)


            ' Section 4 is the horizontal band between the P1 line and the shifted SideTop line,
            ' dBandWidth high.
            gActiveCAD.SetLayer(-1, 203)
            gActiveCAD.SetColor(-1, colBlock4)

            AddLineBP(P1LT, P1RT)
            AddLineBP(SideTop, RSideTop)
            AddLineBP(P1LT, SideTop)
            gdFSideseamLength = gdFSideseamLength + LINELENGTH(SideTop, P1LT)

            AddLineBP(P1RT, RSideTop)

            dpP0.X = CfNeckPt.X
            dpP0.Y = P1LT.Y - 1 / 8
            dpP1.X = dpP0.X
            dpP1.Y = SideTop.Y + 1 / 8

            ' The grainline runs down the centre front, inset 1/8 from the top and bottom of the
            ' band.
            DrawGrainline(dpP0, dpP1)

            dpP0.X = CfNeckPt.X - 4
            dpP0.Y = P1LT.Y - 1 / 2
            gsPieceName = "Section 4"
            DrawText(dpP0, 203)

            ' Section 5 is the centre rectangle between the P2 corners.
            gActiveCAD.SetLayer(-1, 204)
            gActiveCAD.SetColor(-1, colBlock5)

            AddLineBP(P2LT, P2LB)
            AddLineBP(P2RT, P2RB)
            AddLineBP(P2LT, P2RT)
            AddLineBP(P2LB, P2RB)

            dpP0.X = P2LT.X + 0.125
            dpP0.Y = P2LT.Y - 2
            gsPieceName = "Section 5"
            DrawText(dpP0, 204)


            ' Section 6 runs from the dart leg up to the dart point, across to the rectangle, down
            ' its left edge, and back along the side to the hem band; the P2LT-P2LB edge is drawn
            ' again so this layer has its own closed outline.
            gActiveCAD.SetLayer(-1, 205)
            gActiveCAD.SetColor(-1, colBlock6)

            AddLineBP(SideBottom, FUDartPoint)
            AddLineBP(FUDartPoint, P2LT)
            AddLineBP(P2LT, P2LB)

            ' WaistFit 2 draws a straight side from SideBottom to P4LT; any other value passes
            ' through FSideWaist.
            Select Case udtStyle.WaistFit
                Case 2 'Low Waisted
                    AddLineBP(SideBottom, P4LT)
                    gdFSideseamLength = gdFSideseamLength + LINELENGTH(SideBottom, FSideWaist)
                Case Else
                    AddLineBP(SideBottom, FSideWaist)
                    gdFSideseamLength = gdFSideseamLength + LINELENGTH(SideBottom, FSideWaist)
                    AddLineBP(FSideWaist, P4LT)
            End Select

            AddLineBP(P4LT, P2LB)

            dpP0.X = SideBottom.X + 4
            dpP0.Y = SideBottom.Y - 2
            gsPieceName = "Section 6"
            DrawText(dpP0, 205)

            'right Bottom

            gActiveCAD.SetLayer(-1, 206)
            gActiveCAD.SetColor(-1, colBlock7)

            AddLineBP(RSideBottom, RFUDartPoint)
            AddLineBP(RFUDartPoint, P2RT)
            AddLineBP(P2RT, P2RB)

            Select Case udtStyle.WaistFit
                Case 2 'Low Waisted
                    AddLineBP(RSideBottom, P4RT)
                Case Else
                    AddLineBP(RSideBottom, RFSideWaist)
                    AddLineBP(RFSideWaist, P4RT)
            End Select

            AddLineBP(P4RT, P2RB)

            dpP0.X = RFUDartPoint.X + 1
            dpP0.Y = RSideBottom.Y - 2
            gsPieceName = "Section 7"
            DrawText(dpP0, 206)

            'Left bottom
            gActiveCAD.SetLayer(-1, 207)
            gActiveCAD.SetColor(-1, colBlock8)

            AddLineBP(P4LT, P4RT)
            AddLineBP(P4LT, FSideHem)

            AddLineBP(P4RT, RFSideHem)
            DrawHemline(FSideHem, RFSideHem)

            ' A hem allowance is added only when SeamAll is positive, passed right hem first, then
            ' left.
            If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)

            dpP0.X = CfNeckPt.X
            dpP0.Y = P4LT.Y - 1 / 8
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 1 / 8

            DrawGrainline(dpP0, dpP1)

            dpP0.X = CfNeckPt.X - 4
            dpP0.Y = P4LT.Y - 1
            gsPieceName = "Section 8"
            DrawText(dpP0, 207)
            ' Seams are added layer by layer only after every section is drawn, each with that
            ' section's colour.
            If udtSetting.SeamAll > 0 Then AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then AddSeams(202, colBlock3, True)
            If udtSetting.SeamAll > 0 Then AddSeams(203, colBlock4, True)
            If udtSetting.SeamAll > 0 Then AddSeams(204, colBlock5, True)
            If udtSetting.SeamAll > 0 Then AddSeams(205, colBlock6, True)
            If udtSetting.SeamAll > 0 Then AddSeams(206, colBlock7, True)
            If udtSetting.SeamAll > 0 Then AddSeams(207, colBlock8, True)

            ' dpP0 carries over between calls, so only the changed coordinate is reset. Offsets
            ' are: 200 (-3,6), 201 (0,6), 202 (3,6), 203 (0,3), 205 (-3,0), 206 (3,0), 207 (0,-4);
            ' layer 204 is not moved.
            dpP0.X = -3
            dpP0.Y = 6
            SeparatePieces(200, dpP0)

            dpP0.X = 0
            SeparatePieces(201, dpP0)

            dpP0.X = 3
            SeparatePieces(202, dpP0)

            dpP0.X = 0
            dpP0.Y = 3
            SeparatePieces(203, dpP0)

            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(205, dpP0)

            dpP0.X = 3
            SeparatePieces(206, dpP0)

            dpP0.X = 0
            dpP0.Y = -4
            SeparatePieces(207, dpP0)


        Catch ex As Exception
            ' Errors are reported with this sub's name via reflection and then swallowed, so
            ' layers drawn before the failure stay in place.
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Builds one full front outline on layer 200 plus four split pieces: an upper square, left and
    ''' right skirt fronts, and a lower square.
    ''' </summary>
    Friend Sub Rectangles1Front()
        Try

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetCfNeckPoint(CfNeckPt)

            ' Unlike the Mondrian sub, the side waist here comes from GetFrontSideWaist before any
            ' dart calculation.
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cf / 3 * 2

            ' FDarts 0 builds a dartless front. For example, Cf 15 and Cb 16 give Depth 10 and
            ' CbWaist 11 - 8 = 3, so Depth becomes 10 - 2.625 = 7.375. FArmDepth is placed Armdrop
            ' along the line from (-FChest, Depth) to (-FHip, FrontFinLength) and raised by 1/2.
            Select Case udtStyle.FDarts
                Case 0 ' Flared
                    CbWaist = (Depth + 1) - udtMeas.Cb / 2
                    Depth = Depth - (CbWaist - 3 / 8)
                    SideDartAngle = 0

                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength

                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 1 / 2

                ' Other FDarts values use the sheath side bust dart and bust adjustment, as in
                ' Mondrian2FlaredFront.
                Case Else
                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

                    'Side Dart Angle

                    FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            End Select

            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            giFBodySide = 0
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Upper darts are calculated for FDarts 4, 5 and 6 before
            ' CalculateFrontRightSidePoints, so the right side can be derived from the adjusted
            ' points.
            Select Case udtStyle.FDarts
                Case 4, 5, 6

                    'Rectangular pattern

                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint,
                        UarmMid, LArmMid, FArmDepth,
                        SideDartAngle, ShoulderRight, ShoulderLeft,
                        ArmscyeTop, ArmscyeBottom)
            End Select

            CalculateFrontRightSidePoints()

            ' P0LT is 3 units from the arm depth toward the side waist. P0RT lies level with it at
            ' the dart point's X, and P1RT drops to hip level, giving the upper square's corners.
            Locate(FArmDepth, FSideWaist, 3, P0LT)

            P0RT.X = FUDartPoint.X
            P0RT.Y = P0LT.Y

            P1RT.X = P0RT.X
            P1RT.Y = FSideHip.Y

            'Square bottom
            LocateMid(FSideHip, FSideHem, P2LT)

            ' P3LT is one third of the way from P2LT along the diagonal to the right hip; P3LB
            ' drops straight down to the centre-front hem level.
            LegLength = LINELENGTH(RFSideHip, P2LT)

            Locate(P2LT, RFSideHip, LegLength / 3, P3LT)

            P3LB.X = P3LT.X
            P3LB.Y = CfHem.Y

            ' With a right hip-to-hem length of 20, P3RT is 5 below the hip and P3RB 5 above the
            ' hem.
            LegLength = LINELENGTH(RFSideHip, RFSideHem)
            P3RT.X = RFSideHip.X
            P3RT.Y = RFSideHip.Y - LegLength / 4
            P3RB.X = P3RT.X
            P3RB.Y = RFSideHem.Y + LegLength / 4


            ' The lower square's left edge lies FHip / 2 left of the right hip, spanning the same
            ' heights as P3RT to P3RB.
            P4LT.X = RFSideHip.X - FHip / 2
            P4LT.Y = P3RT.Y
            P4LB.X = P4LT.X
            P4LB.Y = P3RB.Y

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj,
                FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' Upper darts are drawn only for FDarts 1, 2, 4 and 5; other values draw none on
            ' either side.
            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                    DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom,
                            ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom,
                            SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
                Case Else
            End Select

            giFBodySide = 1
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)

            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj,
                    RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                    DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom,
                    RShoulderLeft, RShoulderRight, RArmscyeTop, RArmscyeBottom,
                    RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
                Case Else
            End Select

            AddLineBP(FArmDepth, P0LT)
            AddLineBP(FSideHip, P2LT)

            ' WaistFit 2 gives a straight right side from arm depth to hip; otherwise a line to
            ' the waist and an arc through RFMidHip to the hip.
            Select Case udtStyle.WaistFit
                Case 2 'Low Waisted
                    AddLineBP(RFArmDepth, RFSideHip)
                Case Else
                    AddLineBP(RFArmDepth, RFSideWaist)
                    AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
            End Select

            ' These interior lines mark the square and skirt seams on the full outline.
            AddLineBP(P0LT, P0RT)
            AddLineBP(P0RT, P1RT)
            AddLineBP(FSideHip, P1RT)
            AddLineBP(P2LT, RFSideHip)


            dpP0.X = 3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 200)

            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)

            AddLineBP(P0LT, P0RT)

            ' dTopLength keeps the length of the upper square's top edge in a module-level value.
            dTopLength = LINELENGTH(P0LT, P0RT)

            AddLineBP(P0RT, P1RT)
            AddLineBP(FSideHip, P1RT)


            ' The left side follows the same WaistFit rule as the right side on layer 200.
            Select Case udtStyle.WaistFit
                Case 2 'Low Waisted
                    AddLineBP(P0LT, FSideHip)
                Case Else
                    AddLineBP(P0LT, FSideWaist)
                    AddArcBP(FSideWaist, FMidHip, FSideHip)

            End Select

            dpP0.X = P0LT.X + 2
            dpP0.Y = P0LT.Y - 3
            gsPieceName = "Upper Front Square"
            DrawText(dpP0, 201)


            ' Left Skirt Front is bounded by the diagonal P2LT to P3LT, the vertical down to the
            ' hem, and the side from P2LT to the hem.
            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)

            AddLineBP(P3LT, P2LT)
            AddLineBP(P3LT, P3LB)
            AddLineBP(P2LT, FSideHem)
            DrawHemline(FSideHem, P3LB)

            If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(True, P3LB, FSideHem)

            dpP0.X = P3LT.X - 3
            dpP0.Y = CfHem.Y + 3
            gsPieceName = "Left Skirt Front"
            DrawText(dpP0, 202)

            gActiveCAD.SetLayer(-1, 203)
            gActiveCAD.SetColor(-1, colBlock4)

            AddLineBP(RFSideHip, P3LT)
            AddLineBP(P3LT, P3LB)

            AddLineBP(RFSideHip, P3RT)
            AddLineBP(P3RB, RFSideHem)
            DrawHemline(P3LB, RFSideHem)


            If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(True, RFSideHem, P3LB)

            AddLineBP(P3RT, P4LT)
            AddLineBP(P3RB, P4LB)
            AddLineBP(P4LT, P4LB)

            dpP0.X = CfHem.X + 3
            dpP0.Y = CfHem.Y + 3
            gsPieceName = "Right Skirt Front"
            DrawText(dpP0, 203)

            gActiveCAD.SetLayer(-1, 204)
            gActiveCAD.SetColor(-1, colBlock5)

            AddLineBP(P3RT, P4LT)
            AddLineBP(P3RB, P4LB)
            AddLineBP(P4LT, P4LB)
            AddLineBP(P3RT, P3RB)

            dpP0.X = P4LT.X + 1
            dpP0.Y = P4LT.Y - 2
            gsPieceName = "Lower Front Square"
            DrawText(dpP0, 204)

            ' Each layer gets seams only when SeamAll is positive, using its own colour.
            If udtSetting.SeamAll > 0 Then AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then AddSeams(202, colBlock3, True)
            If udtSetting.SeamAll > 0 Then AddSeams(203, colBlock4, True)
            If udtSetting.SeamAll > 0 Then AddSeams(204, colBlock5, True)

            ' Layer 200 stays in place; 201 moves 10 left, and 202, 203 and 204 move 8 down with X
            ' offsets of 0, 6 and 15.
            dpP0.X = -10
            dpP0.Y = 0
            SeparatePieces(201, dpP0)

            dpP0.X = 0
            dpP0.Y = -8
            SeparatePieces(202, dpP0)

            dpP0.X = 6
            dpP0.Y = -8
            SeparatePieces(203, dpP0)

            dpP0.X = 15
            dpP0.Y = -8
            SeparatePieces(204, dpP0)

        Catch ex As Exception
            ' Any exception is logged with this sub's name and not rethrown.
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try
    End Sub
End Module
