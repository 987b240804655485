' Drafts the pattern pieces for yoked sheath and shift garments: a gathered yoked front and a
' yoked back, a shoulder-princess yoked front and back that each split into a main piece and a
' side piece, and a yoked shift front with a rectangular sleeve. The routines share the
' module-level points and lengths as scratch storage and recompute most of them on each call, but
' a few values carry over between calls. BustAdj is set only by the front routines, yet the back
' routines also pass it on. gdFSideseamLength is written by the fronts and read by the backs to
' size the back side seam, so a front routine should run before its back. Each routine computes
' points, draws lines and arcs on layers, places markings and labels, and adds seams unless
' giGarmentType is 5.
Imports System.Reflection
Imports CADEngine

Module modSheathYoked
	''' <summary>
	''' Filled by GetLayer and passed to the skirt-drawing calls, so it holds the layer number and
	''' colour of the most recent GetLayer call.
	''' </summary>
	Dim colLayerColor As Color
	Dim FrontFinLength, YokeDepth As Double
	Dim FArmDepth As Point2d
	Dim FUDartPoint As Point2d
	Dim FLDartPoint As Point2d
	Dim BUDartPoint As Point2d
	Dim BLDartPoint As Point2d
	Dim SideDartAngle As Double
	Dim ShoulderPt As Point2d
	Dim NeckPt As Point2d
	Dim BNeckPt As Point2d
	Dim UArmMid As Point2d
	Dim LArmMid As Point2d
	Dim CbWaist As Double
	Dim BWDart As Double
	Dim CfNeckPt As Point2d
	Dim FSideWaist As Point2d
	Dim FSideHip As Point2d
	Dim BSideWaist As Point2d
	Dim BSideHip As Point2d
	Dim FSideHem As Point2d
	Dim BSideHem As Point2d
	Dim BArmDepth As Point2d
	Dim WaistRightDart As Point2d
	Dim WaistLeftDart As Point2d
	Dim SideDartCenter As Point2d
	Dim ArmscyeBottom As Point2d
	Dim ArmscyeTop As Point2d
	Dim ShoulderLeft As Point2d
	Dim ShoulderRight As Point2d
	Dim BChest As Double
	''' <summary>
	''' dpP0 to dpP2 and P0 to P2 are scratch points; every use sets both X and Y again before
	''' drawing with them.
	''' </summary>
	Dim dpP0 As Point2d
	Dim dpP1 As Point2d
	Dim dpP2 As Point2d
	Dim FChest As Double
	Dim Depth As Double
	Dim FWaist As Double
	Dim LegLength As Double
	Dim P0 As Point2d
	Dim P1 As Point2d
	Dim P2 As Point2d
	Dim BackFinLength As Double
	Dim SideFrontFinLength As Double
	Dim SideBackFinLength As Double
	Dim FWDart As Double
	Dim FHip As Double
	Dim BHip As Double
	Dim dAngle As Double
	Dim SideTop As Point2d
	Dim SideBottom As Point2d
	Dim SideDartPt As Point2d
	''' <summary>
	''' Assigned only by BustCupAdjustment in the two front routines; the back routines pass
	''' whatever value is left, which stays at the default zero if no front has run.
	''' </summary>
	Dim BustAdj As Double
	Dim BWaist As Double
	Dim HemAllowance As Double
	Dim CfHem As Point2d
	Dim CfWaistPt As Point2d
	Dim FExtension, BExtension As Double
	Dim iLayerNum As Integer


	''' <summary>
	''' Drafts the yoked front with gathers: the yoke line sits at armhole-top height and the bodice
	''' armhole below it is rotated about the bust dart point to close the side dart. Any exception
	''' stops drawing partway and is reported through GeneralError with this method's name.
	''' </summary>
	Friend Sub SheathGathersYokedFront()
		Try
			GetExtensions(FExtension, BExtension)
			GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
			BustCupAdjustment(BustAdj)
			GetFrontDartPoint(FUDartPoint, FLDartPoint)
			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)
			'Create Front Yoke
			CalcNeckline()
			CalcNeckShoulderPoints(BustAdj)
			' Two thirds of the Cf measurement, e.g. Cf 15 gives Depth 10; here it sets the label
			' height.
			Depth = udtMeas.Cf / 3 * 2
			YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth
			'Get the angle of the Dart and Side Seam
			CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
			' Angle at FUDartPoint between the two side-dart legs; the armhole points below are
			' swung through it so the side dart closes.
			SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
			CalcFrontShoulderPt(NeckPt, ShoulderPt)
			'Calculate the Armhole
			CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
			' Yoke seam height is taken from the armhole top, so the yoke line and the armhole
			' start at the same level.
			YokeDepth = ArmscyeTop.Y
			ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)
			GetLayer(iLayerNum, colLayerColor, 1)
			CfNeckPt.X = 0
			CfNeckPt.Y = ArmscyeTop.Y
			GetExtensions(FExtension, BExtension)
			DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
			' Each armhole point is rotated about FUDartPoint at its own distance (LegLength), so
			' it moves along a circle. ArmscyeTop goes into P0, but LArmMid and FArmDepth are
			' overwritten in place, so the side seam and gdFSideseamLength below use the rotated
			' arm depth.
			LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
			LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, P0)
			LegLength = LINELENGTH(FUDartPoint, LArmMid)
			LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
			LegLength = LINELENGTH(FUDartPoint, FArmDepth)
			LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
			AddArcBP(P0, LArmMid, FArmDepth)
			gdFArmBot = LENGTHOFARC(P0, LArmMid, FArmDepth)
			' Full front armhole length is the upper part gdFArmTop plus the lower arc just
			' measured.
			gdFArmLength = gdFArmTop + gdFArmBot

			'Markings for attaching the Front Yoke to the Front Side
			dpP0.X = FUDartPoint.X + 1.5
			dpP0.Y = YokeDepth
			dpP1.X = 0
			dpP1.Y = YokeDepth
			AddLineBP(dpP0, dpP1)
			RectangleMarking(dpP0)
			dpP0.X = FUDartPoint.X + 1.5
			dpP0.Y = YokeDepth
			dpP1.X = FUDartPoint.X + 1.25
			dpP1.Y = YokeDepth

			' A short arc from the yoke-seam end through a point 1/4 inward to the rotated armhole
			' top; a point at distance 1.0 on that arc gets the second match marking.
			AddArcBP(dpP0, dpP1, P0)
			LocatePtArc(P0, dpP1, dpP0, 1.0, dpP0)
			RectangleMarking(dpP0)
			' Back routines later read this length to size the back side seam the same.
			gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
			DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
			If udtStyle.NumFTorsoDarts > 0 Then
				SheathFrontWaistDarts()
			End If
			' Garment type 5 gets no skirt and no seams, only the bodice.
			If giGarmentType <> 5 Then
				DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
			End If
			dpP0.X = -4
			dpP0.Y = Depth
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
			' A SeamAll of zero or less skips seam allowances.
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				AddSeams(100, colUFront, True)
			End If

		Catch ex As Exception
			GeneralError(MethodBase.GetCurrentMethod.Name, ex)
		End Try

	End Sub

	''' <summary>
	''' Drafts the yoked back on the negative-x side, offset by gdBodyWidth. It has no exception
	''' handler, so errors reach the caller.
	''' </summary>
	Friend Sub SheathYokedBack()
		Dim PtChk As Point2d
		PtChk = New Point2d()

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		CalcNeckline()
		CalcNeckShoulderPoints(BustAdj)
		Depth = udtMeas.Cf / 3 * 2
		' Offset subtracted from the shoulder-based armhole heights; e.g. Cf 15 and Cb 16 give
		' Depth 10 and CbWaist 10 + 1 - 8 = 3.
		CbWaist = Depth + 1 - udtMeas.Cb / 2
		YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth
		' Keeps the yoke above arm depth: with Cb 16, BNeckDepth 1 and BYokeDepth 6 the yoke would
		' be at 9, below Depth 10, so it is moved to 10.25.
		If YokeDepth < Depth Then YokeDepth = Depth + 1 / 4
		' Start of the centre back edge at yoke height, passed to DrawAlternateCenterBack.
		PtChk.X = -gdBodyWidth
		PtChk.Y = YokeDepth
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth
		BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
		BSideWaist.Y = 0
		' BDarts picks shoulder, neckline or armscye darts; the neckline case uses a point 3 in
		' from centre back at Depth. Any other value adds no back dart.
		Select Case udtStyle.BDarts
			Case 1
				CalcBackShoulderDarts()
			Case 2
				dpP0.X = -(gdBodyWidth - 3)
				dpP0.Y = Depth
				CalcBackNecklineDarts(dpP0, 0, BNeckPt)
			Case 3
				CalcBackArmscyeDarts()
		End Select
		UArmMid.X = gdpBShldPt.X - 1 / 2 + udtSetting.BChestWidth
		UArmMid.Y = gdpBShldPt.Y - 3 / 4 + udtSetting.BChestLevel - udtSetting.Armdrop - CbWaist
		ArmscyeTop.X = UArmMid.X - 1 / 100
		' The armhole top sits two fifths of the way down from the shoulder point towards Depth,
		' e.g. shoulder Y 17 and Depth 10 give 14.2 before the chest-level, arm-drop and CbWaist
		' adjustments. Its x is one hundredth inside UArmMid.
		ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 2 / 5 + udtSetting.BChestLevel - udtSetting.Armdrop - CbWaist
		' Moves BArmDepth along the line from the side waist so the back side seam matches the
		' front length; the next line restores the x, keeping only the new height.
		Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		BArmDepth.X = -(gdBodyWidth - BChest)
		GetExtensions(FExtension, BExtension)
		ArmscyeDartedYokeBack(gdpBNeckPt, gdpBShldPt, UArmMid, ArmscyeTop, BArmDepth)
		GetLayer(iLayerNum, colLayerColor, 2)
		DrawAlternateCenterBack(PtChk, BackFinLength, BExtension, 104, colUBack)
		dpP0.X = UArmMid.X
		dpP0.Y = YokeDepth
		dpP1.X = -gdBodyWidth
		dpP1.Y = YokeDepth
		AddLineBP(dpP0, dpP1)
		dpP0.X = UArmMid.X
		dpP0.Y = YokeDepth
		AddLineBP(dpP0, ArmscyeTop)
		gdBArmLine = LINELENGTH(dpP0, ArmscyeTop)
		dpP1.X = BArmDepth.X - 1 / 4
		dpP1.Y = BArmDepth.Y
		dpP1.X = ArmscyeTop.X
		' The lower armhole arc bends through a point 1/4 below ArmscyeTop.
		dpP1.Y = ArmscyeTop.Y - 1 / 4
		AddArcBP(ArmscyeTop, dpP1, BArmDepth)
		gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
		' Back armhole length adds the straight segment from the yoke line to ArmscyeTop to the
		' top and arc parts.
		gdBArmLength = gdBArmTop + gdBArmBot + gdBArmLine
		FilledCircleMarking(ArmscyeTop)
		DrawSheathBackSideseam(BArmDepth, BSideWaist)
		If udtStyle.NumBTorsoDarts > 0 Then
			SheathBackWaistDarts()
		End If
		If giGarmentType <> 5 Then
			DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
		End If
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = Depth
		gsPieceName = "Back"
		DrawText(dpP0, 104)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			AddSeams(104, colUBack, True)
		End If
		' The back piece is moved by the offset returned in dpP0, and that x is kept in
		' gdBackXOffset.
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X

	End Sub

	''' <summary>
	''' Drafts a yoked front split by a princess line through the bust dart point into Front (100)
	''' and Side Front (102). The side piece's armhole and princess edge are rotated by the
	''' side-dart angle to close that dart.
	''' </summary>
	Friend Sub SheathShoulderPrincessYokedFront()
		Try
			GetExtensions(FExtension, BExtension)
			GetFrontDartPoint(FUDartPoint, FLDartPoint)
			GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
			BustCupAdjustment(BustAdj)
			GetFrontDartPoint(FUDartPoint, FLDartPoint)
			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)
			CalcNeckline()
			CalcNeckShoulderPoints(BustAdj)
			' The waist dart legs sit half this width either side of the dart point, e.g. dart
			' point x 4 and width 2 put them at 5 and 3.
			FWDart = GetFrontDartWidth(FWaist, FHip)
			Depth = udtMeas.Cf / 3 * 2
			CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
			SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
			CalcFrontShoulderPt(NeckPt, ShoulderPt)

			CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
			YokeDepth = ArmscyeTop.Y
			' ShoulderRight is the unrotated top of the princess line for the Front; ShoulderLeft,
			' its rotated copy, becomes the top of the Side Front edge.
			ShoulderRight.X = FUDartPoint.X
			ShoulderRight.Y = YokeDepth
			WaistRightDart.X = FUDartPoint.X + FWDart / 2
			WaistRightDart.Y = 0
			WaistLeftDart.X = FUDartPoint.X - FWDart / 2
			WaistLeftDart.Y = 0
			LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
			LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
			LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
			' The rotated armhole top goes into ArmscyeBottom and replaces the value from
			' CalcFrontArmhole; ArmscyeTop stays unrotated for the yoke.
			LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
			LegLength = LINELENGTH(FUDartPoint, LArmMid)
			LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
			LegLength = LINELENGTH(FUDartPoint, FArmDepth)
			LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
			ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)
			CfNeckPt.X = 0
			CfNeckPt.Y = ArmscyeTop.Y
			DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100, colUFront)
			GetLayer(iLayerNum, colLayerColor, 1)
			dpP1.X = 0
			dpP1.Y = YokeDepth
			AddLineBP(ShoulderRight, dpP1)
			AddLineBP(ShoulderRight, FUDartPoint)
			AddLineBP(FUDartPoint, WaistRightDart)
			dpP1.X = WaistRightDart.X + 1 / 4
			dpP1.Y = WaistRightDart.Y
			DrawNotch(WaistRightDart, dpP1)
			' Match markings 2 along each Front princess-line leg from the dart point.
			Locate(FUDartPoint, ShoulderRight, 2, P0)
			Locate(FUDartPoint, WaistRightDart, 2, P1)
			FilledRectangleMarking(P0)
			FilledRectangleMarking(P1)
			' Lines from here to the notch belong to the Side Front on layer 7.
			GetLayer(iLayerNum, colLayerColor, 7)
			AddLineBP(ShoulderLeft, ArmscyeBottom)
			gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
			AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
			gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
			gdFArmLength = gdFArmTop + gdFArmBot
			Locate(FUDartPoint, ShoulderLeft, 2, P0)
			Locate(FUDartPoint, WaistLeftDart, 2, P1)
			' P2, 1.75 along the left leg, is the midpoint of the curve from P0 to P1 that rounds
			' the side piece's edge near the dart point.
			Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
			FilledRectangleMarking(P0)
			FilledRectangleMarking(P1)
			AddLineBP(ShoulderLeft, P0)
			AddLineBP(WaistLeftDart, P1)
			dpP1.X = WaistLeftDart.X - 1 / 4
			dpP1.Y = WaistLeftDart.Y
			DrawNotch(WaistLeftDart, dpP1)
			AddArcBP(P0, P2, P1)
			FilledRectangleMarking(P0)
			FilledRectangleMarking(P1)
			DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
			' Grainline 4 to the right of arm depth, running down to 3 beyond FrontFinLength.
			dpP0.X = FArmDepth.X + 4
			dpP0.Y = FArmDepth.Y
			dpP1.X = dpP0.X
			dpP1.Y = FrontFinLength + 3
			DrawGrainline(dpP0, dpP1)
			If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
			If giGarmentType <> 5 Then DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
			dpP0.X = FUDartPoint.X + 1 / 2
			dpP0.Y = Depth
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
			dpP0.X = FArmDepth.X + 4 + 1 / 4
			dpP0.Y = FArmDepth.Y - 1
			gsPieceName = "Side Front"
			DrawText(dpP0, 102)
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				AddSeams(100, colUFront, True)
			End If
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				AddSeams(102, colUSFront, True)
			End If
			' Only the Side Front is moved apart; the Front stays where it was drawn.
			GetSeparatePiecesFrontOffset(dpP0)
			SeparatePieces(102, dpP0)

		Catch ex As Exception
			GeneralError(MethodBase.GetCurrentMethod.Name, ex)
		End Try

	End Sub

	''' <summary>
	''' Drafts the yoked back split through the back dart point into Back (104) and Side Back (105).
	''' The armhole and yoke setup follows SheathYokedBack, with shoulder darts always computed.
	''' </summary>
	Friend Sub SheathShoulderPrincessYokedBack()
		Dim PtChk As Point2d
		PtChk = New Point2d()

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		GetBackDartPoint(BUDartPoint, BLDartPoint)
		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		CalcNeckline()
		CalcNeckShoulderPoints(BustAdj)
		BWDart = GetBackDartWidth(BWaist, BHip)
		Depth = udtMeas.Cf / 3 * 2
		CbWaist = Depth + 1 - udtMeas.Cb / 2
		YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth
		If YokeDepth < Depth Then YokeDepth = Depth + 1 / 4
		PtChk.X = -gdBodyWidth
		PtChk.Y = YokeDepth
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth
		BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
		BSideWaist.Y = 0
		CalcBackShoulderDarts()
		UArmMid.X = gdpBShldPt.X - 1 / 2 + udtSetting.BChestWidth
		UArmMid.Y = gdpBShldPt.Y - 3 / 4 + udtSetting.BChestLevel - udtSetting.Armdrop - CbWaist
		ArmscyeTop.X = UArmMid.X - 1 / 100
		ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 2 / 5 + udtSetting.BChestLevel - udtSetting.Armdrop - CbWaist
		' Top of the princess line at yoke height directly above BUDartPoint; the lines that
		' follow outline the Back piece's princess edge.
		ShoulderLeft.X = BUDartPoint.X
		ShoulderLeft.Y = YokeDepth
		WaistLeftDart.X = BUDartPoint.X - BWDart / 2
		WaistLeftDart.Y = 0
		WaistRightDart.X = BUDartPoint.X + BWDart / 2
		WaistRightDart.Y = 0
		Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		BArmDepth.X = -(gdBodyWidth - BChest)
		GetExtensions(FExtension, BExtension)
		ArmscyeDartedYokeBack(gdpBNeckPt, gdpBShldPt, UArmMid, ArmscyeTop, BArmDepth)
		GetLayer(iLayerNum, colLayerColor, 2)
		DrawAlternateCenterBack(PtChk, BackFinLength, BExtension, 104, colUBack)
		dpP0.X = -gdBodyWidth
		dpP0.Y = ShoulderLeft.Y
		AddLineBP(dpP0, ShoulderLeft)
		AddLineBP(BUDartPoint, WaistLeftDart)
		AddLineBP(ShoulderLeft, BUDartPoint)
		FilledCircleMarking(BUDartPoint)
		dpP0.X = WaistLeftDart.X - 1 / 4
		dpP0.Y = WaistLeftDart.Y
		DrawNotch(WaistLeftDart, dpP0)
		' Layer 8 holds the Side Back, so the yoke line, armhole, side seam and the copies of the
		' dart-point lines below are drawn on it.
		GetLayer(iLayerNum, colLayerColor, 8)

		dpP0.X = UArmMid.X
		dpP0.Y = YokeDepth
		AddLineBP(dpP0, ShoulderLeft)

		dpP0.X = UArmMid.X
		dpP0.Y = YokeDepth
		AddLineBP(dpP0, ArmscyeTop)
		gdBArmLine = LINELENGTH(dpP0, ArmscyeTop)
		dpP1.X = BArmDepth.X - 1 / 4
		dpP1.Y = BArmDepth.Y
		dpP1.X = ArmscyeTop.X
		dpP1.Y = ArmscyeTop.Y - 1 / 4
		AddArcBP(ArmscyeTop, dpP1, BArmDepth)
		gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
		gdBArmLength = gdBArmTop + gdBArmBot + gdBArmLine
		FilledCircleMarking(ArmscyeTop)
		DrawSheathBackSideseam(BArmDepth, BSideWaist)

		AddLineBP(BUDartPoint, WaistRightDart)
		AddLineBP(ShoulderLeft, BUDartPoint)
		FilledCircleMarking(BUDartPoint)
		dpP0.X = WaistRightDart.X + 1 / 4
		dpP0.Y = WaistRightDart.Y
		DrawNotch(WaistRightDart, dpP0)

		' WaistFit 2 moves the side waist straight below arm depth, making the side seam vertical.
		If udtStyle.WaistFit = 2 Then BSideWaist.X = BArmDepth.X
		AddLineBP(BArmDepth, BSideWaist)
		dpP0.X = BArmDepth.X - 3
		dpP0.Y = BArmDepth.Y
		dpP1.X = BArmDepth.X - 3
		dpP1.Y = BackFinLength + 3
		DrawGrainline(dpP0, dpP1)

		If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()
		If giGarmentType <> 5 Then DrawSheathPrincessBackSkirt(BLDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = BUDartPoint.Y + 1
		gsPieceName = "Back"
		DrawText(dpP0, 104)
		dpP0.X = BUDartPoint.X + 2
		dpP0.Y = BUDartPoint.Y + 1
		gsPieceName = "Side Back"
		DrawText(dpP0, 105)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			AddSeams(104, colUBack, True)
		End If
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			AddSeams(105, colUSBack, True)
		End If
		' The Side Back is moved by the back offset and the Back 5 further left, and each x is
		' stored for later use.
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(105, dpP0)
		gdSideBackXOffset = dpP0.X
		dpP0.X = dpP0.X - 5
		SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X

	End Sub

	''' <summary>
	''' Drafts a straight shift front with a rectangular sleeve on layer 119. Waist is at y 0 and
	''' the hem at the negative FinLength.
	''' </summary>
	Friend Sub YokedShift()

		Dim CfTop As Point2d
		CfTop = New Point2d()
		Dim SleeveTop As Point2d
		SleeveTop = New Point2d()
		Dim SleeveEnd As Point2d
		SleeveEnd = New Point2d()
		Try
			'Calculate measurements
			GetLayer(iLayerNum, colLayerColor, 1)
			GetFrontChestHipStraight(FChest, FHip)
			FrontFinLength = -udtSetting.FinLength
			Depth = udtMeas.Cb / 2
			' The side seam sits at 1.5 times FChest left of centre front and keeps that x from
			' arm depth down to waist and hem.
			FArmDepth.X = -(FChest * 1.5)
			FArmDepth.Y = Depth - udtSetting.Armdrop
			FSideWaist.X = FArmDepth.X
			FSideWaist.Y = 0
			FSideHem.X = FArmDepth.X
			FSideHem.Y = FrontFinLength
			CfHem.X = 0
			CfHem.Y = FrontFinLength
			CfTop.X = 0
			CfTop.Y = udtMeas.Cf - udtSetting.FNeckDepth
			'find the front neckline
			CalcNeckline()
			'Find the front shoulderpoint
			CalcNeckShoulderPoints(0)
			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y
			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			dpP0.X = FArmDepth.X - 1
			dpP0.Y = FArmDepth.Y
			' SleeveEnd lies SleeveLength out from arm depth towards a point 1 to the left, i.e.
			' horizontally outward.
			Locate(FArmDepth, dpP0, udtSetting.SleeveLength, SleeveEnd)
			SleeveTop.X = SleeveEnd.X
			SleeveEnd.Y = FArmDepth.Y
			' The sleeve end is 16 tall, so gdFinWrist becomes 32, twice the drawn height.
			SleeveTop.Y = SleeveEnd.Y + 16
			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)
			' NeckPt is reused as the sleeve's upper inner corner at x -FChest, level with the
			' sleeve top.
			NeckPt.X = -FChest
			NeckPt.Y = SleeveTop.Y
			dpP0.X = -FChest
			dpP0.Y = CfTop.Y
			AddLineBP(dpP0, NeckPt)
			AddLineBP(FArmDepth, dpP0)

			' Sleeve-top end markings, with extra ones offset by SeamAll when seams are on.
			DrawMarkings(NeckPt, SleeveTop)
			If udtSetting.SeamAll > 0 Then
				dpP0.X = NeckPt.X + udtSetting.SeamAll
				dpP0.Y = NeckPt.Y
				DrawMarkings(NeckPt, dpP0)
				dpP0.X = SleeveTop.X - udtSetting.SeamAll
				dpP0.Y = SleeveTop.Y
				DrawMarkings(SleeveTop, dpP0)
			End If
			dpP0.X = SleeveEnd.X + 3
			dpP0.Y = SleeveTop.Y - 1 / 2
			DrawPlaceOnFoldText(dpP0, 0)
			AddLineBP(SleeveTop, SleeveEnd)
			gdFinWrist = LINELENGTH(SleeveTop, SleeveEnd) * 2

			AddLineBP(SleeveEnd, FArmDepth)
			dpP0.X = SleeveEnd.X + 3
			dpP0.Y = SleeveTop.Y - 3
			gsPieceName = "Sleeve"
			DrawText(dpP0, 119)
			GetLayer(iLayerNum, colLayerColor, 1)
			' UClosure 0 draws a centre-front line with markings at both ends offset by SeamAll;
			' other closures get a plain line.
			Select Case udtStyle.UClosure
				Case 0
					DrawCF(CfTop, CfHem)
					If udtSetting.SeamAll > 0 Then
						dpP0.X = CfTop.X
						dpP0.Y = CfTop.Y + udtSetting.SeamAll
						DrawMarkings(CfTop, dpP0)
						dpP0.X = CfHem.X
						dpP0.Y = CfHem.Y - udtSetting.SeamAll
						DrawMarkings(CfHem, dpP0)
					End If
				Case Else
					AddLineBP(CfTop, CfHem)
			End Select
			' The same two lines drawn for the sleeve are drawn again on the front layer, so both
			' pieces contain them.
			dpP0.X = -FChest
			dpP0.Y = CfTop.Y
			AddLineBP(dpP0, CfTop)
			AddLineBP(FArmDepth, dpP0)
			' HemlineSweep 2 swings the side hem outward by an angle from HemFlare and curves the
			' hem through a point 1/4 left of CfHem; otherwise the hem is straight.
			If udtStyle.HemlineSweep = 2 Then
				LegLength = LINELENGTH(FArmDepth, FSideHem)
				dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
				LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
			End If
			AddLineBP(FArmDepth, FSideHem)
			' Measured after any flare, so a flared hem lengthens the recorded side seam.
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
			dpP1.X = CfHem.X - 1 / 4
			dpP1.Y = CfHem.Y
			If udtStyle.HemlineSweep = 2 Then
				AddArcBP(CfHem, dpP1, FSideHem)
			Else
				AddLineBP(CfHem, FSideHem)
			End If


			dpP0.X = FArmDepth.X + 4
			dpP0.Y = FArmDepth.Y
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
			GetLayer(iLayerNum, colLayerColor, 1)
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
			' Only the sleeve is separated, moved by a fixed offset of -10 in x.
			dpP0.X = -10
			dpP0.Y = 0
			SeparatePieces(119, dpP0)
		Catch ex As Exception
			GeneralError(MethodBase.GetCurrentMethod.Name, ex)
		End Try

	End Sub
End Module
