' Draws front pattern pieces for two dress styles onto CAD layers: an asymmetric front split into
' left and right pieces, and a front with a column of five circular tucks whose three innermost
' circles are also cut as separate pieces. Both routines first run the same measurement pass,
' filling module-level points for chest, waist, hip, neck and armhole depth. They then draw the
' left side with giFBodySide at 0, switch it to 1, and draw the right side from the R-prefixed
' points that CalculateFrontRightSidePoints fills. Pieces go on layers numbered from 200, each
' with its own colour; seam allowances are added per layer when udtSetting.SeamAll is positive,
' and SeparatePieces is then given a placement offset for each layer except 200. Any exception is
' passed to GeneralError with the running routine's name.
Partial Module modColorBlocks
    'Asymmetry5
    'Circles1

    Friend Sub Asymmetry5Front()
        ' Builds the asymmetric front: the left piece goes on layer 200 and the right piece on
        ' layer 201, and layer 202 is still given seams and a placement at the end.
        Try

            ' Side 0 is the left side for the first DrawNecklineFront call; it is set to 1 before
            ' the second call so that the neckline is drawn for the other side.
            giFBodySide = 0
            ' These measurement calls fill variables by reference, and GetFrontSideWaist must come
            ' after GetChest, GetWaist and GetHip because it reads FChest, FWaist and FHip.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetCfNeckPoint(CfNeckPt)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            'Calculate the Front Waist Level from the top of the dress
            Depth = udtMeas.Cf / 3 * 2
            ' Example for no front darts: Cf 15 gives Depth 10; with Cb 16, CbWaist = 10 + 1 - 8 =
            ' 3 and Depth becomes 10 - (3 - 0.375) = 7.375.
            Select Case udtStyle.FDarts
                Case 0
                    'Sheath back length
                    CbWaist = Depth + 1 - udtMeas.Cb / 2
                    'Adjust to center for side darts.
                    Depth = Depth - (CbWaist - 0.375)
                    SideDartAngle = 0
                    ' With no darts, the side line runs from the chest at the adjusted Depth to
                    ' the hip at the hem, and the armhole depth point is placed on it using
                    ' udtSetting.Armdrop.
                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5
                ' With darts, a side bust dart is computed first, and its angle at the dart point
                ' feeds the neckline and the upper darts below.
                Case Else
                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
                    ' The armhole depth moves by twice the bust adjustment, so a BustAdj of 0.25
                    ' moves it by 0.5.
                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            End Select
            ' The armhole depth is copied into the global gdpFArmDepth before DrawNecklineFront
            ' runs.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            ' DrawNecklineFront leaves its neck and shoulder points in gdpFNeckPt and gdpFShldPt;
            ' local copies are taken because CalcFrontShoulderPt receives them by reference.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' FDarts is overwritten here with 4 for the left side and with 5 before the right
            ' side; the last value stays in udtStyle after this routine returns.
            If udtStyle.FDarts > 0 Then 'Include changes for new Bust Dart code.
                udtStyle.FDarts = 4
                CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle,
                               ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End If
            ' This fills the right-side points (RShoulderPt, RFArmDepth, RFSideHem and the rest)
            ' that the right-piece drawing below reads.
            CalculateFrontRightSidePoints()
            ' P0 is the middle of the shoulder when there are no darts, otherwise the left
            ' shoulder dart leg at shoulder height; P1 sits a quarter of FHip to the right of the
            ' side hem.
            If udtStyle.FDarts = 0 Then LocateMid(NeckPt, ShoulderPt, P0) Else P0.X = ShoulderLeft.X : P0.Y = ShoulderPt.Y
            P1.X = FSideHem.X + (FHip / 4) : P1.Y = FSideHem.Y
            ' Everything from here up to the next SetLayer goes onto layer 200 in colBlock1.
            gActiveCAD.SetLayer(-1, 200) : gActiveCAD.SetColor(-1, colBlock1)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            ' A swept hem or WaistFit 2 gives a straight side seam from waist to hem; otherwise
            ' the seam curves through the mid-hip point to the hip and then runs straight down.
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then AddLineBP(FSideWaist, FSideHem) _
                                                                                        Else AddArcBP(FSideWaist, FMidHip, FSideHip) : AddLineBP(FSideHip, FSideHem)
            ' The grainline is vertical at 4 units left of the centre-front neck, running from 2
            ' below the neck's Y value to Y = 1.
            dpP0.X = CfNeckPt.X - 4 : dpP0.Y = CfNeckPt.Y - 2 : dpP1.X = dpP0.X : dpP1.Y = 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfNeckPt.X - 2 : dpP0.Y = CfNeckPt.Y - 3
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, 200)
            ' The right front goes on layer 201 in colBlock2.
            gActiveCAD.SetLayer(-1, 201) : gActiveCAD.SetColor(-1, colBlock2)
            giFBodySide = 1

            ' DrawNecklineFront still receives layer 200 and colBlock1 here, but giFBodySide is
            ' now 1.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            If udtStyle.FDarts > 0 Then 'Include changes for new Bust Dart code.
                udtStyle.FDarts = 5
                CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle,
                               ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End If
            CalculateFrontRightSidePoints()
            ' The right shoulder is a single line from the current NeckPt to RShoulderPt, with no
            ' dart legs.
            AddLineBP(NeckPt, RShoulderPt)
            ' The right armhole and side seam use only the right-side points from
            ' CalculateFrontRightSidePoints.
            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
            DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then AddLineBP(RFSideWaist, RFSideHem) _
                                                                                       Else AddArcBP(RFSideWaist, RFMidHip, RFSideHip) : AddLineBP(RFSideHip, RFSideHem)
            ' The hem joins both side hems: a curve through CfHem when the hem is swept, a
            ' straight line otherwise; a matching hem allowance is drawn only when SeamAll is
            ' positive.
            Select Case udtStyle.HemlineSweep
                Case 2
                    DrawHemlineCurve(FSideHem, CfHem, RFSideHem)
                    If udtSetting.SeamAll > 0 Then DrawFlaredFrontHemAllowance(True, CfHem, RFSideHem, FSideHem)
                Case Else
                    DrawHemline(FSideHem, RFSideHem)
                    If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)
            End Select
            dpP0.X = P4LB.X + 2 : dpP0.Y = P4LB.Y - 3 : dpP1.X = dpP0.X : dpP1.Y = FSideHem.Y + 2
            ' The right piece's label is placed 4 units left of the right armhole depth.
            dpP0.X = RFArmDepth.X - 4
            dpP0.Y = RFArmDepth.Y
            gsPieceName = "Right Front"
            DrawText(dpP0, 201)
            ' Layer 202 in colBlock3 becomes active before the seams are added.
            gActiveCAD.SetLayer(-1, 202) : gActiveCAD.SetColor(-1, colBlock3)
            ' Seam allowances are added layer by layer, each in the colour used to draw that
            ' layer.
            If udtSetting.SeamAll > 0 Then AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then AddSeams(202, colBlock3, True)
            ' Layer 201 is given the offset (6, 0), and layer 202 is placed 18 units plus HemFlare
            ' right of the right side hem; for example, RFSideHem.X 10 and HemFlare 2 give X = 30.
            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(201, dpP0)
            dpP0.X = RFSideHem.X + 18 + udtSetting.HemFlare
            dpP0.Y = 0
            SeparatePieces(202, dpP0)
        Catch ex As Exception
            ' The method name is read by reflection, so the error report names this routine.
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a front whose seam from the right shoulder to the left side hem is broken by five
    ''' circles: each side piece takes the opposite half of every circle, and the three innermost
    ''' circles are also drawn whole on layers 202 to 204.
    ''' </summary>
    Friend Sub Circles1Front()
        ' Radius spaces the circles along the diagonal, and TuckRad sets their size.
        Dim Radius As Double = 0, TuckRad As Double = 0
        Try
            ' The setup up to CalculateFrontRightSidePoints matches Asymmetry5Front, except in how
            ' the upper darts are chosen.
            giFBodySide = 0
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetCfNeckPoint(CfNeckPt)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            'Calculate the Front Waist Level from the top of the dress
            Depth = udtMeas.Cf / 3 * 2
            Select Case udtStyle.FDarts
                Case 0
                    'Sheath back length
                    'Adjust to center for side darts.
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
                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            End Select
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Upper darts are computed only for FDarts 4 to 6, and FDarts is left unchanged.
            Select Case udtStyle.FDarts
                Case 4 To 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle,
                                   ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
                Case Else
            End Select
            CalculateFrontRightSidePoints()
            ' Example: a diagonal LegLength of 48 gives Radius 8, so the circle centres lie 8, 15,
            ' 24, 33 and 40 from FSideHem, which keeps the fifth centre short of the shoulder.
            LegLength = LINELENGTH(RShoulderPt, FSideHem)
            Radius = LegLength / 6
            TuckRad = 1.25
            Locate(FSideHem, RShoulderPt, Radius, P0Center)
            Locate(FSideHem, RShoulderPt, Radius * 1.875, P1Center)
            Locate(FSideHem, RShoulderPt, Radius * 3, P2Center)
            Locate(FSideHem, RShoulderPt, Radius * 4.125, P3Center)
            Locate(FSideHem, RShoulderPt, Radius * 5, P4Center)
            ' For each centre, a point is taken off the diagonal at -gdRAngle; LT and RT are then
            ' set TuckRad times a factor from the centre on opposite sides, and LB and RB the same
            ' distance along the diagonal.
            LinePt(P0Center, FSideHem, Radius, -gdRAngle, P0LT)
            ' The factors 1, 2, 3, 2 and 1 times TuckRad 1.25 give half-widths of 1.25, 2.5, 3.75,
            ' 2.5 and 1.25, so P3 and P4 match P1 and P0 in size.
            Locate(P0Center, P0LT, TuckRad, P0LT)
            Locate(P0Center, P0LT, -TuckRad, P0RT)
            Locate(P0Center, FSideHem, TuckRad, P0LB)
            Locate(P0Center, FSideHem, -TuckRad, P0RB)
            LinePt(P1Center, FSideHem, Radius * 2, -gdRAngle, P1LT)
            Locate(P1Center, P1LT, TuckRad * 2, P1LT)
            Locate(P1Center, P1LT, -(TuckRad * 2), P1RT)
            Locate(P1Center, FSideHem, TuckRad * 2, P1LB)
            Locate(P1Center, FSideHem, -(TuckRad * 2), P1RB)
            LinePt(P2Center, FSideHem, Radius * 3, -gdRAngle, P2LT)
            Locate(P2Center, P2LT, TuckRad * 3, P2LT)
            Locate(P2Center, P2LT, -(TuckRad * 3), P2RT)
            Locate(P2Center, FSideHem, TuckRad * 3, P2LB)
            Locate(P2Center, FSideHem, -(TuckRad * 3), P2RB)
            LinePt(P3Center, FSideHem, Radius * 4, -gdRAngle, P3LT)
            Locate(P3Center, P3LT, TuckRad * 2, P3LT)
            Locate(P3Center, P3LT, -(TuckRad * 2), P3RT)
            Locate(P3Center, FSideHem, TuckRad * 2, P3LB)
            Locate(P3Center, FSideHem, -(TuckRad * 2), P3RB)
            LinePt(P4Center, FSideHem, Radius * 5, -gdRAngle, P4LT)
            Locate(P4Center, P4LT, TuckRad, P4LT)
            Locate(P4Center, P4LT, -TuckRad, P4RT)
            Locate(P4Center, FSideHem, TuckRad, P4LB)
            Locate(P4Center, FSideHem, -TuckRad, P4RB)

            ' The left front goes on layer 200.
            gActiveCAD.SetLayer(-1, 200) : gActiveCAD.SetColor(-1, colBlock1)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            ' Silhouette 2 draws a dolman front; otherwise the armhole and side seam are drawn,
            ' plus upper darts for FDarts 1, 2, 4 or 5.
            Select Case udtStyle.Silhouette
                Case 2
                    DrawLeftSideDolmanFront(NeckPt, ShoulderPt, 200, colBlock1)
                Case Else
                    DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop,
                                     ArmscyeBottom, LArmMid)
                    DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
                    Select Case udtStyle.FDarts
                        Case 1, 2, 4, 5
                            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight,
                                                ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
                        Case Else
                    End Select
            End Select
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then AddLineBP(FSideWaist, FSideHem) _
                                                                                        Else AddArcBP(FSideWaist, FMidHip, FSideHip) : AddLineBP(FSideHip, FSideHem)
            ' The right neckline, right shoulder, circle halves and grainline below are still
            ' drawn while layer 200 is active.
            giFBodySide = 1
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)

            ' Each arc passes LB, LT and RB, giving the LT half of each circle; the lines link one
            ' circle's LB to the next lower circle's RB, from RShoulderPt down to FSideHem.
            AddArcBP(P0LB, P0LT, P0RB) : AddArcBP(P1LB, P1LT, P1RB) : AddArcBP(P2LB, P2LT, P2RB)
            AddArcBP(P3LB, P3LT, P3RB) : AddArcBP(P4LB, P4LT, P4RB) : AddLineBP(RShoulderPt, P4RB)
            AddLineBP(P4LB, P3RB) : AddLineBP(P3LB, P2RB) : AddLineBP(P2LB, P1RB) : AddLineBP(P1LB, P0RB)
            AddLineBP(P0LB, FSideHem)
            dpP0.X = CfNeckPt.X - 4 : dpP0.Y = CfNeckPt.Y - 2 : dpP1.X = dpP0.X : dpP1.Y = 1
            DrawGrainline(dpP0, dpP1)
            ' The right front goes on layer 201.
            gActiveCAD.SetLayer(-1, 201) : gActiveCAD.SetColor(-1, colBlock2)
            Select Case udtStyle.Silhouette
                Case 2
                    DrawRightSideDolmanFront(NeckPt, ShoulderPt, 201, colBlock2)
                Case Else
                    DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
                    Select Case udtStyle.FDarts
                        Case 1, 2, 4, 5
                            DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight,
                                                RArmscyeTop, RArmscyeBottom, RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
                        Case Else
                    End Select
                    DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)
            End Select
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then AddLineBP(RFSideWaist, RFSideHem) _
                                                                                       Else AddArcBP(RFSideWaist, RFMidHip, RFSideHip) : AddLineBP(RFSideHip, RFSideHem)


            ' The same chain is repeated on layer 201 with arcs through RT, so this piece gets the
            ' other half of each circle.
            AddArcBP(P0LB, P0RT, P0RB) : AddArcBP(P1LB, P1RT, P1RB) : AddArcBP(P2LB, P2RT, P2RB)
            AddArcBP(P3LB, P3RT, P3RB) : AddArcBP(P4LB, P4RT, P4RB) : AddLineBP(RShoulderPt, P4RB)
            AddLineBP(P4LB, P3RB) : AddLineBP(P3LB, P2RB) : AddLineBP(P2LB, P1RB) : AddLineBP(P1LB, P0RB)
            AddLineBP(P0LB, FSideHem)
            ' The hem joins both side hems: an arc through CfHem when the hem is swept, otherwise
            ' a straight line.
            Select Case udtStyle.HemlineSweep
                Case 2
                    AddArcBP(FSideHem, CfHem, RFSideHem)
                Case Else
                    AddLineBP(FSideHem, RFSideHem)
            End Select
            dpP0.X = P4LB.X + 2 : dpP0.Y = P4LB.Y - 3 : dpP1.X = dpP0.X : dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)
            gActiveCAD.SetLayer(-1, 202) : gActiveCAD.SetColor(-1, colBlock3)
            ' Each separate circle piece is its RT arc closed by the straight LB–RB chord, with a
            ' grainline at RB's X that stops 0.25 short of each end.
            AddArcBP(P0LB, P0RT, P0RB) : AddLineBP(P0LB, P0RB)
            dpP0.X = P0RB.X : dpP0.Y = P0LB.Y + 0.25 : dpP1.X = dpP0.X : dpP1.Y = P0RB.Y - 0.25
            DrawGrainline(dpP0, dpP1)
            dpP0.X = P0RB.X - 0.25 : dpP0.Y = P0RB.Y - 1
            gsPieceName = "Small Circle"
            ' The small and medium labels use text height 0.125, and the large label uses 0.25.
            AddText(dpP0, gsPieceName, 0, 0.125)
            gActiveCAD.SetLayer(-1, 203) : gActiveCAD.SetColor(-1, colBlock4)
            AddArcBP(P1LB, P1RT, P1RB) : AddLineBP(P1LB, P1RB)
            dpP0.X = P1RB.X : dpP0.Y = P1LB.Y + 0.25 : dpP1.X = dpP0.X : dpP1.Y = P1RB.Y - 0.25
            DrawGrainline(dpP0, dpP1)
            dpP0.X = P1RB.X - 0.25 : dpP0.Y = P1RB.Y - 2
            gsPieceName = "Medium Circle"
            AddText(dpP0, gsPieceName, 0, 0.125)
            gActiveCAD.SetLayer(-1, 204) : gActiveCAD.SetColor(-1, colBlock5)
            AddArcBP(P2LB, P2RT, P2RB) : AddLineBP(P2LB, P2RB)
            dpP0.X = P2RB.X : dpP0.Y = P2LB.Y + 0.25 : dpP1.X = dpP0.X : dpP1.Y = P2RB.Y - 0.25
            DrawGrainline(dpP0, dpP1)
            dpP0.X = P2RB.X - 0.5 : dpP0.Y = P2RB.Y - 3
            gsPieceName = "Large Circle"
            AddText(dpP0, gsPieceName, 0, 0.25)
            ' Seams are added to all five layers before the labels for the side pieces are placed.
            If udtSetting.SeamAll > 0 Then AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then AddSeams(202, colBlock3, True)
            If udtSetting.SeamAll > 0 Then AddSeams(203, colBlock4, True)
            If udtSetting.SeamAll > 0 Then AddSeams(204, colBlock5, True)
            dpP0.X = CfNeckPt.X - 2 : dpP0.Y = CfNeckPt.Y - 3
            gsPieceName = "Left Front"
            DrawStyleText(dpP0, 200)
            dpP0.X = RFArmDepth.X - 4
            dpP0.Y = RFArmDepth.Y
            gsPieceName = "Right Front"
            DrawText(dpP0, 201)
            ' Layer 201 is given the offset (6, 0); the circle layers are staggered at 18, 16 and
            ' 14 right of the right side hem, with Y values 0, 2 and 4.
            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(201, dpP0)
            dpP0.X = RFSideHem.X + 18
            dpP0.Y = 0
            SeparatePieces(202, dpP0)
            dpP0.X = RFSideHem.X + 16
            dpP0.Y = 2
            SeparatePieces(203, dpP0)
            dpP0.X = RFSideHem.X + 14
            dpP0.Y = 4
            SeparatePieces(204, dpP0)

        Catch ex As Exception
            ' The error report names this routine through reflection.
            Dim sProcName As String = Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub


End Module
