' Drafts a colour-blocked sheath pattern in two halves. The front half splits the bodice into
' thirteen horizontal and vertical band pieces, and the back half makes three. Each routine first
' calls helpers that fill module-level points and measurements, then derives band corners from
' them, using dBandWidth and HipDepth offsets. It draws each piece on its own CAD layer and
' colour, labels it and adds seams when SeamAll is positive, then moves each layer by an offset so
' the pieces spread apart. The front accumulates gdFSideseamLength and the back passes it to
' CalcBackArmDepth, so the front routine should run first.
Option Strict Off
Option Explicit On

Partial Module modColorBlocks
	
	'Mondrian 1 - Flared front, straight back
	
	
    Friend Sub Mondrian1FlaredFront()

        Try

            giFBodySide = 0

            ' These Get and Calc helpers fill the shared measurement and point variables read
            ' below; later calls depend on earlier ones, for example CalcNeckShoulderPoints takes
            ' BustAdj from BustCupAdjustment.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            GetCfNeckPoint(CfNeckPt)

            ' Every band offset below derives from this width. At 1.5, P5 sits 4.5 above the hem
            ' and P6 sits 3.0 above it.
            dBandWidth = 1.5

            ' Two thirds of the Cf measurement, so Cf 15 gives 10.
            Depth = udtMeas.Cf / 3 * 2

            CalcSheathSideBustDart(SideTop, 
SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' The angle is taken before SideTop, SideBottom and FUDartPoint are moved further
            ' down, so it reflects the original dart.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Shifts the arm depth by twice the cup adjustment and copies the result into the
            ' global gdpFArmDepth for other routines.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            CalculateFrontRightSidePoints()

            ' dpP1, 0.25 to the side of CfNeckPt, only sets the arc direction; P0LT and P0RT land
            ' dBandWidth/2 (0.75) along the neckline on each side and bound the centre neck piece.
            dpP1.X = CfNeckPt.X - 0.25
            dpP1.Y = CfNeckPt.Y
            LocatePtArc(CfNeckPt, dpP1, NeckPt, dBandWidth / 2, P0LT)
            dpP1.X = CfNeckPt.X + 0.25
            dpP1.Y = CfNeckPt.Y
            LocatePtArc(CfNeckPt, dpP1, RNeckPt, dBandWidth / 2, P0RT)
            ' P1LT and P1RT lie 1 unit along the side from arm depth and mark the bottom of the
            ' upper pieces.
            Locate(FArmDepth, SideTop, 1, P1LT)
            Locate(RFArmDepth, RSideTop, 1, P1RT)

            ' The leg length is saved before SideTop moves so SideBottom can be re-placed the same
            ' distance below it.
            LegLength = LINELENGTH(SideTop, SideBottom)

            ' SideTop moves to 1 + dBandWidth (2.5) from arm depth, so the band between P1 and
            ' SideTop is exactly dBandWidth tall.
            Locate(FArmDepth, SideTop, 1 + dBandWidth, SideTop)
            Locate(RFArmDepth, RSideTop, 1 + dBandWidth, RSideTop)

            ' The dart point and side bottom are re-levelled to the new SideTop, and the right
            ' side copies the left Y values.
            FUDartPoint.Y = SideTop.Y
            RFUDartPoint.Y = SideTop.Y
            SideBottom.Y = SideTop.Y - LegLength
            RSideBottom.Y = SideBottom.Y

            ' The hip points sit HipDepth along the side from waist toward hem.
            Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)
            Locate(RFSideWaist, RFSideHem, udtSetting.HipDepth, RFSideHip)

            ' P3 is a strip dBandWidth wide just left of RFUDartPoint, running from dart height
            ' down to hip level; it forms Section 6.
            P3LT.X = RFUDartPoint.X - dBandWidth
            P3LT.Y = RFUDartPoint.Y
            P3LB.X = P3LT.X
            P3LB.Y = FSideHip.Y
            P3RB.X = RFUDartPoint.X
            P3RB.Y = FSideHip.Y

            ' P2 lies one band below the hip points and marks the bottom of the hip band.
            Locate(FSideWaist, FSideHem, udtSetting.HipDepth + dBandWidth, P2LB)
            Locate(RFSideWaist, RFSideHem, udtSetting.HipDepth + dBandWidth, P2RB)

            ' Measured up from the hem, P5 at three bands and P6 at two bands form the band above
            ' the hem piece.
            Locate(FSideHem, FSideWaist, dBandWidth * 2 + dBandWidth, P5LT)
            Locate(RFSideHem, RFSideWaist, dBandWidth * 2 + dBandWidth, P5RT)
            Locate(FSideHem, FSideWaist, dBandWidth * 2, P6LT)
            Locate(RFSideHem, RFSideWaist, dBandWidth * 2, P6RT)

            ' P4 continues the vertical strip below the hip band, from P2 level down to P5 level.
            P4RT.X = RFUDartPoint.X
            P4RT.Y = P2LB.Y
            P4LT.X = RFUDartPoint.X - dBandWidth
            P4LT.Y = P4RT.Y
            P4LB.X = P4LT.X
            P4LB.Y = P5LT.Y
            P4RB.X = RFUDartPoint.X
            P4RB.Y = P4LB.Y

            ' From here on, each piece is drawn after selecting its own layer and colour; the
            ' layer number identifies the piece for AddSeams and SeparatePieces at the end.
            gActiveCAD.SetLayer(-1, 200)
            gActiveCAD.SetColor(-1, colBlock1)

            'Draw Front Section 1
            dpP1.X = CfNeckPt.X - 0.25
            dpP1.Y = CfNeckPt.Y
            ' dpP1 is reused as a point 0.25 past the band edge and serves as the arc's middle
            ' point, so the drawn neckline follows the neck curve.
            LocatePtArc(CfNeckPt, dpP1, NeckPt, dBandWidth / 2 + 0.25, dpP1)
            AddArcBP(P0LT, dpP1, NeckPt)

            'Shoulder Line
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            'ArmholeCalculations - Front
            DrawFrontArmhole(NeckPt, ShoulderPt, _
            FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' The front side seam length starts here and grows across Sections 1, 4 and 5; the
            ' back later reads the total.
            AddLineBP(FArmDepth, P1LT)
            gdFSideseamLength = LINELENGTH(FArmDepth, P1LT)
            dpP0.X = P0LT.X
            dpP0.Y = P1LT.Y
            ' Both lines end at the point below P0LT on the P1 level, closing the piece with its
            ' inner edge and bottom edge.
            AddLineBP(P0LT, dpP0)
            dpP0.X = P0LT.X
            dpP0.Y = P1LT.Y
            AddLineBP(P1LT, dpP0)

            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Section 1"
            Call DrawStyleText(dpP0, 200)
            gActiveCAD.SetLayer(-1, 201)
            gActiveCAD.SetColor(-1, colBlock2)

            ' Section 2 is the centre neck strip between P0LT and P0RT, from the neck arc down to
            ' the P1 line.
            AddArcBP(P0LT, CfNeckPt, P0RT)
            dpP0.X = P0LT.X
            dpP0.Y = P1LT.Y
            AddLineBP(P0LT, dpP0)
            dpP1.X = P0RT.X
            dpP1.Y = P1RT.Y
            AddLineBP(P0RT, dpP1)
            AddLineBP(dpP0, dpP1)

            dpP0.X = P0LT.X + 0.125
            dpP0.Y = RArmscyeTop.Y
            gsPieceName = "Section 2"
            Call DrawText(dpP0, 201)
            gActiveCAD.SetLayer(-1, 212)
            gActiveCAD.SetColor(-1, colBlock13)

            dpP1.X = CfNeckPt.X + 0.25
            dpP1.Y = CfNeckPt.Y
            LocatePtArc(CfNeckPt, dpP1, RNeckPt, dBandWidth / 2 + 0.25, dpP1)
            AddArcBP(P0RT, dpP1, RNeckPt)

            'Shoulder Line
            DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)

            DrawFrontArmhole(RNeckPt, RShoulderPt, _
            FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)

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
            Call DrawText(dpP0, 212)

            gActiveCAD.SetLayer(-1, 202)
            gActiveCAD.SetColor(-1, colBlock3)

            ' Section 4 is the full-width band between the P1 line and the moved SideTop line.
            AddLineBP(P1LT, P1RT)
            AddLineBP(SideTop, RSideTop)
            AddLineBP(P1LT, SideTop)
            gdFSideseamLength = gdFSideseamLength + LINELENGTH(SideTop, P1LT)
            AddLineBP(P1RT, RSideTop)
            dpP0.X = CfNeckPt.X
            dpP0.Y = P1LT.Y - 0.125
            dpP1.X = dpP0.X
            ' Grainlines run down the centre front, inset 0.125 from the band's top and bottom
            ' edges.
            dpP1.Y = SideTop.Y + 0.125

            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfNeckPt.X - 4
            dpP0.Y = P1LT.Y - 0.5
            gsPieceName = "Section 4"
            Call DrawText(dpP0, 202)

            gActiveCAD.SetLayer(-1, 203)
            gActiveCAD.SetColor(-1, colBlock4)

            AddLineBP(SideBottom, FUDartPoint)
            AddLineBP(FUDartPoint, P3LT)

            ' With WaistFit 2 the side runs straight to the hip; otherwise it bends at the waist.
            ' In both branches the side seam total adds the SideBottom-to-FSideWaist distance.
            Select Case udtStyle.WaistFit
                Case 2
                    AddLineBP(SideBottom, FSideHip)
                    gdFSideseamLength = gdFSideseamLength + LINELENGTH(SideBottom, FSideWaist)
                Case Else
                    AddLineBP(SideBottom, FSideWaist)
                    gdFSideseamLength = gdFSideseamLength + LINELENGTH(SideBottom, FSideWaist)
                    AddLineBP(FSideWaist, FSideHip)
            End Select

            AddLineBP(P3LT, P3LB)
            AddLineBP(FSideHip, P3LB)

            dpP0.X = SideBottom.X + 4
            dpP0.Y = SideBottom.Y - 2
            gsPieceName = "Section 5"
            Call DrawText(dpP0, 203)

            gActiveCAD.SetLayer(-1, 204)
            gActiveCAD.SetColor(-1, colBlock5)
            ' Section 6 is the P3 strip between the two lower bodice side pieces.
            AddLineBP(P3LT, RFUDartPoint)
            AddLineBP(P3LT, P3LB)
            AddLineBP(RFUDartPoint, P3RB)
            AddLineBP(P3LB, P3RB)
            dpP0.X = P3LT.X + 0.125
            dpP0.Y = P3LT.Y - 2
            gsPieceName = "Section 6"
            Call DrawText(dpP0, 204)

            gActiveCAD.SetLayer(-1, 205)
            gActiveCAD.SetColor(-1, colBlock6)
            ' Section 7 mirrors Section 5 on the right side, using the same WaistFit choice.
            AddLineBP(RSideBottom, RFUDartPoint)

            Select Case udtStyle.WaistFit
                Case 2
                    AddLineBP(RSideBottom, RFSideHip)
                Case Else
                    AddLineBP(RSideBottom, RFSideWaist)
                    AddLineBP(RFSideWaist, RFSideHip)
            End Select

            AddLineBP(RFUDartPoint, P3RB)
            AddLineBP(RFSideHip, P3RB)
            dpP0.X = RFUDartPoint.X + 2
            dpP0.Y = RSideBottom.Y - 2
            gsPieceName = "Section 7"
            Call DrawText(dpP0, 205)

            gActiveCAD.SetLayer(-1, 206)
            gActiveCAD.SetColor(-1, colBlock7)
            ' Section 8 is the full-width hip band, from the hip points down to P2.
            AddLineBP(FSideHip, RFSideHip)
            AddLineBP(FSideHip, P2LB)
            AddLineBP(RFSideHip, P2RB)
            AddLineBP(P2LB, P2RB)
            dpP0.X = CfNeckPt.X
            dpP0.Y = FSideHip.Y - 0.125
            dpP1.X = dpP0.X
            dpP1.Y = P2LB.Y + 0.125

            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfNeckPt.X - 4
            dpP0.Y = FSideHip.Y - 0.5
            gsPieceName = "Section 8"
            Call DrawText(dpP0, 206)

            gActiveCAD.SetLayer(-1, 207)
            gActiveCAD.SetColor(-1, colBlock8)
            ' Sections 9 to 11 split the area between P2 and P5 into left, strip and right pieces
            ' around the P4 rectangle.
            AddLineBP(P2LB, P4LT)
            AddLineBP(P2LB, P5LT)
            AddLineBP(P4LT, P4LB)
            AddLineBP(P4LB, P5LT)
            dpP0.X = P2LB.X + 4
            dpP0.Y = P2LB.Y - 2
            gsPieceName = "Section 9"
            Call DrawText(dpP0, 207)

            gActiveCAD.SetLayer(-1, 208)
            gActiveCAD.SetColor(-1, colBlock9)
            AddLineBP(P4LT, P4RT)
            AddLineBP(P4LT, P4LB)
            AddLineBP(P4RT, P4RB)
            AddLineBP(P4LB, P4RB)
            dpP0.X = P4LT.X + 0.125
            dpP0.Y = P4LT.Y - 2
            gsPieceName = "Section 10"
            Call DrawText(dpP0, 208)

            gActiveCAD.SetLayer(-1, 209)
            gActiveCAD.SetColor(-1, colBlock10)
            AddLineBP(P2RB, P4RT)
            AddLineBP(P4RT, P4RB)
            AddLineBP(P2RB, P5RT)
            AddLineBP(P4RB, P5RT)
            dpP0.X = P4RT.X + 2
            dpP0.Y = P4RT.Y - 2
            gsPieceName = "Section 11"
            Call DrawText(dpP0, 209)

            gActiveCAD.SetLayer(-1, 210)
            gActiveCAD.SetColor(-1, colBlock11)
            ' Section 12 is the full-width band between P5 and P6.
            AddLineBP(P5LT, P5RT)
            AddLineBP(P5LT, P6LT)
            AddLineBP(P5RT, P6RT)
            AddLineBP(P6LT, P6RT)

            dpP0.X = CfNeckPt.X
            dpP0.Y = P5LT.Y - 0.125
            dpP1.X = dpP0.X
            dpP1.Y = P6LT.Y + 0.125
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfNeckPt.X - 4
            dpP0.Y = P5LT.Y - 0.5
            gsPieceName = "Section 12"
            Call DrawText(dpP0, 210)

            gActiveCAD.SetLayer(-1, 211)
            gActiveCAD.SetColor(-1, colBlock12)
            ' Section 13 runs from P6 to the hem and is the only front piece that gets a hemline
            ' and hem allowance.
            AddLineBP(P6LT, P6RT)
            AddLineBP(P6LT, FSideHem)
            AddLineBP(P6RT, RFSideHem)

            DrawHemline(FSideHem, RFSideHem)

            If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)

            dpP0.X = CfNeckPt.X
            dpP0.Y = P6LT.Y - 0.125
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 0.125
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfNeckPt.X - 4
            dpP0.Y = P6LT.Y - 1
            gsPieceName = "Section 13"
            Call DrawText(dpP0, 211)

            ' Seams are added per layer in that layer's colour, and only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then Call AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(202, colBlock3, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(203, colBlock4, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(204, colBlock5, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(205, colBlock6, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(206, colBlock7, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(207, colBlock8, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(208, colBlock9, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(209, colBlock10, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(210, colBlock11, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(211, colBlock12, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(212, colBlock13, True)

            ' Offsets grow 3 units per row from +6 at the neck to -12 at the hem, and ±3 separates
            ' pieces side by side; layer 204 gets no offset and stays where it was drawn.
            dpP0.X = -3
            dpP0.Y = 6
            Call SeparatePieces(200, dpP0)
            dpP0.X = 0
            Call SeparatePieces(201, dpP0)
            dpP0.X = 3
            Call SeparatePieces(212, dpP0)

            dpP0.X = 0
            dpP0.Y = 3
            Call SeparatePieces(202, dpP0)
            dpP0.X = -3
            dpP0.Y = 0
            Call SeparatePieces(203, dpP0)
            dpP0.X = 3
            Call SeparatePieces(205, dpP0)

            dpP0.X = 0
            dpP0.Y = -3
            Call SeparatePieces(206, dpP0)
            dpP0.X = -3
            dpP0.Y = -6
            Call SeparatePieces(207, dpP0)
            dpP0.X = 0
            Call SeparatePieces(208, dpP0)
            dpP0.X = 3
            Call SeparatePieces(209, dpP0)

            dpP0.X = 0
            dpP0.Y = -9
            Call SeparatePieces(210, dpP0)
            dpP0.X = 0
            dpP0.Y = -12
            Call SeparatePieces(211, dpP0)

        Catch ex As Exception

            ' The error is reported under this method's name, taken by reflection.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)

        End Try

    End Sub
	''' <summary>
	''' Unlike the front routine, this has no Try block, so exceptions reach the caller.
	''' </summary>
	Friend Sub Mondrian1StraightBack()
		giBBodySide = 0

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        ' The back side waist point is derived from back chest, waist and hip together.
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        GetCbNeckPoint(CbNeckPt)

        dBandWidth = 1.5

        Depth = udtMeas.Cf / 3 * 2

        ' The following CalcBackArmDepth call receives the side seam length the front routine
        ' accumulated, so the back arm depth depends on the front having been drafted.
        CalculateBackLeftSidePoints()
        ' Back Measurement Section
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' ShoulderPt is the same variable the front used and is overwritten here with the back
        ' shoulder.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' dpP0 only gives the arc direction; P0RT lies dBandWidth/2 along the back neck, and P0
        ' lies 0.25 further along to serve as the arc's middle point.
        dpP0.X = CbNeckPt.X + 0.5
        dpP0.Y = CbNeckPt.Y

        LocatePtArc(CbNeckPt, dpP0, BNeckPt, dBandWidth / 2, P0RT)
        LocatePtArc(CbNeckPt, dpP0, BNeckPt, _
        dBandWidth / 2 + 0.25, P0)

        ' P1RB lies straight below P0RT, two bands (3.0 at the default width) above the side hem
        ' level.
        P1RB.X = P0RT.X
        P1RB.Y = BSideHem.Y + dBandWidth * 2

        ' P2RB and P2LB sit two bands above the hem, on the side and at centre back, forming the
        ' top of the hem band.
        Locate(BSideHem, BSideHip, dBandWidth * 2, P2RB)

        P2LB.X = CbNeckPt.X
        P2LB.Y = BackFinLength + dBandWidth * 2

        ' Layer 104 is the side back piece, bounded by the neckline segment, shoulder, armhole,
        ' side seam and the inner line from P0RT to P1RB.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        AddArcBP(P0RT, P0, BNeckPt)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        AddLineBP(P0RT, P1RB)

        ' With WaistFit 2 the side runs straight from waist to band; otherwise it curves through
        ' BMidHip to the hip.
        Select Case udtStyle.WaistFit
            Case 2
                AddLineBP(BSideWaist, P2RB)
            Case Else
                AddArcBP(BSideWaist, BMidHip, BSideHip)
                AddLineBP(BSideHip, P2RB)
        End Select

        AddLineBP(P1RB, P2RB)

        ' Layer 107 is the centre back strip between the centre back line and P0RT, reaching down
        ' to the hem band.
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP0.X = CbNeckPt.X + 0.5
        dpP0.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP0, P0RT)

        AddLineBP(CbNeckPt, P2LB)
        AddLineBP(P0RT, P1RB)
        AddLineBP(P2LB, P1RB)

        ' Layer 105 is the hem band, the only back piece with a hemline and hem allowance.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        AddLineBP(P2LB, P2RB)
        AddLineBP(P2LB, CbHem)
        AddLineBP(P2RB, BSideHem)

        DrawHemline(CbHem, BSideHem)

        If udtSetting.SeamAll > 0 Then Call DrawStraightBackHemAllowance(True, BSideHem, CbHem)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        ' This label's X depends on gdBodyWidth, so it sits 3 units in from the body edge.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y

        gsPieceName = "Back Section 1"
        Call DrawText(dpP0, 104)

        dpP0.X = CbNeckPt.X + 0.125
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back Section 2"
        Call DrawText(dpP0, 107)

        dpP0.X = CbHem.X + 2
        dpP0.Y = P2LB.Y - 0.5
        gsPieceName = "Back Section 3"
        Call DrawText(dpP0, 105)

        ' Back pieces move left of the front layout, and the hem band drops 3 units below the
        ' others.
        dpP0.X = -10
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)
        dpP0.X = -13
        dpP0.Y = 0
        Call SeparatePieces(107, dpP0)
        dpP0.X = -10
        dpP0.Y = -3
        Call SeparatePieces(105, dpP0)
    End Sub
End Module
