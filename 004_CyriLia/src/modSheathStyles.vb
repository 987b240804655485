''' <summary>
''' Drafts flat sheath-dress pattern pieces on the active CAD surface: fronts and backs for several
''' neckline and strap variants, plus a halter tie strip. Each routine first fills the module-level
''' fields from the Get* measurement helpers. It then derives arm-depth, shoulder and armhole points
''' and draws the bodice on a fixed layer (100 front, 104 back, 143 tie) before passing side-waist
''' and hip values to the skirt, casing, seam and label helpers. Back routines read
''' gdFSideseamLength (set by SheathFront) and gdFShLth (set by SheathFront and
''' SheathBallerinaFront), so the matching front has to be drafted first. Every back finishes with
''' SeparatePieces and stores the returned x in gdBackXOffset; the ballerina and one-shoulder pieces
''' also draw a mirrored second half with the body-side flag set to 1 and reset it to 0 at the end.
''' </summary>
Module modSheathStyles
	''' <summary>
	''' These fields are shared by every routine in the module and keep their values between calls,
	''' so a routine sees whatever the previous one left unless it assigns a field again before use.
	''' </summary>
	Private CfNeckPt As Point2d = New Point2d, CbNeckPt As Point2d = New Point2d
	Private bReturnVal As Boolean = False
	Private NewShoulder As Point2d = New Point2d
	Private SideTopLength As Double = 0, SideBottomLength As Double = 0
	Private FUDartPoint As Point2d = New Point2d, BArmDepth As Point2d = New Point2d, BNeckPt As Point2d = New Point2d
	Private FSideHip As Point2d = New Point2d, BSideHip As Point2d = New Point2d, BUDartPoint As Point2d = New Point2d
	Private DartPt As Point2d = New Point2d, FArmDepth As Point2d = New Point2d
	Private ArmscyeTop As Point2d = New Point2d, ArmscyeBottom As Point2d = New Point2d
	Private ShoulderLeft As Point2d = New Point2d, ShoulderRight As Point2d = New Point2d
	Private NeckPt As Point2d = New Point2d, ShoulderPt As Point2d = New Point2d
	Private LArmMid As Point2d = New Point2d, UarmMid As Point2d = New Point2d
	Private SideDartAngle As Double = 0
	Private SideDartCenter As Point2d = New Point2d, SideDartPt As Point2d = New Point2d
	Private WaistDartPt As Point2d = New Point2d, WaistDartCenter As Point2d = New Point2d
	Private SideTop As Point2d = New Point2d, SideBottom As Point2d = New Point2d
	Private BChest As Double = 0, BSideWaist As Point2d = New Point2d
	Private dpP0 As Point2d = New Point2d, dpP1 As Point2d = New Point2d, dpP2 As Point2d = New Point2d
	Private FChest As Double = 0, Depth As Double = 0, FWaist As Double = 0, FSideWaist As Point2d = New Point2d
	Private Int1 As Point2d = New Point2d, Int2 As Point2d = New Point2d, P0 As Point2d = New Point2d, P1 As Point2d = New Point2d
	Private FHip As Double = 0, BHip As Double = 0, BustAdj As Double = 0, BWaist As Double = 0, HemAllowance As Double = 0
	Private FExtension As Double = 0, BExtension As Double = 0, FLDartPoint As Point2d = New Point2d
	Private RNeckPt As Point2d = New Point2d, RShoulderPt As Point2d = New Point2d, LNeckPt As Point2d = New Point2d, LShoulderPt As Point2d = New Point2d
	Private RFArmDepth As Point2d = New Point2d, RFSideWaist As Point2d = New Point2d
	Private RBArmDepth As Point2d = New Point2d, RBSideWaist As Point2d = New Point2d
	Private LBArmDepth As Point2d = New Point2d, LBSideWaist As Point2d = New Point2d
	Private RArmscyeTop As Point2d = New Point2d, LArmscyeTop As Point2d = New Point2d
	Private RArmscyeBottom As Point2d = New Point2d, LArmscyeBottom As Point2d = New Point2d
	Private RUArmMid As Point2d = New Point2d, LUArmMid As Point2d = New Point2d
	Private RLArmMid As Point2d = New Point2d, LLArmMid As Point2d = New Point2d
	Private RFUDartPoint As Point2d = New Point2d
	''' <summary>
	''' GetDressWaistLength fills these on every call, together with HemAllowance, before any
	''' neckline, side-waist or center-line helper needs them.
	''' </summary>
	Private FrontFinLength As Double, BackFinLength As Double
	''' <summary>
	''' Drafts the full front bodice with its side bust dart, then the skirt. It stores gdFShLth and
	''' gdFSideseamLength, which the back routines later read.
	''' </summary>
	Friend Sub SheathFront()
		Try
			giFBodySide = 0
			' The layer and color are set before the first drawing call, so that every line added
			' directly here lands on the front piece, layer 100.
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
			BustCupAdjustment(BustAdj)
			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)
			GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
			GetFrontDartPoint(FUDartPoint, FLDartPoint)
			CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
			' SideDartAngle is the angle at the upper dart point between the two side-seam dart
			' legs; it is passed to DrawNecklineFront and CalcUpperFrontDarts.
			SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
			Depth = udtMeas.Cb / 2
			' Raises arm depth by twice the cup adjustment. For example, BustAdj 0.25 lifts
			' FArmDepth.y by 0.5.
			FArmDepth.y = FArmDepth.y + (BustAdj * 2)
			DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
			NeckPt.x = gdpFNeckPt.x
			NeckPt.y = gdpFNeckPt.y
			ShoulderPt.x = gdpFShldPt.x
			ShoulderPt.y = gdpFShldPt.y
			' A positive shoulder-length setting lifts the shoulder a quarter before Locate
			' repositions it from the neck point with the negated setting. gdFShLth then records
			' the resulting neck-to-shoulder distance.
			If udtSetting.ShoulderLength > 0 Then ShoulderPt.y = gdpFShldPt.y + 0.25
			Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			UarmMid.x = ShoulderPt.x + 0.125
			UarmMid.y = ShoulderPt.y - 0.75
			' ArmscyeTop sits 0.375 right of the shoulder (0.125 + 0.25) minus the chest-width
			' setting. For example, ShoulderPt.x -5 with FChestWidth 1 gives -5.625.
			ArmscyeTop.x = UarmMid.x + 0.25 - udtSetting.FChestWidth
			' Takes the height halfway between shoulder and arm depth, then shifts it by the
			' chest-level setting. For example, shoulder y 16, arm depth y 8 and FChestLevel 0.5
			' give 16 - 4 + 0.5 = 12.5.
			ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - FArmDepth.y) / 2) + udtSetting.FChestLevel
			LArmMid.x = ArmscyeTop.x
			LArmMid.y = ArmscyeTop.y - 0.25
			' Only dart styles 8, 10, 11 and 12 open shoulder and armhole dart points. Every other
			' style collapses ArmscyeBottom onto ArmscyeTop, so the armhole is drawn without a
			' gap.
			Select Case udtStyle.FDarts
				Case 8, 10, 11, 12
					CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
				Case Else
					ArmscyeBottom.x = ArmscyeTop.x
					ArmscyeBottom.y = ArmscyeTop.y
			End Select
			DrawBustPt(BustAdj)

			' For garment type 1, markings run from center front (x = 0) to the side at arm depth,
			' and from the origin to the side waist.
			If giGarmentType = 1 Then
				dpP0.x = 0
				dpP0.y = FArmDepth.y

				DrawMarkings(dpP0, FArmDepth)
				dpP0.x = 0
				dpP0.y = 0
				DrawMarkings(dpP0, FSideWaist)
			End If

			'==========================draw view===============================
			DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
			DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
			DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth)
			' Styles 4 and 7 leave a side-dart opening, so the side seam is drawn in two segments.
			' Its length is their sum and excludes the dart gap between SideTop and SideBottom.
			Select Case udtStyle.FDarts
				Case 4, 7
					AddLineBP(FArmDepth, SideTop)
					' With WaistFit 3 the lower side segment drops vertically, because the waist
					' point takes the dart leg's x.
					If udtStyle.WaistFit = 3 Then FSideWaist.x = SideBottom.x
					AddLineBP(SideBottom, FSideWaist)
					SideTopLength = LINELENGTH(FArmDepth, SideTop)
					SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
					gdFSideseamLength = SideTopLength + SideBottomLength
				Case Else
					' The seam length is taken before WaistFit 3 moves FSideWaist, so it still
					' measures arm depth to the original side waist.
					gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
					' WaistFit 3 collapses the side waist onto arm depth, so the skirt helper
					' starts straight from the underarm. In this branch no side line is drawn for
					' WaistFit 3.
					If udtStyle.WaistFit = 3 Then
						FSideWaist.x = FArmDepth.x
						FSideWaist.y = FArmDepth.y
					End If

					Select Case udtStyle.HemlineSweep
						Case 2
							If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
								AddLineBP(FArmDepth, FSideWaist)
							End If

						Case Else
							If Not udtStyle.WaistFit = 3 Then
								AddLineBP(FArmDepth, FSideWaist)
							End If

					End Select
			End Select

			If udtStyle.Casing Then
				DrawFrontWaistCasing(FChest)
			End If

			' The skirt is omitted only when the upper style text equals "Bodysuit".
			If Not udtStyleText.UStyle = "Bodysuit" Then
				DrawSheathFrontSkirt(FSideWaist, FHip)
			End If

			' Seams are added once the outline is complete, using the same layer and color the
			' outline was drawn with.
			If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
			dpP0.x = -3
			dpP0.y = FArmDepth.y
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
		Catch ex As Exception
			' Reflection supplies the method name, so GeneralError reports which pattern routine
			' failed.
			Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sMod, ex)
		End Try
	End Sub
	''' <summary>
	''' Drafts the standard back and fits its side seam to the front length taken from
	''' gdFSideseamLength.
	''' </summary>
	Friend Sub SheathBack()
		' This local hides the module-level BNeckPt of the same name, so the shared field is left
		' unchanged.
		Dim BNeckPt As New Point2d

		giBBodySide = 0
		GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		GetBackDartPoint(BUDartPoint, dpP0)
		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		Depth = udtMeas.Cb / 2
		' Back pieces are laid out left of the origin, with center back at -gdBodyWidth. For
		' example, gdBodyWidth 20 and BChest 9 give x = -11, which is 9 right of center back.
		BArmDepth.x = -(gdBodyWidth - BChest)
		BArmDepth.y = Depth
		' Locate receives the front side-seam length, so the back's arm-depth point depends on
		' SheathFront having run first.
		Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		BNeckPt.x = gdpBNeckPt.x
		BNeckPt.y = gdpBNeckPt.y
		ShoulderPt.x = gdpBShldPt.x
		ShoulderPt.y = gdpBShldPt.y
		If giGarmentType = 1 Then
			dpP0.x = -gdBodyWidth
			dpP0.y = BArmDepth.y

			DrawMarkings(dpP0, BArmDepth)
			dpP0.x = -gdBodyWidth
			dpP0.y = BSideWaist.y
			DrawMarkings(dpP0, BSideWaist)
		End If

		'==========================draw view===============================
		Select Case udtStyle.BNeckline
			Case 7
				DrawRacingBackArmhole(BNeckPt, ShoulderPt, BArmDepth)
			Case Else
				DrawBackShoulderLine(BNeckPt, ShoulderPt)
				DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth)
		End Select
		DrawBackSideWaist(BSideWaist, BArmDepth, BackFinLength)
		DrawSheathBackSkirt(BSideWaist, BHip)
		If udtStyle.Casing Then DrawBackWaistCasing(BChest)
		If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
		dpP0.x = -(gdBodyWidth - 3)
		dpP0.y = BArmDepth.y
		gsPieceName = "Back"
		DrawText(dpP0, 104)
		' GetSeparatePiecesBackOffset writes an offset into dpP0, SeparatePieces moves layer 104
		' by it, and its x is kept in gdBackXOffset for later pieces.
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)

		gdBackXOffset = dpP0.x
	End Sub
	''' <summary>
	''' Builds the back like SheathBack, but draws its own two-arc armhole in place of
	''' DrawBackArmhole.
	''' </summary>
	Friend Sub SheathTankBack()
		Dim BNeckPt As New Point2d

		giBBodySide = 0
		GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		Depth = udtMeas.Cb / 2
		BArmDepth.x = -(gdBodyWidth - BChest)
		BArmDepth.y = Depth
		Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		BNeckPt.x = gdpBNeckPt.x
		BNeckPt.y = gdpBNeckPt.y
		ShoulderPt.x = gdpBShldPt.x
		ShoulderPt.y = gdpBShldPt.y

		DrawBackShoulderLine(BNeckPt, ShoulderPt)
		' These offsets mirror the front's with the signs reversed, because the back piece extends
		' rightward from center back.
		UarmMid.x = ShoulderPt.x - 0.125
		UarmMid.y = ShoulderPt.y - 0.75
		ArmscyeTop.x = UarmMid.x - 0.25 + udtSetting.BChestWidth
		ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - BArmDepth.y) / 2) + udtSetting.BChestLevel
		dpP0.x = ShoulderPt.x
		dpP0.y = BArmDepth.y
		LocateMid(ShoulderPt, dpP0, P0)
		dpP0.x = -gdBodyWidth
		dpP0.y = BArmDepth.y
		LocateMid(dpP0, BArmDepth, P1)
		P0.x = P1.x
		dpP0.x = ShoulderPt.x - 0.5
		dpP0.y = ShoulderPt.y - 0.5
		' The upper arc runs from the shoulder to P0, with its middle argument half a unit left of
		' and below the shoulder.
		AddArcBP(ShoulderPt, dpP0, P0)
		gdBArmTop = LENGTHOFARC(ShoulderPt, dpP0, P0)
		dpP0.x = BArmDepth.x - 0.25
		dpP0.y = BArmDepth.y
		AddArcBP(P0, dpP0, BArmDepth)
		' The lower arc ends at BArmDepth, with its middle argument a quarter left of it. The two
		' arc lengths are summed into gdBArmLength.
		gdBArmBot = LENGTHOFARC(P0, dpP0, BArmDepth)
		gdBArmLength = gdBArmTop + gdBArmBot
		DrawBackSideWaist(BSideWaist, BArmDepth, BackFinLength)
		DrawSheathBackSkirt(BSideWaist, BHip)
		If udtStyle.Casing Then DrawBackWaistCasing(BChest)
		If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
		dpP0.x = -(gdBodyWidth - 1)
		dpP0.y = BArmDepth.y
		gsPieceName = "Back"
		DrawText(dpP0, 104)
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)

		gdBackXOffset = dpP0.x
	End Sub
	''' <summary>
	''' Drafts a strapless front whose top edge runs straight across from center front to the side
	''' at arm depth.
	''' </summary>
	Friend Sub SheathBandeauFront()
		Try
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			giFBodySide = 0
			GetExtensions(FExtension, BExtension)
			GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
			BustCupAdjustment(BustAdj)
			GetFrontDartPoint(FUDartPoint, dpP0)
			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)
			GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
			' The side sits half a unit in from the chest width and half a unit above the
			' bust-adjusted arm depth. For example, FChest 10 gives x = -9.5.
			FArmDepth.x = -(FChest - 0.5)
			FArmDepth.y = (udtMeas.Cb / 2) + (BustAdj * 2) + 0.5
			CfNeckPt.x = 0
			' Collar styles 12, 22 and 38 put center front at arm-depth height. Every other style
			' starts one unit higher.
			Select Case udtStyle.CollarStyle
				Case 12, 22, 38
					CfNeckPt.y = FArmDepth.y
				Case Else
					CfNeckPt.y = FArmDepth.y + 1
			End Select
			DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
			' For the raised styles, the top edge is drawn one unit above arm depth and then
			' dropped vertically to FArmDepth. A marking shows the arm-depth level across the
			' piece.
			Select Case udtStyle.CollarStyle
				Case 12, 22, 38
					dpP0.x = 0
					dpP0.y = FArmDepth.y
					AddLineBP(dpP0, FArmDepth)
				Case Else
					dpP0.x = 0
					dpP0.y = FArmDepth.y + 1
					dpP1.x = FArmDepth.x
					dpP1.y = FArmDepth.y + 1
					AddLineBP(dpP0, dpP1)
					dpP0.x = FArmDepth.x
					dpP0.y = FArmDepth.y + 1
					AddLineBP(dpP0, FArmDepth)
					dpP0.x = 0
					dpP0.y = FArmDepth.y
					DrawMarkings(dpP0, FArmDepth)
			End Select
			' dpP0 is (0, FArmDepth.y) in both branches, so the neck length is the horizontal
			' width. For example, FChest 10 gives 9.5.
			gdFNeckLength = LINELENGTH(dpP0, FArmDepth)
			'==========================draw view===============================
			DrawFrontSideWaist(FSideWaist, FArmDepth, FrontFinLength)
			DrawSheathFrontSkirt(FSideWaist, FHip)
			If udtStyle.Casing Then DrawFrontWaistCasing(FChest)
			If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
			dpP0.x = FArmDepth.x + 4
			dpP0.y = FArmDepth.y - 2
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
		Catch ex As Exception
			Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sMod, ex)
		End Try
	End Sub
	''' <summary>
	''' Drafts the strapless back to match the bandeau front, with the same step for raised collar
	''' styles.
	''' </summary>
	Friend Sub SheathBandeauBack()
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		giBBodySide = 0
		GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		GetBackDartPoint(BUDartPoint, dpP0)
		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		Depth = udtMeas.Cb / 2
		' The back side is likewise brought in half a unit from the back chest width before Locate
		' fits it to the front seam length.
		BArmDepth.x = -(gdBodyWidth - (BChest - 0.5))
		BArmDepth.y = Depth
		Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		CbNeckPt.x = -gdBodyWidth
		Select Case udtStyle.CollarStyle
			Case 12, 22, 38
				CbNeckPt.y = BArmDepth.y
			Case Else
				CbNeckPt.y = BArmDepth.y + 1
		End Select
		' The extension argument is 0 here, whereas the halter back passes BExtension.
		DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, 0, 104, colUBack)
		Select Case udtStyle.CollarStyle
			Case 12, 22, 38
				dpP0.x = -gdBodyWidth
				dpP0.y = BArmDepth.y
				AddLineBP(dpP0, BArmDepth)
			Case Else
				dpP0.x = -gdBodyWidth
				dpP0.y = BArmDepth.y + 1
				dpP1.x = BArmDepth.x
				dpP1.y = BArmDepth.y + 1
				AddLineBP(dpP0, dpP1)
				dpP1.x = BArmDepth.x
				dpP1.y = BArmDepth.y + 1
				' The vertical step is drawn from BArmDepth up to the raised top edge, the reverse
				' of the front's direction.
				AddLineBP(BArmDepth, dpP1)
				dpP0.x = -gdBodyWidth
				dpP0.y = BArmDepth.y
				DrawMarkings(dpP0, BArmDepth)
		End Select
		' dpP0 ends at center back, at arm-depth height, in both branches, so this measures from
		' there to the relocated BArmDepth.
		gdBNeckLength = LINELENGTH(dpP0, BArmDepth)
		DrawBackSideWaist(BSideWaist, BArmDepth, BackFinLength)
		DrawSheathBackSkirt(BSideWaist, BHip)
		If udtStyle.Casing Then DrawBackWaistCasing(BChest)
		If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
		dpP0.x = -(gdBodyWidth - 3)
		dpP0.y = BArmDepth.y - 2
		gsPieceName = "Back"
		DrawText(dpP0, 104)
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)

		gdBackXOffset = dpP0.x
	End Sub
	''' <summary>
	''' Drafts a wrap-style front: the left half has a shoulder and an armhole, and the mirrored
	''' right half has a diagonal neckline. It then drafts the matching back itself.
	''' </summary>
	Friend Sub SheathBallerinaFront()
		Try
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			giFBodySide = 0
			GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
			BustCupAdjustment(BustAdj)
			GetFrontDartPoint(FUDartPoint, dpP0)
			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)
			GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
			Depth = udtMeas.Cb / 2
			FArmDepth.x = -FChest
			' Unlike SheathFront, arm depth here is lowered by the Armdrop setting before the
			' bust-cup lift is added.
			FArmDepth.y = Depth - udtSetting.Armdrop + (BustAdj * 2)

			CalcNeckline()
			CalcNeckShoulderPoints(BustAdj)
			NeckPt.x = gdpFNeckPt.x
			NeckPt.y = gdpFNeckPt.y

			ShoulderPt.x = gdpFShldPt.x
			ShoulderPt.y = gdpFShldPt.y

			If udtSetting.ShoulderLength > 0 Then ShoulderPt.y = gdpFShldPt.y + 0.25
			Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			UarmMid.x = ShoulderPt.x + 0.125
			UarmMid.y = ShoulderPt.y - 0.75
			ArmscyeTop.x = UarmMid.x + 0.25 - udtSetting.FChestWidth
			ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - FArmDepth.y) / 2) + udtSetting.FChestLevel
			' No armhole darts are used, so the bottom point coincides with the top.
			ArmscyeBottom.x = ArmscyeTop.x
			ArmscyeBottom.y = ArmscyeTop.y
			'==========================draw view===============================
			DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
			DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
			DrawFrontSideWaist(FSideWaist, FArmDepth, FrontFinLength)
			DrawSheathFrontSkirt(FSideWaist, FHip)
			If udtStyle.Casing Then DrawFrontWaistCasing(FChest)
			dpP0.x = -3
			dpP0.y = FArmDepth.y
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			' Body side 1 marks the following lines as the right half. The half is mirrored across
			' center front by negating x.
			giFBodySide = 1
			RFArmDepth.x = -FArmDepth.x
			RFArmDepth.y = FArmDepth.y
			RFSideWaist.x = -FSideWaist.x
			RFSideWaist.y = FSideWaist.y
			' WaistFit 3 sets the right arm-depth height directly to a third of the front
			' side-seam length. Other fits call Locate with that third along the seam from the
			' side waist.
			Select Case udtStyle.WaistFit
				Case 3
					RFArmDepth.y = gdFSideseamLength / 3
				Case Else
					Locate(RFSideWaist, RFArmDepth, gdFSideseamLength / 3, RFArmDepth)
			End Select
			dpP0.x = RFArmDepth.x - 0.25
			dpP0.y = RFArmDepth.y + 0.05
			' The neckline arc runs from the left neck point to the right arm-depth point, with
			' its middle argument a quarter inward and 0.05 above. Its length becomes
			' gdFNeckLength.
			AddArcBP(NeckPt, dpP0, RFArmDepth)
			gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, RFArmDepth)

			DrawFrontSideWaist(RFSideWaist, RFArmDepth, FrontFinLength)
			DrawSheathFrontSkirt(RFSideWaist, FHip)
			If udtStyle.Casing Then DrawFrontWaistCasing(FChest)
			If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
			SheathBallerinaBack()
			giFBodySide = 0

		Catch ex As Exception
			Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sMod, ex)
		End Try
	End Sub
	''' <summary>
	''' Drafts the wrap back: the right half has a shoulder matched to the front shoulder length,
	''' and the left half crosses diagonally from the neck.
	''' </summary>
	Friend Sub SheathBallerinaBack()
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		giBBodySide = 0
		GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		GetBackDartPoint(BUDartPoint, dpP0)
		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		Depth = udtMeas.Cb / 2
		BArmDepth.x = -(gdBodyWidth - BChest)
		BArmDepth.y = Depth
		Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

		ShoulderPt.x = gdpBShldPt.x
		ShoulderPt.y = gdpBShldPt.y

		' Locate positions the back shoulder from the back neck point using the front shoulder
		' length. The neck point is then lowered by a quarter.
		Locate(gdpBNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		' This changes the shared gdpBNeckPt itself, so later readers of it get the lowered point.
		gdpBNeckPt.y = gdpBNeckPt.y - 0.25
		AddLineBP(gdpBNeckPt, ShoulderPt)
		UarmMid.x = ShoulderPt.x - 0.125
		UarmMid.y = ShoulderPt.y - 0.75
		ArmscyeTop.x = UarmMid.x - 0.25 + udtSetting.BChestWidth
		ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - BArmDepth.y) / 2) + udtSetting.BChestLevel
		DrawBackArmhole(gdpBNeckPt, ShoulderPt, BArmDepth)
		If udtStyle.WaistFit = 3 Then BSideWaist.x = BArmDepth.x
		AddLineBP(BArmDepth, BSideWaist)
		DrawSheathBackSkirt(BSideWaist, BHip)
		If udtStyle.Casing Then DrawBackWaistCasing(BChest)
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		giBBodySide = 1
		' Mirrors the right arm depth across center back. For example, gdBodyWidth 20 and BChest 9
		' place the right side at -11 and the left side at -29.
		LBArmDepth.x = -(gdBodyWidth + BChest)
		LBArmDepth.y = BArmDepth.y
		If udtStyle.WaistFit = 3 Then
			LBSideWaist.x = LBArmDepth.x
		Else
			' WaistFit 1 places the left waist by the back waist; WaistFit 2 uses the back hip
			' less 1.5.
			Select Case udtStyle.WaistFit
				Case 1
					LBSideWaist.x = -(gdBodyWidth + BWaist)
				Case 2
					LBSideWaist.x = -(gdBodyWidth + (BHip - 1.5))
			End Select
		End If
		LBSideWaist.y = BSideWaist.y
		' Same one-third rule as the front's right half, so both crossing edges reach the side at
		' comparable heights.
		Select Case udtStyle.WaistFit
			Case 3
				LBArmDepth.y = gdFSideseamLength / 3
			Case Else
				Locate(LBSideWaist, LBArmDepth, gdFSideseamLength / 3, LBArmDepth)
		End Select
		dpP0.x = LBArmDepth.x + 0.25
		dpP0.y = LBArmDepth.y + 0.05
		' The arc runs from the lowered back neck point to the left arm depth, with its middle
		' argument a quarter inward. Its length becomes gdBNeckLength.
		AddArcBP(gdpBNeckPt, dpP0, LBArmDepth)
		gdBNeckLength = LENGTHOFARC(gdpBNeckPt, dpP0, LBArmDepth)

		AddLineBP(LBArmDepth, LBSideWaist)
		DrawSheathBackSkirt(LBSideWaist, BHip)
		If udtStyle.Casing Then DrawBackWaistCasing(BChest)
		dpP0.x = -(gdBodyWidth - 3)
		dpP0.y = BArmDepth.y
		gsPieceName = "Back"
		DrawText(dpP0, 104)
		If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)

		gdBackXOffset = dpP0.x
		giBBodySide = 0
	End Sub
	''' <summary>
	''' Drafts a strapless front whose top runs across from a strap-width point beside the armhole
	''' top.
	''' </summary>
	Friend Sub SheathOffShoulderFront()
		Try
			giFBodySide = 0
			GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
			BustCupAdjustment(BustAdj)
			GetFrontDartPoint(FUDartPoint, dpP0)
			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)
			GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
			Depth = udtMeas.Cb / 2
			FArmDepth.x = -FChest
			FArmDepth.y = Depth - udtSetting.Armdrop + (BustAdj * 2)
			CalcNeckline()
			CalcNeckShoulderPoints(BustAdj)
			' Takes the 0.375 offset directly from the global shoulder point. The y adds another
			' twice-BustAdj on top of the lift already in FArmDepth.
			ArmscyeTop.x = gdpFShldPt.x + 0.375 - udtSetting.FChestWidth
			ArmscyeTop.y = gdpFShldPt.y - ((gdpFShldPt.y - FArmDepth.y) / 2) + udtSetting.FChestLevel + (BustAdj * 2)
			dpP0.x = ArmscyeTop.x + udtSetting.StrapWidth
			dpP0.y = ArmscyeTop.y
			' dpP0, one strap width right of the armhole top, is passed to the neckline helper as
			' the end of the top edge.
			OffShoulderFrontNeckline(BustAdj, dpP0, FrontFinLength, 100, colUFront)
			' The layer and color are restored after the neckline helper, which received layer 100
			' and the front color as parameters.
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			dpP0.x = ArmscyeTop.x + udtSetting.StrapWidth
			dpP0.y = ArmscyeTop.y
			' A short line closes the gap between the neckline end and the armhole top before the
			' lower armhole is drawn.
			AddLineBP(dpP0, ArmscyeTop)
			DrawLowerFrontArmhole(ArmscyeTop, FArmDepth)
			DrawFrontSideWaist(FSideWaist, FArmDepth, FrontFinLength)
			DrawSheathFrontSkirt(FSideWaist, FHip)
			If udtStyle.Casing Then DrawFrontWaistCasing(FChest)
			If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
			dpP0.x = -4
			dpP0.y = 6
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
		Catch ex As Exception
			Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sMod, ex)
		End Try
	End Sub

	''' <summary>
	''' Drafts a front with one shoulder on the left half and a diagonal arc across the right half.
	''' </summary>
	Friend Sub SheathOneShoulderFront()
		Try
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			giFBodySide = 0
			GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
			BustCupAdjustment(BustAdj)
			GetFrontDartPoint(FUDartPoint, dpP0)
			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)
			GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
			Depth = udtMeas.Cb / 2
			FArmDepth.x = -FChest
			FArmDepth.y = Depth - udtSetting.Armdrop + (BustAdj * 2)
			CalcNeckline()
			CalcNeckShoulderPoints(BustAdj)
			NeckPt.x = gdpFNeckPt.x
			NeckPt.y = gdpFNeckPt.y

			ShoulderPt.x = gdpFShldPt.x
			ShoulderPt.y = gdpFShldPt.y

			UarmMid.x = ShoulderPt.x + 0.125
			UarmMid.y = ShoulderPt.y - 0.75
			ArmscyeTop.x = UarmMid.x + 0.25 - udtSetting.FChestWidth
			ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - FArmDepth.y) / 2) + udtSetting.FChestLevel
			LArmMid.x = ArmscyeTop.x
			LArmMid.y = ArmscyeTop.y - 0.25
			DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
			DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
			DrawFrontSideWaist(FSideWaist, FArmDepth, FrontFinLength)
			DrawSheathFrontSkirt(FSideWaist, FHip)
			If udtStyle.Casing Then DrawFrontWaistCasing(FChest)
			dpP0.x = -3
			dpP0.y = FArmDepth.y
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			giFBodySide = 1
			RFArmDepth.x = -FArmDepth.x
			RFArmDepth.y = FArmDepth.y
			RFSideWaist.x = -FSideWaist.x
			RFSideWaist.y = FSideWaist.y
			' The right-half arc mirrors the ballerina front. The entity handle read right after
			' it is flagged with SetDoNotCopyXData.
			dpP0.x = RFArmDepth.x - 0.25
			dpP0.y = RFArmDepth.y + 0.05
			AddArcBP(NeckPt, dpP0, RFArmDepth)
			bReturnVal = gActiveCAD.Last(glEHandle0)
			SetDoNotCopyXData(glEHandle0)
			gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, RFArmDepth)

			DrawFrontSideWaist(RFSideWaist, RFArmDepth, FrontFinLength)
			DrawSheathFrontSkirt(RFSideWaist, FHip)
			If udtStyle.Casing Then DrawFrontWaistCasing(FChest)
			If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
			giFBodySide = 0
		Catch ex As Exception
			Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sMod, ex)
		End Try
	End Sub
	''' <summary>
	''' Drafts the one-shoulder back, with the neck point placed from the back shoulder by the front
	''' shoulder length and a mirrored left half.
	''' </summary>
	Friend Sub SheathOneShoulderBack()
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		giBBodySide = 0
		GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		Depth = udtMeas.Cb / 2
		BArmDepth.x = -(gdBodyWidth - BChest)
		BArmDepth.y = Depth
		Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		' Here Locate moves the neck point rather than the shoulder, measuring gdFShLth from the
		' back shoulder. The neck is then lowered by a quarter.
		Locate(gdpBShldPt, gdpBNeckPt, gdFShLth, gdpBNeckPt)
		gdpBNeckPt.y = gdpBNeckPt.y - 0.25
		AddLineBP(gdpBNeckPt, gdpBShldPt)
		ShoulderPt.x = gdpBShldPt.x
		ShoulderPt.y = gdpBShldPt.y

		DrawBackArmhole(gdpBNeckPt, ShoulderPt, BArmDepth)
		DrawBackSideWaist(BSideWaist, BArmDepth, BackFinLength)
		DrawSheathBackSkirt(BSideWaist, BHip)
		If udtStyle.Casing Then DrawBackWaistCasing(BChest)
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		giBBodySide = 1
		LBArmDepth.x = -(gdBodyWidth + BChest)
		LBArmDepth.y = BArmDepth.y
		dpP0.x = LBArmDepth.x + 0.25
		dpP0.y = LBArmDepth.y + 0.05
		' This arc's handle is flagged with SetDoNotCopyXData, as the arc on the front's right
		' half is.
		AddArcBP(gdpBNeckPt, dpP0, LBArmDepth)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)
		gdBNeckLength = LENGTHOFARC(gdpBNeckPt, dpP0, LBArmDepth)
		' As in the ballerina back, WaistFit 3 puts LBSideWaist.x directly below LBArmDepth.
		Select Case udtStyle.WaistFit
			Case 3
				LBSideWaist.x = LBArmDepth.x
			Case 1
				LBSideWaist.x = -(gdBodyWidth + BWaist)
			Case 2
				LBSideWaist.x = -(gdBodyWidth + (BHip - 1.5))
		End Select
		LBSideWaist.y = BSideWaist.y
		DrawBackSideWaist(LBSideWaist, LBArmDepth, BackFinLength)
		DrawSheathBackSkirt(LBSideWaist, BHip)
		If udtStyle.Casing Then DrawBackWaistCasing(BChest)
		dpP0.x = -(gdBodyWidth - 3)
		dpP0.y = BArmDepth.y
		gsPieceName = "Back"
		DrawText(dpP0, 104)
		If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.x
		giBBodySide = 0
	End Sub

	''' <summary>
	''' Drafts a halter front: a short neck strap and a curved armhole rising from a lowered
	''' underarm.
	''' </summary>
	Friend Sub HalterSheathFront()
		Try
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
			BustCupAdjustment(BustAdj)
			GetFrontDartPoint(FUDartPoint, dpP0)
			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)
			GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
			Depth = udtMeas.Cb / 2
			FArmDepth.x = -FChest
			FArmDepth.y = Depth + (BustAdj * 2)
			' A side dart angle of 0 is passed to the neckline helper.
			DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
			NeckPt.x = gdpFNeckPt.x
			NeckPt.y = gdpFNeckPt.y

			ShoulderPt.x = gdpFShldPt.x
			ShoulderPt.y = gdpFShldPt.y

			UarmMid.x = ShoulderPt.x + 0.125
			UarmMid.y = ShoulderPt.y - 0.75
			ArmscyeTop.x = UarmMid.x + 0.25 - udtSetting.FChestWidth
			ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - FArmDepth.y) / 2) + udtSetting.FChestLevel
			LArmMid.x = ArmscyeTop.x
			LArmMid.y = ArmscyeTop.y - 0.25
			' ShoulderPt is replaced by a point 1.5 from the neck along the neck-shoulder line,
			' after UarmMid and ArmscyeTop were derived from the original shoulder.
			Locate(gdpFNeckPt, gdpFShldPt, 1.5, ShoulderPt)
			AddLineBP(gdpFNeckPt, ShoulderPt)
			' Locate moves the underarm half a unit using FSideWaist, and the point then shifts
			' half a unit right before the armhole arc starts there.
			Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
			FArmDepth.x = FArmDepth.x + 0.5
			dpP1.x = FArmDepth.x + 0.25
			dpP1.y = FArmDepth.y + 0.1
			' The arc's length, from underarm to strap end, is kept in gdFArmLength.
			AddArcBP(FArmDepth, dpP1, ShoulderPt)
			gdFArmLength = LENGTHOFARC(FArmDepth, dpP1, ShoulderPt)

			'==========================draw view===============================
			DrawFrontSideWaist(FSideWaist, FArmDepth, FrontFinLength)
			DrawSheathFrontSkirt(FSideWaist, FHip)
			If udtStyle.Casing Then DrawFrontWaistCasing(FChest)
			If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
			dpP0.x = ShoulderPt.x + 2
			dpP0.y = FArmDepth.y
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
		Catch ex As Exception
			Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sMod, ex)
		End Try
	End Sub
	''' <summary>
	''' Drafts a halter back whose top runs from a lowered center back to the side, with the
	''' center-back extension applied.
	''' </summary>
	Friend Sub HalterSheathBack()
		Dim FrontExtension As Double = 0

		GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		GetExtensions(FrontExtension, BExtension)
		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		Depth = udtMeas.Cb / 2

		' The side starts half a unit in from the back chest width and one unit above half the Cb
		' measurement. Locate then fits it to the front seam length.
		dpP0.x = -(gdBodyWidth - (BChest - 0.5))
		dpP0.y = Depth + 1

		Locate(BSideWaist, dpP0, gdFSideseamLength, BArmDepth)
		CbNeckPt.x = -gdBodyWidth
		' Center back drops two units below the fitted arm-depth point.
		CbNeckPt.y = BArmDepth.y - 2
		DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		dpP0.x = -gdBodyWidth
		dpP0.y = CbNeckPt.y
		dpP1.x = -(gdBodyWidth - 0.25)
		dpP1.y = CbNeckPt.y
		' The top-edge arc leaves center back with its middle argument a quarter to the right at
		' the same height.
		AddArcBP(dpP0, dpP1, BArmDepth)
		gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BArmDepth)
		DrawBackSideWaist(BSideWaist, BArmDepth, BackFinLength)
		DrawSheathBackSkirt(BSideWaist, BHip)
		If udtStyle.Casing Then DrawBackWaistCasing(BChest)
		dpP0.x = -(gdBodyWidth - 2)
		dpP0.y = CbNeckPt.y - 2
		gsPieceName = "Back"
		DrawText(dpP0, 104)
		If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)

		gdBackXOffset = dpP0.x
	End Sub
	''' <summary>
	''' Draws a narrow triangular tie: a 1.5-wide base at y = 0 and an apex at (0.75, 20), on layer
	''' 143.
	''' </summary>
	Friend Sub HalterTie()
		gActiveCAD.SetLayer(-1, 143)
		gActiveCAD.SetColor(-1, colStraps)
		dpP0.x = 0
		dpP0.y = 0
		dpP1.x = 1.5
		dpP1.y = 0
		AddLineBP(dpP0, dpP1)
		' The base line's handle is tagged by SetNumCopiesXData with a value of 3.
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetNumCopiesXData(glEHandle0, 3)
		dpP0.x = 0
		dpP0.y = 0
		dpP1.x = 0.75
		dpP1.y = 20
		AddLineBP(dpP0, dpP1)
		dpP0.x = 0.75
		dpP0.y = 20
		dpP1.x = 1.5
		dpP1.y = 0
		AddLineBP(dpP0, dpP1)
		If udtSetting.SeamAll > 0 Then AddSeams(143, colStraps, True)
		dpP0.x = 0.25
		dpP0.y = 7
		gsPieceName = "Tie"
		DrawText(dpP0, 143)
		' The tie is offset by a fixed (5, 0) without calling GetSeparatePiecesBackOffset, and
		' gdBackXOffset is left unchanged.
		dpP0.x = 5
		dpP0.y = 0
		SeparatePieces(143, dpP0)
	End Sub
End Module
