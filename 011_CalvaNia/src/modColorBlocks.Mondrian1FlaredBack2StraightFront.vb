' Drafts a color-block back and an eight-section straight front onto the active CAD drawing. Both
' routines compute landmark points from the measurements, outline each piece on its own layer and
' color, and add seam allowances only when one is set. They then label the pieces and pull them
' apart. Both share module-level points and the band width dBandWidth (1.5), which sets the
' center-strip width and places the hem band 3 above the hem. The front accumulates
' gdFSideseamLength, which the back reads for its arm depth, so the front should be drafted first.
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors
Imports System.Math
Imports System.Reflection.MethodBase

Partial Module modColorBlocks

    ''' <summary>
    ''' Splits the back into a side-back piece 104 carrying the shoulder and armhole, a narrow
    ''' center-back strip 107 running down to the hem band, and a hem band 105 across the full
    ''' width.
    ''' </summary>
    Friend Sub Mondrian1FlaredBack()
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        GetCbNeckPoint(CbNeckPt)
        dBandWidth = 1.5
        Depth = udtMeas.Cf / 3 * 2

        'LOCATE SEAMLINE 1 & 2
        CalculateBackLeftSidePoints()
        ' gdFSideseamLength holds the front side-seam length summed in Mondrian2StraightFront, so
        ' the back arm depth follows the current front draft.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.y = gdpBNeckPt.y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.y = gdpBShldPt.y
        ' dpP0, 0.5 right of the center-back neck, is the middle point that, with CbNeckPt and
        ' BNeckPt, defines the neckline arc measured along by LocatePtArc.
        dpP0.X = CbNeckPt.X + 0.5
        dpP0.Y = CbNeckPt.Y
        ' P0RT lands 0.75 (half the band) along the neckline, setting the strip width; P0 lies
        ' 0.25 further on and becomes the middle point of the side-back neckline arc from P0RT to
        ' BNeckPt.
        LocatePtArc(CbNeckPt, dpP0, BNeckPt, dBandWidth / 2, P0RT)
        LocatePtArc(CbNeckPt, dpP0, BNeckPt, dBandWidth / 2 + 0.25, P0)
        ' P2RB sits 3 (twice the band) from the side hem toward the hip, and P1RB and P2LB copy
        ' its height, so the hem band is 3 deep across the back.
        Locate(BSideHem, BSideHip, dBandWidth * 2, P2RB)
        P1RB.X = P0RT.X
        P1RB.Y = P2RB.Y
        P2LB.X = CbNeckPt.X
        P2LB.Y = P2RB.Y

        gActiveCAD.SetLayer(-1, lay.UnderBack)
        gActiveCAD.SetColor(-1, colUBack)
        AddArcBP(P0RT, P0, BNeckPt)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        ' P0RT to P1RB is the seam shared with the center-back strip, drawn again below on that
        ' strip's layer.
        AddLineBP(P0RT, P1RB)
        AddLineBP(BSideWaist, P2RB)
        AddLineBP(P1RB, P2RB)

        gActiveCAD.SetLayer(-1, lay.UnderCBack)
        gActiveCAD.SetColor(-1, colUCBack)
        ' The strip's neckline is the part of the arc from CbNeckPt to P0RT that the side-back arc
        ' leaves out.
        dpP0.X = CbNeckPt.X + 0.5
        dpP0.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP0, P0RT)
        AddLineBP(CbNeckPt, P2LB)
        AddLineBP(P0RT, P1RB)
        AddLineBP(P2LB, P1RB)

        gActiveCAD.SetLayer(-1, lay.UnderSBack)
        gActiveCAD.SetColor(-1, colUSBack)
        ' Levels the side hem to the center-back hem so the band's hem is horizontal; P2RB was
        ' already located from the unlevelled point.
        BSideHem.Y = CbHem.Y
        AddLineBP(P2LB, P2RB)
        AddLineBP(P2LB, CbHem)
        AddLineBP(P2RB, BSideHem)
        DrawHemline(CbHem, BSideHem)
        ' The hem allowance and the allowances for all three pieces are drawn only when a seam
        ' allowance is set.
        If udtSetting.SeamAll > 0 Then DrawStraightBackHemAllowance(True, BSideHem, CbHem)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back Section 1"
        DrawText(dpP0, 104)
        dpP0.X = CbNeckPt.X + 0.125
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back Section 2"
        DrawText(dpP0, 107)
        dpP0.X = CbHem.X + 2
        dpP0.Y = P2LB.Y - 0.5
        gsPieceName = "Back Section 3"
        DrawText(dpP0, 105)

        ' Offsets widen with the hem flare: with HemFlare 2, pieces 104 and 105 move 12 left (105
        ' also 3 down) and strip 107 moves 15 left.
        dpP0.X = -(10 + udtSetting.HemFlare)
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        dpP0.X = -(10 + udtSetting.HemFlare)
        dpP0.Y = -3
        SeparatePieces(105, dpP0)
        dpP0.X = -(13 + udtSetting.HemFlare)
        dpP0.Y = 0
        SeparatePieces(107, dpP0)

    End Sub

    ''' <summary>
    ''' Builds the front as left and right shoulder pieces (200, 202), a center neck strip (201), a
    ''' horizontal band (203), a lower center strip (204), left and right side pieces (205, 206) and
    ''' a hem band (207).
    ''' </summary>
    Friend Sub Mondrian2StraightFront()
        ' Any failure is reported through GeneralError with this method's name, leaving whatever
        ' was drawn so far.
        Try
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

            dBandWidth = 1.5
            Depth = udtMeas.Cf / 3 * 2

            'LOCATE SEAMLINE 1 & 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The dart angle is taken from the original dart points, before SideTop and SideBottom
            ' are moved below.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Lowers the arm depth by twice the bust adjustment, and keeps the global copy equal
            ' to the adjusted point.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            CalculateFrontRightSidePoints()

            'MARK CENTER FRONT POINTS
            dpP1.X = CfNeckPt.X - 0.25 : dpP1.Y = CfNeckPt.Y
            ' Each center point lies 0.75 along the neckline from the center front, one to each
            ' side, so the center strip is one band width (1.5) wide; dpP1, 0.25 to that side, is
            ' the arc's middle point.
            LocatePtArc(CfNeckPt, dpP1, NeckPt, dBandWidth / 2, P0LT)
            dpP1.X = CfNeckPt.X + 0.25 : dpP1.Y = CfNeckPt.Y
            LocatePtArc(CfNeckPt, dpP1, RNeckPt, dBandWidth / 2, P0RT)
            ' P1LT and P1RT sit 1 down the side line from the arm depth and form the lower edge of
            ' the shoulder pieces.
            Locate(FArmDepth, SideTop, 1, P1LT)
            Locate(RFArmDepth, RSideTop, 1, P1RT)
            ' The dart leg length must be measured before SideTop is moved on the next lines.
            LegLength = LINELENGTH(SideTop, SideBottom)

            ' SideTop moves to 2.5 from the arm depth, so the band between P1 (at 1) and SideTop
            ' is 1.5 deep.
            Locate(FArmDepth, SideTop, 1 + dBandWidth, SideTop)
            Locate(RFArmDepth, RSideTop, 1 + dBandWidth, RSideTop)
            ' The dart apex is raised to the new SideTop height, and SideBottom keeps the original
            ' leg length below it: with LegLength 4 and SideTop.Y 10, SideBottom.Y becomes 6.
            FUDartPoint.Y = SideTop.Y
            RFUDartPoint.Y = SideTop.Y
            SideBottom.Y = SideTop.Y - LegLength
            RSideBottom.Y = SideBottom.Y
            ' P2 points bound the lower center strip at the center-strip edges; P2 bottoms and P4
            ' points mark the top of the hem band, 3 above the hem.
            P2LT.X = P0LT.X
            P2LT.Y = SideTop.Y
            P2LB.X = P2LT.X
            P2LB.Y = FSideHem.Y + dBandWidth * 2
            P2RT.X = P0RT.X
            P2RT.Y = SideTop.Y
            P2RB.X = P2RT.X
            P2RB.Y = FSideHem.Y + dBandWidth * 2
            P4LT.X = FSideHem.X
            P4LT.Y = FSideHem.Y + dBandWidth * 2
            P4RT.X = RFSideHem.X
            P4RT.Y = P4LT.Y

            'DRAW SECTION 1
            gActiveCAD.SetLayer(-1, lay.Block1)
            gActiveCAD.SetColor(-1, colBlock1)
            dpP1.X = CfNeckPt.X - 0.25 : dpP1.Y = CfNeckPt.Y
            ' The arc's middle point is reused as the output, placing it 1.0 along the neckline,
            ' between P0LT and NeckPt.
            LocatePtArc(CfNeckPt, dpP1, NeckPt, dBandWidth / 2 + 0.25, dpP1)
            AddArcBP(P0LT, dpP1, NeckPt)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            AddLineBP(FArmDepth, P1LT)
            ' Starts the side-seam length with the armhole-to-P1LT segment; sections 4 and 6 add
            ' their parts.
            gdFSideseamLength = LINELENGTH(FArmDepth, P1LT)
            dpP0.X = P0LT.X : dpP0.Y = P1LT.Y
            AddLineBP(P0LT, dpP0)
            dpP0.X = P0LT.X : dpP0.Y = P1LT.Y
            AddLineBP(P1LT, dpP0)

            dpP0.X = ArmscyeTop.X + 2 : dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Section 1"
            DrawStyleText(dpP0, 200)

            'DRAW SECTION 2
            gActiveCAD.SetLayer(-1, lay.Block2)
            gActiveCAD.SetColor(-1, colBlock2)
            ' The center strip's neckline arcs from P0LT through the center front to P0RT, and its
            ' sides drop straight to the P1 height.
            AddArcBP(P0LT, CfNeckPt, P0RT)
            dpP0.X = P0LT.X : dpP0.Y = P1LT.Y
            AddLineBP(P0LT, dpP0)
            dpP1.X = P0RT.X : dpP1.Y = P1RT.Y
            AddLineBP(P0RT, dpP1)
            AddLineBP(dpP0, dpP1)
            dpP0.X = P0LT.X + 0.125 : dpP0.Y = RArmscyeTop.Y
            gsPieceName = "Section 2"
            DrawText(dpP0, 201)

            'DRAW SECTION 3
            gActiveCAD.SetLayer(-1, lay.Block3)
            gActiveCAD.SetColor(-1, colBlock3)
            dpP1.X = CfNeckPt.X + 0.25 : dpP1.Y = CfNeckPt.Y
            LocatePtArc(CfNeckPt, dpP1, RNeckPt, dBandWidth / 2 + 0.25, dpP1)
            AddArcBP(P0RT, dpP1, RNeckPt)
            DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
            DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
            AddLineBP(RFArmDepth, P1RT)
            dpP1.X = P0RT.X : dpP1.Y = P1RT.Y
            AddLineBP(P0RT, dpP1)
            dpP1.X = P0RT.X : dpP1.Y = P1RT.Y
            AddLineBP(P1RT, dpP1)

            dpP0.X = P0RT.X + 2 : dpP0.Y = CfNeckPt.Y - 2
            gsPieceName = "Section 3"
            DrawText(dpP0, 202)

            'DRAW SECTION 4
            gActiveCAD.SetLayer(-1, lay.Block4)
            gActiveCAD.SetColor(-1, colBlock4)
            ' The band runs across the full front between the P1 line and the moved SideTop line.
            AddLineBP(P1LT, P1RT)
            AddLineBP(SideTop, RSideTop)
            AddLineBP(P1LT, SideTop)
            gdFSideseamLength += LINELENGTH(SideTop, P1LT)
            AddLineBP(P1RT, RSideTop)
            dpP0.X = CfNeckPt.X : dpP0.Y = P1LT.Y - 0.125
            dpP1.X = dpP0.X : dpP1.Y = SideTop.Y + 0.125
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfNeckPt.X - 4 : dpP0.Y = P1LT.Y - 0.5
            gsPieceName = "Section 4"
            DrawText(dpP0, 203)

            'DRAW SECTION 5
            gActiveCAD.SetLayer(-1, lay.Block5)
            gActiveCAD.SetColor(-1, colBlock5)
            ' The lower center strip keeps the center strip's width from the SideTop line down to
            ' the hem band.
            AddLineBP(P2LT, P2LB)
            AddLineBP(P2RT, P2RB)
            AddLineBP(P2LT, P2RT)
            AddLineBP(P2LB, P2RB)

            dpP0.X = P2LT.X + 0.125 : dpP0.Y = P2LT.Y - 2
            gsPieceName = "Section 5"
            DrawText(dpP0, 204)

            'DRAW SECTION 6
            gActiveCAD.SetLayer(-1, lay.Block6)
            gActiveCAD.SetColor(-1, colBlock6)
            ' The left side piece follows the dart leg up to the raised apex, across to the center
            ' strip, and down the side seam to the hem band.
            AddLineBP(SideBottom, FUDartPoint)
            AddLineBP(FUDartPoint, P2LT)
            AddLineBP(SideBottom, FSideWaist)
            gdFSideseamLength += LINELENGTH(SideBottom, FSideWaist)
            ' WaistFit 2 gives a straight waist-to-hip line; any other value curves it through
            ' FMidHip.
            Select Case udtStyle.WaistFit
                Case 2 'STRAIGHT
                    AddLineBP(FSideWaist, FSideHip)
                Case Else 'CURVED
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select
            AddLineBP(P2LT, P2LB)
            AddLineBP(FSideHip, P4LT)
            AddLineBP(P2LB, P4LT)

            dpP0.X = SideBottom.X + 4 : dpP0.Y = SideBottom.Y - 2
            gsPieceName = "Section 6"
            DrawText(dpP0, 205)

            'DRAW SECTION 7
            gActiveCAD.SetLayer(-1, lay.Block7)
            gActiveCAD.SetColor(-1, colBlock7)
            ' Mirrors section 6 on the right; its side seam is not added, so gdFSideseamLength
            ' holds the left side only.
            AddLineBP(RSideBottom, RFUDartPoint)
            AddLineBP(RFUDartPoint, P2RT)
            AddLineBP(RSideBottom, RFSideWaist)
            Select Case udtStyle.WaistFit
                Case 2 'STRAIGHT
                    AddLineBP(RFSideWaist, RFSideHip)
                Case Else 'CURVED
                    AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
            End Select
            AddLineBP(P2RT, P2RB)
            AddLineBP(RFSideHip, P4RT)
            AddLineBP(P2RB, P4RT)

            dpP0.X = RFUDartPoint.X + 1 : dpP0.Y = RSideBottom.Y - 2
            gsPieceName = "Section 7"
            DrawText(dpP0, 206)

            'DRAW SECTION 8
            gActiveCAD.SetLayer(-1, lay.Block8)
            gActiveCAD.SetColor(-1, colBlock8)
            ' The hem band spans the full hem between the P4 points, 3 deep.
            AddLineBP(P4LT, P4RT)
            AddLineBP(P4LT, FSideHem)
            AddLineBP(P4RT, RFSideHem)
            DrawHemline(FSideHem, RFSideHem)
            If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)

            dpP0.X = CfNeckPt.X : dpP0.Y = P4LT.Y - 0.125
            dpP1.X = dpP0.X : dpP1.Y = FSideHem.Y + 0.125
            DrawGrainline(dpP0, dpP1)

            dpP0.X = CfNeckPt.X - 4 : dpP0.Y = P4LT.Y - 1
            gsPieceName = "Section 8"
            DrawText(dpP0, 207)

            ' Each piece's allowance uses the color of its own layer.
            If udtSetting.SeamAll > 0 Then AddSeams(200, colBlock1, True)
            If udtSetting.SeamAll > 0 Then AddSeams(201, colBlock2, True)
            If udtSetting.SeamAll > 0 Then AddSeams(202, colBlock3, True)
            If udtSetting.SeamAll > 0 Then AddSeams(203, colBlock4, True)
            If udtSetting.SeamAll > 0 Then AddSeams(204, colBlock5, True)
            If udtSetting.SeamAll > 0 Then AddSeams(205, colBlock6, True)
            If udtSetting.SeamAll > 0 Then AddSeams(206, colBlock7, True)
            If udtSetting.SeamAll > 0 Then AddSeams(207, colBlock8, True)

            ' Pieces spread out in a grid around the lower center strip 204, which is not passed
            ' to SeparatePieces and keeps its drafted position.
            dpP0.X = -3 : dpP0.Y = 6
            SeparatePieces(200, dpP0)
            dpP0.X = 0 : dpP0.Y = 6
            SeparatePieces(201, dpP0)
            dpP0.X = 3 : dpP0.Y = 6
            SeparatePieces(202, dpP0)
            dpP0.X = 0 : dpP0.Y = 3
            SeparatePieces(203, dpP0)
            dpP0.X = -3 : dpP0.Y = 0
            SeparatePieces(205, dpP0)
            dpP0.X = 3 : dpP0.Y = 0
            SeparatePieces(206, dpP0)
            dpP0.X = 0 : dpP0.Y = -4
            SeparatePieces(207, dpP0)

        Catch exp As Exception
            ' The method name is taken by reflection, so it stays correct if the method is
            ' renamed.
            Dim st As String = GetCurrentMethod.Name()
            GeneralError(st, exp)
        End Try

    End Sub

End Module
