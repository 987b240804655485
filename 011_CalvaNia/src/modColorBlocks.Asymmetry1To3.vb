' Drafts asymmetric bodice pattern blocks on the active CAD drawing: a back cut into four pieces,
' a front split into three panels, and a one-piece front with a matching back. Each routine reads
' measurements and style settings from shared module state and fills shared point variables
' through the Get and Calc helpers. It then draws lines and arcs onto numbered layers with fixed
' colours, labels each piece, and adds seam allowances when udtSetting.SeamAll is positive; most
' routines also reposition pieces with SeparatePieces. The body-side flags are set to 0 before the
' first half is drafted and to 1 before the second, which is drawn from the R-prefixed points.
' Asymmetry3Front stores the front shoulder length and side-seam length in globals that
' Asymmetry3Back reads, so the front must be drafted first.
Partial Module modColorBlocks

    ''' <summary>
    ''' Drafts the back as four layers: upper and lower left (205, 207) and upper and lower right
    ''' (206, 208). The left pieces split at waist level (Y 0) and the right pieces half the hip
    ''' depth lower, which gives the asymmetry.
    ''' </summary>
    Friend Sub Asymmetry1Back() ' Asymmetry 1 Left Side

        Try

            ' Side 0 is in force while the left-labelled pieces are drawn; it switches to 1 before
            ' the right half.
            giBBodySide = 0
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            Call GetCbNeckPoint(CbNeckPt)

            ' Two thirds of the Cf measurement, e.g. Cf 18 gives a depth of 12 for the arm-depth
            ' point.
            Depth = (udtMeas.Cf / 3) * 2
            ' Points run leftward from centre back, so X is negative: gdBodyWidth 20 and BChest 9
            ' give BArmDepth.X -11.
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth
            ' Replaces the side waist from GetBackSideWaist with a point at waist level set 3/4
            ' inside the back hip: gdBodyWidth 20 and BHip 10 give X -(20 - 9.25) = -10.75.
            BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
            BSideWaist.Y = 0

            Call DrawNecklineBack(BackFinLength, 205, colBlock6)

            gActiveCAD.SetLayer(-1, 205)
            gActiveCAD.SetColor(-1, colBlock6)

            Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            ' Local copies of the shared back neck and shoulder points feed the shoulder line and
            ' armhole helpers.
            BNeckPt.X = gdpBNeckPt.X
            BNeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y
            Call DrawBackShoulderLine(BNeckPt, ShoulderPt)
            Call CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Call CalculateBackLeftSidePoints()

            ' Both split lines start on the centre-back line, the left one at waist level and the
            ' right one at half the hip depth, e.g. HipDepth 8 puts P0RT at Y -4.
            P0LT.X = CbNeckPt.X
            P0LT.Y = 0
            P0RT.X = CbNeckPt.X
            P0RT.Y = -(udtSetting.HipDepth / 2)

            ' With sweep style 2, Locate is given the hip depth as the distance from the side
            ' waist toward the side hem; otherwise the split ends sit on the side hip points.
            Select Case udtStyle.HemlineSweep
                Case 2
                    Call Locate(BSideWaist, BSideHem, udtSetting.HipDepth, P0LB)
                    Call Locate(RBSideWaist, RBSideHem, udtSetting.HipDepth, P0RB)
                Case Else
                    P0LB.X = BSideHip.X
                    P0LB.Y = BSideHip.Y
                    P0RB.X = RBSideHip.X
                    P0RB.Y = RBSideHip.Y
            End Select

            Call AddLineBP(CbNeckPt, P0LT)
            Call DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

            ' The split line is drawn here on layer 205 and again on 207, so each piece has a
            ' closed outline.
            Call AddLineBP(P0LT, P0LB)

            ' WaistFit 2 runs the side seam straight from arm depth to the split end; otherwise it
            ' passes through the side waist, curving via BMidHip when the sweep is not 2. The
            ' diamond notch at the side waist is drawn in every case except sweep 2 with WaistFit
            ' 2.
            Select Case udtStyle.HemlineSweep
                Case 2

                    Select Case udtStyle.WaistFit
                        Case 2
                            Call AddLineBP(BArmDepth, P0LB)
                        Case Else
                            Call AddLineBP(BArmDepth, BSideWaist)
                            Call AddLineBP(BSideWaist, P0LB)
                            Call DrawDiamondMarking(BSideWaist)
                    End Select

                Case Else

                    Select Case udtStyle.WaistFit
                        Case 2
                            Call AddLineBP(BArmDepth, P0LB)
                            Call DrawDiamondMarking(BSideWaist)

                        Case Else
                            Call AddLineBP(BArmDepth, BSideWaist)
                            Call AddArcBP(BSideWaist, BMidHip, P0LB)
                            Call DrawDiamondMarking(BSideWaist)
                    End Select

            End Select

            dpP0.X = CbNeckPt.X + 2
            dpP0.Y = CbNeckPt.Y - 3
            gsPieceName = "Upper Left Back"
            Call DrawText(dpP0, 205)

            ' Lower left piece: split line, centre back down to the hem, and side seam from the
            ' split end to the hem.
            gActiveCAD.SetLayer(-1, 207)
            gActiveCAD.SetColor(-1, colBlock8)

            Call AddLineBP(P0LT, P0LB)
            Call AddLineBP(P0LT, CbHem)
            Call AddLineBP(P0LB, BSideHem)

            ' Sweep 2 curves the hem through a point 1/4 right of the centre-back hem; other
            ' styles use a straight hem.
            Select Case udtStyle.HemlineSweep
                Case 2
                    dpP0.X = CbHem.X + 1 / 4
                    dpP0.Y = CbHem.Y
                    Call AddArcBP(CbHem, dpP0, BSideHem)
                Case Else
                    Call AddLineBP(BSideHem, CbHem)
            End Select

            dpP0.X = CbNeckPt.X + 3
            dpP0.Y = P0RT.Y - 3
            gsPieceName = "Lower Left Back"
            Call DrawText(dpP0, 207)

            ' Right half: the neckline is redrawn for side 1, and the right pieces use the
            ' R-prefixed points.
            giBBodySide = 1

            Call DrawNecklineBack(BackFinLength, 206, colBlock7)

            gActiveCAD.SetLayer(-1, 206)
            gActiveCAD.SetColor(-1, colBlock7)

            ' The right split starts at P0RT, so the upper right piece reaches half the hip depth
            ' below the upper left one.
            Call AddLineBP(CbNeckPt, P0RT)
            Call DrawLeftBackShoulderLine(RNeckPt, RShoulderPt)
            Call DrawBackArmhole(RNeckPt, RShoulderPt, BChest, RBArmDepth, RUarmMid, RArmscyeTop, RLArmMid)
            Call AddLineBP(P0RT, P0RB)

            Select Case udtStyle.HemlineSweep
                Case 2

                    Select Case udtStyle.WaistFit
                        Case 2
                            Call AddLineBP(RBArmDepth, P0RB)
                        Case Else
                            Call AddLineBP(RBArmDepth, RBSideWaist)
                            Call AddLineBP(RBSideWaist, P0RB)
                            Call DrawDiamondMarking(RBSideWaist)
                    End Select

                Case Else

                    Select Case udtStyle.WaistFit
                        Case 2
                            Call AddLineBP(RBArmDepth, P0RB)
                            Call DrawDiamondMarking(RBSideWaist)

                        Case Else
                            Call AddLineBP(RBArmDepth, RBSideWaist)
                            Call AddArcBP(RBSideWaist, RBMidHip, P0RB)
                            Call DrawDiamondMarking(RBSideWaist)
                    End Select

            End Select

            dpP0.X = CbNeckPt.X - 4
            dpP0.Y = CbNeckPt.Y - 3
            gsPieceName = "Upper Right Back"
            Call DrawText(dpP0, 206)

            gActiveCAD.SetLayer(-1, 208)
            gActiveCAD.SetColor(-1, colBlock9)

            Call AddLineBP(P0RT, CbHem)
            Call AddLineBP(P0RT, P0RB)
            Call AddLineBP(P0RB, RBSideHem)

            ' Mirrors the left hem, with the curve's middle point 1/4 to the left of the
            ' centre-back hem.
            Select Case udtStyle.HemlineSweep
                Case 2

                    dpP0.X = CbHem.X - 1 / 4
                    dpP0.Y = CbHem.Y
                    Call AddArcBP(CbHem, dpP0, RBSideHem)

                Case Else
                    Call AddLineBP(RBSideHem, CbHem)
            End Select

            dpP0.X = CbNeckPt.X - 3
            dpP0.Y = P0RT.Y - 3
            gsPieceName = "Lower Right Back"
            Call DrawText(dpP0, 208)

            ' Seam allowances are added layer by layer only when a positive allowance is set.
            If udtSetting.SeamAll > 0 Then AddSeams(205, colBlock6, True)
            If udtSetting.SeamAll > 0 Then AddSeams(206, colBlock7, True)
            If udtSetting.SeamAll > 0 Then AddSeams(207, colBlock8, True)
            If udtSetting.SeamAll > 0 Then AddSeams(208, colBlock9, True)

            ' Upper left goes at the offset from GetSeparatePiecesBackOffset, whose X is kept in
            ' gdBackXOffset. Lower left goes at Y -5, and both right pieces go 5 further left at
            ' the same two heights.
            Call GetSeparatePiecesBackOffset(dpP0)
            Call SeparatePieces(205, dpP0)
            gdBackXOffset = dpP0.X
            dpP0.Y = -5
            Call SeparatePieces(207, dpP0)
            dpP0.X = dpP0.X - 5
            dpP0.Y = 0
            Call SeparatePieces(206, dpP0)
            dpP0.Y = -5
            Call SeparatePieces(208, dpP0)

        Catch ex As Exception
            ' The failing method's name and the exception go to GeneralError; nothing is rethrown,
            ' so the caller continues.
            Dim ErrString As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrString, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts a front cut into a centre panel (layer 200) and left and right side panels (201,
    ''' 202). The left style line runs from the shoulder to the hem, the right one from the armhole
    ''' to the hem, and both end at P1.
    ''' </summary>
    Friend Sub Asymmetry2Front()

        Try

            giFBodySide = 0
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            Call GetCfNeckPoint(CfNeckPt)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = (udtMeas.Cf / 3) * 2

            ' Without front darts, Cf 18 and Cb 16 give CbWaist 12 + 1 - 8 = 5 and Depth 12 - (5 -
            ' 3/8) = 7.375. Locate is then given Armdrop as the distance on the line from chest at
            ' that depth to hip at the finished length, and the result is raised 1/2.
            Select Case udtStyle.FDarts
                Case 0
                    CbWaist = Depth + 1 - (udtMeas.Cb / 2)
                    Depth = Depth - (CbWaist - 3 / 8)
                    SideDartAngle = 0
                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 1 / 2
                Case Else
                    ' With darts the arm depth comes from the side bust dart, whose angle at the
                    ' upper dart point is passed to the neckline and upper-dart helpers; the arm
                    ' depth is then raised by twice the bust adjustment.
                    Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            End Select

            ' Keeps a shared copy of the arm depth as it stands before the right-side
            ' recalculation.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            If (udtStyle.FDarts > 0) Then
                ' Overwrites the dart choice in udtStyle with 4 for the upper-dart calculation.
                ' The value stays changed after this method, and it becomes 5 for the right side.
                udtStyle.FDarts = 4
                Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End If

            Call CalculateFrontRightSidePoints()

            ' P0 is where the style line leaves the shoulder: the shoulder midpoint without darts,
            ' or the right dart leg with them.
            If udtStyle.FDarts = 0 Then
                Call LocateMid(NeckPt, ShoulderPt, P0)
            Else
                P0.X = ShoulderRight.X
                P0.Y = ShoulderRight.Y
            End If

            ' P1 sits on the hem a quarter of the front hip in from the side hem, e.g. FHip 10
            ' puts it 2.5 right of FSideHem; P2 is 1/4 left of the upper dart point.
            P1.X = FSideHem.X + (FHip / 4)
            P1.Y = FSideHem.Y
            P2.X = FUDartPoint.X - 1 / 4
            P2.Y = FUDartPoint.Y

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            ' Centre panel: shoulder from P0 to the neck, then the style line to P1, through the
            ' dart legs when darts exist or as one arc through P2 otherwise.
            Call AddLineBP(P0, NeckPt)

            If (udtStyle.FDarts > 0) Then
                Call AddLineBP(ShoulderRight, P2)
                Call AddLineBP(P2, P1)
            Else
                Call AddArcBP(P0, P2, P1)
            End If

            ' The left panel repeats the same style line so the two panels share an edge, then
            ' adds the outer shoulder, armhole, side seam and hem.
            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)

            giFBodySide = 0

            If (udtStyle.FDarts > 0) Then
                Call AddLineBP(ShoulderLeft, ShoulderPt)
                Call AddLineBP(P2, P1)
                Call AddLineBP(ShoulderLeft, P2)
            Else
                Call AddLineBP(P0, ShoulderPt)
                Call AddArcBP(P0, P2, P1)
            End If

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' Sweep 2 or WaistFit 2 gives a straight side seam below the waist; otherwise it
            ' curves through FMidHip to the side hip and then runs straight to the hem.
            If (udtStyle.HemlineSweep = 2) Or (udtStyle.WaistFit = 2) Then
                Call AddLineBP(FSideWaist, FSideHem)
            Else
                Call AddArcBP(FSideWaist, FMidHip, FSideHip)
                Call AddLineBP(FSideHip, FSideHem)
            End If

            Call DrawHemline(FSideHem, P1)

            If udtSetting.SeamAll > 0 Then Call DrawStraightFrontHemAllowance(True, P1, FSideHem)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 4

            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Left Front"
            Call DrawText(dpP0, 201)

            ' Right half: the neckline is redrawn on layer 200 for side 1, and the neck and
            ' shoulder points are reloaded from the globals.
            giFBodySide = 1

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' skip simple curve for ArmDepth calculations
            If (udtStyle.FDarts > 0) Then
                udtStyle.FDarts = 5
            End If

            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            If (udtStyle.FDarts > 0) Then
                Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End If

            ' Places FArmDepth at gdFSideseamLength from the side waist, in the direction of the
            ' current arm depth, before the right-side points are derived.
            Call Locate(FSideWaist, FArmDepth, gdFSideseamLength, FArmDepth)
            Call CalculateFrontRightSidePoints()
            ' P3, 1/4 right of the right dart point, is where the right style line turns from the
            ' armhole down to P1.
            P3.X = RFUDartPoint.X + 1 / 4
            P3.Y = RFUDartPoint.Y

            ' The centre panel gets the right shoulder, the upper armhole and the style line from
            ' the armscye top via P3 to P1.
            Call AddLineBP(RNeckPt, RShoulderPt)
            Call DrawUpperFrontArmhole(RNeckPt, RShoulderPt, RUarmMid, RArmscyeTop)
            Call AddLineBP(RArmscyeTop, P3)
            Call AddLineBP(P1, P3)

            dpP0.X = CfNeckPt.X
            dpP0.Y = CfNeckPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = P2.Y - 4

            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = CfNeckPt.X + 1
            dpP0.Y = CfNeckPt.Y - 2
            gsPieceName = "Center Front"
            Call DrawStyleText(dpP0, 200)

            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)

            ' Right panel: lower armhole, side seam and hem, closed by P1 to P3 and the armscye
            ' bottom to P3.
            Call DrawLowerFrontArmhole(RArmscyeBottom, RFArmDepth, RLArmMid)
            Call DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)

            If (udtStyle.HemlineSweep = 2) Or (udtStyle.WaistFit = 2) Then
                Call AddLineBP(RFSideWaist, RFSideHem)
            Else
                Call AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
                Call AddLineBP(RFSideHip, RFSideHem)
            End If

            Call AddLineBP(P1, P3)
            Call AddLineBP(RArmscyeBottom, P3)
            Call DrawHemline(P1, RFSideHem)

            If udtSetting.SeamAll > 0 Then Call DrawStraightFrontHemAllowance(True, RFSideHem, P1)

            dpP0.X = P3.X + 1
            dpP0.Y = P3.Y
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2

            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = RFArmDepth.X - 4
            dpP0.Y = RFArmDepth.Y
            gsPieceName = "Right Front"
            Call DrawText(dpP0, 202)

            If udtSetting.SeamAll > 0 Then Call AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(202, colBlock3, True)

            ' The left front stays in place; the centre panel is moved to 6 and the right panel to
            ' 15 along X.
            dpP0.X = 6
            dpP0.Y = 0
            Call SeparatePieces(200, dpP0)

            dpP0.X = 15
            dpP0.Y = 0
            Call SeparatePieces(202, dpP0)

        Catch ex As Exception
            Dim ErrString As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrString, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts a one-piece front on layer 200 with a left shoulder and armhole. Its right edge
    ''' curves from the right shoulder across the centre-front hem at Y -1 to a side waist at Y -2.
    ''' </summary>
    Friend Sub Asymmetry3Front()

        Try

            giFBodySide = 0
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = (udtMeas.Cf / 3) * 2
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 3 / 8)
            SideDartAngle = 0
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + (1 / 2)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Moves the neck point to the middle of the shoulder, halving it. The new length is
            ' kept in gdFShLth, which Asymmetry3Back uses to size its shoulder.
            Call LocateMid(NeckPt, ShoulderPt, NeckPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Call CalculateFrontRightSidePoints()

            ' The centre-front neck sits 1 plus the neck depth below Cf, e.g. Cf 18 and FNeckDepth
            ' 3 give Y 14.
            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - 1 - udtSetting.FNeckDepth
            CfHem.X = CfNeckPt.X - 1
            CfHem.Y = -1
            ' P0 and P1 are the middle points of the two arcs on the right edge: 1/4 left of and
            ' below the right shoulder, and 1 left of the centre-front hem.
            P0.X = RShoulderPt.X - 1 / 4
            P0.Y = RShoulderPt.Y - 1 / 4
            ' The side waist is replaced by a point 2 inside arm depth at Y -2, the same height
            ' Asymmetry3Back uses for its hem.
            FSideWaist.X = FArmDepth.X - 2
            FSideWaist.Y = -2
            P1.X = CfHem.X - 1
            P1.Y = CfHem.Y

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            ' The neckline is one arc from the left neck point through centre front to the right
            ' neck point.
            Call AddArcBP(NeckPt, CfNeckPt, RNeckPt)
            Call DrawBustPt(BustAdj)
            Call AddLineBP(NeckPt, ShoulderPt)
            Call AddLineBP(RNeckPt, RShoulderPt)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Call AddLineBP(FArmDepth, FSideWaist)
            ' Stored globally for CalcBackArmDepth in Asymmetry3Back.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Call AddArcBP(RShoulderPt, P0, CfHem)
            Call AddArcBP(CfHem, P1, FSideWaist)

            If udtSetting.SeamAll > 0 Then Call AddSeams(200, colBlock1, True)
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 200)

        Catch ex As Exception
            Dim ErrString As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrString, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the matching back on layer 104 without an error handler, so exceptions reach the
    ''' caller. It relies on gdFShLth and gdFSideseamLength as Asymmetry3Front leaves them.
    ''' </summary>
    Friend Sub Asymmetry3Back()

        giBBodySide = 0

        Call GetCbNeckPoint(CbNeckPt)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = (udtMeas.Cf / 3) * 2
        ' A finished length of -2 puts the hem and side waist at the front side-waist height; the
        ' side waist sits 2 in from arm depth, and the centre-back neck is lowered 1.
        BackFinLength = -2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = BArmDepth.X + 2
        BSideWaist.Y = BackFinLength
        CbNeckPt.Y = CbNeckPt.Y - 1
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Call DrawCB(CbNeckPt, CbHem)
        If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(CbNeckPt, udtSetting.SeamAll, True, 1)
        If udtSetting.SeamAll > 0 Then Call DrawVerticalCenterSeams(CbHem, udtSetting.SeamAll, False, 1)
        ' Slides the neck point along the shoulder so the back shoulder equals the front length in
        ' gdFShLth.
        Call Locate(ShoulderPt, NeckPt, gdFShLth, NeckPt)
        Call AddLineBP(NeckPt, ShoulderPt)
        ' The back neckline arcs from centre back through a point 1/2 to its right.
        dpP0.X = CbNeckPt.X + 1 / 2
        dpP0.Y = CbNeckPt.Y
        Call AddArcBP(CbNeckPt, dpP0, NeckPt)
        Call CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        Call AddLineBP(BArmDepth, BSideWaist)
        Call AddLineBP(CbHem, BSideWaist)
        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)

    End Sub

End Module
