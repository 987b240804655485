' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports CameoNETDLL
Imports System.Math
Imports System.Reflection

Partial Module modSheathKimonoStyles

	Private dpP0 As modStructures.Point2d = New modStructures.Point2d()
	Private dpP1 As modStructures.Point2d = New modStructures.Point2d()
	Private dpP2 As modStructures.Point2d = New modStructures.Point2d()
	Private LegLength As Double = 0.0
	Private P0 As modStructures.Point2d = New modStructures.Point2d()
	Private P1 As modStructures.Point2d = New modStructures.Point2d()
	Private P2 As modStructures.Point2d = New modStructures.Point2d()
	Private P3 As modStructures.Point2d = New modStructures.Point2d()
	Private P4 As modStructures.Point2d = New modStructures.Point2d()
	Private FrontFinLength As Double = 0.0
	Private BackFinLength As Double = 0.0
	Private SideFrontFinLength As Double = 0.0
	Private SideBackFinLength As Double = 0.0
	Private FChest As Double = 0.0
	Private BChest As Double = 0.0
	Private HemAllowance As Double = 0.0
	Private bReturnVal As Boolean = False
	Private colLayerColor As System.Drawing.Color
	Private FLDartPoint As modStructures.Point2d = New modStructures.Point2d()
	Private BArmDepth As modStructures.Point2d = New modStructures.Point2d()
	Private BUDartPoint As modStructures.Point2d = New modStructures.Point2d()
	Private ArmscyeTop As modStructures.Point2d = New modStructures.Point2d()
	Private ArmscyeBottom As modStructures.Point2d = New modStructures.Point2d()
	Private ShoulderLeft As modStructures.Point2d = New modStructures.Point2d()
	Private ShoulderRight As modStructures.Point2d = New modStructures.Point2d()
	Private NeckPt As modStructures.Point2d = New modStructures.Point2d()
	Private ShoulderPt As modStructures.Point2d = New modStructures.Point2d()
	Private LArmMid As modStructures.Point2d = New modStructures.Point2d()
	Private UarmMid As modStructures.Point2d = New modStructures.Point2d()
	Private SideDartAngle As Double = 0.0
	Private SideDartCenter As modStructures.Point2d = New modStructures.Point2d()
	Private SideDartPt As modStructures.Point2d = New modStructures.Point2d()
	Private SideTop As modStructures.Point2d = New modStructures.Point2d()
	Private SideBottom As modStructures.Point2d = New modStructures.Point2d()
	Private WaistLeftDart As modStructures.Point2d = New modStructures.Point2d()
	Private WaistRightDart As modStructures.Point2d = New modStructures.Point2d()
	Private BWDart As Double = 0.0
	Private Depth As Double = 0.0
	Private FWaist As Double = 0.0
	Private FSideWaist As modStructures.Point2d = New modStructures.Point2d()
	Private BSideWaist As modStructures.Point2d = New modStructures.Point2d()
	Private FUDartPoint As modStructures.Point2d = New modStructures.Point2d()
	Private BLDartPoint As modStructures.Point2d = New modStructures.Point2d()
	Private FWDart As Double = 0.0
	Private FHip As Double = 0.0
	Private BHip As Double = 0.0
	Private iLayerNum As Integer = 0
	Private BustAdj As Double = 0.0
	Private dAngle As Double = 0.0
	Private FArmDepth As modStructures.Point2d = New modStructures.Point2d()
	Private BWaist As Double = 0.0
	Private TopWristPt As modStructures.Point2d = New modStructures.Point2d()
	Private BottomWristPt As modStructures.Point2d = New modStructures.Point2d()
	Private BTopWristPt As modStructures.Point2d = New modStructures.Point2d()
	Private BBottomWristPt As modStructures.Point2d = New modStructures.Point2d()
	Private CfAtNeck As Double = 0.0
	Private MidShlth As modStructures.Point2d = New modStructures.Point2d()
	Private BMidNeck As modStructures.Point2d = New modStructures.Point2d()
	Private MidSidePt As modStructures.Point2d = New modStructures.Point2d()
	Private Cb As Double = 0.0
	Private FTopWrist As modStructures.Point2d = New modStructures.Point2d()

	Friend Sub DrawGusset()

		Dim dpCenter0 As modStructures.Point2d

		dpCenter0 = New modStructures.Point2d()

		Dim dblTemp0, dblTemp1 As Double

		' This Function Draws the Kimono Style Gusset Piece with QuiltMark

		Call GetLayer(iLayerNum, colLayerColor, 13)

		dpCenter0.x = 0
		dpCenter0.y = 0

		' The gusset is a diamond 3 wide and 5 tall, centred on the origin. The corners carry
		' different markings: a diamond, two circles and a rectangle.
		dblTemp1 = 2.5
		dblTemp0 = 1.5

		' Lower Right
		dpP0.x = dpCenter0.x
		dpP0.y = dpCenter0.y + dblTemp1
		dpP1.x = dpCenter0.x - dblTemp0
		dpP1.y = dpCenter0.y
		Call AddLineBP(dpP0, dpP1)
		Call DrawDiamondMarking(dpP0)
		Call CircleMarking(dpP1)

		' Lower Left
		dpP0.x = dpCenter0.x
		dpP0.y = dpCenter0.y + dblTemp1
		dpP1.x = dpCenter0.x + dblTemp0
		dpP1.y = dpCenter0.y
		Call AddLineBP(dpP0, dpP1)
		Call CircleMarking(dpP1)

		' Upper Right
		dpP0.x = dpCenter0.x
		dpP0.y = dpCenter0.y - dblTemp1
		dpP1.x = dpCenter0.x - dblTemp0
		dpP1.y = dpCenter0.y
		Call AddLineBP(dpP0, dpP1)

		' Upper Left
		dpP0.x = dpCenter0.x
		dpP0.y = dpCenter0.y - dblTemp1
		dpP1.x = dpCenter0.x + dblTemp0
		dpP1.y = dpCenter0.y
		Call AddLineBP(dpP0, dpP1)
		Call RectangleMarking(dpP0)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(129, modLayerConstants.colFacingFront, False)
		End If

		'*** SEPARATE PIECES ***
		dpP0.X = 5
		dpP0.Y = 1
		Call SeparatePieces(129, dpP0)

	End Sub

	''' <summary>
	''' Builds the shoulder princess sheath front and side front (layers 100 and 102), with the side
	''' front shifted 4 left.
	''' </summary>
	Friend Sub SheathKimonoShoulderPrincessFront()

		'*** Constructs Sheath dress front shoulder princess with kimono sleeve & H-Line or A-Line Skirt
		'*** Kimono sleeve length determined by shoulder width & shoulder slope
		'*** Waist darts used to fit princess seam

		Try

			Call GetLayer(iLayerNum, colLayerColor, 1)

			Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			Call BustCupAdjustment(BustAdj)
			Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			'*** Calc Side Bust Dart
			Depth = (udtMeas.Cf / 3) * 2

			Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
			SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
			' It moves an Unfitted side waist to the dart's foot; a jumpsuit's side front meets its pant
			' at the side waist of GetFrontSideWaist.
			If giGarmentType = 5 Then Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

			'*** Get Width of front waist darts for front waistline & skirt
			FWDart = GetFrontDartWidth(FWaist, FHip)
			' The waist dart is centred on the dart point. FUDartPoint.X of -4 and FWDart 1 give
			' legs at -3.5 and -4.5 on the waistline, Y = 0.
			WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
			WaistRightDart.y = 0
			WaistLeftDart.x = FUDartPoint.x - (FWDart / 2)
			WaistLeftDart.y = 0

			Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

			'*** locate neckpt & shoulderpt
			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y

			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y

			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			dAngle = DEG2RAD(4)
			LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)
			Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
			LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

			' draw shoulder princess front
			LegLength = LINELENGTH(NeckPt, ShoulderPt)
			' The princess seam meets the shoulder half way along it, shifted by ShoulderDartPos.
			' A shoulder of 5 and ShoulderDartPos 0.5 put ShoulderRight 3 from NeckPt.
			' ShoulderLeft is the same point, so both panels start the seam there.
			LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
			Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
			ShoulderLeft.X = ShoulderRight.X
			ShoulderLeft.Y = ShoulderRight.Y

			Call AddLineBP(NeckPt, ShoulderRight)
			Call AddLineBP(ShoulderRight, FUDartPoint)
			Call AddLineBP(FUDartPoint, WaistRightDart)
			' Markings 2 along each leg from the apex are the matching notches. The side-front
			' side repeats them at the same distance.
			Call Locate(FUDartPoint, ShoulderRight, 2, P0)
			Call Locate(FUDartPoint, WaistRightDart, 2, P1)
			Call FilledRectangleMarking(P0)
			Call FilledRectangleMarking(P1)

			' Lines after this layer change belong to the side-front piece. Its leg is curved
			' between its notches, through a point 1.75 from the apex toward the waist.
			Call GetLayer(iLayerNum, colLayerColor, 7)

			Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
			Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
			Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
			Call AddLineBP(ShoulderLeft, P0)
			Call AddLineBP(WaistLeftDart, P1)
			Call AddArcBP(P0, P2, P1)
			Call FilledRectangleMarking(P0)
			Call FilledRectangleMarking(P1)

			Call AddLineBP(ShoulderLeft, ShoulderPt)
			Call AddLineBP(ShoulderPt, TopWristPt)
			Call FilledRectangleMarking(ShoulderPt)

			'*** underarm seam of front side panel
			Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 102, colUSFront)


			'*** draw sleeve hem & allowance
			If udtStyle.SleeveCuff = 0 Then
				Call DrawHemline(TopWristPt, BottomWristPt)
				Call DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
			Else
				Call AddLineBP(TopWristPt, BottomWristPt)
			End If

			gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
			gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

			'*** Draw grainline
			dpP0.X = FArmDepth.X + 3
			dpP0.Y = FArmDepth.Y
			dpP1.X = FArmDepth.X + 3
			dpP1.Y = FrontFinLength + 2
			Call DrawGrainline(dpP0, dpP1)

			'*** Draw Front Waist Darts into Sheath Skirt
			If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()

			If giGarmentType <> 5 Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

			dpP0.X = ShoulderRight.X + 2
			dpP0.Y = Depth + 2
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			dpP0.X = (FArmDepth.X) + 2
			dpP0.Y = (FArmDepth.Y + 2)
			gsPieceName = "Side Front"
			Call DrawText(dpP0, 102)

			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

			dpP0.X = -4
			dpP0.Y = 0
			' A jumpsuit's side front takes its princess pant's offset, to meet it at the waist.
			If giGarmentType = 5 Then Call GetSeparatePiecesFrontOffset(dpP0)
			Call SeparatePieces(102, dpP0)

			If (udtStyle.KimonoStyle = 2) Then
				Call DrawGusset()
			End If

		Catch ex As Exception
			Dim MeName = MethodBase.GetCurrentMethod().Name
			Call GeneralError(MeName, ex)

		End Try

	End Sub 'SheathKimonoShoulderPrincessFront

	''' <summary>
	''' Builds the sheath front with kimono sleeves. It sets gdFShLth, which SheathKimonoBack needs,
	''' and reports errors through GeneralError instead of raising them.
	''' </summary>
	Friend Sub SheathKimonoFront()

		'*** Constructs Sheath dress front using kimono sleeves & H-Line or A-Line Skirt
		'*** kimono sleeve length determined by shoulder width & shoulder slope
		'*** side dart used to fit front and side panels, waist darts into higher waist

		Try


			Call GetLayer(iLayerNum, colLayerColor, 1)

			Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

			Call BustCupAdjustment(BustAdj)
			Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			'*** get depth for drawings
			Depth = (udtMeas.Cf / 3) * 2

			'*** Point on armscye for front drawings
			FArmDepth.X = -FChest
			' Armhole depth is two thirds of Cf less 2 and the arm drop. Cf 15 and Armdrop 1 give
			' Depth 10 and FArmDepth.Y 7.
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

			' gdpFNeckPt and gdpFShldPt are copied only after DrawNecklineFront has run. BustAdj
			' must already be set by BustCupAdjustment before this call.
			Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

			'*** locate neckpt & shoulderpt
			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y

			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y

			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			' The sleeve line runs from the neck point through the shoulder point for the shoulder
			' length plus SleeveLength plus 6. With a shoulder of 5 and SleeveLength 10,
			' TopWristPt lands 21 from NeckPt.
			Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			dAngle = DEG2RAD(4)
			' TopWristPt is recomputed at the same distance from NeckPt, turned 4 degrees. Fronts
			' use negative angles and backs positive ones (3 degrees); changing one sign without
			' the other makes the two sleeve halves differ.
			LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)
			' BottomWristPt is first put on the sleeve line half the hem circumference in from the
			' wrist, then swung off the line by gdRAngle at the same distance. This gives a wrist
			' edge of SleeveHemCir / 2.
			Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
			LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

			'*** draw bust point
			Call DrawBustPt(BustAdj)

			'*** draw line from neck point through shoulder length to sleeve length at shoulderpt
			Call AddLineBP(NeckPt, TopWristPt)
			' ShoulderPt is placed again on the turned sleeve line at the shoulder length, so the
			' shoulder marking sits on the drawn line.
			Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
			Call FilledRectangleMarking(ShoulderPt)

			'*** underarm seam of front side panel
			Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 100, colUFront)

			'*** draw sleeve hem & allowance
			If (udtStyle.SleeveCuff = 0) Then
				Call DrawHemline(TopWristPt, BottomWristPt)
				Call DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
			Else
				Call AddLineBP(TopWristPt, BottomWristPt)
			End If


			' The wrist edge is half the hem, so doubling it gives the full wrist: SleeveHemCir 12
			' gives an edge of 6 and gdFinWrist 12. The back procedures overwrite this value
			' rather than add to it.
			gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
			gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)

			'*** Draw Front Waist Darts into Sheath Skirt
			If (udtStyle.NumFTorsoDarts > 0) Then Call SheathFrontWaistDarts()

			If giGarmentType <> 5 Then Call DrawSheathFrontSkirt(FSideWaist, FHip)

			dpP0.X = gdpFShldPt.X + 2
			dpP0.Y = Depth + 2
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If

			' DrawGusset is called only from the front procedures in this module, so the gusset is
			' drawn once per garment.
			If (udtStyle.KimonoStyle = 2) Then
				Call DrawGusset()
			End If

		Catch ex As Exception
			Dim MeName = MethodBase.GetCurrentMethod().Name
			Call GeneralError(MeName, ex)
		End Try

	End Sub 'SheathKimonoFront

	''' <summary>
	''' Builds the shoulder princess sheath back and side back (layers 104 and 105). Unlike the
	''' front, it has no Try.
	''' </summary>
	Friend Sub SheathKimonoShoulderPrincessBack()

		'*** constructs sheath shoulder princess back with kimono sleeve & H-Line or A-Line skirt

		Call GetLayer(iLayerNum, colLayerColor, 2)
		Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
		Call GetBackDartPoint(BUDartPoint, BLDartPoint)
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'*** Point on armscye for back drawings
		Depth = (udtMeas.Cf / 3) * 2
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		BWDart = GetBackDartWidth(BWaist, BHip)
		WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
		WaistLeftDart.Y = 0
		WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
		WaistRightDart.Y = 0
		' The dart apex is moved to armhole depth only after the waist legs are placed. The
		' princess line turns at armhole level while the legs keep their waist positions.
		BUDartPoint.Y = BArmDepth.Y

		Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

		Call GetLayer(iLayerNum, colLayerColor, 2)

		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y

		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(3)
		LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)
		' The back ShoulderPt is pulled to the front shoulder length before the princess position
		' is taken from it. Both shoulders then split at the same distance from the neck.
		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		LegLength = LINELENGTH(NeckPt, ShoulderPt)
		LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
		Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
		ShoulderLeft.x = ShoulderRight.x
		ShoulderLeft.y = ShoulderRight.y

		Call AddLineBP(NeckPt, ShoulderLeft)
		Call AddLineBP(BUDartPoint, WaistLeftDart)
		dpP0.X = BUDartPoint.X
		dpP0.Y = BUDartPoint.Y + 0.25
		Call AddArcBP(BUDartPoint, dpP0, ShoulderLeft)

		Call GetLayer(iLayerNum, colLayerColor, 8)

		Call AddLineBP(ShoulderRight, TopWristPt)
		Call FilledRectangleMarking(ShoulderPt)

		Call Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
		'*** underarm seam of back side panel
		Call DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, 105, colUSBack)

		'*** draw sleeve hem & allowance
		If udtStyle.SleeveCuff = 0 Then
			Call DrawHemline(TopWristPt, BottomWristPt)
			Call DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
		Else
			Call AddLineBP(TopWristPt, BottomWristPt)
		End If

		gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
		gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)

		If udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 104, colUBack) 'place sleeve placket on back

		Call AddLineBP(WaistRightDart, BUDartPoint)
		dpP0.X = BUDartPoint.X
		dpP0.Y = BUDartPoint.Y + 0.25
		Call AddArcBP(BUDartPoint, dpP0, ShoulderRight)

		'*** Draw grainline
		dpP0.X = BArmDepth.X - 2
		dpP0.Y = BArmDepth.Y + 2
		dpP1.X = dpP0.X
		dpP1.Y = BackFinLength + 2
		Call DrawGrainline(dpP0, dpP1)

		'*** Draw Back Waist Darts into Sheath Skirt
		If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()

		If giGarmentType <> 5 Then Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)


		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)

		dpP0.X = BUDartPoint.X + 1
		dpP0.Y = Depth + 2
		gsPieceName = "Side Back"
		Call DrawText(dpP0, 105)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

		'*** SEPARATE PIECES ***
		dpP0.X = -(3 + (udtSetting.SleeveLength + 6) * 2)
		' Back and side back get the same sleeve clearance, with the back a further 3 to the left.
		' SleeveLength 10 gives -35 and -32.
		dpP0.Y = 0
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X 'save xOffset of back to shift sleeve when done

		dpP0.X = -(udtSetting.SleeveLength + 6) * 2
		dpP0.Y = 0
		Call SeparatePieces(105, dpP0) 'Front is 100--don't need to shift front
		gdSideBackXOffset = dpP0.X 'save side back xOffset to shift front side when done

	End Sub 'SheathKimonoShoulderPrincessBack

	''' <summary>
	''' Builds the sheath back. It has no Try, so errors reach the caller.
	''' </summary>
	Friend Sub SheathKimonoBack()

		'*** Constructs sheath back with kimono sleeves and A-Line or H-Line skirt

		Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'*** Point on armscye for side back drawings
		Depth = (udtMeas.Cf / 3) * 2
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
		Call GetLayer(iLayerNum, colLayerColor, 2)

		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y

		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		' gdFShLth is not computed in the back procedures. It is the front shoulder length left by
		' the front, so the back sleeve and shoulder marking use the front measure and the two
		' shoulder seams match.
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(3)
		LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)
		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

		Call AddLineBP(NeckPt, TopWristPt)
		Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
		Call FilledRectangleMarking(ShoulderPt)
		Call Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

		Call DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, 104, colUBack)

		'*** draw sleeve hem & allowance
		If (udtStyle.SleeveCuff = 0) Then
			Call DrawHemline(TopWristPt, BottomWristPt)
			Call DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
		Else
			Call AddLineBP(TopWristPt, BottomWristPt)
		End If


		gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
		gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)

		' The placket goes on the back piece only.
		If (udtStyle.SleeveCuff > 0) Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 104, colUBack) 'place sleeve placket on back

		'*** Draw Back Waist Darts into Sheath Skirt
		If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()

		If giGarmentType <> 5 Then Call DrawSheathBackSkirt(BSideWaist, BHip)

		dpP0.X = -(gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

		'*** SEPARATE PIECES ***
		dpP0.X = -(udtSetting.SleeveLength + 6) * 2
		' The back is shifted left by twice the sleeve extension so its sleeve clears the front
		' sleeve. SleeveLength 10 gives an offset of -32.
		dpP0.Y = 0
		Call SeparatePieces(104, dpP0) 'Front is 100 --- don't need to shift front piece
		gdBackXOffset = dpP0.X 'save back xOffset to use for sleeve

	End Sub 'SheathKimonoBack

	''' <summary>
	''' Draws the sleeve hem allowance beyond the wrist edge. The underarm side is mirrored across
	''' the wrist line, and the top side runs straight on along the sleeve line.
	''' </summary>
	Friend Sub DrawKimonoSleeveHemAllowance(ShoulderPt As modStructures.Point2d, TopWristPt As modStructures.Point2d, BottomWristPt As modStructures.Point2d, _
											MidSidePt As modStructures.Point2d)

		Dim dpValue1 As Double = 0

		' This Subroutine Draws the Hem Allowance of the Kimono Sleeve

		Call Locate(BottomWristPt, MidSidePt, udtSetting.SleeveHemWidth, P0)
		Call Locate(BottomWristPt, TopWristPt, udtSetting.SleeveHemWidth, dpP1)
		dpValue1 = CalcAngle(BottomWristPt, dpP1, P0)
		' dpValue1 is the angle at BottomWristPt between the wrist line and the underarm edge.
		' Turning the underarm edge by minus twice that angle mirrors it across the wrist line, so
		' the turned-up allowance follows the sleeve edge. For example, an 80 degree angle is
		' turned by -160 degrees.
		Call LinePt(BottomWristPt, P0, udtSetting.SleeveHemWidth, -(dpValue1 * 2), P0)
		' Re-measures P0 from BottomWristPt so the mirrored edge is exactly SleeveHemWidth long.
		Call Locate(BottomWristPt, P0, udtSetting.SleeveHemWidth, P0)
		' The negative distance puts P1 beyond TopWristPt, away from the shoulder, so the top
		' sleeve line is extended by the hem width.
		Call Locate(TopWristPt, ShoulderPt, -udtSetting.SleeveHemWidth, P1)
		Call AddLineBP(TopWristPt, P1)
		Call AddLineBP(BottomWristPt, P0)
		Call AddLineBP(P0, P1)

	End Sub 'DrawKimonoSleeveHemAllowance

End Module
