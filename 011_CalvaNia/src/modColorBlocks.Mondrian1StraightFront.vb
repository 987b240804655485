' Drafts a straight-front pattern split into thirteen colour-blocked sections, each drawn on its
' own CAD layer from 200 to 212. Shared measurement and drafting routines first fill module-level
' points such as the neck, armhole, side seam, hip and hem, along with mirrored R-prefixed copies
' for the right side. Band corner points P0 to P6 are then derived from dBandWidth, and each
' section is outlined, labelled and given a grainline where needed. When SeamAll is positive, seam
' allowances are added per layer, and SeparatePieces then offsets the layers on a 3-unit grid.
Option Strict Off
Option Explicit On

Imports System.Math
Imports CCW.CADEngine.COM
Imports PLUSManaged
Imports CCW.CADEngine

Partial Module modColorBlocks
	
	Friend Sub Mondrian1StraightFront()

        Try
            giFBodySide = 0

			' Order matters here: BustAdj is produced before CalcNeckShoulderPoints uses it, and
			' it is used again below to lower the arm depth.
			GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
			BustCupAdjustment(BustAdj)
			GetFrontDartPoint(FUDartPoint, FLDartPoint)
			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)
			CalcNeckline()
			CalcNeckShoulderPoints(BustAdj)
			modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
			' Every band offset derives from this value. With 1.5, the neck band reaches 0.75 each
			' side of centre front, the horizontal bands are 1.5 deep and the vertical strip is
			' 1.5 wide.
			dBandWidth = 1.5
			Depth = udtMeas.Cf / 3 * 2

			'Sideseam
			CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
			' Measured while FUDartPoint still has its original Y, before it is moved to the
			' SideTop level further down.
			SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
			' Shifts the arm depth by twice the bust adjustment, so a BustAdj of 0.25 moves it by
			' 0.5. The result is copied into gdpFArmDepth for use outside this routine.
			FArmDepth.Y = FArmDepth.Y + BustAdj * 2
			gdpFArmDepth.X = FArmDepth.X
			gdpFArmDepth.Y = FArmDepth.Y
			'/// [Front Arm]
			CalcFrontShoulderPt(NeckPt, ShoulderPt)
			''\\ Calculate ARMHOLE
			CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)


			' Fills the R-prefixed right-side points that the right half and the centre strip are
			' built from.
			CalculateFrontRightSidePoints()


			' A helper point 0.25 left of the centre-front neck lets LocatePtArc place P0LT half a
			' band width (0.75) out along the left neckline.
			dpP1.X = CfNeckPt.X - 0.25
			dpP1.Y = CfNeckPt.Y
			LocatePtArc(CfNeckPt, dpP1, NeckPt, dBandWidth / 2, P0LT)

			dpP1.X = CfNeckPt.X + 0.25
			dpP1.Y = CfNeckPt.Y

			LocatePtArc(CfNeckPt, dpP1, RNeckPt, dBandWidth / 2, P0RT)

			' P1LT sits one unit below the arm depth on the side seam and forms the lower edge of
			' the neck and shoulder blocks.
			Locate(FArmDepth, SideTop, 1, P1LT)
			Locate(RFArmDepth, RSideTop, 1, P1RT)

			' The side seam length is taken before SideTop moves, so that SideBottom can be
			' re-placed at the same distance below the new SideTop.
			LegLength = LINELENGTH(SideTop, SideBottom)

			' Moves SideTop to 1 + 1.5 = 2.5 units from the arm depth, which leaves a 1.5 band
			' between P1 and SideTop for section 4.
			Locate(FArmDepth, SideTop, 1 + dBandWidth, SideTop)
			Locate(RFArmDepth, RSideTop, 1 + dBandWidth, RSideTop)
			' Both dart points are levelled to SideTop so the tops of sections 5 to 7 run straight
			' across.
			FUDartPoint.Y = SideTop.Y
			RFUDartPoint.Y = SideTop.Y
			SideBottom.Y = SideTop.Y - LegLength
			RSideBottom.Y = SideBottom.Y

			' The vertical strip for sections 6 and 10 is one band width wide and lies just left
			' of the right dart point.
			P3LT.X = RFUDartPoint.X - dBandWidth
			P3LT.Y = RFUDartPoint.Y

			P3LB.X = P3LT.X
			P3LB.Y = FSideHip.Y

			P3RB.X = RFUDartPoint.X
			P3RB.Y = FSideHip.Y

			P2LB.X = FSideHip.X
			P2LB.Y = FSideHip.Y - dBandWidth

			P2RB.X = RFSideHip.X
			P2RB.Y = P2LB.Y

			' Places P5 at 1.5 × 2 + 1.5 = 4.5 above the hem and P6 at 3.0 above it. This gives
			' section 12 a depth of 1.5 and the hem block a depth of 3.0.
			P5LT.X = FSideHem.X
			P5LT.Y = FSideHem.Y + (dBandWidth * 2 + dBandWidth)

			P5RT.X = RFSideHem.X
			P5RT.Y = P5LT.Y

			P6LT.X = FSideHem.X
			P6LT.Y = FSideHem.Y + (dBandWidth * 2)

			P6RT.X = RFSideHem.X
			P6RT.Y = P6LT.Y

			' The lower strip runs from the bottom of the hip band (P2) down to P5, at the same X
			' as the upper strip.
			P4RT.X = RFUDartPoint.X
			P4RT.Y = P2LB.Y

			P4LT.X = RFUDartPoint.X - dBandWidth
			P4LT.Y = P4RT.Y

			P4LB.X = P4LT.X
			P4LB.Y = P5LT.Y

			P4RB.X = RFUDartPoint.X
			P4RB.Y = P4LB.Y

			' The layer numbers set here are how AddSeams and SeparatePieces find each section
			' later on.
			gActiveCAD.SetLayer(-1, 200)
			gActiveCAD.SetColor(-1, colBlock1)
			dpP1.X = CfNeckPt.X - 0.25
			dpP1.Y = CfNeckPt.Y

			' dpP1 is overwritten with a point 1.0 along the neckline and serves as the middle
			' point of the three-point arc from P0LT to NeckPt.
			LocatePtArc(CfNeckPt, dpP1, NeckPt, dBandWidth / 2 + 0.25, dpP1)
			AddArcBP(P0LT, dpP1, NeckPt)
			modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
			modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
			AddLineBP(FArmDepth, P1LT)

			' Starts a running left side-seam length, which is later increased by the
			' P1LT-to-SideTop and SideBottom-to-waist segments.
			gdFSideseamLength = LINELENGTH(FArmDepth, P1LT)


			dpP0.X = P0LT.X
			dpP0.Y = P1LT.Y
			AddLineBP(P0LT, dpP0)

			dpP0.X = P0LT.X
			dpP0.Y = P1LT.Y
			AddLineBP(P1LT, dpP0)

			dpP0.X = ArmscyeTop.X + 2
			dpP0.Y = ArmscyeTop.Y
			gsPieceName = "Section 1"
			DrawStyleText(dpP0, 200)

			gActiveCAD.SetLayer(-1, 201)
			gActiveCAD.SetColor(-1, colBlock2)
			' The centre neck band arcs from P0LT through the centre-front neck point to P0RT.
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
			DrawText(dpP0, 201)

			gActiveCAD.SetLayer(-1, 212)
			gActiveCAD.SetColor(-1, colBlock13)
			dpP1.X = CfNeckPt.X + 0.25
			dpP1.Y = CfNeckPt.Y


			' Mirrors the left neck arc, using a point 0.25 right of centre front and the right
			' neck point.
			LocatePtArc(CfNeckPt, dpP1, RNeckPt, dBandWidth / 2 + 0.25, dpP1)
			AddArcBP(P0RT, dpP1, RNeckPt)
			modDrawShoulderlines.DrawFrontShoulderLine(RNeckPt, RShoulderPt, RShoulderRight, RShoulderLeft)
			modArmholeCalculations.DrawFrontArmhole(RNeckPt, RShoulderPt, FChest, BustAdj, RFArmDepth, RUarmMid, RArmscyeTop, RArmscyeBottom, RLArmMid)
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
			DrawText(dpP0, 212)

			gActiveCAD.SetLayer(-1, 202)
			gActiveCAD.SetColor(-1, colBlock3)

			AddLineBP(P1LT, P1RT)
			AddLineBP(SideTop, RSideTop)

			AddLineBP(P1LT, SideTop)
			gdFSideseamLength = gdFSideseamLength + LINELENGTH(P1LT, SideTop)

			AddLineBP(P1RT, RSideTop)

			dpP0.X = CfNeckPt.X
			dpP0.Y = P1LT.Y - 0.125

			dpP1.X = dpP0.X
			dpP1.Y = SideTop.Y + 0.125

			DrawGrainline(dpP0, dpP1)
			dpP0.X = CfNeckPt.X - 4
			dpP0.Y = P1LT.Y - 0.5
			gsPieceName = "Section 4"

			DrawText(dpP0, 202)

			gActiveCAD.SetLayer(-1, 203)
			gActiveCAD.SetColor(-1, colBlock4)
			AddLineBP(SideBottom, FUDartPoint)
			AddLineBP(FUDartPoint, P3LT)
			AddLineBP(SideBottom, FSideWaist)
			gdFSideseamLength = gdFSideseamLength + LINELENGTH(SideBottom, FSideWaist)

			' A WaistFit of 2 gives a straight waist-to-hip seam, and any other value curves the
			' seam through FMidHip.
			Select Case udtStyle.WaistFit

                Case 2
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select
			AddLineBP(P3LT, P3LB)

			AddLineBP(FSideHip, P3LB)


			dpP0.X = SideBottom.X + 4
			dpP0.Y = SideBottom.Y - 2
			gsPieceName = "Section 5"
			DrawText(dpP0, 203)

			gActiveCAD.SetLayer(-1, 204)
			gActiveCAD.SetColor(-1, colBlock5)
			' Section 6 is the upper strip, bounded by P3LT, the right dart point and the
			' hip-level points P3LB and P3RB.
			AddLineBP(P3LT, RFUDartPoint)
			AddLineBP(P3LT, P3LB)
			AddLineBP(RFUDartPoint, P3RB)
			AddLineBP(P3LB, P3RB)

			dpP0.X = P3LT.X + 0.125
			dpP0.Y = P3LT.Y - 2
			gsPieceName = "Section 6"
			DrawText(dpP0, 204)

			gActiveCAD.SetLayer(-1, 205)
			gActiveCAD.SetColor(-1, colBlock6)
			AddLineBP(RSideBottom, RFUDartPoint)
			AddLineBP(RSideBottom, RFSideWaist)
			Select Case udtStyle.WaistFit

                Case 2
                    AddLineBP(RFSideWaist, RFSideHip)
                Case Else
                    AddArcBP(RFSideWaist, RFMidHip, RFSideHip)
            End Select

			AddLineBP(RFUDartPoint, P3RB)
			AddLineBP(RFSideHip, P3RB)

			dpP0.X = RFUDartPoint.X + 2
			dpP0.Y = RSideBottom.Y - 2
			gsPieceName = "Section 7"
			DrawText(dpP0, 205)

			gActiveCAD.SetLayer(-1, 206)
			gActiveCAD.SetColor(-1, colBlock7)
			' Section 8 is the hip band, running from the hip line down one band width to P2LB and
			' P2RB.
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

			DrawText(dpP0, 206)

			gActiveCAD.SetLayer(-1, 207)
			gActiveCAD.SetColor(-1, colBlock8)
			AddLineBP(P2LB, P4LT)
			AddLineBP(P2LB, P5LT)
			AddLineBP(P4LT, P4LB)
			AddLineBP(P4LB, P5LT)

			dpP0.X = P2LB.X + 4
			dpP0.Y = P2LB.Y - 2
			gsPieceName = "Section 9"
			DrawText(dpP0, 207)

			gActiveCAD.SetLayer(-1, 208)
			gActiveCAD.SetColor(-1, colBlock9)
			AddLineBP(P4LT, P4RT)
			AddLineBP(P4LT, P4LB)
			AddLineBP(P4RT, P4RB)
			AddLineBP(P4LB, P4RB)

			dpP0.X = P4LT.X + 0.125
			dpP0.Y = P4LT.Y - 2
			gsPieceName = "Section 10"
			DrawText(dpP0, 208)

			gActiveCAD.SetLayer(-1, 209)
			gActiveCAD.SetColor(-1, colBlock10)
			AddLineBP(P2RB, P4RT)
			AddLineBP(P4RT, P4RB)
			AddLineBP(P2RB, P5RT)
			AddLineBP(P4RB, P5RT)

			dpP0.X = P4RT.X + 2
			dpP0.Y = P4RT.Y - 2
			gsPieceName = "Section 11"
			DrawText(dpP0, 209)

			gActiveCAD.SetLayer(-1, 210)
			gActiveCAD.SetColor(-1, colBlock11)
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

			DrawText(dpP0, 210)

			gActiveCAD.SetLayer(-1, 211)
			gActiveCAD.SetColor(-1, colBlock12)
			AddLineBP(P6LT, P6RT)
			AddLineBP(P6LT, FSideHem)
			AddLineBP(P6RT, RFSideHem)
			DrawHemline(FSideHem, RFSideHem)
			' A hem allowance is drawn only when seam allowances are enabled.
			If udtSetting.SeamAll > 0 Then DrawStraightFrontHemAllowance(True, RFSideHem, FSideHem)

			dpP0.X = CfNeckPt.X
			dpP0.Y = P6LT.Y - 0.125

			dpP1.X = dpP0.X
			dpP1.Y = FSideHem.Y + 0.125

			DrawGrainline(dpP0, dpP1)

			dpP0.X = CfNeckPt.X - 4
			dpP0.Y = P6LT.Y - 1
			gsPieceName = "Section 13"

			DrawText(dpP0, 211)

			' Seams are added only after all thirteen outlines exist, each by its layer and
			' matching colour.
			If udtSetting.SeamAll > 0 Then AddSeams(200, colBlock1, True)
			If udtSetting.SeamAll > 0 Then AddSeams(201, colBlock2, True)
			If udtSetting.SeamAll > 0 Then AddSeams(202, colBlock3, True)
			If udtSetting.SeamAll > 0 Then AddSeams(203, colBlock4, True)
			If udtSetting.SeamAll > 0 Then AddSeams(204, colBlock5, True)
			If udtSetting.SeamAll > 0 Then AddSeams(205, colBlock6, True)
			If udtSetting.SeamAll > 0 Then AddSeams(206, colBlock7, True)
			If udtSetting.SeamAll > 0 Then AddSeams(207, colBlock8, True)
			If udtSetting.SeamAll > 0 Then AddSeams(208, colBlock9, True)
			If udtSetting.SeamAll > 0 Then AddSeams(209, colBlock10, True)
			If udtSetting.SeamAll > 0 Then AddSeams(210, colBlock11, True)
			If udtSetting.SeamAll > 0 Then AddSeams(211, colBlock12, True)
			If udtSetting.SeamAll > 0 Then AddSeams(212, colBlock13, True)

			' Layers are shifted on a 3-unit grid in rows at Y 6, 3, 0, −3, −6, −9 and −12, with X
			' −3, 0 or 3 by column. Layer 204 is not passed to SeparatePieces.
			dpP0.X = -3
			dpP0.Y = 6
			SeparatePieces(200, dpP0)
			dpP0.X = 0
			SeparatePieces(201, dpP0)
			dpP0.X = 3
			SeparatePieces(212, dpP0)
			dpP0.Y = 3
			dpP0.X = 0

			SeparatePieces(202, dpP0)
			dpP0.Y = 0
			dpP0.X = -3
			SeparatePieces(203, dpP0)
			dpP0.X = 3
			SeparatePieces(205, dpP0)
			dpP0.X = 0
			dpP0.Y = -3
			SeparatePieces(206, dpP0)
			dpP0.X = -3
			dpP0.Y = -6

			SeparatePieces(207, dpP0)
			dpP0.X = 0
			SeparatePieces(208, dpP0)
			dpP0.X = 3
			SeparatePieces(209, dpP0)
			dpP0.X = 0
			dpP0.Y = -9
			SeparatePieces(210, dpP0)
            dpP0.X = 0
            dpP0.Y = -12
            SeparatePieces(211, dpP0)

        Catch ex As Exception
            ' Any exception is reported through GeneralError together with this routine's name,
            ' and the drawing stops at the failing step.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try


    End Sub
End Module
