' Drafts the lower front and back pattern pieces of a dartless sheath that is split by a yoke seam
' at the shoulder, across the armhole, at chest level or at the neckline, plus a tuxedo-style
' front yoke. Each routine first fills the module fields from the measurement helpers. It then
' places the armhole bottom, shoulder and side waist, and passes the yoke's points to a separate
' yoke routine. After that it draws this piece's center edge, yoke seam, armhole arcs, side seam,
' darts, skirt, label and seam allowances. Fronts draw piece 100 on layer 1 with center front at X
' = 0, and backs draw piece 104 on layer 2 with center back at X = -gdBodyWidth. Every back sizes
' its armhole from gdFSideseamLength, which each front sets, so a back matches the front drafted
' before it.
Option Strict Off
Option Explicit On

Module modSheathYokedNoDarts

	''' <summary>
	''' Every field below is shared by all routines in the module, and a value one routine leaves
	''' behind is still present when the next routine starts.
	''' </summary>
	Dim YokeDepth As Double = 0 'Yoke bottom
	Dim FArmDepth As Point2d
	Dim BArmDepth As Point2d
	Dim FUDartPoint As Point2d
	Dim SideTop As Point2d
	Dim SideBottom As Point2d
	Dim SideDartPt As Point2d
	Dim SideDartCenter As Point2d
	Dim SideDartAngle As Double = 0
	Dim ShoulderPt As Point2d
	Dim NeckPt As Point2d
	Dim BNeckPt As Point2d
	Dim UArmMid As Point2d
	Dim LArmMid As Point2d
	''' <summary>
	''' Used only as an intermediate value in the front Depth formula.
	''' </summary>
	Dim CbWaist As Double = 0
	Dim FSideWaist As Point2d
	Dim BSideWaist As Point2d
	Dim ArmscyeTop As Point2d
	''' <summary>
	''' Scratch points reused for the armhole-drop line, arc control points and label positions.
	''' </summary>
	Dim dpP0 As Point2d
	Dim dpP1 As Point2d
	Dim dpP2 As Point2d
	Dim P0 As Point2d
	Dim CfWaistPt As Point2d
	Dim FChest As Double = 0
	Dim BChest As Double = 0
	''' <summary>
	''' Y of the chest level. Fronts reduce it to Cb/2 - 0.625 and backs use Cb/2.
	''' </summary>
	Dim Depth As Double = 0
	Dim FWaist As Double = 0
	Dim LegLength As Double = 0
	Dim FHip As Double = 0
	Dim BHip As Double = 0
	Dim dAngle As Double = 0
	Dim BustAdj As Double = 0
	Dim BWaist As Double = 0
	Dim HemAllowance As Double = 0
	Dim FExtension As Double = 0
	Dim BExtension As Double = 0
	Dim FrontFinLength As Double = 0
	Dim BackFinLength As Double = 0
	Dim SideFrontFinLength As Double = 0
	Dim SideBackFinLength As Double = 0
	Dim CfPt As Point2d
	Dim YokeCFPt As Point2d
	Dim CfHem As Point2d
	Dim CbPt As Point2d
	Dim CbHem As Point2d
	Dim YokeCbPt As Point2d
	Dim YokeSsPt As Point2d
	''' <summary>
	''' Layer and colour filled by GetLayer. In this module they are only passed on to the skirt
	''' drawing.
	''' </summary>
	Dim colLayerColor As Color
	Dim iLayerNum As Integer = 0

	' Shoulder yoke sheath front, no darts
	Friend Sub SheathNoDartShoulderYokeFront()
		'   SHOULDER YOKE SHEATH FRONT NO DARTS
		Try
			' These helpers fill the fields that the geometry below reads, so they have to run
			' first.
			Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
			Call BustCupAdjustment(BustAdj)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			Call GetExtensions(FExtension, BExtension)
			Call CalcNeckline()
			Call CalcNeckShoulderPoints(BustAdj)
			Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			' The three lines reduce to Cb/2 - 0.625, so Cf cancels out. For example, Cf 15 and Cb
			' 16 give 10, then CbWaist 3, then Depth 10 - 2.625 = 7.375, which is 5/8 less than
			' the back's Cb/2 = 8.
			Depth = udtMeas.Cf / 3 * 2
			CbWaist = Depth + 1 - udtMeas.Cb / 2
			Depth = Depth - (CbWaist - 0.375)

			' Determine and draw the front armsyce
			dpP0.X = -FChest
			dpP0.Y = Depth
			dpP1.X = -FHip
			dpP1.Y = FrontFinLength
			' Locate gets the chest point (-FChest, Depth) and the hip point (-FHip,
			' FrontFinLength), so the armhole bottom lies on that line at the Armdrop distance.
			' Its Y is then shifted by another half unit.
			Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth) 'Calculate the bottom of the armsyce
			FArmDepth.Y = FArmDepth.Y + 1 / 2
			' Provisional value. It is recomputed after the gather step moves FArmDepth.
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

			Call CalcFrontShoulderPt(NeckPt, ShoulderPt) 'Calculate the shoulder point
			Call CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeTop)

			' Yoke seam level at center front. For example, Cf 15, FNeckDepth 3 and FYokeDepth 2
			' give 10.
			YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth
			' The yoke routine is called before the gather adjustments below change these points.
			Call ShoulderYokeFront(NeckPt, ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)
			CfPt.X = 0
			CfPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

			CfHem.X = 0
			CfHem.Y = FrontFinLength - udtSetting.CfExtension

			YokeCFPt.X = 0
			YokeCFPt.Y = YokeDepth

			Call GetLayer(iLayerNum, colLayerColor, 1)
			' The center-front edge of this piece starts at the yoke seam, not at the neck.
			Call DrawAlternateCenterFront(YokeCFPt, FrontFinLength, FExtension, 100, colUFront)

			' WaistFit 2 adds gather width by sliding the upper points in X by YokeGathers. The
			' side waist does not move, so the upper edge widens by that amount.
			Select Case udtStyle.WaistFit
				Case 2
					If udtSetting.YokeGathers <> 0 Then
						ShoulderPt.X = ShoulderPt.X - udtSetting.YokeGathers
						UArmMid.X = UArmMid.X - udtSetting.YokeGathers
						ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
						FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
					End If
				Case Else
					If udtSetting.YokeGathers <> 0 Then
						' Other fits pivot the upper points about the side waist instead. Each
						' point is recomputed at its own distance from FSideWaist with the same
						' angle from INCHtoRAD, so shoulder, armhole and armhole bottom swing
						' together while the waist stays put.
						dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
						LegLength = LINELENGTH(ShoulderPt, FSideWaist)
						LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)
						LegLength = LINELENGTH(UArmMid, FSideWaist)
						LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)
						LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
						LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
						' The notch is re-levelled to halfway between shoulder and armhole bottom
						' plus FChestLevel. For example, Y 14 and 7.875 with FChestLevel 0 give
						' 10.9375.
						ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
						LegLength = LINELENGTH(FArmDepth, FSideWaist)
						LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
					End If
			End Select

			' Style 2 curves the yoke seam through a control point 1/4 from center front at yoke
			' level. All other styles draw a straight seam.
			Select Case udtStyle.YokeStyle
				Case 2
					dpP1.X = -1 / 4
					dpP1.Y = YokeCFPt.Y
					Call AddArcBP(ShoulderPt, dpP1, YokeCFPt)
				Case Else
					Call AddLineBP(YokeCFPt, ShoulderPt)
			End Select

			' The armhole is drawn as two arcs that meet at ArmscyeTop, and their lengths are
			' stored in the globals.
			Call AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
			gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
			' The lower arc's middle point sits 1/4 in Y from the notch, directly under it.
			LArmMid.X = ArmscyeTop.X
			LArmMid.Y = ArmscyeTop.Y - 1 / 4
			Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
			gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
			gdFArmLength = gdFArmTop + gdFArmBot

			Call FilledRectangleMarking(ArmscyeTop)

			' Recomputed because the WaistFit 2 shift changes this distance, while the pivot keeps
			' it. For example, waist (-8,0) to armhole (-8,6) is 6, and a 0.5 shift makes it about
			' 6.02.
			gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)

			' TYPE OF SIDE SEAM
			Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

			' Determine and draw darts from waist to hip
			If udtStyle.NumFTorsoDarts > 0 Then
				Call SheathFrontWaistDarts()
			End If

			'TYPE OF SKIRT
			If giGarmentType <> 5 Then
				Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
			End If

			dpP0.X = -4
			dpP0.Y = Depth
			gsPieceName = "Front"
			Call modText.DrawStyleText(dpP0, 100) 'Saves the selected style

			' Seam allowances need SeamAll above zero as well.
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If

		Catch ex As System.Exception
			Dim sMessage As String
			' Error capture
			sMessage = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(sMessage, ex)
		End Try
	End Sub

	' Shoulder yoke sheath back, no darts
	Friend Sub SheathNoDartShoulderYokeBack()
		' SHOULDER YOKE SHEATH BACK NO DARTS
		Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		Call GetChest(FChest, BChest)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		' The back chest level is Cb/2, which is 5/8 greater than the front's.
		Depth = udtMeas.Cb / 2

		'Set the size of the armsyce
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth

		BNeckPt = gdpBNeckPt
		ShoulderPt = gdpBShldPt
		' The back shoulder is set to gdFShLth along the line from neck to shoulder. The armhole
		' bottom is placed gdFSideseamLength from the back side waist, so the back side seam
		' matches the last front's length.
		Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

		' Determine and draw the armsyce
		BArmDepth.X = -(gdBodyWidth - BChest)
		' X was just reset, so only the matched Y from Locate survives. For example, gdBodyWidth
		' 20 and BChest 9 give X = -11.
		Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeTop)

		' Yoke seam level at center back, from the back neck and yoke depths.
		YokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth
		Call GetExtensions(FExtension, BExtension)

		Call ShoulderYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

		CbPt.X = -gdBodyWidth
		CbPt.Y = YokeDepth

		CbHem.X = -gdBodyWidth
		CbHem.Y = BackFinLength - udtSetting.CbExtension

		YokeCbPt.X = -gdBodyWidth
		YokeCbPt.Y = YokeDepth

		' Draw center back
		Call GetLayer(iLayerNum, colLayerColor, 2)
		' The center-back edge starts at the yoke seam.
		Call DrawAlternateCenterBack(YokeCbPt, BackFinLength, BExtension, 104, colUBack)

		' The back widens by adding YokeGathers because its X grows away from center back. This
		' case also puts the armhole bottom's Y back to Depth.
		Select Case udtStyle.WaistFit
			Case 2
				ShoulderPt.X = ShoulderPt.X + udtSetting.YokeGathers
				UArmMid.X = UArmMid.X + udtSetting.YokeGathers
				ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
				BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
				BArmDepth.Y = Depth
			Case Else
				' The back pivots by -dAngle because it lies mirrored from the front around its
				' side seam in this shared frame.
				dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
				LegLength = LINELENGTH(ShoulderPt, BSideWaist)
				LinePt(BSideWaist, ShoulderPt, LegLength, -dAngle, ShoulderPt)
				LegLength = LINELENGTH(UArmMid, BSideWaist)
				LinePt(BSideWaist, UArmMid, LegLength, -dAngle, UArmMid)
				LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
				LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
				' Re-levelled exactly as on the front, using BChestLevel.
				ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
				LegLength = LINELENGTH(BArmDepth, BSideWaist)
				LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
		End Select

		' The curved style's control point sits 1/4 from center back, at X -(gdBodyWidth - 1/4).
		Select Case udtStyle.YokeStyle
			Case 2
				dpP1.X = -(gdBodyWidth - 1 / 4)
				dpP1.Y = YokeCbPt.Y
				Call AddArcBP(ShoulderPt, dpP1, YokeCbPt)
			Case Else
				Call AddLineBP(YokeCbPt, ShoulderPt)
		End Select

		'Draw back upper half
		Call AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
		gdBArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
		' dpP1 is reused as the lower arc's middle point, 1/4 in Y from the notch.
		dpP1.X = ArmscyeTop.X
		dpP1.Y = ArmscyeTop.Y - 1 / 4
		Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
		gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
		gdBArmLength = gdBArmTop + gdBArmBot

		' The back sideseam
		Call FilledCircleMarking(ArmscyeTop)
		' The back notch is a circle where the fronts use a rectangle. The side seam then runs
		' from the armhole bottom to the side waist.
		Call DrawSheathBackSideseam(BArmDepth, BSideWaist)

		If udtStyle.NumBTorsoDarts > 0 Then
			Call SheathBackWaistDarts()
		End If

		If giGarmentType <> 5 Then
			Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
		End If
		' The label goes 2 units in from center back, at chest level.
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = Depth
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)
		' Draw seams
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If
		' The back piece is moved apart by an offset from GetSeparatePiecesBackOffset, and the
		' applied X offset is kept in gdBackXOffset.
		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X
	End Sub


	''' <summary>
	''' Drafts the front piece below a yoke cut across the armhole. This piece keeps only the
	''' armhole part from the notch down, and the shoulder goes to the yoke.
	''' </summary>
	Friend Sub SheathNoDartArmscyeYokeFront()
		'   ARMSCYE YOKE SHEATH FRONT NO DARTS

		Dim CfPt As Point2d
		' These locals hide the module fields of the same names, so the module values are left as
		' the previous routine set them.
		Dim YokeCFPt As Point2d
		Dim CfHem As Point2d

		Try
			' Literal zeros fill the side fin length slots, and this routine never reads those
			' values.
			Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0)
			Call BustCupAdjustment(BustAdj)
			Call GetChest(FChest, BChest)
			Call GetHip(FHip, BHip)
			Call GetWaist(FWaist, BWaist)
			Call GetExtensions(FExtension, BExtension)
			Call CalcNeckline()
			Call CalcNeckShoulderPoints(BustAdj)
			Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			Depth = udtMeas.Cf / 3 * 2
			CbWaist = Depth + 1 - udtMeas.Cb / 2
			Depth = Depth - (CbWaist - 0.375)

			SideDartAngle = 0

			' Determine and draw the front armsyce
			dpP0.X = -FChest
			dpP0.Y = Depth
			dpP1.X = -FHip
			dpP1.Y = FrontFinLength
			Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth) 'Find the bottom of the armsyce
			FArmDepth.Y = FArmDepth.Y + 1 / 2
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

			Call CalcFrontShoulderPt(NeckPt, ShoulderPt) 'Calc neckpoint
			Call CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeTop)

			' Style 1 puts the yoke seam at the armhole notch's level. Other styles move it
			' FYokeDepth from there.
			Select Case udtStyle.YokeStyle
				Case 1
					YokeDepth = ArmscyeTop.Y
				Case Else
					YokeDepth = ArmscyeTop.Y - udtSetting.FYokeDepth
			End Select
			Call ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)

			CfPt.X = 0
			CfPt.Y = YokeDepth

			CfHem.X = 0
			CfHem.Y = FrontFinLength - udtSetting.CfExtension

			YokeCFPt.X = 0
			YokeCFPt.Y = YokeDepth

			Call GetLayer(iLayerNum, colLayerColor, 1)
			Call DrawAlternateCenterFront(CfPt, FrontFinLength, FExtension, 100, colUFront)

			' Only the notch and armhole bottom move here, because the shoulder lies on the yoke
			' piece.
			Select Case udtStyle.WaistFit
				Case 2
					ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
					FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
				Case Else
					'Adds dart gathers
					dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
					LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
					LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
					ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
					LegLength = LINELENGTH(FArmDepth, FSideWaist)
					LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
			End Select

			'From side seam
			Select Case udtStyle.YokeStyle
				' Style 1 pulls the notch back to YokeDepth after the pivot, so the seam stays
				' level from center front to armhole.
				Case 1
					ArmscyeTop.Y = YokeDepth
					Call AddLineBP(YokeCFPt, ArmscyeTop)
				Case 2
					dpP1.X = -1 / 4
					dpP1.Y = YokeCFPt.Y
					Call AddArcBP(ArmscyeTop, dpP1, YokeCFPt)
				Case Else
					Call AddLineBP(YokeCFPt, ArmscyeTop)
			End Select

			LArmMid.X = ArmscyeTop.X
			LArmMid.Y = ArmscyeTop.Y - 1 / 4
			Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
			gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
			gdFArmLength = gdFArmTop + gdFArmBot
			Call FilledRectangleMarking(ArmscyeTop)

			' Determine and draw the intersection of the side seam with the hip.
			Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

			'Check for FT dart selection
			If udtStyle.NumFTorsoDarts > 0 Then
				Call SheathFrontWaistDarts()
			End If

			If giGarmentType <> 5 Then
				Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
			End If

			dpP0.X = -4
			' The label sits 2 units in Y from the yoke seam.
			dpP0.Y = YokeCFPt.Y - 2
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100) 'Saves the selected style
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If

		Catch ex As System.Exception
			Dim sMessage As String
			' Error capture
			sMessage = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(sMessage, ex)
		End Try
	End Sub

	''' <summary>
	''' Drafts the back piece below an armhole yoke, mirroring the front's geometry around center
	''' back.
	''' </summary>
	Friend Sub SheathNoDartArmscyeYokeBack()
		'   ARMSCYE YOKE SHEATH BACK NO DARTS

		Dim CbPt As Point2d
		Dim CbHem As Point2d
		Dim YokeCbPt As Point2d

		Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0)
		Call GetChest(FChest, BChest)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		Depth = udtMeas.Cb / 2

		'Set the size of the armsyce
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth

		BNeckPt = gdpBNeckPt
		ShoulderPt = gdpBShldPt
		Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		' This gives the same shoulder and side-seam matching as the shoulder-yoke back.
		Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		' Determine and draw the armsyce
		BArmDepth.X = -(gdBodyWidth - BChest)
		Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeTop)

		' Same rule as the front, using BYokeDepth.
		Select Case udtStyle.YokeStyle
			Case 1
				YokeDepth = ArmscyeTop.Y
			Case Else
				YokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth
		End Select

		Call GetExtensions(FExtension, BExtension)
		Call ArmscyeYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

		CbPt.X = -gdBodyWidth
		CbPt.Y = YokeDepth

		CbHem.X = -gdBodyWidth
		CbHem.Y = BackFinLength - udtSetting.CbExtension

		YokeCbPt.X = -gdBodyWidth
		YokeCbPt.Y = YokeDepth
		' Draw center back
		Call GetLayer(iLayerNum, colLayerColor, 2)
		Call DrawAlternateCenterBack(YokeCbPt, BackFinLength, BExtension, 104, colUBack)

		Select Case udtStyle.WaistFit
			Case 2
				' Only the notch and armhole bottom shift, and the armhole bottom's Y is reset to
				' Depth.
				ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
				BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
				BArmDepth.Y = Depth
			Case Else
				'Adds dart gathers
				dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
				LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
				LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
				ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
				LegLength = LINELENGTH(BArmDepth, BSideWaist)
				LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
		End Select

		'From side seam
		Select Case udtStyle.YokeStyle
			' Style 1 re-levels the notch to the yoke seam. Style 2 curves through a point 1/4
			' from center back.
			Case 1
				ArmscyeTop.Y = YokeDepth
				Call AddLineBP(YokeCbPt, ArmscyeTop)
			Case 2
				dpP1.X = -(gdBodyWidth - 1 / 4)
				dpP1.Y = YokeCbPt.Y
				Call AddArcBP(ArmscyeTop, dpP1, YokeCbPt)
			Case Else
				Call AddLineBP(YokeCbPt, ArmscyeTop)
		End Select
		dpP1.X = ArmscyeTop.X
		dpP1.Y = ArmscyeTop.Y - 1 / 4
		Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)

		gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
		gdBArmLength = gdBArmTop + gdBArmBot

		Call FilledCircleMarking(ArmscyeTop)
		Call DrawSheathBackSideseam(BArmDepth, BSideWaist)

		'Check for BT dart selection
		If udtStyle.NumBTorsoDarts > 0 Then
			Call SheathBackWaistDarts()
		End If

		If giGarmentType <> 5 Then
			Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
		End If
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = Depth
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X

	End Sub

	''' <summary>
	''' Drafts the front piece below a chest yoke. The seam meets the side seam below the armhole,
	''' so the whole armhole goes to the yoke.
	''' </summary>
	Friend Sub SheathNoDartChestYokeFront()
		'   CHEST YOKE SHEATH FRONT NO DARTS
		Try
			Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
			Call BustCupAdjustment(BustAdj)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			Call GetExtensions(FExtension, BExtension)
			Call CalcNeckline()
			Call CalcNeckShoulderPoints(BustAdj)
			Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			Depth = udtMeas.Cf / 3 * 2
			CbWaist = Depth + 1 - udtMeas.Cb / 2
			Depth = Depth - (CbWaist - 0.375)

			' Determine and draw the front armsyce
			' Find the bottom of the armsyce
			dpP0.X = -FChest
			dpP0.Y = Depth
			dpP1.X = -FHip
			dpP1.Y = FrontFinLength
			Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
			FArmDepth.Y = FArmDepth.Y + 1 / 2
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

			Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
			Call CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeTop)
			' The yoke's side-seam point lies FYokeDepth along the side seam from the armhole
			' bottom toward the side waist.
			Call Locate(FArmDepth, FSideWaist, udtSetting.FYokeDepth, YokeSsPt)

			CfPt.X = 0
			CfPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

			CfHem.X = 0
			CfHem.Y = FrontFinLength - udtSetting.CfExtension

			YokeCFPt.X = 0
			' The seam starts level, taking center front's Y from the side-seam point.
			YokeCFPt.Y = YokeSsPt.Y

			Call ChestYokeFront(ShoulderPt, YokeSsPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj)
			' The gather shift is applied after ChestYokeFront has used the point, so only this
			' piece's end moves.
			YokeSsPt.X = YokeSsPt.X - udtSetting.YokeGathers

			Select Case udtStyle.YokeStyle
				Case 2, 3
					' Styles 2 and 3 move the center-front end by FYokeDepth, which angles the
					' seam. For example, a side point Y of 6 and FYokeDepth 2 give 4.
					YokeCFPt.Y = YokeSsPt.Y - udtSetting.FYokeDepth
			End Select

			Call GetLayer(iLayerNum, colLayerColor, 1)
			Call DrawAlternateCenterFront(YokeCFPt, FrontFinLength, FExtension, 100, colUFront)

			Select Case udtStyle.YokeStyle
				Case 2
					dpP1.X = -1 / 4
					dpP1.Y = YokeCFPt.Y
					Call AddArcBP(YokeSsPt, dpP1, YokeCFPt)
				Case Else
					Call AddLineBP(YokeCFPt, YokeSsPt)
			End Select

			' The side seam starts at the yoke point because the upper part is on the yoke.
			Call DrawSheathFrontSideseam(YokeSsPt, SideTop, SideBottom, FSideWaist)
			' The total is the yoke part plus this piece's part, measured with the shifted point.
			' For example, 2 + 4.5 gives 6.5.
			gdFSideseamLength = LINELENGTH(FArmDepth, YokeSsPt) + LINELENGTH(YokeSsPt, FSideWaist)

			If udtStyle.NumFTorsoDarts > 0 Then
				Call SheathFrontWaistDarts()
			End If


			If giGarmentType <> 5 Then
				Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
			End If

			dpP0.X = -4
			' The label sits 1 unit in Y from the center-front yoke point.
			dpP0.Y = YokeCFPt.Y - 1
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If

		Catch ex As System.Exception
			Dim sMessage As String
			' Error capture
			sMessage = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(sMessage, ex)
		End Try
	End Sub

	''' <summary>
	''' Drafts the back piece below a chest yoke, with its own side-seam yoke point.
	''' </summary>
	Friend Sub SheathNoDartChestYokeBack()
		'   CHEST YOKE SHEATH BACK NO DARTS
		Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		Depth = udtMeas.Cb / 2


		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth

		BNeckPt = gdpBNeckPt
		ShoulderPt = gdpBShldPt
		Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		BArmDepth.X = -(gdBodyWidth - BChest)
		Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeTop)

		Call GetExtensions(FExtension, BExtension)

		' The back yoke point lies BYokeDepth from the armhole bottom toward the back side waist.
		Call Locate(BArmDepth, BSideWaist, udtSetting.BYokeDepth, YokeSsPt)

		CbPt.X = -gdBodyWidth
		CbPt.Y = YokeDepth

		CbHem.X = -gdBodyWidth
		CbHem.Y = BackFinLength - udtSetting.CbExtension

		YokeCbPt.X = -gdBodyWidth
		YokeCbPt.Y = YokeSsPt.Y
		' Draw center back
		Call ChestYokeBack(BNeckPt, ShoulderPt, YokeSsPt, UArmMid, ArmscyeTop, BArmDepth)
		' The back gather shift is applied after ChestYokeBack and increases X.
		YokeSsPt.X = YokeSsPt.X + udtSetting.YokeGathers

		Select Case udtStyle.YokeStyle
			Case 2, 3
				' This step uses FYokeDepth, the same setting as the front.
				YokeCbPt.Y = YokeSsPt.Y - udtSetting.FYokeDepth
		End Select

		Call GetLayer(iLayerNum, colLayerColor, 2)
		Call DrawAlternateCenterBack(YokeCbPt, BackFinLength, BExtension, 104, colUBack)

		' Style 3 and the default draw a straight seam. Style 2 curves it through a point 1/4 from
		' center back.
		Select Case udtStyle.YokeStyle
			Case 3
				Call AddLineBP(YokeCbPt, YokeSsPt)
			Case 2
				dpP1.X = -(gdBodyWidth - 1 / 4)
				dpP1.Y = YokeCbPt.Y
				Call AddArcBP(YokeCbPt, dpP1, YokeSsPt)
			Case Else
				dpP0.X = -gdBodyWidth
				dpP0.Y = YokeSsPt.Y
				Call AddLineBP(YokeCbPt, YokeSsPt)
		End Select

		Call DrawSheathBackSideseam(YokeSsPt, BSideWaist)

		If udtStyle.NumBTorsoDarts > 0 Then
			Call SheathBackWaistDarts()
		End If

		If giGarmentType <> 5 Then
			Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
		End If
		dpP0.X = -(gdBodyWidth - 2)
		' The label sits 5 units in Y from the center-back yoke point.
		dpP0.Y = YokeCbPt.Y - 5
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X

	End Sub

	''' <summary>
	''' Drafts the front piece below a neckline yoke. The seam runs straight from the center-front
	''' neck to the armhole notch.
	''' </summary>
	Friend Sub SheathNoDartNeckYokeFront()
		Try
			Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
			Call BustCupAdjustment(BustAdj)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			Call GetExtensions(FExtension, BExtension)
			Call CalcNeckline()
			Call CalcNeckShoulderPoints(BustAdj)
			Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			Depth = udtMeas.Cf / 3 * 2
			CbWaist = Depth + 1 - udtMeas.Cb / 2
			Depth = Depth - (CbWaist - 0.375)

			' Determine and draw the front armsyce
			' Find the bottom of the armsyce
			dpP0.X = -FChest
			dpP0.Y = Depth
			dpP1.X = -FHip
			dpP1.Y = FrontFinLength
			Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
			FArmDepth.Y = FArmDepth.Y + 1 / 2
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
			Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
			Call CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeTop)

			CfPt.X = 0
			' The center-front neck point includes twice the bust adjustment. For example, Cf 15,
			' FNeckDepth 3 and BustAdj 0.25 give 12.5.
			CfPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

			CfHem.X = 0
			CfHem.Y = FrontFinLength - udtSetting.CfExtension

			YokeCFPt.X = 0
			YokeCFPt.Y = CfPt.Y

			' The yoke routine gets the neck level as its depth.
			Call NecklineYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, CfPt.Y)

			Call GetLayer(iLayerNum, colLayerColor, 1)
			Call DrawAlternateCenterFront(YokeCFPt, FrontFinLength, FExtension, 100, colUFront)
			Select Case udtStyle.WaistFit
				Case 2
					ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
					FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
				Case Else
					dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
					LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
					LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
					ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
					LegLength = LINELENGTH(FArmDepth, FSideWaist)
					LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
			End Select

			' There are no yoke style variants here, so the seam is always a straight line.
			Call AddLineBP(YokeCFPt, ArmscyeTop)
			LArmMid.X = ArmscyeTop.X
			LArmMid.Y = ArmscyeTop.Y - 1 / 4
			Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
			gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
			gdFArmLength = gdFArmTop + gdFArmBot
			Call FilledRectangleMarking(ArmscyeTop)

			Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

			If udtStyle.NumFTorsoDarts > 0 Then
				Call SheathFrontWaistDarts()
			End If

			If giGarmentType <> 5 Then
				Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
			End If
			dpP0.X = -4
			dpP0.Y = Depth
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If

		Catch ex As System.Exception
			Dim sMessage As String
			' Error capture
			sMessage = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(sMessage, ex)
		End Try
	End Sub

	''' <summary>
	''' Drafts the back piece below a neckline yoke. The seam runs straight from the center-back
	''' neck point to the armhole notch.
	''' </summary>
	Friend Sub SheathNoDartNeckYokeBack()
		'   NECKLINE YOKE SHEATH BACK NO DARTS
		Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		Depth = udtMeas.Cb / 2

		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth

		BNeckPt = gdpBNeckPt
		ShoulderPt = gdpBShldPt
		Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

		BArmDepth.X = -(gdBodyWidth - BChest)
		Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeTop)

		' YokeDepth is set here, but the seam below starts from CbPt instead.
		Select Case udtStyle.YokeStyle
			Case 1
				YokeDepth = ArmscyeTop.Y
			Case Else
				YokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth
		End Select

		CbPt.X = -gdBodyWidth
		' Center-back neck level. It is the start of both the yoke seam and the center-back edge.
		CbPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

		CbHem.X = -gdBodyWidth
		CbHem.Y = BackFinLength - udtSetting.CbExtension

		YokeCbPt.X = -gdBodyWidth
		YokeCbPt.Y = YokeDepth

		Call GetExtensions(FExtension, BExtension)

		Call NecklineYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, CbPt.Y)

		' Draw center back
		Call DrawAlternateCenterBack(CbPt, BackFinLength, BExtension, 104, colUBack)
		Call GetLayer(iLayerNum, colLayerColor, 2)

		Select Case udtStyle.WaistFit
			Case 2
				ArmscyeTop.X = ArmscyeTop.X + udtSetting.YokeGathers
				BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
				BArmDepth.Y = Depth
			Case Else
				' Unlike the other backs, the notch's Y is not re-levelled after this pivot.
				dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
				LegLength = LINELENGTH(ArmscyeTop, BSideWaist)
				LinePt(BSideWaist, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
				LegLength = LINELENGTH(BArmDepth, BSideWaist)
				LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
		End Select

		'From side seam
		Call AddLineBP(CbPt, ArmscyeTop)
		dpP1.X = ArmscyeTop.X
		dpP1.Y = ArmscyeTop.Y - 1 / 4
		Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)

		gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
		gdBArmLength = gdBArmTop + gdBArmBot

		Call FilledCircleMarking(ArmscyeTop)
		Call DrawSheathBackSideseam(BArmDepth, BSideWaist)

		'Check for BT dart selection
		If udtStyle.NumBTorsoDarts > 0 Then
			Call SheathBackWaistDarts()
		End If

		If giGarmentType <> 5 Then
			Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
		End If
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = Depth
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X

	End Sub

	''' <summary>
	''' Drafts a front whose yoke covers only the inner half of the shoulder. The yoke seam drops
	''' from the shoulder midpoint to the yoke level and then runs to center front.
	''' </summary>
	Friend Sub SheathTuxedoYoke()
		Dim ShoulderMidPt As Point2d

		Try
			Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
			Call BustCupAdjustment(BustAdj)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			Call GetExtensions(FExtension, BExtension)
			Call CalcNeckline()
			Call CalcNeckShoulderPoints(BustAdj)
			Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
			Depth = udtMeas.Cf / 3 * 2
			CbWaist = Depth + 1 - udtMeas.Cb / 2
			Depth = Depth - (CbWaist - 0.375)
			dpP0.X = -FChest
			dpP0.Y = Depth
			dpP1.X = -FHip
			dpP1.Y = FrontFinLength
			Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
			FArmDepth.Y = FArmDepth.Y + 1 / 2
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
			Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
			Call CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeTop)
			' Midpoint between the neck and shoulder points, where the yoke seam leaves the
			' shoulder.
			Call LocateMid(NeckPt, ShoulderPt, ShoulderMidPt)
			YokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth
			Call TuxedoYokeFront(NeckPt, ShoulderMidPt, BustAdj, YokeDepth)

			CfPt.X = 0
			CfPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
			CfHem.X = 0
			CfHem.Y = FrontFinLength - udtSetting.CfExtension
			YokeCFPt.X = 0
			YokeCFPt.Y = YokeDepth

			Call GetLayer(iLayerNum, colLayerColor, 1)
			Call DrawAlternateCenterFront(YokeCFPt, FrontFinLength, FExtension, 100, colUFront)
			Select Case udtStyle.WaistFit
				Case 2
					If udtSetting.YokeGathers <> 0 Then
						ShoulderPt.X = ShoulderPt.X - udtSetting.YokeGathers
						UArmMid.X = UArmMid.X - udtSetting.YokeGathers
						ArmscyeTop.X = ArmscyeTop.X - udtSetting.YokeGathers
						FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
					End If
				Case Else
					If udtSetting.YokeGathers <> 0 Then
						dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
						LegLength = LINELENGTH(ShoulderPt, FSideWaist)
						LinePt(FSideWaist, ShoulderPt, LegLength, dAngle, ShoulderPt)
						LegLength = LINELENGTH(UArmMid, FSideWaist)
						LinePt(FSideWaist, UArmMid, LegLength, dAngle, UArmMid)
						LegLength = LINELENGTH(ArmscyeTop, FSideWaist)
						LinePt(FSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)
						ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
						LegLength = LINELENGTH(FArmDepth, FSideWaist)
						LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
					End If
			End Select

			' This piece keeps only the outer half of the shoulder line.
			Call AddLineBP(ShoulderPt, ShoulderMidPt)
			' Style 2 arcs into center front. Style 3 runs one straight line from center front to
			' the midpoint. The default turns a corner 1 unit in X from the midpoint at yoke
			' level.
			Select Case udtStyle.YokeStyle
				Case 2
					dpP0.X = ShoulderMidPt.X + 1
					dpP0.Y = YokeDepth
					dpP1.X = 0
					dpP1.Y = YokeDepth
					' In style 2, the arc's end is found by measuring along the line toward the
					' midpoint. For example, a midpoint X of -4 puts dpP0 at X -3, which is 3 from
					' center front, and P0 lies 3 along the line from dpP0 toward the midpoint.
					LegLength = LINELENGTH(dpP0, dpP1)
					Call Locate(dpP0, ShoulderMidPt, LegLength, P0)
					Call AddLineBP(P0, ShoulderMidPt)
					dpP2.X = -1 / 4
					dpP2.Y = YokeDepth
					Call AddArcBP(dpP1, dpP2, P0)
				Case 3
					dpP0.X = 0
					dpP0.Y = YokeDepth
					Call AddLineBP(dpP0, ShoulderMidPt)
				Case Else
					dpP0.X = ShoulderMidPt.X + 1
					dpP0.Y = YokeDepth
					dpP1.X = 0
					dpP1.Y = YokeDepth
					Call AddLineBP(dpP0, ShoulderMidPt)
					Call AddLineBP(dpP0, dpP1)
			End Select

			Call AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
			gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
			LArmMid.X = ArmscyeTop.X
			LArmMid.Y = ArmscyeTop.Y - 1 / 4
			Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
			gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
			gdFArmLength = gdFArmTop + gdFArmBot
			Call FilledRectangleMarking(ArmscyeTop)
			Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

			If udtStyle.NumFTorsoDarts > 0 Then
				Call SheathFrontWaistDarts()
			End If

			If giGarmentType <> 5 Then
				Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
			End If

			' The label is placed 3 units in X from the armhole bottom, at chest level.
			dpP0.X = FArmDepth.X + 3
			dpP0.Y = Depth
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If

		Catch ex As System.Exception
			Dim sMessage As String
			' Error capture
			sMessage = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(sMessage, ex)
		End Try
	End Sub

End Module
