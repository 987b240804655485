' Drafts the front pattern pieces for two color-blocked styles, the crossover bands and the
' diamond inset, and draws them on CAD layers. Each routine first fills shared module-level points
' from the measurement, style and setting records. It then derives the armhole depth according to
' the dart style and draws each piece's outline on a layer with its own block color. Seam
' allowances are added per layer when SeamAll is positive, and the pieces are then shifted apart.
' Right-side points exist only after CalculateFrontRightSidePoints, so that call comes before any
' R-prefixed point is used.
Partial Module modColorBlocks

#Region "Global Declarations"

#End Region

#Region "Color-Blocking Block Companies"
    ''' <summary>
    ''' Draws four pieces: left band (layer 200), left front (201), right band (202) and right front
    ''' (203). The left band runs from the left neck to the right side hem, so the two bands cross.
    ''' </summary>
    Friend Sub Crossover2Front()
        Try

            giFBodySide = 0 ' set that we are working with left body here

            ' FrontFinLength is the hem height used for the no-dart armhole line below.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            ' Set waistline, Iwaistline, Side Body dart positions
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            GetCfNeckPoint(CfNeckPt)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' The same width is used along the neck-to-shoulder line and horizontally at the hem,
            ' so each band keeps one width at both ends.
            dBandWidth = 2


            ' Takes two thirds of the center front length, e.g. Cf 15 gives Depth 10.
            Depth = udtMeas.Cf / 3 * 2
            Select Case udtStyle.FDarts

                Case Is <> 0

                    ' Any dart style takes its armhole depth from the side bust dart. FArmDepth.Y
                    ' is then moved by twice BustAdj, so a BustAdj of 0.25 adds 0.5.
                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

                    SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

                Case Else

                    ' Without darts, Cf 15 and Cb 16 give Depth 10, CbWaist 10 + 1 - 8 = 3, and a
                    ' new Depth of 10 - (3 - 0.375) = 7.375.
                    CbWaist = Depth + 1 - (udtMeas.Cb / 2) ' set cb waist for foldover
                    Depth = Depth - (CbWaist - 0.375) ' allow for cb build-up 3/8"
                    SideDartAngle = 0
                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    ' Locate gets the line from the chest point at Depth to the hip point at hem
                    ' height, plus Armdrop, and sets FArmDepth from them.
                    modCalculations.Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5 ' add 1/2"
            End Select


            ' Copies the armhole depth into the global so code outside this routine sees the value
            ' chosen above.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            ' Neck and shoulder come from the globals set by CalcNeckShoulderPoints, so that call
            ' must stay before this.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Upper darts are calculated only for styles 4 to 6, but the drawing below uses the
            ' set 1, 2, 4, 5.
            Select Case udtStyle.FDarts

                Case 4, 5, 6

                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            CalculateFrontRightSidePoints()
            ' P0 and P1 sit one band width along the left and right neck-to-shoulder lines,
            ' marking each band's top outer corner.
            Locate(NeckPt, ShoulderPt, dBandWidth, P0)
            Locate(RNeckPt, RShoulderPt, dBandWidth, P1)

            ' Hem corners step inward by band widths from each side hem. For example, RFSideHem.X
            ' = 10 gives P1RB.X = 8 and P1LB.X = 6.
            P1RB.X = RFSideHem.X - dBandWidth
            P1RB.Y = RFSideHem.Y
            P1LB.X = P1RB.X - dBandWidth
            P1LB.Y = P1RB.Y
            P2LB.X = FSideHem.X + dBandWidth
            P2LB.Y = FSideHem.Y
            P2RB.X = P2LB.X + dBandWidth
            P2RB.Y = P2LB.Y

            FindInt(RNeckPt, P2LB, P0, P1LB, P2LT)
            FindInt(P1, P2RB, NeckPt, P1RB, P2RT)

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            ' The left band is the quadrilateral NeckPt, P0, P1LB, P1RB.
            AddLineBP(NeckPt, P1RB)
            AddLineBP(P0, P1LB)
            AddLineBP(NeckPt, P0)
            AddLineBP(P1LB, P1RB)

            dpP0.X = NeckPt.X - 0.25
            dpP0.Y = NeckPt.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = dpP0.Y - 5
            ' Grainline starts 0.25 inside the neck point and runs 5 units down the band.
            DrawGrainline(dpP0, dpP1)

            dpP0.X = -2.25
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Left Front Band"
            DrawText(dpP0, 200)

            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)

            ' The left front shares the edge P0 to P1LB with the left band and closes back to P1LB
            ' along the hem.
            AddLineBP(P0, P1LB)
            DrawBustPt(BustAdj)
            AddLineBP(P0, ShoulderPt)

            ' Silhouette 2 draws a dolman outline in place of the armhole, side seam and darts.
            Select Case udtStyle.Silhouette
                Case 2
                    DrawLeftSideDolmanFront(NeckPt, ShoulderPt, 201, colBlock2)
                Case Else
                    DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

                    DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

                    Select Case udtStyle.FDarts

                        Case 1, 2, 4, 5
                            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
                    End Select
            End Select

            ' If either option is 2, the side is one straight line from waist to hem. Otherwise it
            ' curves from waist to hip through FMidHip, then runs straight to the hem.
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(FSideWaist, FSideHem)
            Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
                AddLineBP(FSideHip, FSideHem)
            End If

            AddLineBP(FSideHem, P1LB)

            dpP0.X = NeckPt.X
            dpP0.Y = 1
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, 201)
            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)

            ' The right band has six edges, with corners at the intersection points P2LT and P2RT.
            AddLineBP(RNeckPt, P1)
            AddLineBP(RNeckPt, P2LT)
            AddLineBP(P2LT, P1LB)
            AddLineBP(P1, P2RT)
            AddLineBP(P2RT, P1RB)
            AddLineBP(P1LB, P1RB)
            dpP0.X = RNeckPt.X + 0.25
            dpP0.Y = NeckPt.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = dpP0.Y - 5
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 1
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Right Front Band"
            DrawText(dpP0, 202)
            gActiveCAD.SetLayer(-1, 203)
            gActiveCAD.SetColor(-1, colBlock4)

            ' Switches to the right body side before the right bust point is drawn. Nothing resets
            ' it, so it stays 1 after this routine returns.
            giFBodySide = 1
            DrawBustPt(BustAdj)
            AddLineBP(P1, RShoulderPt)

            Select Case udtStyle.Silhouette

                Case 2
                    DrawRightSideDolmanFront(NeckPt, ShoulderPt, 203, colBlock4)
                Case Else
                    DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
                    Select Case udtStyle.FDarts

                        Case 1, 2, 4, 5
                            DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight, RArmscyeTop, RArmscyeBottom, RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
                    End Select

                    DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)

            End Select

            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(RFSideWaist, RFSideHem)
            Else
                AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
                AddLineBP(RFSideHip, RFSideHem)
            End If
            ' The right front reuses the right band's inner edge P1, P2RT, P1RB and closes at the
            ' right side hem.
            AddLineBP(P1, P2RT)
            AddLineBP(P2RT, P1RB)
            AddLineBP(P1RB, RFSideHem)

            dpP0.X = RFSideWaist.X - 1
            dpP0.Y = 3
            dpP1.X = dpP0.X
            dpP1.Y = -4
            DrawGrainline(dpP0, dpP1)

            dpP0.X = RFArmDepth.X - 5
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Right Front"
            DrawText(dpP0, 203)

            ' Allowances are added only after all four outlines exist, one layer at a time.
            If udtSetting.SeamAll > 0 Then AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then AddSeams(202, colBlock3, True)
            If udtSetting.SeamAll > 0 Then AddSeams(203, colBlock4, True)

            ' Layers 200, 202 and 203 move 6, 15 and 25 along X, and the left front stays where it
            ' was drawn.
            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(200, dpP0)

            dpP0.X = 15
            dpP0.Y = 0
            SeparatePieces(202, dpP0)

            dpP0.X = 25
            dpP0.Y = 0
            SeparatePieces(203, dpP0)

        Catch ex As Exception
            ' Reports the failing routine by name, so both routines share one error path.
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws five layers: main front (100), Top Diamond (101), Middle Front (102), Bottom Diamond
    ''' (103) and Lower Front (108). The diamond is centered on the center front waist.
    ''' </summary>
    Friend Sub Diamonds1Front()
        Try

            giFBodySide = 0 ' set that we are working with left body here

            GetLayer(iLayerNum, colLayerColor, 1)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            ' Set waistline, Iwaistline, Side Body dart positions
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)


            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            GetCfNeckPoint(CfNeckPt)

            Depth = udtMeas.Cf / 3 * 2
            Select Case udtStyle.FDarts

                Case Is <> 0

                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

                    SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

                Case Else

                    CbWaist = Depth + 1 - (udtMeas.Cb / 2) ' set cb waist for foldover
                    Depth = Depth - (CbWaist - 0.375) ' allow for cb build-up 3/8"
                    SideDartAngle = 0
                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    modCalculations.Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5 ' add 1/2"
            End Select


            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            ' The neckline is drawn on layer 100 before the shoulder point and armhole are
            ' calculated.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            Select Case udtStyle.FDarts

                ' Upper darts are calculated for styles 4 to 7, while DrawFrontUpperDarts below
                ' runs for every style.
                Case 4 To 7

                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            End Select

            CalculateFrontRightSidePoints()

            ' The center front waist is the origin, and all diamond points are measured from it.
            CfWaistPt.X = 0
            CfWaistPt.Y = 0

            'front
            P0.X = CfNeckPt.X
            ' The top tip of the diamond sits on the center front line, 1 above the upper dart
            ' point.
            P0.Y = FUDartPoint.Y + 1
            ' dBandWidth is reused here as the distance from the origin to the armhole depth
            ' point.
            dBandWidth = LINELENGTH(CfWaistPt, FArmDepth)

            ' P1 lies one third of that distance toward FArmDepth. A distance of 12 puts P1 4
            ' along.
            Locate(CfWaistPt, FArmDepth, dBandWidth / 3, P1)

            ' The bottom tip is placed as far below the origin as P0 is from it. With CfNeckPt.X =
            ' 0 and P0.Y = 9, P2LT is at (0, -9).
            LegLength = LINELENGTH(CfWaistPt, P0)
            P2LT.X = CfNeckPt.X
            P2LT.Y = CfWaistPt.Y - LegLength
            ' P2RT uses the same third of dBandWidth, aimed toward the side hip, so both side
            ' corners of the diamond are the same distance from the origin.
            Locate(CfWaistPt, FSideHip, dBandWidth / 3, P2RT)

            GetLayer(iLayerNum, colLayerColor, 1)

            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            ' The main front ends at the diamond's upper edge, P0 to P1, then runs on to the
            ' armhole depth point.
            AddLineBP(P0, P1)
            AddLineBP(P1, FArmDepth)

            If (udtSetting.SeamAll > 0) Then DrawVerticalCenterSeams(CfNeckPt, udtSetting.SeamAll, True, 1)
            If (udtSetting.SeamAll > 0) Then DrawVerticalCenterSeams(P0, udtSetting.SeamAll, False, 1)

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            ' The Top Diamond is the triangle P0, P1, CfWaistPt. Its center front edge is drawn by
            ' DrawMarkings, not as a plain line.
            DrawMarkings(P0, CfWaistPt)
            AddLineBP(P0, P1)
            AddLineBP(CfWaistPt, P1)
            If (udtSetting.SeamAll > 0) Then DrawVerticalCenterSeams(P0, udtSetting.SeamAll, True, 1)
            If (udtSetting.SeamAll > 0) Then DrawVerticalCenterSeams(CfWaistPt, udtSetting.SeamAll, False, 1)
            dpP0.X = P0.X - 2
            dpP0.Y = P0.Y - 2.5
            gsPieceName = "Top Diamond"
            DrawText(dpP0, 101)

            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)

            ' The Bottom Diamond is the triangle CfWaistPt, P2RT, P2LT.
            DrawMarkings(CfWaistPt, P2LT)
            AddLineBP(P2RT, CfWaistPt)
            AddLineBP(P2LT, P2RT)

            If (udtSetting.SeamAll > 0) Then DrawVerticalCenterSeams(P2LT, udtSetting.SeamAll, False, 1)
            If (udtSetting.SeamAll > 0) Then DrawVerticalCenterSeams(CfWaistPt, udtSetting.SeamAll, True, 1)

            dpP0.X = CfWaistPt.X - 2
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Bottom Diamond"
            DrawText(dpP0, 103)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            ' The line from FArmDepth to CfWaistPt passes through P1. The Middle Front's top edge
            ' therefore matches the Top Diamond edge and the main front's lower edge together.
            AddLineBP(FArmDepth, CfWaistPt)
            AddLineBP(FArmDepth, FSideWaist)
            ' WaistFit 2 gives a straight waist-to-hip side. Any other value curves through
            ' FMidHip.
            Select Case udtStyle.WaistFit
                Case 2
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            AddLineBP(CfWaistPt, FSideHip)
            dpP0.X = FSideWaist.X + 1
            dpP0.Y = FUDartPoint.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = -5
            DrawGrainline(dpP0, dpP1)

            dpP0.X = CfWaistPt.X - 5
            dpP0.Y = CfWaistPt.Y
            gsPieceName = "Middle Front"
            DrawText(dpP0, 102)

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            ' The Lower Front is bounded by the diamond's lower edge, the side from hip to hem,
            ' and marked center front and hem edges.
            DrawMarkings(P2LT, CfHem)
            AddLineBP(P2RT, FSideHip)
            AddLineBP(P2LT, P2RT)
            AddLineBP(FSideHip, FSideHem)
            DrawMarkings(FSideHem, CfHem)
            If (udtSetting.SeamAll > 0) Then DrawVerticalCenterSeams(P2LT, udtSetting.SeamAll, True, 1)
            If (udtSetting.SeamAll > 0) Then DrawStraightFrontHemAllowance(False, CfHem, FSideHem)

            dpP0.X = CfHem.X - 4
            dpP0.Y = P2LT.Y - 2
            gsPieceName = "Lower Front"
            DrawText(dpP0, 108)

            ' Seams go on each of the five layers after all outlines are drawn.
            If (udtSetting.SeamAll > 0) Then AddSeams(100, colUFront, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(101, colUCFront, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(102, colUSFront, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(103, colUSSFront, True)
            If (udtSetting.SeamAll > 0) Then AddSeams(108, colLFront, True)

            ' The style text is placed on the main front, and layer 100 is not moved.
            dpP0.X = CfNeckPt.X - 3
            dpP0.Y = CfNeckPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            ' The pieces move by (6, 2), (6, -1), (0, -5) and (0, -10), so the lower pieces stack
            ' downward below the main front.
            dpP0.X = 6
            dpP0.Y = 2
            SeparatePieces(101, dpP0)
            dpP0.X = 6
            dpP0.Y = -1
            SeparatePieces(103, dpP0)
            dpP0.X = 0
            dpP0.Y = -5
            SeparatePieces(102, dpP0)
            dpP0.X = 0
            dpP0.Y = -10
            SeparatePieces(108, dpP0)


        Catch ex As Exception
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(msg, ex)
        End Try
    End Sub


#End Region

End Module
