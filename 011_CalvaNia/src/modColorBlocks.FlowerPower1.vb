' Builds the front and back pattern pieces for a flower-style garment on the active CAD drawing.
' Each routine first fills module-level points from the measurements through the shared Get/Calc
' helpers, then draws outlines, markings, grainlines and labels onto numbered layers, adds seam
' allowances, and finally moves pieces apart with SeparatePieces. The front yields an outline with
' a scalloped petal edge, a flower-centre piece and a petal piece; the back yields a left back
' with a curved cut, a plain right back and a back flower centre. FlowerPower1Back reads
' FUDartPoint, which only FlowerPower1Front sets here, so the front routine is expected to run
' first.
Option Strict Off
Option Explicit On

Imports CadEngine
Partial Module modColorBlocks

    '------------------------------------------------------------------------------


    'Variables ------------------------------------------------------------------


    '----------------------------------------------------------------------------

    '------------------------------------------------------------------------------
    '------------------------------------------------------------------------------


    Friend Sub FlowerPower1Front()
        ' Any exception is passed to GeneralError with this method's name and not rethrown, so a
        ' failure partway leaves whatever layers were already drawn in the drawing.
        Try

            '################################################################################
            'Notes:
            '   Use give those colors that are first come on sheet at the start of the printing.
            '   ie. Underlayer is always colour 1 in sew sheets, so give black to the top layer
            '       as it may be the first layer printed.
            '	Give colours to the layers so that if they are ever printed first they will
            '	be printed with the darkest colour. Light then Dark
            '################################################################################

            '################################################################################
            'Code:
            '################################################################################
            giFBodySide = 0 ' Flag as left side flip

            ' The measurement helpers run before any drawing because every point below is derived
            ' from the lengths, chest, waist and hip values they write.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)
            GetCfNeckPoint(CfNeckPt)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' Depth is two thirds of the front measurement, e.g. Cf = 15 gives 10.
            Depth = (udtMeas.Cf / 3) * 2

            'Find new hem line
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            ' Depth is pulled up by the back overshoot less 0.375: with Depth 10 and Cb 16,
            ' CbWaist = 11 - 8 = 3 and Depth becomes 10 - 2.625 = 7.375.
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0
            ' dpP0 sits at chest width on the adjusted Depth line and dpP1 at hip width on the
            ' finished length, giving the side line along which the arm drop is located into
            ' FArmDepth.
            dpP0.X = -FChest
            dpP0.Y = Depth

            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            '************* lower arm depth for flower power skirt 2004
            FArmDepth.Y = FArmDepth.Y + 0.5
            '##################################################################################
            'Front skirt
            '##################################################################################

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            ' Neck, shoulder and armhole points are computed before the right-side points and the
            ' guide box, since later steps read them.
            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Calc Front Right side points
            CalculateFrontRightSidePoints()
            '###########################################################
            '   find centering guide points
            '###########################################################
            Locate(FArmDepth, FSideWaist, 3, P0)
            ' P0 is located from the armhole depth toward the side waist, P1 lies on the waist
            ' line (Y = 0) under the upper dart point, and P2 ends the curve; together they define
            ' the three-point leg curve that every layer reuses.
            P1.X = FUDartPoint.X
            P1.Y = 0
            ' A HemlineSweep of 2 places P2 toward the side hem at the hip depth setting; every
            ' other sweep ends the curve at the side hip point.
            Select Case udtStyle.HemlineSweep
                Case 2
                    Locate(FSideWaist, FSideHem, udtSetting.HipDepth, P2)
                Case Else
                    P2.X = FSideHip.X
                    P2.Y = FSideHip.Y
            End Select

            ' LegLength is the arc length of P0-P1-P2 and sets where P3 and P5 sit, e.g. LegLength
            ' 14 puts P3 at (14 - 2) / 3 = 4 and P5 at 14 / 4 = 3.5, the latter measured on the
            ' arc passed in reverse order from P2.
            LegLength = LENGTHOFARC(P0, P1, P2)
            LocatePtArc(P0, P1, P2, 1, P1Center)

            LocatePtArc(P0, P1, P2, (LegLength - 2) / 3, P3)
            Call LocateMidArc(P0, P1, P2, P4)
            Call LocatePtArc(P2, P1, P0, LegLength / 4, P5)

            ' The LT points are the left-hand corners of the petal guide box, offset from the
            ' centre-front neck, the right armhole depth and the right side hip; RFArmDepth and
            ' RFSideHip are first read here, after CalculateFrontRightSidePoints has been called.
            P0LT.X = CfNeckPt.X - 1
            P0LT.Y = CfNeckPt.Y - 2
            P1LT.X = RFArmDepth.X - 3
            P1LT.Y = RFArmDepth.Y - 3
            P2LT.X = RFSideHip.X - 3
            P2LT.Y = RFSideHip.Y - 1
            ' P3LT gets the midpoint of P2 and the side hem, then its X is overwritten, so only
            ' the Y from that midpoint is kept.
            LocateMid(P2, FSideHem, P3LT)
            P3LT.X = CfNeckPt.X - 2

            ' Each petal centre starts as the midpoint of two neighbouring box corners.
            Call LocateMid(P0LT, P1LT, P3Center)
            Call LocateMid(P1LT, P2LT, P4Center)
            Call LocateMid(P2LT, P3LT, P5Center)

            ' The centre is passed as both target and output, so its midpoint value is replaced by
            ' the point located from the leg curve point (P3, P4 or P5) toward it at distance 3.
            Call Locate(P3, P3Center, 3, P3Center)
            Call Locate(P4, P4Center, 3, P4Center)
            Call Locate(P5, P5Center, 3, P5Center)

            ' Each R point is the midpoint between a centre and a box corner, then nudged off that
            ' midpoint so the arc through it bows: P0RT moves 2 left and P0RB 1 right, while the
            ' other pairs move up by 1 or 2 on the top point and down by 1 or 2 on the bottom
            ' point.
            Call LocateMid(P1Center, P0LT, P0RT)    ' find -  right top  0
            Call LocateMid(P3Center, P0LT, P0RB)    ' find -  right bot  0
            P0RT.X = P0RT.X - 2
            P0RB.X = P0RB.X + 1
            Call LocateMid(P3Center, P1LT, P1RT)    ' find -  right top  1
            Call LocateMid(P4Center, P1LT, P1RB)    ' find -  right bot  1
            P1RT.Y = P1RT.Y + 1
            P1RB.Y = P1RB.Y - 2

            Call LocateMid(P4Center, P2LT, P2RT)    ' find -  right top  2
            Call LocateMid(P5Center, P2LT, P2RB)    ' find -  right bot  2
            P2RT.Y = P2RT.Y + 2
            P2RB.Y = P2RB.Y - 1

            Call LocateMid(P5Center, P3LT, P3RT)    ' find -  right top  3
            Call LocateMid(P2, P3LT, P3RB)    ' find -  right bot  3
            P3RT.Y = P3RT.Y + 2
            P3RB.Y = P3RB.Y - 2

            '-------------------------------------------------------------------------------------------------------------------
            '   draw outlines
            '-------------------------------------------------------------------------------------------------------------------
            gActiveCAD.SetLayer(-1, 200)
            ' Layer 200 with colBlock1 receives the full front outline, including the petal edge.
            gActiveCAD.SetColor(-1, colBlock1)

            'draw front shoulder line
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            '-------------------------------------------------------------------------------------------------------------------
            '   draw armhole
            '-------------------------------------------------------------------------------------------------------------------
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            'underarm marker
            AddLineBP(FArmDepth, P0)

            '-------------------------------------------------------------------------------------------------------------------
            '   draw underarm area
            '-------------------------------------------------------------------------------------------------------------------
            AddLineBP(P2, FSideHem)

            ' The petal edge starts with a line from P0 to P1Center, then each arc uses a nudged R
            ' point as its middle argument and shares an end with the next arc (P0LT, P3Center,
            ' P1LT, P4Center, P2LT, P5Center, P3LT), so the eight arcs form one continuous
            ' scalloped edge that ends at P2.
            AddLineBP(P0, P1Center)

            AddArcBP(P1Center, P0RT, P0LT)

            AddArcBP(P0LT, P0RB, P3Center)

            AddArcBP(P3Center, P1RT, P1LT)

            AddArcBP(P4Center, P1RB, P1LT)

            AddArcBP(P4Center, P2RT, P2LT)

            AddArcBP(P5Center, P2RB, P2LT)

            AddArcBP(P5Center, P3RT, P3LT)
            AddArcBP(P2, P3RB, P3LT)

            '-------------------------------------------------------------------------------------------------------------------
            '   draw grainline - center front
            '-------------------------------------------------------------------------------------------------------------------

            dpP0.X = RFSideWaist.X - 1
            ' The grainline runs from the waist line to 2 beyond the side hem, one unit inside the
            ' right side waist.
            dpP0.Y = 0
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)

            '-------------------------------------------------------------------------------------------------------------------
            '   mirror the pattern on the right side
            '-------------------------------------------------------------------------------------------------------------------
            giFBodySide = 1                                     ' flag as Right 
            ' With giFBodySide now 1 the same neckline, shoulder and armhole routines are called
            ' again, using the R-prefixed points for the mirrored side.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

            'underarm marker
            AddLineBP(RFArmDepth, RFSideWaist)

            '   draw arc waist to hip point to side hip
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then     ' do not draw hip to side hip curve on full flare
                AddLineBP(RFSideWaist, RFSideHem)
            Else
                AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
                AddLineBP(RFSideHip, RFSideHem)
            End If


            '   draw straight grain waist to hem at side seam and straight hem allowance
            Select Case udtStyle.HemlineSweep
                Case 2

                    ' For the flared sweep the hem is marked as an arc through the left side hem,
                    ' centre-front hem and right side hem, and the flared hem allowance is drawn
                    ' only when seam allowances are on.
                    DrawArcMarkings(FSideHem, CfHem, RFSideHem)
                    If udtSetting.SeamAll > 0 Then
                        DrawFlaredFrontHemAllowance(True, CfHem, RFSideHem, FSideHem)
                    End If

                Case Else
                    ' Hip to Side Hem and CB Hem

                    DrawMarkings(FSideHem, RFSideHem)

                    'Trace full allowance from hip point to side hip hem
                    If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)

            End Select


            '-------------------------------------------------------------------------------------------------------------------
            '   reference labels
            '-------------------------------------------------------------------------------------------------------------------

            dpP0.X = 3
            ' The piece label sits 3 right of the origin and 3 below the arm depth; gsPieceName is
            ' set just before each label call.
            dpP0.Y = FArmDepth.Y + 3
            gsPieceName = "Front"
            DrawStyleText(dpP0, 200)


            '-------------------------------------------------------------------------------------------------------------------
            '   middle layer
            '-------------------------------------------------------------------------------------------------------------------
            gActiveCAD.SetLayer(-1, 201)
            ' Layer 201 with colBlock2 holds the flower centre: the leg curve P0-P1-P2 closed back
            ' through the side waist.
            gActiveCAD.SetColor(-1, colBlock2)

            AddArcBP(P0, P1, P2)
            AddLineBP(P0, FSideWaist)
            ' The centre's side follows the same rule as the outer side: straight for a flared
            ' sweep or WaistFit 2, otherwise the arc through the mid hip to the side hip.
            Select Case udtStyle.HemlineSweep
                Case 2
                    AddLineBP(FSideWaist, P2)
                Case Else
                    Select Case udtStyle.WaistFit
                        Case Is = 2
                            AddLineBP(FSideWaist, P2)
                        Case Else
                            AddArcBP(FSideWaist, FMidHip, FSideHip)
                    End Select
            End Select

            '   draw grainline - center front
            dpP0.X = P0.X + 2
            ' The centre's grainline is offset 2 right of and 2 above P0 and ends 2 past P2.
            dpP0.Y = P0.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = P2.Y + 2

            DrawGrainline(dpP0, dpP1)

            '-------------------------------------------------------------------------------------------------------------------
            '   reference labels
            '-------------------------------------------------------------------------------------------------------------------
            dpP0.X = FSideWaist.X + 1
            dpP0.Y = 0
            gsPieceName = "Front Flower Center"
            DrawText(dpP0, 201)


            '-------------------------------------------------------------------------------------------------------------------
            '   top layer
            '-------------------------------------------------------------------------------------------------------------------
            gActiveCAD.SetLayer(-1, 202)
            ' Layer 202 with colBlock3 holds the petals: the arc from P1Center through P1 to P2
            ' plus the same eight petal arcs as the outline, so the petal edge matches the outline
            ' exactly.
            gActiveCAD.SetColor(-1, colBlock3)

            AddArcBP(P1Center, P1, P2)
            AddArcBP(P1Center, P0RT, P0LT)
            AddArcBP(P0LT, P0RB, P3Center)
            AddArcBP(P3Center, P1RT, P1LT)
            AddArcBP(P4Center, P1RB, P1LT)
            AddArcBP(P4Center, P2RT, P2LT)
            AddArcBP(P5Center, P2RB, P2LT)
            AddArcBP(P5Center, P3RT, P3LT)
            AddArcBP(P2, P3RB, P3LT)


            '-------------------------------------------------------------------------------------------------------------------
            '   reference labels
            '-------------------------------------------------------------------------------------------------------------------
            dpP0.X = -4
            ' The petal label and grainline are placed at fixed X positions left of the origin,
            ' with the grainline running from 3 above the arm depth to 3 past P2LT.
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Flower Petals"
            DrawText(dpP0, 202)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 3
            dpP1.X = dpP0.X
            dpP1.Y = P2LT.Y + 3
            DrawGrainline(dpP0, dpP1)

            '-------------------------------------------------------------------------------------------------------------------
            '   if user requested seam allowances then draw them
            '-------------------------------------------------------------------------------------------------------------------
            If udtSetting.SeamAll > 0 Then AddSeams(200, colBlock1, True)
            ' Allowances are added per layer after all drawing on it is done, each with that
            ' layer's colour.
            If udtSetting.SeamAll > 0 Then AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then AddSeams(202, colBlock3, True)

            '####################################################################################################
            '   ADD CUT OFFSET
            '####################################################################################################
            dpP0.X = 30
            ' Layer 200 is shifted by 30 and the petals on 202 by 8 so the pieces do not overlap;
            ' layer 201 is left in place.
            dpP0.Y = 0
            Call SeparatePieces(200, dpP0)

            dpP0.X = 8
            dpP0.Y = 0
            Call SeparatePieces(202, dpP0)

        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)


        End Try
    End Sub


    ''' <summary>
    ''' Errors are handled as in the front routine: reported through GeneralError with the method
    ''' name and not rethrown.
    ''' </summary>
    Friend Sub FlowerPower1Back()
        Try
            '################################################################################
            'Notes:
            '   Use give those colors that are first come on sheet at the start of the printing.
            '   ie. Underlayer is always colour 1 in sew sheets, so give black to the top layer
            '       as it may be the first layer printed.
            '	Give colours to the layers so that if they are ever printed first they will
            '	be printed with the darkest colour. Light then Dark
            '################################################################################

            '################################################################################
            'Code:
            '################################################################################
            giBBodySide = 0 ' Flag as right side

            ' Unlike the front, no bust or dart helpers are called, so FUDartPoint below keeps
            ' whatever value the front routine last wrote.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)
            GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

            ' Depth is two thirds of Cf as on the front, but without the hem-line correction.
            Depth = (udtMeas.Cf / 3) * 2

            ' Starting points are measured in from the body width, e.g. gdBodyWidth 20 and BChest
            ' 9 give X = -11, and BHip 10 gives a side waist X of -(20 - 9.25) = -10.75;
            ' CalcBackArmDepth below receives both points.
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth

            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0

            '##################################################################################
            'Left back skirt
            '##################################################################################


            DrawNecklineBack(BackFinLength, 104, colUBack)


            ' GetLayer is called with a different selector before each piece (2, 8, then 4),
            ' choosing the layer and colour for the lines that follow.
            GetLayer(iLayerNum, colLayerColor, 2)

            CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            'Locate back neck point and shoulder point
            BNeckPt.X = gdpBNeckPt.X
            ' The back neck and shoulder are copied from the shared gdpBNeckPt and gdpBShldPt
            ' points rather than calculated here.
            BNeckPt.Y = gdpBNeckPt.Y

            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            'Draw left back shoulder line
            DrawBackShoulderLine(BNeckPt, ShoulderPt)

            ' find the centers of the armhole
            CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            '******************************************calculate positions for the    Left side points
            CalculateBackLeftSidePoints()

            '###########################################################
            '   find guide points
            '###########################################################

            Locate(BArmDepth, BSideWaist, 3, P0)
            ' P1 sits on the waist line, inward of the side waist by the front upper dart offset
            ' plus 1, e.g. side waist -10.75 and FUDartPoint.X -3 give -14.75.
            P1.X = BSideWaist.X - System.Math.Abs(FUDartPoint.X) - 1
            P1.Y = 0
            ' P2 is chosen by the same sweep rule as on the front.
            Select Case udtStyle.HemlineSweep
                Case 2
                    Locate(BSideWaist, BSideHem, udtSetting.HipDepth, P2)
                Case Else
                    P2.X = BSideHip.X
                    P2.Y = BSideHip.Y
            End Select

            '************* Draw left back armhole
            DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

            'Other sideseam for left back
            AddLineBP(BArmDepth, P0)
            ' The left back side seam is drawn only from the arm depth to P0 and from P2 to the
            ' hem, and the gap is closed by the P0-P1-P2 curve below.
            AddLineBP(P2, BSideHem)

            'Line for hem
            Select Case udtStyle.HemlineSweep
                Case Is = 2

                    ' For the flared hem the arc marking's middle point is the centre-back hem
                    ' moved 0.25 right; the right back below uses 0.25 left, so the two pieces bow
                    ' in opposite directions.
                    dpP0.X = CbHem.X + 0.25
                    dpP0.Y = CbHem.Y
                    DrawArcMarkings(CbHem, dpP0, BSideHem)
                    If udtSetting.SeamAll > 0 Then DrawFlaredBackHemAllowance(False, CbHem, BSideHem, CbHem)

                Case Else
                    ' Waist to Side Hem and CB Hem
                    DrawMarkings(BSideHem, CbHem)

                    If udtSetting.SeamAll > 0 Then DrawStraightBackHemAllowance(False, BSideHem, CbHem)

            End Select

            ' This curve on the left back is the cut edge that the back flower centre fills.
            AddArcBP(P0, P1, P2)

            '################################################################################
            'right back skirt drawing
            '################################################################################
            giBBodySide = 1 ' flag as left side

            ' The right back is drawn with giBBodySide set to 1, its own layer and colour, and the
            ' R-prefixed points.
            DrawNecklineBack(BackFinLength, 105, colUSBack)

            GetLayer(iLayerNum, colLayerColor, 8)

            DrawLeftBackShoulderLine(RNeckPt, RShoulderPt)

            DrawBackArmhole(RNeckPt, RShoulderPt, BChest, RBArmDepth, RUarmMid, RArmscyeTop, RLArmMid)

            ' The right back keeps a full side seam with no flower cut: straight for a flared
            ' sweep, one line to the hem for WaistFit 2, otherwise waist, mid-hip arc and hip
            ' line.
            Select Case udtStyle.HemlineSweep
                Case Is = 2
                    AddLineBP(RBArmDepth, RBSideWaist)
                    AddLineBP(RBSideWaist, RBSideHem)
                Case Else
                    Select Case udtStyle.WaistFit
                        Case Is = 2
                            AddLineBP(RBArmDepth, RBSideHem)
                        Case Else
                            AddLineBP(RBArmDepth, RBSideWaist)
                            AddArcBP(RBSideWaist, RBMidHip, RBSideHip)
                            AddLineBP(RBSideHip, RBSideHem)
                    End Select
            End Select

            Select Case udtStyle.HemlineSweep
                Case Is = 2
                    dpP0.X = CbHem.X - 0.25
                    dpP0.Y = CbHem.Y
                    DrawArcMarkings(CbHem, dpP0, RBSideHem)
                    ' The flared allowance arguments are mirrored relative to the left back call,
                    ' with RBSideHem last instead of second.
                    If udtSetting.SeamAll > 0 Then DrawFlaredBackHemAllowance(False, CbHem, CbHem, RBSideHem)

                Case Else
                    ' Waist to Side Hem and CB Hem
                    DrawMarkings(RBSideHem, CbHem)

                    If udtSetting.SeamAll > 0 Then DrawStraightBackHemAllowance(False, CbHem, RBSideHem)

            End Select
            '-------------------------------------------------------------------------------------------------------------------
            '   middle layer
            GetLayer(iLayerNum, colLayerColor, 4)

            ' The back flower centre reuses the same P0-P1-P2 curve as the left back cut, closed
            ' through BSideWaist by the same side-shape rule as the front centre.
            AddArcBP(P0, P1, P2)
            AddLineBP(P0, BSideWaist)
            Select Case udtStyle.HemlineSweep
                Case 2
                    AddLineBP(BSideWaist, P2)
                Case Else
                    Select Case udtStyle.WaistFit
                        Case Is = 2
                            AddLineBP(BSideWaist, P2)
                        Case Else
                            AddArcBP(BSideWaist, BMidHip, BSideHip)
                    End Select
            End Select

            '   draw grainline - center front
            dpP0.X = P0.X - 1
            ' The centre's grainline starts 1 left of and 2 above P0 and runs to 2 past P2.
            dpP0.Y = P0.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = P2.Y + 2
            DrawGrainline(dpP0, dpP1)

            '------------------------------------------------------------------------------------------------------------------ -
            '   reference labels
            '--------------------------------------------------------------------------------------------------------------------

            dpP0.X = BSideWaist.X - 3
            dpP0.Y = 0
            gsPieceName = "Back Flower Center"
            DrawText(dpP0, 107)

            dpP0.X = -(gdBodyWidth - 3)
            ' Both back labels share the height Depth + 2 and sit 3 either side of the body width
            ' line.
            dpP0.Y = Depth + 2
            gsPieceName = "Left Back"
            DrawText(dpP0, 104)

            dpP0.X = -(gdBodyWidth + 3)
            dpP0.Y = Depth + 2
            gsPieceName = "Right Back"
            DrawText(dpP0, 105)

            '   ==================================================================================================================
            '   Add seam allowances
            '   ==================================================================================================================
            If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
            ' Allowances are added to layers 104, 105 and 107, each with its back colour.
            If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(107, colUCBack, True)
            ' The left back is moved by the offset returned in dpP0, that X is stored in
            ' gdBackXOffset, the right back goes 5 less (e.g. 30 becomes 25) and the centre goes
            ' to X = -5; dpP0.Y stays at the returned value for all three moves.
            Call GetSeparatePiecesBackOffset(dpP0)
            Call SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
            dpP0.X = dpP0.X - 5
            Call SeparatePieces(105, dpP0)
            dpP0.X = -5
            Call SeparatePieces(107, dpP0)

        Catch ex As Exception
            ' The method name is looked up at run time so GeneralError can report where the
            ' failure happened.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub


End Module
