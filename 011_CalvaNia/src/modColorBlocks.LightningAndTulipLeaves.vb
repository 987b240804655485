' Drafts two front-bodice styles on the active CAD drawing: a front split by a zigzag "Lightning
' Bolt" panel, and a single front with tulip-leaf shapes drawn over it. Both routines first fill
' module-level points from the measurement helpers and pick the armhole depth by dart style. They
' then draw the left half with giFBodySide = 0, switch it to 1 and draw the right half from the
' R-prefixed points filled in by CalculateFrontRightSidePoints. Every AddLineBP/AddArcBP lands on
' whatever layer and colour gActiveCAD was last given, so the order of SetLayer calls decides
' which piece owns each line. LightningFront spreads its output over layers 200, 201 and 202, adds
' seams and then moves the pieces apart, while TulipLeavesFront keeps everything on layer 200.
Option Strict Off
Option Explicit On
Partial Module modColorBlocks

    ''' <summary>
    ''' Builds three pieces, left front (layer 200), right front (201) and the bolt (202), whose
    ''' edges are the same zigzag polyline drawn once on each neighbouring layer; any exception goes
    ''' to GeneralError with this method's name.
    ''' </summary>
    Friend Sub LightningFront()
        Try
            giFBodySide = 0
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetCfNeckPoint(CfNeckPt)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' Depth starts at two thirds of the centre-front measurement, e.g. Cf = 15 gives 10.
            Depth = udtMeas.Cf / 3 * 2
            Select Case udtStyle.FDarts
                Case 0
                    ' With no darts the depth is pulled back by the back waist excess less 0.375:
                    ' with Cf = 15 and Cb = 16, CbWaist = 10 + 1 - 8 = 3 and Depth = 10 - 2.625 =
                    ' 7.375.
                    CbWaist = Depth + 1 - udtMeas.Cb / 2
                    Depth = Depth - (CbWaist - 0.375)
                    SideDartAngle = 0

                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    ' FArmDepth is found on the line from the chest point at Depth to the hip
                    ' point at fin length, using the armhole drop setting, then shifted 0.5 in Y.
                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5
                Case Else
                    ' With any dart style the side bust dart sets the side seam points, and its
                    ' opening angle is measured at the upper dart point; the side point then moves
                    ' by twice the bust-cup adjustment.
                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

                    'Lower front side point
                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            End Select

            ' The adjusted armhole depth is copied to the module-wide gdpFArmDepth before the
            ' neckline is drawn.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            ' This call must come first, because the neck and shoulder points read just after it
            ' come from gdpFNeckPt and gdpFShldPt.
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)

            'Get bottom points
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Only dart styles 4, 5 and 6 need the upper dart points worked out before anything is
            ' drawn.
            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            'GET RIGHT SIDE POINTS
            Call CalculateFrontRightSidePoints()

            ' Left edge of the bolt runs from the dart height at centre front, 1 right and 2 down,
            ' across to half the hip width at half the hip depth, then 1 right at side-hip level.
            P0LT.X = CfNeckPt.X
            P0LT.Y = FUDartPoint.Y

            P1LT.X = CfNeckPt.X + 1
            P1LT.Y = FUDartPoint.Y - 2

            P2LT.X = -(FHip / 2)
            P2LT.Y = -(udtSetting.HipDepth / 2)

            P3LT.X = P2LT.X + 1
            P3LT.Y = FSideHip.Y

            ' Right edge is the left edge shifted 3 to the right. For example, with FHip = 10,
            ' P2LT.X = -5 and P2RT.X = -2, and P3LT.X = -4 and P3RT.X = -1, so the bolt is a band
            ' 3 wide.
            P0RT.X = CfNeckPt.X + 3
            P0RT.Y = FUDartPoint.Y

            P1RT.X = CfNeckPt.X + 4
            P1RT.Y = FUDartPoint.Y - 2

            P2RT.X = -(FHip / 2 - 3)
            P2RT.Y = -(udtSetting.HipDepth / 2)

            P3RT.X = P2LT.X + 4
            P3RT.Y = FSideHip.Y

            '==========LEFT SHOULDERLINE==============================================
            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            ' Left shoulder goes onto layer 200; a dolman silhouette (2) replaces the armhole,
            ' side seam and dart drawing with its own outline.
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Select Case udtStyle.Silhouette
                Case 2
                    DrawLeftSideDolmanFront(NeckPt, ShoulderPt, 200, colBlock1)
                Case Else
                    'Top Front Side point
                    DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
                    DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
                    Select Case udtStyle.FDarts
                        Case 1, 2, 4, 5
                            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
                    End Select
            End Select

            ' A flared hem or waist fit 2 gives a straight side seam from waist to hem; otherwise
            ' it curves through mid-hip to the side hip before going straight down.
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(FSideWaist, FSideHem)
            Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
                AddLineBP(FSideHip, FSideHem)
            End If

            ' Switching giFBodySide to 1 makes the neckline call draw the right half of the neck
            ' while still on layer 200.
            giFBodySide = 1
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            '==========RIGHT SHOULDERLINE=============================================
            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            ' The left front closes along the bolt's left edge, from the right shoulder point down
            ' to the left side hem.
            AddLineBP(RShoulderPt, P0LT)
            AddLineBP(P0LT, P1LT)
            AddLineBP(P1LT, P2LT)
            AddLineBP(P2LT, P3LT)
            AddLineBP(P3LT, FSideHem)
            ' Grainline sits 4 left of and 2 below the centre-front neck point and runs down to Y
            ' = 1.
            dpP0.X = CfNeckPt.X - 4
            dpP0.Y = CfNeckPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = 1
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfNeckPt.X - 2
            dpP0.Y = CfNeckPt.Y - 3
            gsPieceName = "Left Front"
            Call DrawStyleText(dpP0, 200)


            ' Everything from here to the next SetLayer belongs to the right front.
            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)
            Select Case udtStyle.Silhouette
                Case 2
                    DrawRightSideDolmanFront(NeckPt, ShoulderPt, 201, colBlock2)
                Case Else
                    Call DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

                Select Case udtStyle.FDarts
                    Case 1, 2, 4, 5
                        Call DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight, RArmscyeTop, _
                                              RArmscyeBottom, RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
                End Select

                Call DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)
            End Select

            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(RFSideWaist, RFSideHem)
            Else
                AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
                AddLineBP(RFSideHip, RFSideHem)
            End If

            ' The right front's inner edge follows the bolt's right edge and also ends at
            ' FSideHem.
            AddLineBP(RShoulderPt, P0RT)
            AddLineBP(P0RT, P1RT)
            AddLineBP(P1RT, P2RT)
            AddLineBP(P2RT, P3RT)
            AddLineBP(P3RT, FSideHem)

            ' A flared sweep draws a curved hem through the centre-front hem point; a hem
            ' allowance is added only when a seam allowance is set.
            Select Case udtStyle.HemlineSweep
                Case 2
                    Call DrawHemlineCurve(FSideHem, CfHem, RFSideHem)

                    If udtSetting.SeamAll > 0 Then
                        DrawFlaredFrontHemAllowance(True, CfHem, RFSideHem, FSideHem)
                    End If

                Case Else
                    Call DrawHemline(FSideHem, RFSideHem)

                    If udtSetting.SeamAll > 0 Then
                        DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)
                    End If
            End Select

            'Firstly put the Grainline near to the bottom
            dpP0.X = RFSideHem.X - 4
            dpP0.Y = 0
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)
            'Now put the  text
            dpP0.X = RFArmDepth.X - 4
            dpP0.Y = RFArmDepth.Y
            gsPieceName = "Right Front"
            Call DrawText(dpP0, 201)


            '==========LIGHTNING FORM=================================================
            gActiveCAD.SetLayer(-1, 202)
            ' The bolt repeats both zigzag edges on layer 202, so it forms a closed piece of its
            ' own.
            gActiveCAD.SetColor(-1, colBlock3)
            AddLineBP(RShoulderPt, P0LT)
            AddLineBP(P0LT, P1LT)
            AddLineBP(P1LT, P2LT)
            AddLineBP(P2LT, P3LT)
            AddLineBP(P3LT, FSideHem)
            AddLineBP(RShoulderPt, P0RT)
            AddLineBP(P0RT, P1RT)
            AddLineBP(P1RT, P2RT)
            AddLineBP(P2RT, P3RT)
            AddLineBP(P3RT, FSideHem)

            ' Bolt grainline is 0.5 right of its lower left corner, running from 1 above half hip
            ' depth to 4 short of the side-hip level.
            dpP0.X = P3LT.X + 0.5
            dpP0.Y = P2LT.Y + 1
            dpP1.X = dpP0.X
            dpP1.Y = P3LT.Y - 4
            DrawGrainline(dpP0, dpP1)
            dpP0.X = P1LT.X + 0.5
            dpP0.Y = P1LT.Y
            gsPieceName = "Lightning Bolt"
            DrawText(dpP0, 202)


            '====================================================================

            If udtSetting.SeamAll > 0 Then
                ' Seams are added per layer, each only when SeamAll is positive.
                AddSeams(200, colBlock1, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(201, colBlock2, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(202, colBlock3, True)
            End If

            '===================================================================
            dpP0.X = 6
            dpP0.Y = 0
            SeparatePieces(201, dpP0)

            ' The bolt is moved further than the right front: with RFSideHem.X = 10 and HemFlare =
            ' 2 the offset X is 30, or 37 for a dolman.
            Select Case udtStyle.Silhouette
                Case 2
                    dpP0.X = RFSideHem.X + 25 + udtSetting.HemFlare
                    dpP0.Y = 0
                Case Else
                    dpP0.X = RFSideHem.X + 18 + udtSetting.HemFlare
                    dpP0.Y = 0
            End Select

            SeparatePieces(202, dpP0)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a one-piece front on layer 200 with two tulip leaves rising from a small rectangle at
    ''' the centre-front hem, plus vein and petal curves. It adds no seams and moves no pieces;
    ''' errors go to GeneralError.
    ''' </summary>
    Friend Sub TulipLeavesFront()
        Try
            giFBodySide = 0
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetCfNeckPoint(CfNeckPt)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' The same depth and dart-style branch as in LightningFront sets FArmDepth and
            ' SideDartAngle.
            Depth = udtMeas.Cf / 3 * 2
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
                    CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

                    'Lower front side point
                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            End Select

            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            'Get bottom points
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            Select Case udtStyle.FDarts
                Case 4, 5, 6
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            'GET RIGHT SIDE POINTS
            Call CalculateFrontRightSidePoints()

            'THE TULIP LEAVES
            P3Center.X = 0
            P3Center.Y = 0

            ' A box 2 wide is centred on the centre-front hem, with its top at half the hip depth;
            ' it forms the base the leaves grow from.
            P0LB.X = CfHem.X - 1
            P0LB.Y = CfHem.Y
            P0RB.X = CfHem.X + 1
            P0RB.Y = CfHem.Y

            P0LT.X = P0LB.X
            P0LT.Y = -(udtSetting.HipDepth / 2)

            P0RT.X = P0RB.X
            P0RT.Y = P0LT.Y

            ' Leaf tips lie 5 inward from each armhole depth point and 3 below it, and each arc's
            ' middle point is 1 lower still.
            P2LT.X = FArmDepth.X + 5
            P2LT.Y = FArmDepth.Y - 3
            P2LB.X = P2LT.X
            P2LB.Y = FArmDepth.Y - 4

            P2RT.X = RFArmDepth.X - 5
            P2RT.Y = RFArmDepth.Y - 3
            P2RB.X = P2RT.X
            P2RB.Y = RFArmDepth.Y - 4

            ' P3LT is placed one sixth of the way along the right leaf's outer arc; the left
            ' leaf's inner arc later ends there.
            LegLength = LENGTHOFARC(P0RT, P2RB, P2RT)
            LocatePtArc(P0RT, P2RB, P2RT, LegLength / 6, P3LT)

            ' P3Center becomes the point 4 along the arc from P3LT through the origin to the left
            ' tip, then is raised by 1; both leaves' inner curves meet at it.
            LocatePtArc(P3LT, P3Center, P2LT, 4, P3Center)

            P3Center.Y = P3Center.Y + 1

            P4RT.X = P2RT.X - 1
            P4RT.Y = P2RT.Y - 0.5

            P0Center.X = CfNeckPt.X
            P0Center.Y = P2LT.Y + 2

            ' Each side gets a point 3 along its inner arc for a vein, and a point 0.25 from
            ' P3Center that bows the closing arcs at the end.
            LocatePtArc(P2LT, P3Center, P3LT, 3, P1Center)

            LocatePtArc(P3Center, P1Center, P2LT, 0.25, P4Center)

            LocatePtArc(P2RT, P4RT, P3Center, 3, P2Center)

            LocatePtArc(P3Center, P2Center, P2RT, 0.25, P5Center)

            'Move the Tulips' points out with respect to the hip line for roundness
            P1LT.X = -(FHip * 0.67)
            P1LT.Y = FSideHip.Y
            P1RT.X = FHip * 0.67
            P1RT.Y = FSideHip.Y - 4

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Top Front Side point
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                   DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, _
                                        ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            End Select

            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(FSideWaist, FSideHem)
            Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
                AddLineBP(FSideHip, FSideHem)
            End If

            giFBodySide = 1
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            Call DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            Call DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

            Select Case udtStyle.FDarts
                Case 1, 2, 4, 5
                   DrawFrontUpperDarts(RNeckPt, RFUDartPoint, RSideTop, RSideBottom, RShoulderLeft, RShoulderRight,
                                        RArmscyeTop, RArmscyeBottom, RSideDartCenter, RSideDartPt, RFArmDepth, RFSideWaist)
            End Select

            Call DrawSheathFrontSideseam(RFArmDepth, RSideTop, RSideBottom, RFSideWaist)

            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(RFSideWaist, RFSideHem)
            Else
                AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
                AddLineBP(RFSideHip, RFSideHem)
            End If
            Select Case udtStyle.HemlineSweep
                Case 2
                    AddArcBP(FSideHem, CfHem, RFSideHem)
                Case Else
                    AddLineBP(FSideHem, RFSideHem)
            End Select

            ' All tulip parts stay on layer 200, so they are drawn over the bodice outline rather
            ' than forming separate pieces.
            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            AddLineBP(P0LT, P0LB)
            AddLineBP(P0RT, P0RB)
            AddLineBP(P0LT, P0RT)
            AddLineBP(P0LB, P0RB)

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            ' Left leaf: outer arc from the box's top left corner to its tip, then an inner arc
            ' from the tip back through P3Center to P3LT.
            AddArcBP(P0LT, P2LB, P2LT)
            AddArcBP(P2LT, P3Center, P3LT)

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            AddArcBP(P0RT, P2RB, P2RT)
            AddArcBP(P2RT, P4RT, P3Center)

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            ' Two arcs from the box's bottom corner to the same petal tip bow 0.25 and 0.5 to
            ' either side, forming a thin petal.
            dpP0.X = P1LT.X - 0.25
            dpP0.Y = P1LT.Y - 1
            AddArcBP(P0LB, dpP0, P1LT)
            dpP0.X = P1LT.X + 0.5
            dpP0.Y = P1LT.Y - 1
            AddArcBP(P0LB, dpP0, P1LT)

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            dpP0.X = P1RT.X - 0.5
            dpP0.Y = P1RT.Y - 1
            AddArcBP(P0RB, dpP0, P1RT)
            dpP0.X = P1RT.X + 0.25
            dpP0.Y = P1RT.Y - 1
            AddArcBP(P0RB, dpP0, P1RT)

            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)
            ' Veins start at centre front 2 below the left tip's Y and curve to the vein points
            ' with a 0.25 bow.
            dpP0.X = P1Center.X + 0.25
            dpP0.Y = P1Center.Y + 0.25
            AddArcBP(P0Center, dpP0, P1Center)
            dpP0.X = P2Center.X - 0.25
            dpP0.Y = P2Center.Y + 0.25
            AddArcBP(P0Center, dpP0, P2Center)

            AddArcBP(P2LT, P4Center, P3Center)
            AddArcBP(P2RT, P5Center, P3Center)
            ' The "Front" label goes at X = -3, level with the armhole depth.
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawText(dpP0, 200)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
