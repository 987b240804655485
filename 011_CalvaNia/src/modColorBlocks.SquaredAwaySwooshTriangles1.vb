' Lays out three front pattern variants as CAD outlines. Each one is split into pieces on layers
' 200 to 203, and each layer has its own colour block. Every method runs the same way: measurement
' getters fill shared module-level values such as FChest, FHip, FrontFinLength and BustAdj; the
' Calc routines derive neck, shoulder and armhole points; CalculateFrontRightSidePoints runs
' before any R-prefixed point is read. Then each piece is drawn, given a grainline and a label,
' optionally seamed, and moved off the base front. Any exception is passed to GeneralError with
' the method's name.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Module modColorBlocks

    ''' <summary>
    ''' Splits the front with horizontal cuts into the full front on layer 200 plus upper, middle
    ''' and lower right-front pieces on layers 201 to 203. The cuts are at armhole depth (P0 row),
    ''' at two points bracketing the waist (P1 and P2 rows) and from hip to hem (P3 and P4 rows).
    ''' </summary>
    Friend Sub SquaredAwayFront()
        Try
            ' The side flag is 0 while the left-hand shapes are built. It is set to 1 before the
            ' right-hand neckline, shoulder and armhole are drawn.
            giFBodySide = 0
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modNecklineCalculations.GetCfNeckPoint(CfNeckPt)

            ' Algebraically the final Depth is Cb/2 - 0.625, whatever Cf is. For example, Cf 15
            ' and Cb 16 give Depth 10, then CbWaist 3, then Depth 10 - 2.625 = 7.375.
            Depth = (udtMeas.Cf / 3) * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0

            ' The chest-side point at Depth and the hip-side point at the skirt fin length define
            ' the side line that Armdrop is measured along.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            ' This fixed 0.5 is the no-dart armhole adjustment; the dart branches in the other
            ' methods use BustAdj * 2 instead.
            FArmDepth.Y = FArmDepth.Y + 0.5

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 201, colBlock2)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            CalculateFrontRightSidePoints()

            ' P0 is seeded with NeckPt, and then LocateMid sets it between the neck and shoulder
            ' points, where the upper cut begins.
            P0.X = NeckPt.X
            P0.Y = NeckPt.Y
            LocateMid(NeckPt, ShoulderPt, P0)

            ' P0LT takes the armhole-depth Y of the right side but the dart point's X, so the cut
            ' runs level across to the dart line.
            P0RT.X = RFArmDepth.X
            P0RT.Y = RFArmDepth.Y
            P0LT.X = FUDartPoint.X
            P0LT.Y = P0RT.Y

            ' P1RT is taken between the right armhole depth and the right side waist. It is the
            ' top edge of the middle band.
            LocateMid(RFArmDepth, RFSideWaist, P1RT)
            ' The straight-side test here must match those used for P3RT and for the left side
            ' seam. Otherwise the band corners would leave the drawn side line.
            If (udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2) Then
                Locate(RFSideWaist, RFSideHem, udtSetting.HipDepth / 2, P2RT)
            Else
                LocateMidArc(RFSideWaist, RFMidHip, RFSideHip, P2RT)
            End If

            ' Each left-hand band corner reuses P0LT.X, so the cut lines drop vertically along one
            ' X while their Y follows the matching right-hand point.
            P1LT.X = P0LT.X
            P1LT.Y = P1RT.Y
            P2LT.X = P0LT.X
            P2LT.Y = P2RT.Y
            If (udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2) Then
                ' For a straight side, the hip row is a full HipDepth below the side waist, twice
                ' the distance used for P2RT.
                Locate(RFSideWaist, RFSideHem, udtSetting.HipDepth, P3RT)
            Else
                P3RT.X = RFSideHip.X
                P3RT.Y = RFSideHip.Y
            End If

            P3LT.X = P0LT.X
            P3LT.Y = P3RT.Y
            P4LT.X = P0LT.X
            ' The lowest corner sits at hem level so the lower piece reaches the hem.
            P4LT.Y = CfHem.Y

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            ' Layer 200 holds the full front with every cut line on it, so it works as the master
            ' drawing of the split.
            AddLineBP(P0, P0LT)
            AddLineBP(P0LT, P0RT)

            AddLineBP(P1RT, P1LT)
            AddLineBP(P1LT, P2LT)
            AddLineBP(P2LT, P2RT)

            AddLineBP(P3RT, P3LT)
            AddLineBP(P3LT, P4LT)

            AddLineBP(ShoulderPt, P0)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            AddLineBP(FArmDepth, FSideWaist)
            ' These right-side segments fill the gaps between the cut bands: armhole depth to
            ' P1RT, and P2RT to P3RT.
            AddLineBP(RFArmDepth, P1RT)
            AddLineBP(P2RT, P3RT)

            DrawHemline(FSideHem, P4LT)
            If (udtSetting.SeamAll > 0) Then
                DrawStraightFrontHemAllowance(True, P4LT, FSideHem)
            End If

            ' This is the same straight-side test as above. A straight side gets one line from
            ' waist to hem; otherwise an arc through the mid-hip runs to the hip, then a line to
            ' the hem.
            If (udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2) Then
                AddLineBP(FSideWaist, FSideHem)
            Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
                AddLineBP(FSideHip, FSideHem)
            End If

            ' The grainline runs 2 to the side of the side waist, from Y 0 to 2 past the hem.
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = 0
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 200)

            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)

            ' The upper right-front piece reuses the neck-midpoint cut and the armhole-depth cut
            ' as its lower boundary.
            AddLineBP(NeckPt, P0)
            AddLineBP(P0, P0LT)
            AddLineBP(P0LT, P0RT)

            ' From here on, the neckline, shoulder and armhole calls get the R-prefixed points.
            giFBodySide = 1
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 201, colBlock2)
            DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

            ' Each right-front piece's grainline lies on the CF neck X and reaches 1 past the
            ' piece's top and bottom cut rows.
            dpP0.X = CfNeckPt.X
            dpP0.Y = CfNeckPt.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = P0LT.Y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = CfNeckPt.X + 1
            dpP0.Y = CfNeckPt.Y - 2
            gsPieceName = "Upper Right Front"
            DrawText(dpP0, 201)

            ' The middle piece is bounded by the P1 and P2 cut lines and closed on the side
            ' through RFSideWaist.
            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)

            AddLineBP(P1RT, P1LT)
            AddLineBP(P1LT, P2LT)
            AddLineBP(P2LT, P2RT)
            AddLineBP(P1RT, RFSideWaist)
            AddLineBP(RFSideWaist, P2RT)

            dpP0.X = CfNeckPt.X
            dpP0.Y = P1RT.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = P2LT.Y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = CfNeckPt.X + 1
            dpP0.Y = P1RT.Y - 2
            gsPieceName = "Middle Right Front"
            DrawText(dpP0, 202)

            gActiveCAD.SetLayer(-1, 203)
            gActiveCAD.SetColor(-1, colBlock4)

            AddLineBP(P3RT, P3LT)
            AddLineBP(P3LT, P4LT)
            AddLineBP(P3RT, RFSideHem)

            ' A sweep of 2 draws the hem as a curve through CfHem and uses the flared allowance;
            ' any other value draws a straight hem.
            Select Case udtStyle.HemlineSweep
                Case 2
                    DrawHemlineCurve(P4LT, CfHem, RFSideHem)
                    If (udtSetting.SeamAll > 0) Then
                        DrawFlaredFrontHemAllowance(True, CfHem, RFSideHem, P4LT)
                    End If
                Case Else
                    DrawHemline(P4LT, RFSideHem)
                    If (udtSetting.SeamAll > 0) Then
                        DrawStraightFrontHemAllowance(True, RFSideHem, P4LT)
                    End If
            End Select
            dpP0.X = CfNeckPt.X
            dpP0.Y = P3RT.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = P4LT.Y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = CfNeckPt.X + 1
            dpP0.Y = P3RT.Y - 2
            gsPieceName = "Lower Right Front"
            DrawText(dpP0, 203)

            ' The seam test is repeated for each layer, so each piece gets its own seam allowance
            ' in its own colour.
            If (udtSetting.SeamAll > 0) Then
                AddSeams(200, colBlock1, True)
            End If
            If (udtSetting.SeamAll > 0) Then
                AddSeams(201, colBlock2, True)
            End If
            If (udtSetting.SeamAll > 0) Then
                AddSeams(202, colBlock3, True)
            End If
            If (udtSetting.SeamAll > 0) Then
                AddSeams(203, colBlock4, True)
            End If

            ' Only the three right-front pieces are moved, each by 18 in X, so they lie beside the
            ' full front on layer 200, which stays in place.
            dpP0.X = 18
            dpP0.Y = 0
            SeparatePieces(201, dpP0)

            dpP0.X = 18
            dpP0.Y = 0
            SeparatePieces(202, dpP0)

            dpP0.X = 18
            dpP0.Y = 0
            SeparatePieces(203, dpP0)
        Catch ex As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Divides the front with two curved cuts from the centre front to the side. One ends at hip
    ''' level (P0) and one halfway between there and the hem (P1). The result is a full front on
    ''' layer 200, a middle band on 201 and a lower front on 202.
    ''' </summary>
    Friend Sub SwooshFront()
        Try
            giFBodySide = 0
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
            modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = (udtMeas.Cf / 3) * 2
            ' With no front darts, the armhole depth is placed from Armdrop as in
            ' SquaredAwayFront. Otherwise a side bust dart is computed, its angle is taken at the
            ' upper dart point, and the armhole depth is moved by twice the bust adjustment
            ' (BustAdj 0.5 gives 1).
            Select Case udtStyle.FDarts
                Case 0
                    CbWaist = Depth + 1 - udtMeas.Cb / 2
                    Depth = Depth - (CbWaist - 0.375)
                    SideDartAngle = 0

                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength

                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5
                Case Else
                    modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
                    FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            End Select

            ' A shared copy of the final armhole depth is kept in gdpFArmDepth.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Upper darts are calculated for styles 4 to 6 but drawn only for 4 and 5, below.
            Select Case udtStyle.FDarts
                Case 4 To 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            CalculateFrontRightSidePoints()

            ' P1 lies halfway between P0 and the hem along the side. For example, with the side
            ' waist at 0, the hem at 24 and a straight side with HipDepth 8, P0 is at 8, LegLength
            ' is 16, and P1 is 8 from the hem, at 16.
            If (udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2) Then
                Locate(FSideWaist, FSideHem, udtSetting.HipDepth, P0)
                LegLength = LINELENGTH(FSideHem, P0)
                Locate(FSideHem, FSideWaist, LegLength / 2, P1)
            Else
                P0.X = FSideHip.X
                P0.Y = FSideHip.Y
                LegLength = LINELENGTH(FSideHem, P0)
                Locate(FSideHem, FSideHip, LegLength / 2, P1)
            End If

            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Select Case udtStyle.FDarts
                Case 4, 5
                    DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            End Select

            AddLineBP(FArmDepth, FSideWaist)

            ' The cut curve starts at the CF neck point and bends through a point offset -0.25 in
            ' X and -2 in Y. It ends at the side point P0. The same arc is drawn again on layer
            ' 201 so the two pieces share the edge.
            dpP0.X = CfNeckPt.X - 0.25
            dpP0.Y = CfNeckPt.Y - 2
            AddArcBP(CfNeckPt, dpP0, P0)

            If (udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2) Then
                AddLineBP(FSideWaist, P0)
            Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
                AddLineBP(FSideHip, P0)
            End If

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 200)

            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)

            ' The centre-front line on the middle piece runs from the CF neck point to the origin.
            dpP0.X = 0
            dpP0.Y = 0
            DrawCF(CfNeckPt, dpP0)

            dpP0.X = CfNeckPt.X - 0.25
            dpP0.Y = CfNeckPt.Y - 2
            AddArcBP(CfNeckPt, dpP0, P0)

            ' The second cut starts on the CF X at side-waist level and uses the same -0.25 and -2
            ' offsets, ending at P1. It is repeated on layer 202 as that piece's upper edge.
            dpP0.X = CfNeckPt.X
            dpP0.Y = FSideWaist.Y
            dpP1.X = CfNeckPt.X - 0.25
            dpP1.Y = FSideWaist.Y - 2
            AddArcBP(dpP0, dpP1, P1)
            AddLineBP(P0, P1)

            dpP0.X = P0.X + 2
            dpP0.Y = P0.Y - 1
            gsPieceName = "Middle Front"
            DrawText(dpP0, 201)

            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)

            dpP0.X = 0
            dpP0.Y = 0
            DrawCF(CfHem, dpP0)

            dpP0.X = CfNeckPt.X
            dpP0.Y = FSideWaist.Y
            dpP1.X = CfNeckPt.X - 0.25
            dpP1.Y = FSideWaist.Y - 2
            AddArcBP(dpP0, dpP1, P1)
            AddLineBP(P1, FSideHem)
            ' CfHem is passed twice to the flared hem allowance below, once in the slot that
            ' SquaredAwayFront fills with CfHem and once in the slot it fills with P4LT.
            DrawMarkings(CfHem, FSideHem)

            dpP0.X = P1.X + 2
            dpP0.Y = P1.Y - 1
            gsPieceName = "Lower Front"
            DrawText(dpP0, 202)

            Select Case udtStyle.HemlineSweep
                Case 2
                    If (udtSetting.SeamAll > 0) Then
                        DrawFlaredFrontHemAllowance(False, CfHem, CfHem, FSideHem)
                    End If
                Case Else
                    If (udtSetting.SeamAll > 0) Then
                        DrawStraightFrontHemAllowance(False, CfHem, FSideHem)
                    End If
            End Select

            If (udtSetting.SeamAll > 0) Then
                AddSeams(200, colBlock1, True)
            End If
            If (udtSetting.SeamAll > 0) Then
                AddSeams(201, colBlock2, True)
            End If
            If (udtSetting.SeamAll > 0) Then
                AddSeams(202, colBlock3, True)
            End If

            ' The lower and middle pieces are moved diagonally by different amounts, (8,-8) and
            ' (4,-4), so they fan out from the front without overlapping.
            dpP0.X = 8
            dpP0.Y = -8
            SeparatePieces(202, dpP0)

            dpP0.X = 4
            dpP0.Y = -4
            SeparatePieces(201, dpP0)
        Catch ex As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cuts the front along diagonal lines into a left front, a right front, a lower-left side
    ''' piece and a lower triangular front (layers 200 to 203). Matching markings are placed on
    ''' shared corners so the pieces can be aligned.
    ''' </summary>
    Friend Sub Triangles1Front()
        Try
            giFBodySide = 0
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
            modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            ' NeckPt and ShoulderPt are then copied from gdpFNeckPt and gdpFShldPt. Those are read
            ' only after these neckline routines have run.
            modNecklineCalculations.CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            Depth = (udtMeas.Cf / 3) * 2
            Select Case udtStyle.FDarts
                Case 0
                    CbWaist = Depth + 1 - udtMeas.Cb / 2
                    Depth = Depth - (CbWaist - 0.375)
                    SideDartAngle = 0

                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength

                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5
                Case Else
                    modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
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

            Select Case udtStyle.FDarts
                Case 4 To 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            CalculateFrontRightSidePoints()

            ' The bottom corners are 4 in Y off each hip point. The top-right corner is 2 right of
            ' the CF neck and 2 in Y past the upper dart point.
            P0LB.X = FSideHip.X
            P0LB.Y = FSideHip.Y - 4
            P0RB.X = RFSideHip.X
            P0RB.Y = RFSideHip.Y - 4
            P0RT.X = CfNeckPt.X + 2
            P0RT.Y = FUDartPoint.Y + 2

            ' A point 50 along P0LB toward P0RT gives a long diagonal. FindInt crosses it with the
            ' right neck-to-shoulder line to give P0. P0LT is then placed with a distance of -5
            ' along P0RT–P0.
            Locate(P0LB, P0RT, 50, dpP0)
            FindInt(P0LB, dpP0, RNeckPt, RShoulderPt, P0)
            Locate(P0RT, P0, -5, P0LT)

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            ' Both neckline halves are drawn on layer 200. The flag goes back to 0 so the
            ' following armhole and darts use the left-side points.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            giFBodySide = 1
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            giFBodySide = 0

            AddLineBP(NeckPt, ShoulderPt)
            AddLineBP(RNeckPt, P0)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Select Case udtStyle.FDarts
                Case 5
                    DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            End Select

            AddLineBP(P0, P0LT)
            AddLineBP(FArmDepth, P0LT)
            ' The open rectangle at P0LT also appears on layer 202; the filled rectangle at P0RT
            ' and the circles at P0LB and P0RB recur on the pieces that share those corners.
            RectangleMarking(P0LT)

            dpP0.X = CfNeckPt.X - 2
            dpP0.Y = CfNeckPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = P0LT.Y + 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, 200)

            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)

            ' The side flag stays 1 for the rest of this method.
            giFBodySide = 1
            AddLineBP(P0, RShoulderPt)
            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

            Select Case udtStyle.FDarts
                Case 5
                    DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight, RArmscyeTop, RArmscyeBottom, RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
            End Select

            AddLineBP(P0, P0RT)
            AddLineBP(P0RT, P0RB)
            FilledRectangleMarking(P0RT)
            FilledCircleMarking(P0RB)

            ' The right front's side seam follows the right-hand armhole depth, waist arc and hip,
            ' then drops straight to the lower corner P0RB.
            AddLineBP(RFArmDepth, RFSideWaist)
            AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
            AddLineBP(RFSideHip, P0RB)

            dpP0.X = RFArmDepth.X - 4
            dpP0.Y = RFArmDepth.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = 0
            DrawGrainline(dpP0, dpP1)

            dpP0.X = RFArmDepth.X - 4
            dpP0.Y = RFArmDepth.Y - 1
            gsPieceName = "Right Front"
            DrawText(dpP0, 201)

            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)

            ' The lower-left piece repeats the left side seam and closes at P0LT and P0LB, which
            ' it shares with layers 200 and 203.
            AddLineBP(FArmDepth, FSideWaist)
            AddArcBP(FSideWaist, FMidHip, FSideHip)
            AddLineBP(FSideHip, P0LB)
            AddLineBP(P0LT, P0LB)
            AddLineBP(FArmDepth, P0LT)
            RectangleMarking(P0LT)
            CircleMarking(P0LB)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 4
            dpP1.X = dpP0.X
            dpP1.Y = -3
            DrawGrainline(dpP0, dpP1)

            dpP0.X = FSideWaist.X + 2
            dpP0.Y = 0
            gsPieceName = "Lower Left Front"
            DrawText(dpP0, 202)

            gActiveCAD.SetLayer(-1, 203)
            gActiveCAD.SetColor(-1, colBlock4)

            ' The lower front is the triangle from P0RT down to both bottom corners, extended
            ' straight to the left and right hem points.
            AddLineBP(P0RT, P0LB)
            AddLineBP(P0RT, P0RB)
            AddLineBP(P0LB, FSideHem)
            AddLineBP(P0RB, RFSideHem)
            FilledRectangleMarking(P0RT)
            CircleMarking(P0LB)
            FilledCircleMarking(P0RB)
            DrawMarkings(FSideHem, RFSideHem)
            If (udtSetting.SeamAll > 0) Then
                DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)
            End If

            dpP0.X = CfNeckPt.X
            dpP0.Y = P0RT.Y - 6
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = CfHem.X
            dpP0.Y = CfHem.Y + 5
            gsPieceName = "Lower Front"
            DrawText(dpP0, 203)

            If (udtSetting.SeamAll > 0) Then
                AddSeams(200, colBlock1, True)
            End If
            If (udtSetting.SeamAll > 0) Then
                AddSeams(201, colBlock2, True)
            End If
            If (udtSetting.SeamAll > 0) Then
                AddSeams(202, colBlock3, True)
            End If
            If (udtSetting.SeamAll > 0) Then
                AddSeams(203, colBlock4, True)
            End If

            ' Each cut piece gets a different offset, so pieces 201 to 203 move apart from the
            ' left front and from each other.
            dpP0.X = 4
            dpP0.Y = -2
            SeparatePieces(201, dpP0)

            dpP0.X = 0
            dpP0.Y = -4
            SeparatePieces(202, dpP0)

            dpP0.X = 2
            dpP0.Y = -10
            SeparatePieces(203, dpP0)
        Catch ex As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, ex)
        End Try
    End Sub
End Module
