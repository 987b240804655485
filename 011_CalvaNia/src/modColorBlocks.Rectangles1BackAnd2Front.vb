' Builds a two-part colour-block layout, cutting the back into six blocks on layers 205 to 210 and
' the front into five blocks on layers 200 to 204. Both routines follow the same order. First,
' helper modules fill shared module-level points and measurements by reference. Next, dividing
' points are derived from them. Then, for each layer in turn, the layer and colour are set, lines
' and arcs are added, and the block is labelled by setting gsPieceName before DrawText or
' DrawStyleText. Finally, seam allowances are added when SeamAll is above zero, and SeparatePieces
' shifts each layer apart. giBBodySide and giFBodySide are switched between 0 and 1 as drawing
' moves from one body half to the other.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraBars.Forms
Imports DevExpress.XtraEditors

Partial Module modColorBlocks





    ''' <summary>
    ''' Any exception stops the rest of the drawing and is passed to GeneralError; layers already
    ''' drawn stay as they are.
    ''' </summary>
    Friend Sub Rectangles1Back()
        Try
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            modNecklineCalculations.GetCbNeckPoint(CbNeckPt)

            'Locate back armhole point
            Depth = (udtMeas.Cf / 3) * 2
            ' Depth is two thirds of Cf, so Cf 18 gives 12. X is measured leftward from
            ' gdBodyWidth: with width 20 and BChest 9, BArmDepth.X is -11.
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth
            ' The side waist uses the hip less 0.75 at waist level Y 0. With width 20 and BHip 10,
            ' X is -(20 - 9.25) = -10.75.
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0

            giBBodySide = 0
            gActiveCAD.SetLayer(-1, 205)
            gActiveCAD.SetColor(-1, colBlock6)
            DrawNecklineBack(BackFinLength, 205, colBlock6)

            ' Layer and colour are set again after the neckline call, so the following geometry
            ' goes to 205 with colBlock6 whatever that call left active.
            gActiveCAD.SetLayer(-1, 205)
            gActiveCAD.SetColor(-1, colBlock6)
            modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

            ' Local copies of the back neck and shoulder points are made, because the shoulder
            ' line and armhole calls below take them as arguments.
            BNeckPt.X = gdpBNeckPt.X
            BNeckPt.Y = gdpBNeckPt.Y


            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            modDrawShoulderlines.DrawBackShoulderLine(BNeckPt, ShoulderPt)

            modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' BSideHip, BSideHem, RBSideHip and RBSideHem are read after this call and are not set
            ' in this routine.
            CalculateBackLeftSidePoints()

            LocateMid(BSideHip, BSideHem, P2RT)

            ' P0 is where the centre back line from CbNeckPt to CbHem meets the line from
            ' RBSideHip to P2RT. Both back halves and both skirt backs share this corner.
            FindInt(CbNeckPt, CbHem, RBSideHip, P2RT, P0)

            Locate(BArmDepth, BSideWaist, 3, P0LT)
            ' P0RT sits dTopLength to the left of P0LT at the same height, and P1RT drops straight
            ' down from it to side-hip level. Together these form the upper back square.
            P0RT.X = P0LT.X - dTopLength
            P0RT.Y = P0LT.Y
            P1RT.X = P0RT.X
            P1RT.Y = BSideHip.Y

            ' The lower square spans the middle half of the right leg line. With LegLength 20,
            ' P3RT is 5 below the hip and P3RB is 5 above the hem, giving a square 10 tall.
            LegLength = LINELENGTH(RBSideHip, RBSideHem)


            P3RT.X = RBSideHip.X
            P3RT.Y = RBSideHip.Y - (LegLength / 4)

            P3RB.X = P3RT.X
            P3RB.Y = RBSideHem.Y + (LegLength / 4)

            ' The far side of the lower square lies half the back hip to the right. BHip 10 gives
            ' a width of 5.
            P4LT.X = RBSideHip.X + (BHip / 2)


            P4LT.Y = P3RT.Y
            P4LB.X = P4LT.X
            P4LB.Y = P3RB.Y


            AddLineBP(CbNeckPt, P0)

            DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
            AddLineBP(BArmDepth, P0LT)
            AddLineBP(BSideHip, P2RT)
            ' The upper square edges are drawn here on layer 205 as part of the left back outline,
            ' and again on 207.
            AddLineBP(P0LT, P0RT)

            AddLineBP(P0RT, P1RT)
            AddLineBP(BSideHip, P1RT)

            AddLineBP(P2RT, P0)

            ' Draw in the left back square

            dpP0.X = CbNeckPt.X + 3
            ' The label sits 3 right of and 3 below the centre back neck. DrawText reads the
            ' global gsPieceName, so the name must be set first.
            dpP0.Y = CbNeckPt.Y - 3

            gsPieceName = "Left Back"
            DrawText(dpP0, 205)


            ' Switching giBBodySide to 1 moves the neckline and following geometry to the right
            ' half on layer 206.
            giBBodySide = 1
            gActiveCAD.SetLayer(-1, 206)
            gActiveCAD.SetColor(-1, colBlock7)
            DrawNecklineBack(BackFinLength, 206, colBlock7)
            gActiveCAD.SetLayer(-1, 206)
            gActiveCAD.SetColor(-1, colBlock7)      '206
            ' P0 was computed for the left half and is reused, so both halves meet on the same
            ' centre back segment.
            AddLineBP(CbNeckPt, P0)

            modDrawShoulderlines.DrawLeftBackShoulderLine(RNeckPt, RShoulderPt)
            DrawBackArmhole(RNeckPt, RShoulderPt, BChest, RBArmDepth, RUarmMid, RArmscyeTop, RLArmMid)

            ' WaistFit 2 gives a straight side from armhole depth to hip. Any other value goes to
            ' the waist and then arcs through RBMidHip to the hip.
            Select Case udtStyle.WaistFit
                Case 2
                    AddLineBP(RBArmDepth, RBSideHip)
                Case Else
                    AddLineBP(RBArmDepth, RBSideWaist)
                    AddArcBP(RBSideWaist, RBMidHip, RBSideHip)
            End Select
            AddLineBP(P0, RBSideHip)

            ' Draw in the right back square
            dpP0.X = CbNeckPt.X - 3
            dpP0.Y = CbNeckPt.Y - 3

            gsPieceName = "Right Back"
            DrawText(dpP0, 206)

            ' Draw in the upper back square

            gActiveCAD.SetLayer(-1, 207)

            ' The upper back square repeats the left back's square edges so it forms its own
            ' closed piece.
            gActiveCAD.SetColor(-1, colBlock8)
            AddLineBP(P0LT, P0RT)

            AddLineBP(P0RT, P1RT)
            AddLineBP(BSideHip, P1RT)

            ' The same WaistFit choice is made as on the right side, but using the left-side
            ' points.
            Select Case udtStyle.WaistFit
                Case 2
                    AddLineBP(P0LT, BSideHip)

                Case Else
                    AddLineBP(P0LT, BSideWaist)
                    AddArcBP(BSideWaist, BMidHip, BSideHip)

            End Select


            dpP0.X = P0RT.X + 1
            dpP0.Y = P0LT.Y - 2

            gsPieceName = "Upper Back Square"

            DrawText(dpP0, 207)

            ' Layer 208 holds the left skirt back, bounded by P0, CbHem, BSideHem and P2RT.
            gActiveCAD.SetLayer(-1, 208)

            gActiveCAD.SetColor(-1, colBlock9)      '208
            AddLineBP(P0, CbHem)
            AddLineBP(P2RT, P0)

            AddLineBP(P2RT, BSideHem)
            DrawHemline(BSideHem, CbHem)

            If udtSetting.SeamAll > 0 Then

                ' The left half passes the side hem first and centre back hem second; the right
                ' half at 191 passes them the other way round.
                DrawStraightBackHemAllowance(True, BSideHem, CbHem)

            End If

            dpP0.X = CbHem.X + 3
            dpP0.Y = CbHem.Y + 3

            gsPieceName = "Left Skirt Back"

            DrawText(dpP0, 208)

            gActiveCAD.SetLayer(-1, 209)

            gActiveCAD.SetColor(-1, colBlock10)     '209
            AddLineBP(P0, CbHem)
            AddLineBP(RBSideHip, P0)

            ' The lower square outline is drawn inside the right skirt back here and again as its
            ' own piece on layer 210.
            AddLineBP(RBSideHip, P3RT)
            AddLineBP(P3RB, RBSideHem)
            AddLineBP(P3RT, P4LT)
            AddLineBP(P3RB, P4LB)
            AddLineBP(P4LT, P4LB)

            DrawHemline(RBSideHem, CbHem)
            If udtSetting.SeamAll > 0 Then
                DrawStraightBackHemAllowance(True, CbHem, RBSideHem)
            End If

            dpP0.X = CbHem.X - 4
            dpP0.Y = CbHem.Y + 3

            gsPieceName = "Right Skirt Back"

            DrawText(dpP0, 209)
            gActiveCAD.SetLayer(-1, 210)

            gActiveCAD.SetColor(-1, colBlock11)     '210
            AddLineBP(P3RT, P4LT)

            AddLineBP(P3RB, P4LB)
            AddLineBP(P4LT, P4LB)

            ' The P3RT to P3RB edge closes the lower square; the right skirt back does not get
            ' this edge.
            AddLineBP(P3RT, P3RB)

            dpP0.X = P3RT.X + 1
            dpP0.Y = P3RT.Y - 2

            gsPieceName = "Lower Back Square"

            DrawText(dpP0, 210)

            If udtSetting.SeamAll > 0 Then
                ' Seams are added only after every outline exists, one call per layer with that
                ' layer's colour.
                AddSeams(205, colBlock6, True)
                AddSeams(206, colBlock7, True)
                AddSeams(207, colBlock8, True)
                AddSeams(208, colBlock9, True)
                AddSeams(209, colBlock10, True)
                AddSeams(210, colBlock11, True)
            End If

            dpP0.X = -25
            dpP0.Y = 0

            ' gdBackXOffset is read from dpP0 after this call.
            SeparatePieces(205, dpP0)

            'This is generally used for the marker.  Does not affect the below offsets


            gdBackXOffset = dpP0.X

            dpP0.X = -30
            dpP0.Y = 0
            ' Y is reset to 0 here. The Y of -8 set at 244 carries over to layers 209 and 210,
            ' because only X is changed for them.
            SeparatePieces(206, dpP0)

            dpP0.X = -15
            SeparatePieces(207, dpP0)

            dpP0.X = -25
            dpP0.Y = -8
            SeparatePieces(208, dpP0)

            dpP0.X = -30
            SeparatePieces(209, dpP0)

            dpP0.X = -40
            SeparatePieces(210, dpP0)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The front is split along a line from the right shoulder midpoint to the hem, with a waist
    ''' cut and a hip cut. This gives five blocks.
    ''' </summary>
    Friend Sub Rectangles2Front()
        Try
            giFBodySide = 0
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            ' BustAdj is used twice: to raise the armhole in the dart case and in both neckline
            ' calls.
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
            modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = (udtMeas.Cf / 3) * 2

            ' FDarts 0 draws a dartless front; any other value derives the armhole from the side
            ' bust dart.
            Select Case udtStyle.FDarts
                Case 0

                    'CALCULATE WAIST FIT Changed 6/20/07

                    CbWaist = (Depth + 1) - udtMeas.Cb / 2

                    ' The armhole depth is lowered from the centre back. With Cf 18 and Cb 16,
                    ' CbWaist is 13 - 8 = 5, so Depth becomes 12 - 4.625 = 7.375.
                    Depth = Depth - (CbWaist - 0.375)

                    SideDartAngle = 0
                    dpP0.X = -FChest
                    dpP0.Y = Depth
                    dpP1.X = -FHip
                    dpP1.Y = FrontFinLength
                    ' FArmDepth is placed Armdrop along the line from the chest point to the hip
                    ' point at FrontFinLength, then raised 0.5.
                    Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
                    FArmDepth.Y = FArmDepth.Y + 0.5

                Case Else
                    modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

                    SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
                    ' The dart case raises the armhole by twice BustAdj, so 0.5 gives 1.
                    FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            End Select

            ' The global copy is taken after both cases have adjusted FArmDepth.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)

            ' These neck and shoulder globals are read after the first neckline call.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            CalculateFrontRightSidePoints()

            ' P0 to P1 is the dividing line, running from the right shoulder midpoint to hem
            ' level, half the front hip right of FSideHem. P2 is where it crosses the waist, P3 is
            ' 5 from P2 toward P0, P4 is level with P3 on the right side seam, and P5 is where it
            ' crosses the hip line.
            LocateMid(RNeckPt, RShoulderPt, P0)
            P1.X = FSideHem.X + (FHip / 2)
            P1.Y = FSideHem.Y
            FindInt(P0, P1, FSideWaist, RFSideWaist, P2)
            Locate(P2, P0, 5, P3)
            dpP0.X = RFArmDepth.X + 10
            dpP0.Y = P3.Y
            FindInt(P3, dpP0, RFArmDepth, RFSideWaist, P4)

            FindInt(P0, P1, RFSideHip, FSideHip, P5)

            'fix problem with hip curve being stronger than waist
            If udtStyle.HemlineSweep = 2 Then
                ' RFSideHip is moved onto the straight waist-to-hem side line, where the line from
                ' P5 through a point 5 right of the old RFSideHip crosses it.
                dpP0.X = RFSideHip.X + 5
                dpP0.Y = RFSideHip.Y
                FindInt(RFSideWaist, RFSideHem, P5, dpP0, RFSideHip)
            End If

            gActiveCAD.SetLayer(-1, 200)

            gActiveCAD.SetColor(-1, colBlock1)
            ' The neckline is drawn again with giFBodySide 1 on layer 200, then the flag goes back
            ' to 0 for the left front.
            giFBodySide = 1
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 200, colBlock1)
            giFBodySide = 0

            AddLineBP(NeckPt, ShoulderPt)
            AddLineBP(RNeckPt, P0)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            AddLineBP(FArmDepth, FSideWaist)
            AddLineBP(P0, P2)
            AddLineBP(FSideWaist, P2)

            ' Draw in a grainline

            dpP0.X = CfNeckPt.X - 2
            ' The grainline runs from 2 left of and 2 below the centre front neck down to 2 above
            ' the side waist.
            dpP0.Y = CfNeckPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = FSideWaist.Y + 2

            DrawGrainline(dpP0, dpP1)

            dpP0.X = FArmDepth.X + 4        '10.10.09
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Left Front"

            DrawStyleText(dpP0, 200)       '10.10.09
            ' giFBodySide stays 1 for all the right-hand front blocks that follow.
            giFBodySide = 1

            gActiveCAD.SetLayer(-1, 201)

            gActiveCAD.SetColor(-1, colBlock2)
            ' The right top front is bounded by the shoulder, P0 to P3, P3 to P4, and the side
            ' from RFArmDepth to P4.
            AddLineBP(RShoulderPt, P0)

            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
            AddLineBP(RFArmDepth, P4)
            AddLineBP(P0, P3)
            AddLineBP(P3, P4)

            dpP0.X = P0.X + 0.25
            dpP0.Y = CfNeckPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = P3.Y + 1

            DrawGrainline(dpP0, dpP1)

            'Draw in the right front square    
            dpP0.X = P3.X + 2
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Right Front"
            DrawText(dpP0, 201)

            gActiveCAD.SetLayer(-1, 202)

            gActiveCAD.SetColor(-1, colBlock3)
            AddLineBP(P4, RFSideWaist)
            ' The side is straight when either HemlineSweep or WaistFit is 2; otherwise it arcs
            ' through RFMidHip.
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                AddLineBP(RFSideWaist, RFSideHip)
            Else
                AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
            End If
            AddLineBP(P3, P4)

            AddLineBP(P3, P5)
            AddLineBP(P5, RFSideHip)

            dpP0.X = P3.X + 1
            dpP0.Y = P3.Y - 1

            dpP1.X = dpP0.X
            dpP1.Y = P5.Y + 1

            DrawGrainline(dpP0, dpP1)

            dpP0.X = P3.X + 1
            dpP0.Y = P3.Y - 3

            gsPieceName = "Middle Right Front"

            DrawText(dpP0, 202)

            gActiveCAD.SetLayer(-1, 203)

            gActiveCAD.SetColor(-1, colBlock4)
            If udtStyle.HemlineSweep = 2 Or udtStyle.WaistFit = 2 Then
                ' In the straight case the side runs straight to the hem, with no separate hip
                ' point.
                AddLineBP(FSideWaist, FSideHem)
            Else
                AddArcBP(FSideWaist, FMidHip, FSideHip)
                AddLineBP(FSideHip, FSideHem)
            End If

            AddLineBP(FSideWaist, P2)
            AddLineBP(P1, P2)


            ' Markings are drawn along the hem first, then the hem allowance if seams are on.
            DrawMarkings(FSideHem, P1)
            If udtSetting.SeamAll > 0 Then
                DrawStraightFrontHemAllowance(True, P1, FSideHem)
            End If


            dpP0.X = FSideHip.X + 2
            dpP0.Y = FSideWaist.Y - 2

            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 6

            DrawGrainline(dpP0, dpP1)

            dpP0.X = FSideHip.X + 3
            dpP0.Y = FSideHip.Y

            gsPieceName = "Lower Left Front"

            DrawText(dpP0, 203)

            gActiveCAD.SetLayer(-1, 204)
            gActiveCAD.SetColor(-1, colBlock5)
            ' The lower right front runs from the hip line at P5 down to the hem between P1 and
            ' RFSideHem.
            AddLineBP(RFSideHip, RFSideHem)

            AddLineBP(P5, RFSideHip)
            AddLineBP(P5, P1)

            DrawMarkings(RFSideHem, P1)

            If udtSetting.SeamAll > 0 Then
                DrawStraightFrontHemAllowance(True, RFSideHem, P1)
            End If

            dpP0.X = RFSideHip.X - 2
            dpP0.Y = P5.Y - 2

            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2

            DrawGrainline(dpP0, dpP1)

            dpP0.X = P5.X + 2
            dpP0.Y = P5.Y - 2

            gsPieceName = "Lower Right Front"

            DrawText(dpP0, 204)

            If udtSetting.SeamAll > 0 Then
                AddSeams(200, colBlock1, True)  ' Left Side Front 
                AddSeams(201, colBlock2, True) ' Right Top Front
                AddSeams(202, colBlock3, True) ' Right Side Middle Front
                AddSeams(203, colBlock4, True) ' Left Side Lower Front
                AddSeams(204, colBlock5, True) ' Right Lower Front 
            End If

            ' Layer 200 stays in place. The others shift right 8, right 8 and down 5, down 9, and
            ' right 8 and down 9.
            dpP0.X = 8
            dpP0.Y = 0

            SeparatePieces(201, dpP0)

            dpP0.X = 8
            dpP0.Y = -5
            SeparatePieces(202, dpP0)

            dpP0.X = 0
            dpP0.Y = -9

            SeparatePieces(203, dpP0)

            dpP0.X = 8
            dpP0.Y = -9

            SeparatePieces(204, dpP0)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

End Module
