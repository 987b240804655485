' Drafts kimono-sleeved pattern pieces: plain and shoulder-princess sheath and dress (empire
' waist) fronts and backs, peasant-sleeve sheaths, a wrap robe with collar and sleeve, a diamond
' gusset and the kimono sleeve hem allowance. Each builder loads half-body widths from the Get*
' helpers into the module fields, places neck, shoulder and wrist points, draws onto numbered CAD
' layers, adds seams, then moves layers apart with SeparatePieces. Backs read values their fronts
' leave behind (gdFShLth, gdFinWrist, gdFSideseamLength, FTopWrist), so a front must run before
' its back; the peasant and robe fronts call their backs themselves.
#Region " References "

Imports System.Math
Imports System.Reflection
Imports CameoNETDLL

#End Region 'References

'************************************************************
' 
' Project:	Ready To Wear
' Purpose:	Sheath/Dress/Gown Kimono Style Module
' Program:	modSheathKimonoStyles.vb
' 
' Created: January 2003
' Updated: 09 January, 2008
' 
'************************************************************

Module modSheathKimonoStyles

#Region " Variables "
	''' <summary>
	''' Filled by GetLayer together with iLayerNum; the pair is handed to the skirt drawers, so each
	''' skirt goes on the layer and colour last chosen by GetLayer in that builder.
	''' </summary>
	Private colLayerColor As System.Drawing.Color
	''' <summary>
	''' Top wrist point saved by SheathPeasantFront before TopWristPt is reused; SheathPeasantBack
	''' reads its Y as the alignment height for the back sleeve half, so it holds a valid value only
	''' after the front has run.
	''' </summary>
	Private FTopWrist As modStructures.Point2d = New modStructures.Point2d()
	Private bReturnVal As Boolean = False
	Private BLDartPoint As modStructures.Point2d = New modStructures.Point2d()
	Private FLDartPoint As modStructures.Point2d = New modStructures.Point2d()
	Private BUDartPoint As modStructures.Point2d = New modStructures.Point2d()
	Private BArmDepth As modStructures.Point2d = New modStructures.Point2d()
	Private CfAtNeck As Double = 0.0
	Private FArmDepth As modStructures.Point2d = New modStructures.Point2d()
	Private BMidNeck As modStructures.Point2d = New modStructures.Point2d()
	''' <summary>
	''' Filled by BustCupAdjustment; the peasant front doubles it when setting the centre-front neck
	''' height, so 0.5 adds 1 to CfAtNeck.
	''' </summary>
	Private BustAdj As Double = 0.0
	''' <summary>
	''' Set by CalcAngle at the front dart point between the two side dart edges in the shoulder
	''' princess fronts, then passed to DrawNecklineFront.
	''' </summary>
	Private SideDartAngle As Double = 0.0
	Private ArmscyeTop As modStructures.Point2d = New modStructures.Point2d()
	Private ArmscyeBottom As modStructures.Point2d = New modStructures.Point2d()
	Private ShoulderLeft As modStructures.Point2d = New modStructures.Point2d()
	Private ShoulderRight As modStructures.Point2d = New modStructures.Point2d()
	Private NeckPt As modStructures.Point2d = New modStructures.Point2d()
	Private ShoulderPt As modStructures.Point2d = New modStructures.Point2d()
	Private LArmMid As modStructures.Point2d = New modStructures.Point2d()
	Private UarmMid As modStructures.Point2d = New modStructures.Point2d()
	Private BSideWaist As modStructures.Point2d = New modStructures.Point2d()
	Private SideDartCenter As modStructures.Point2d = New modStructures.Point2d()
	Private SideDartPt As modStructures.Point2d = New modStructures.Point2d()
	Private SideTop As modStructures.Point2d = New modStructures.Point2d()
	Private SideBottom As modStructures.Point2d = New modStructures.Point2d()
	Private WaistLeftDart As modStructures.Point2d = New modStructures.Point2d()
	Private WaistRightDart As modStructures.Point2d = New modStructures.Point2d()
	Private TopWristPt As modStructures.Point2d = New modStructures.Point2d()
	Private BottomWristPt As modStructures.Point2d = New modStructures.Point2d()
	Private BTopWristPt As modStructures.Point2d = New modStructures.Point2d()
	Private BBottomWristPt As modStructures.Point2d = New modStructures.Point2d()
	Private BHip As Double = 0.0
	Private BWDart As Double = 0.0
	Private BChest As Double = 0.0
	''' <summary>
	''' The peasant builders set this to udtSetting.HemWidth when seams are on and to 0 otherwise;
	''' the dress fronts set it to udtSetting.SeamAll.
	''' </summary>
	Private HemAllowance As Double = 0.0
	Private FrontFinLength As Double = 0.0
	Private BackFinLength As Double = 0.0
	Private SideFrontFinLength As Double = 0.0
	Private SideBackFinLength As Double = 0.0
	''' <summary>
	''' dpP0, dpP1 and dpP2 are throwaway points for labels, grainlines, hemlines and piece offsets;
	''' each use assigns them first.
	''' </summary>
	Private dpP0 As modStructures.Point2d = New modStructures.Point2d()
	Private dpP1 As modStructures.Point2d = New modStructures.Point2d()
	Private dpP2 As modStructures.Point2d = New modStructures.Point2d()
	Private dAngle As Double = 0.0
	Private MidShlth As modStructures.Point2d = New modStructures.Point2d()
	Private FChest As Double = 0.0
	Private FWDart As Double = 0.0
	''' <summary>
	''' Two thirds of udtMeas.Cf, recomputed by most builders; the arm depth point sits at Y = Depth
	''' - 2 - Armdrop, so Cf 15 gives Depth 10 and, with Armdrop 1, an arm depth Y of 7.
	''' </summary>
	Private Depth As Double = 0.0
	Private FHip As Double = 0.0
	Private Cb As Double = 0.0
	Private FWaist As Double = 0.0
	Private BWaist As Double = 0.0
	Private FSideWaist As modStructures.Point2d = New modStructures.Point2d()
	''' <summary>
	''' Scratch points shared by all builders; DrawKimonoSleeveHemAllowance overwrites P0 and P1
	''' (and dpP1), so nothing held in them survives a call to it.
	''' </summary>
	Private P0 As modStructures.Point2d = New modStructures.Point2d()
	Private P1 As modStructures.Point2d = New modStructures.Point2d()
	Private P2 As modStructures.Point2d = New modStructures.Point2d()
	Private P3 As modStructures.Point2d = New modStructures.Point2d()
	Private P4 As modStructures.Point2d = New modStructures.Point2d()
	''' <summary>
	''' Reused for several lengths in turn: the shoulder seam position, half the side seam in the
	''' peasant underarm curve, and the robe sleeve depth.
	''' </summary>
	Private LegLength As Double = 0.0
	Private FUDartPoint As modStructures.Point2d = New modStructures.Point2d()
	''' <summary>
	''' Passed to the Dolman underarm seam calls and then to DrawKimonoSleeveHemAllowance, which
	''' uses it for the direction of the underarm side of the hem.
	''' </summary>
	Private MidSidePt As modStructures.Point2d = New modStructures.Point2d()
	Private iLayerNum As Integer = 0

#End Region 'Variables

#Region " Front & Back Bodice Procedures "

	''' <summary>
	''' Builds the plain kimono sheath front, labelled and seamed as layer 100: loads half widths,
	''' draws the neckline, runs one line from the neck point past the shoulder to the wrist, closes
	''' the wrist, draws the underarm seam to the side waist, then adds hem or cuff edge, optional
	''' waist darts, skirt, label, seams and gusset. It leaves gdFShLth, gdFinWrist and gdFArmLength
	''' set for later steps; any exception is reported through GeneralError with this method's name.
	''' </summary>
	Friend Sub SheathKimonoFront()

		'*** Constructs Sheath dress front using kimono sleeves & H-Line or A-Line Skirt
		'*** kimono sleeve length determined by shoulder width & shoulder slope
		'*** side dart used to fit front and side panels, waist darts into higher waist

		Try


			' GetLayer with 1 fills iLayerNum and colLayerColor; the front skirt is later drawn
			' with this pair.
			Call GetLayer(iLayerNum, colLayerColor, 1)

			Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

			Call BustCupAdjustment(BustAdj)
			Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			' The side waist point is derived from all three front half widths, so GetChest,
			' GetWaist and GetHip must come first.
			Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			'*** get depth for drawings
			Depth = (udtMeas.Cf / 3) * 2

			'*** Point on armscye for front drawings
			FArmDepth.X = -FChest
			' X is the negative front half chest because the side seam lies at negative X from
			' centre front at 0; chest half 10, Cf 15 and Armdrop 1 give the point (-10, 7).
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

			' The neck and shoulder points copied next come from gdpFNeckPt and gdpFShldPt, so the
			' neckline call has to stay before the sleeve construction.
			Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

			'*** locate neckpt & shoulderpt
			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y

			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y

			' The front shoulder length is stored globally; the kimono backs reuse gdFShLth for
			' their own sleeve line, which keeps front and back sleeves the same length from the
			' neck.
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			' TopWristPt is first placed on the neck-to-shoulder line at sleeve length + 6 +
			' shoulder length from the neck, e.g. 23 + 6 + 5 = 34; LinePt then keeps that distance
			' and turns the line by -4 degrees from the shoulder slope.
			Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			dAngle = DEG2RAD(4)
			LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)
			' BottomWristPt is half the sleeve hem circumference from TopWristPt, first toward the
			' neck and then turned by -gdRAngle; a 12 hem circumference gives a 6 wrist edge.
			Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
			LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

			'*** draw bust point
			Call DrawBustPt(BustAdj)

			'*** draw line from neck point through shoulder length to sleeve length at shoulderpt
			Call AddLineBP(NeckPt, TopWristPt)
			' ShoulderPt is re-placed on the turned sleeve line at the shoulder length, so the
			' shoulder mark sits on the drawn line rather than on the original shoulder slope.
			Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
			Call FilledRectangleMarking(ShoulderPt)

			'*** underarm seam of front side panel
			Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 100, colUFront)

			'*** draw sleeve hem & allowance
			If (udtStyle.SleeveCuff = 0) Then
				' With SleeveCuff 0 the wrist gets a hemline plus a folded hem allowance; any
				' other value draws only the plain wrist edge.
				Call DrawHemline(TopWristPt, BottomWristPt)
				Call DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
			Else
				Call AddLineBP(TopWristPt, BottomWristPt)
			End If


			' Twice the half-pattern wrist edge gives the whole finished wrist, so a 6 edge stores
			' 12.
			gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
			' Overarm length from the shoulder mark to the arm depth point, stored globally as
			' gdFArmLength.
			gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)

			'*** Draw Front Waist Darts into Sheath Skirt
			If (udtStyle.NumFTorsoDarts > 0) Then Call SheathFrontWaistDarts()

			' When giGarmentType is 5 the skirt here and the seam allowances that follow are both
			' skipped.
			If giGarmentType <> 5 Then Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

			dpP0.X = gdpFShldPt.X + 2
			dpP0.Y = Depth + 2
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If

			' KimonoStyle 2 adds the separate gusset piece drawn by DrawGusset.
			If (udtStyle.KimonoStyle = 2) Then
				Call DrawGusset()
			End If

		Catch ex As Exception
			Dim MeName = MethodBase.GetCurrentMethod().Name
			Call GeneralError(MeName, ex)
		End Try

	End Sub 'SheathKimonoFront

	''' <summary>
	''' Builds the plain kimono sheath back on layer 104 along the same path as the front, but the
	''' sleeve line turns +3 degrees, a placket is added when a cuff is used, and the back is
	''' finally shifted away from the front. There is no error handler, so exceptions go to the
	''' caller. It reads gdFShLth from the front instead of its own shoulder, so SheathKimonoFront
	''' must already have run.
	''' </summary>
	Friend Sub SheathKimonoBack()

		'*** Constructs sheath back with kimono sleeves and A-Line or H-Line skirt

		Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'*** Point on armscye for side back drawings
		Depth = (udtMeas.Cf / 3) * 2
		' Back pieces are measured from centre back at X = -gdBodyWidth, so body width 20 and back
		' half chest 9 give an arm depth X of -11.
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		' DrawNecklineBack supplies gdpBNeckPt and gdpBShldPt, which are copied just after.
		Call DrawNecklineBack(BackFinLength, 104, colUBack)
		Call GetLayer(iLayerNum, colLayerColor, 2)

		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y

		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		' The front's gdFShLth is used, not the back's own shoulder length, so both sleeves reach
		' the same total distance from the neck.
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(3)
		LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)
		' ShoulderPt is moved to the front shoulder length along the back shoulder slope and then
		' re-placed again on the turned sleeve line before being marked.
		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

		Call AddLineBP(NeckPt, TopWristPt)
		Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
		Call FilledRectangleMarking(ShoulderPt)
		' Unlike the front, the wrist edge starts toward ShoulderPt and turns by +gdRAngle, the
		' opposite sense to the front.
		Call Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

		' MidSidePt is passed here before the hem allowance reads it, so this call must stay ahead
		' of the hem step.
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

		If (udtStyle.SleeveCuff > 0) Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 104, colUBack) 'place sleeve placket on back

		'*** Draw Back Waist Darts into Sheath Skirt
		If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()

		If giGarmentType <> 5 Then Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

		dpP0.X = -(gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

		'*** SEPARATE PIECES ***
		dpP0.X = -(udtSetting.SleeveLength + 6) * 2
		dpP0.Y = 0
		' The back moves by -(sleeve length + 6) × 2, e.g. -58 for a 23 sleeve, which clears both
		' sleeve spans; that offset is kept in gdBackXOffset.
		Call SeparatePieces(104, dpP0) 'Front is 100 --- don't need to shift front piece
		gdBackXOffset = dpP0.X 'save back xOffset to use for sleeve

	End Sub 'SheathKimonoBack

	''' <summary>
	''' Builds the shoulder princess kimono front as two panels. The centre front runs neck,
	''' shoulder seam point, bust dart point, right waist dart end; the side front, labelled and
	''' seamed on 102, runs from the same shoulder seam point around an arc near the dart point to
	''' the left waist dart end, then out along the shoulder and sleeve. The shared FUDartPoint,
	''' waist dart ends and notches tie the panels together, and the side front is finally shifted
	''' by -4 in X.
	''' </summary>
	Friend Sub SheathKimonoShoulderPrincessFront()

		'*** Constructs Sheath dress front shoulder princess with kimono sleeve & H-Line or A-Line Skirt
		'*** Kimono sleeve length determined by shoulder width & shoulder slope
		'*** Waist darts used to fit princess seam

		Try

			Call GetLayer(iLayerNum, colLayerColor, 1)

			Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

			Call BustCupAdjustment(BustAdj)
			Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

			'*** Calc Side Bust Dart
			Depth = (udtMeas.Cf / 3) * 2

			' The side bust dart is computed from the side waist and arm depth; the angle at
			' FUDartPoint between its two edges is then handed to DrawNecklineFront.
			Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
			SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

			'*** Get Width of front waist darts for front waistline & skirt
			FWDart = GetFrontDartWidth(FWaist, FHip)
			' The waist dart ends straddle the dart point at Y 0, half the dart width each side;
			' dart point X -4 and dart width 2 give -3 and -5.
			WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
			WaistRightDart.y = 0
			WaistLeftDart.x = FUDartPoint.x - (FWDart / 2)
			WaistLeftDart.y = 0

			Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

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
			' The shoulder seam point is half the shoulder length plus udtSetting.ShoulderDartPos
			' from the neck, e.g. 5 / 2 + 0.5 = 3; ShoulderLeft is a copy so both panels start at
			' the same point.
			LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
			Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
			ShoulderLeft.X = ShoulderRight.X
			ShoulderLeft.Y = ShoulderRight.Y

			' Centre front panel edge: neck, seam point, dart point, right waist dart end, with
			' notches 2 from the dart point on each leg.
			Call AddLineBP(NeckPt, ShoulderRight)
			Call AddLineBP(ShoulderRight, FUDartPoint)
			Call AddLineBP(FUDartPoint, WaistRightDart)
			Call Locate(FUDartPoint, ShoulderRight, 2, P0)
			Call Locate(FUDartPoint, WaistRightDart, 2, P1)
			Call FilledRectangleMarking(P0)
			Call FilledRectangleMarking(P1)

			' GetLayer with 7 switches to the side front for the lines that follow.
			Call GetLayer(iLayerNum, colLayerColor, 7)

			' P0 and P1 lie 2 from the dart point toward the shoulder and the left waist end, P2
			' 1.75 toward the waist; an arc built from them replaces the sharp apex, and the
			' notches at P0 and P1 pair with the centre front ones.
			Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
			Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
			Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
			Call AddLineBP(ShoulderLeft, P0)
			Call AddLineBP(WaistLeftDart, P1)
			Call AddArcBP(P0, P2, P1)
			Call FilledRectangleMarking(P0)
			Call FilledRectangleMarking(P1)

			' The side front shoulder edge runs from the seam point to ShoulderPt and then along
			' the overarm line to the wrist.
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
			' The front side seam length is stored in gdFSideseamLength; the dress princess back
			' reads it through CalcBackArmDepth.
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

			'*** Draw grainline
			dpP0.X = FArmDepth.X + 3
			dpP0.Y = FArmDepth.Y
			dpP1.X = FArmDepth.X + 3
			dpP1.Y = FrontFinLength + 2
			Call DrawGrainline(dpP0, dpP1)

			'*** Draw Front Waist Darts into Sheath Skirt
			If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()

			' The princess skirt continues both panels from the same dart point and waist dart
			' ends.
			If giGarmentType <> 5 Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

			dpP0.X = ShoulderRight.X + 2
			dpP0.Y = Depth + 2
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			dpP0.X = (FArmDepth.X) + 2
			dpP0.Y = (FArmDepth.Y + 2)
			gsPieceName = "Side Front"
			Call DrawText(dpP0, 102)

			' Seams are added per panel, 100 and 102, each with its own colour.
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

			' Only the side front moves; the front stays where it was drawn.
			dpP0.X = -4
			dpP0.Y = 0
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
	''' Builds the shoulder princess kimono back on 104 and side back on 105: computes the back
	''' waist dart, sets the dart apex to arm depth height, draws the back from neck to shoulder
	''' seam point and through an arc at the apex to the left dart end, then the side back with
	''' sleeve, underarm seam and its own edge to the right dart end. It reads gdFShLth from the
	''' front, has no error handler, and shifts back and side back by different offsets.
	''' </summary>
	Friend Sub SheathKimonoShoulderPrincessBack()

		'*** constructs sheath shoulder princess back with kimono sleeve & H-Line or A-Line skirt

		Call GetLayer(iLayerNum, colLayerColor, 2)
		Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		Call GetBackDartPoint(BUDartPoint, BLDartPoint)
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

		'*** Point on armscye for back drawings
		Depth = (udtMeas.Cf / 3) * 2
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		' The dart ends are placed from BUDartPoint.X before its Y changes, so the waist ends keep
		' the apex's X.
		BWDart = GetBackDartWidth(BWaist, BHip)
		WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
		WaistLeftDart.Y = 0
		WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
		WaistRightDart.Y = 0
		' The apex Y becomes the arm depth height, e.g. 7 in the Cf 15, Armdrop 1 case.
		BUDartPoint.Y = BArmDepth.Y

		Call DrawNecklineBack(BackFinLength, 104, colUBack)

		Call GetLayer(iLayerNum, colLayerColor, 2)

		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y

		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(3)
		LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)
		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		' ShoulderPt was just set at the front shoulder length, so LegLength becomes half the
		' front shoulder length plus ShoulderDartPos, matching the front's seam point.
		LegLength = LINELENGTH(NeckPt, ShoulderPt)
		LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
		Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
		ShoulderLeft.x = ShoulderRight.x
		ShoulderLeft.y = ShoulderRight.y

		' Back panel: neck to seam point, apex to left dart end, and an arc built from the apex, a
		' point 0.25 further in Y and the seam point.
		Call AddLineBP(NeckPt, ShoulderLeft)
		Call AddLineBP(BUDartPoint, WaistLeftDart)
		dpP0.X = BUDartPoint.X
		dpP0.Y = BUDartPoint.Y + 0.25
		Call AddArcBP(BUDartPoint, dpP0, ShoulderLeft)

		' GetLayer with 8 is used for the side back; its underarm seam, label and seams refer to
		' layer 105.
		Call GetLayer(iLayerNum, colLayerColor, 8)

		' The side back overarm line starts at ShoulderRight, which equals ShoulderLeft, and runs
		' to the wrist.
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

		' The side back princess edge mirrors the back's: right dart end up to the apex, then the
		' same arc form to the seam point.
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
		dpP0.Y = 0
		' The back shifts by -(3 + (sleeve length + 6) × 2), e.g. -61 for a 23 sleeve, and the
		' side back by -58, so the back ends 3 further out; both offsets are kept for later
		' shifts.
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X 'save xOffset of back to shift sleeve when done

		dpP0.X = -(udtSetting.SleeveLength + 6) * 2
		dpP0.Y = 0
		Call SeparatePieces(105, dpP0) 'Front is 100--don't need to shift front
		gdSideBackXOffset = dpP0.X 'save side back xOffset to shift front side when done

	End Sub 'SheathKimonoShoulderPrincessBack

#End Region 'Front & Back Bodice Procedures

#Region " Dress Procedures "

#Region " Front & Back Bodice Procedures "

	''' <summary>
	''' Builds the kimono dress front with an empire waist on layer 100: chest is the plain quarter
	''' chest, the side waist sits 0.75 inside the hip, CalcEmpireFrontDarts sets the dart geometry,
	''' the dart ends move by the blousing, then sleeve, underarm seam and empire waistline are
	''' drawn. When belted or ULength is 2 the finished waist length becomes the plain front waist,
	''' and ULength 2 also adds the belt piece.
	''' </summary>
	Friend Sub DressKimonoFront()

		'*** Constructs Dress Kimono front with A Line or H-Line Skirt

		Try

			' Layer 100 is selected directly on the CAD object rather than through GetLayer.
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			' Dress lengths are loaded first; GetEmpireFinLength later replaces both before the
			' neckline uses FrontFinLength.
			Call GetDressWaistLength(FrontFinLength, BackFinLength)
			Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
			Call BustCupAdjustment(BustAdj)
			' A quarter of chest plus ease, e.g. (36 + 4) / 4 = 10, used in place of GetChest.
			FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			'*** Set base line from Cf
			HemAllowance = udtSetting.SeamAll

			'*** get depth for side front drawings
			Depth = (udtMeas.Cf / 3) * 2
			'*** Point on armscye for front drawings
			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
			' The side waist is 0.75 in from the front hip width, so a hip half of 10 gives X
			' -9.25.
			FSideWaist.X = -(FHip - 0.75)
			FSideWaist.Y = 0
			Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

			Call GetEmpireFinLength(FrontFinLength, BackFinLength)

			' Blousing is subtracted from the dart end Y, so 1 takes them from 0 to -1.
			WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
			WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing

			Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y

			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y

			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			dAngle = DEG2RAD(4)
			LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, -dAngle, TopWristPt)

			Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
			Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

			Call DrawBustPt(BustAdj)
			Call AddLineBP(NeckPt, TopWristPt)
			Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
			Call FilledRectangleMarking(ShoulderPt)
			gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

			'*** underarm seam of front side panel add seam 
			Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 100, colUFront)

			'*** draw sleeve hem & allowance
			If udtStyle.SleeveCuff = 0 Then
				Call DrawHemline(TopWristPt, BottomWristPt)
				Call DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
			Else
				Call AddLineBP(TopWristPt, BottomWristPt)
			End If

			gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
			' EmpireFrontWaistline finishes the front below the bodice; gdFWaistLength may then be
			' overridden.
			Call EmpireFrontWaistline()

			' Belted front or ULength 2 stores the plain front waist FWaist as gdFWaistLength.
			If udtStyle.BeltedFront Or udtStyle.ULength = 2 Then gdFWaistLength = FWaist

			'*** draw labels
			dpP0.X = gdpFShldPt.X + 2
			dpP0.Y = Depth + 2
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			' Seams here depend only on SeamAll; giGarmentType is not checked.
			If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)

			If udtStyle.ULength = 2 Then 'peplum style drawing
				Call BeltFront()
			End If

			If udtStyle.KimonoStyle = 2 Then
				Call DrawGusset()
			End If


		Catch ex As Exception
			Dim MeName = MethodBase.GetCurrentMethod().Name
			Call GeneralError(MeName, ex)
		End Try

	End Sub 'DressKimonoFront

	''' <summary>
	''' Builds the kimono dress back on 104 with empire darts, blousing, sleeve, underarm seam,
	''' optional placket, empire waistline and optional belt; like the sheath back it takes gdFShLth
	''' from the front and has no error handler.
	''' </summary>
	Friend Sub DressKimonoBack()
		'*** Constructs Dress Kimono Back with A Line or H-Line Skirt

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		Call GetDressWaistLength(FrontFinLength, BackFinLength)
		Call GetBackDartPoint(BUDartPoint, BLDartPoint)
		' A quarter of chest plus ease, as on the dress front.
		BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)

		'*** get depth for side back drawings
		Depth = (udtMeas.Cf / 3) * 2
		' The back side waist is 0.75 in from the back hip width, measured from centre back; width
		' 20 and hip half 10 give -10.75.
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		'*** Point on armscye for back drawings
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		' The back darts use the arm depth just computed; GetEmpireFinLength then replaces the
		' lengths before the neckline is drawn.
		Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

		Call GetEmpireFinLength(FrontFinLength, BackFinLength)

		Call DrawNecklineBack(BackFinLength, 104, colUBack)

		' Layer 104 and its colour are selected again after the neckline so the sleeve lines land
		' on the back.
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y

		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		' Same blousing shift as the front, applied before the sleeve is drawn.
		WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
		WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing

		Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(3)
		Call LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)
		Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

		Call AddLineBP(NeckPt, TopWristPt)
		Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
		Call FilledRectangleMarking(ShoulderPt)
		Call Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

		'*** underarm seam of back side panel
		Call DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, 104, colUBack)

		'*** draw sleeve hem & allowance
		If udtStyle.SleeveCuff = 0 Then
			Call DrawHemline(TopWristPt, BottomWristPt)
			Call DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
		Else
			Call AddLineBP(TopWristPt, BottomWristPt)
		End If

		gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)

		If udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 104, colUBack) 'place sleeve placket on back
		' EmpireBackWaistline finishes the back below the bodice.
		Call EmpireBackWaistline()

		' Belted back or ULength 2 stores BWaist as gdBWaistLength.
		If udtStyle.BeltedBack Or udtStyle.ULength = 2 Then gdBWaistLength = BWaist

		'*** Draw Label
		dpP0.X = -(gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)

		If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)

		If udtStyle.ULength = 2 Then 'peplum style drawing
			Call BeltBack()
		End If

		'*** SEPARATE PIECES ***
		dpP0.X = -(udtSetting.SleeveLength + 6) * 2
		dpP0.Y = 0
		' The offset is -(sleeve length + 6) × 2, e.g. -58 for a 23 sleeve.
		Call SeparatePieces(104, dpP0) 'front is 100 --- don't need to shift front piece
		gdBackXOffset = dpP0.X 'save back xOffset to shift sleeve when done

	End Sub 'DressKimonoBack

	''' <summary>
	''' Builds the shoulder princess dress front: side bust dart and its angle as in the sheath
	''' princess, empire darts from SideBottom, waist dart ends copied from gdpEmpireFRDart and
	''' gdpEmpireFLDart and moved by the blousing, then centre front on 100 and side front with
	''' sleeve on 102. The local dpLeftDartPt carries the side front notch into
	''' EmpirePrincessFrontWaistline, and gdFSideseamLength set here is what the dress princess back
	''' reads.
	''' </summary>
	Friend Sub DressKimonoShoulderPrincessFront()

		'*** Constructs Dress Kimono shoulder princess front with A-Line or H-Line Skirt

		Dim dpLeftDartPt As modStructures.Point2d = New modStructures.Point2d()

		Try

			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			Call GetDressWaistLength(FrontFinLength, BackFinLength)
			Call BustCupAdjustment(BustAdj)
			Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
			'*** get chest at full width armhole
			FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			'*** Set base line from Cf
			HemAllowance = udtSetting.SeamAll

			'*** get depth for side front drawings
			Depth = (udtMeas.Cf / 3) * 2
			'*** Point on armscye for side front drawings
			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
			FSideWaist.X = -(FHip - 0.75)
			FSideWaist.Y = 0

			'*** Calc Side Bust Dart
			Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
			' The angle at FUDartPoint between the side dart edges is passed to DrawNecklineFront.
			SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

			' SideBottom, not FArmDepth, is passed as the first point, so the empire darts start
			' from the lower end of the side dart.
			Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

			' The dart ends are read from gdpEmpireFRDart and gdpEmpireFLDart right after
			' CalcEmpireFrontDarts, so that call must come first.
			WaistRightDart.X = gdpEmpireFRDart.X
			WaistRightDart.Y = gdpEmpireFRDart.Y
			WaistLeftDart.X = gdpEmpireFLDart.X
			WaistLeftDart.Y = gdpEmpireFLDart.Y

			Call GetEmpireFinLength(FrontFinLength, BackFinLength)

			Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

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

			'*** Draw shoulderprincess front
			LegLength = LINELENGTH(NeckPt, ShoulderPt)
			LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
			Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
			ShoulderLeft.x = ShoulderRight.x
			ShoulderLeft.y = ShoulderRight.y
			' Blousing is applied to the copies, so gdpEmpireFRDart and gdpEmpireFLDart keep their
			' unshifted Y.
			WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
			WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing

			Call AddLineBP(NeckPt, ShoulderRight)
			Call AddLineBP(ShoulderRight, FUDartPoint)
			Call Locate(FUDartPoint, ShoulderRight, 2, P0)
			Call Locate(FUDartPoint, WaistRightDart, 2, P1)
			Call FilledRectangleMarking(P0)
			Call FilledRectangleMarking(P1)

			'*** draw sleeve 
			gActiveCAD.SetLayer(-1, 102)
			gActiveCAD.SetColor(-1, colUSFront)

			Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
			' The left dart point has its own variable because EmpirePrincessFrontWaistline needs
			' it. Its notch is marked on the side-front layer.
			Call Locate(FUDartPoint, WaistLeftDart, 2, dpLeftDartPt)
			Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
			Call AddLineBP(ShoulderLeft, P0)
			' The side front seam ends at dpLeftDartPt; EmpirePrincessFrontWaistline takes it and
			' FUDartPoint to continue below.
			Call AddArcBP(P0, P2, dpLeftDartPt)
			Call FilledRectangleMarking(P0)
			Call FilledRectangleMarking(dpLeftDartPt)
			Call AddLineBP(ShoulderLeft, ShoulderPt)
			Call AddLineBP(ShoulderPt, TopWristPt)

			Call FilledRectangleMarking(ShoulderPt)
			gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

			'*** underarm seam of front side panel
			Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 102, colUSFront)

			'*** draw sleeve hem & allowance
			If udtStyle.SleeveCuff = 0 Then
				Call DrawHemline(TopWristPt, BottomWristPt)
				Call DrawKimonoSleeveHemAllowance(ShoulderPt, TopWristPt, BottomWristPt, MidSidePt)
			Else
				Call AddLineBP(TopWristPt, BottomWristPt)
			End If

			'*** Draw grainline
			dpP0.X = FArmDepth.X + 3
			dpP0.Y = FArmDepth.Y
			dpP1.X = FArmDepth.X + 3
			dpP1.Y = FrontFinLength + 2
			Call DrawGrainline(dpP0, dpP1)

			' Arm length and side seam length are stored once the arm depth and side waist are
			' final.
			gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
			' The waistline below the bodice uses the notch point kept in dpLeftDartPt.
			Call EmpirePrincessFrontWaistline(dpLeftDartPt, FUDartPoint)

			If udtStyle.BeltedFront Or udtStyle.ULength = 2 Then gdFWaistLength = FWaist

			'*** draw labels
			dpP0.X = ShoulderRight.X + 2
			dpP0.Y = Depth + 2
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			dpP0.X = FArmDepth.X + 2
			dpP0.y = FArmDepth.Y + 2
			gsPieceName = "Side Front"
			Call DrawText(dpP0, 102)

			If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)
			If udtStyle.ULength = 2 Then BeltFront()

			'*** SEPARATE PIECES ***
			dpP0.X = -3
			dpP0.Y = 0
			' The side front shifts by -3 in X; the front stays put.
			Call SeparatePieces(102, dpP0) 'Front is 100 --- don't need to shift front piece

			If (udtStyle.KimonoStyle = 2) Then
				Call DrawGusset()
			End If


		Catch ex As Exception
			Dim MeName = MethodBase.GetCurrentMethod().Name
			Call GeneralError(MeName, ex)
		End Try


	End Sub 'DressKimonoShoulderPrincessFront

	''' <summary>
	''' Builds the shoulder princess dress back on 104 and side back on 105 with empire darts and
	''' blousing. After the darts it recomputes BArmDepth with CalcBackArmDepth from the front's
	''' gdFSideseamLength, so DressKimonoShoulderPrincessFront must run first. Sleeve, underarm
	''' seam, arm length and grainline use the recomputed arm depth, and both pieces are shifted
	''' like the sheath princess back.
	''' </summary>
	Friend Sub DressKimonoShoulderPrincessBack()

		'*** Constructs Dress Kimono shoulder princess back with A-Line or H-Line Skirt

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		Call GetDressWaistLength(FrontFinLength, BackFinLength)
		'*** locate back dart point
		Call GetBackDartPoint(BUDartPoint, BLDartPoint)
		' A quarter of chest plus ease, as on the dress front.
		BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)

		'*** get depth for drawing side of back
		Depth = (udtMeas.Cf / 3) * 2
		' Same 0.75 inset from the back hip, measured from centre back.
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		'*** Point on armscye for back princess drawings
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		Call DrawNecklineBack(BackFinLength, 104, colUBack)

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		' The darts are built from the first arm depth, before CalcBackArmDepth replaces it.
		Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

		Call GetEmpireFinLength(FrontFinLength, BackFinLength)
		' Everything after this call, including the sleeve and underarm seam, uses the arm depth
		' recomputed from the front side seam length.
		Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y

		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		' Dart end Y is reduced by the blousing, as on the front.
		WaistLeftDart.Y = WaistLeftDart.Y - udtSetting.Blousing
		WaistRightDart.Y = WaistRightDart.Y - udtSetting.Blousing

		Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		dAngle = DEG2RAD(3)
		Call LinePt(NeckPt, TopWristPt, udtSetting.SleeveLength + 6 + gdFShLth, dAngle, TopWristPt)
		Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

		'*** Draw back princess armscyelength 
		LegLength = LINELENGTH(NeckPt, ShoulderPt)
		LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
		Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
		ShoulderLeft.x = ShoulderRight.x
		ShoulderLeft.y = ShoulderRight.y
		' Back panel lines drawn here: neck to seam point, then the arc from the apex to the same
		' point.
		Call AddLineBP(NeckPt, ShoulderLeft)

		dpP0.X = BUDartPoint.X
		dpP0.Y = BUDartPoint.Y + 0.25
		Call AddArcBP(BUDartPoint, dpP0, ShoulderLeft)

		' Lines from here on belong to the side back on layer 105.
		gActiveCAD.SetLayer(-1, 105)
		gActiveCAD.SetColor(-1, colUSBack)

		' ShoulderLeft equals ShoulderRight, so the side back overarm line starts at the shared
		' seam point.
		Call AddLineBP(ShoulderLeft, TopWristPt)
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

		gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)

		If udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 104, colUBack) 'place sleeve placket on back

		'*** Draw back armscye
		dpP0.X = BUDartPoint.X
		dpP0.Y = BUDartPoint.Y + 0.25
		' The side back's own arc from the apex to the seam point, matching the back's.
		Call AddArcBP(BUDartPoint, dpP0, ShoulderRight)

		'*** Draw grainline
		dpP0.X = BArmDepth.X - 4
		dpP0.Y = BArmDepth.Y + 2
		dpP1.X = BArmDepth.X - 4
		dpP1.Y = BackFinLength + 2
		Call DrawGrainline(dpP0, dpP1)

		' EmpirePrincessBackWaistline finishes both back panels below the bodice.
		Call EmpirePrincessBackWaistline()


		If udtStyle.BeltedBack Or udtStyle.ULength = 2 Then gdBWaistLength = BWaist

		'*** draw labels
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)

		dpP0.X = BUDartPoint.X + 1
		dpP0.Y = Depth + 2
		gsPieceName = "Side Back"
		Call DrawText(dpP0, 105)

		If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
		If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
		If udtStyle.ULength = 2 Then BeltBack()

		'*** SEPARATE PIECES ***
		dpP0.X = -(3 + (udtSetting.SleeveLength + 6) * 2)
		dpP0.Y = 0
		' Offsets are -61 and -58 for a 23 sleeve, as in the sheath princess back.
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X 'save back xOffset to shift sleeve when done
		dpP0.X = -(udtSetting.SleeveLength + 6) * 2
		dpP0.Y = 0
		Call SeparatePieces(105, dpP0) 'Front is 100--don't need to shift front
		gdSideBackXOffset = dpP0.X 'save side back xOffset to shift front side when done

	End Sub 'DressKimonoShoulderPrincessBack

#End Region 'Front & Back Bodice Procedures

#End Region 'Dress Procedures

#Region " Gusset "

	''' <summary>
	''' Draws a diamond gusset 3 wide and 5 tall, centred at the origin, on the layer chosen by
	''' GetLayer with 13: a diamond mark at the +2.5 tip, circle marks at both side points and a
	''' rectangle mark at the -2.5 tip. Seams are added on layer 129 when giGarmentType is not 5,
	''' and the piece is shifted by (5, 1).
	''' </summary>
	Friend Sub DrawGusset()

		Dim dpCenter0 As modStructures.Point2d

		dpCenter0 = New modStructures.Point2d()

		Dim dblTemp0, dblTemp1 As Double

		' This Function Draws the Kimono Style Gusset Piece with QuiltMark

		Call GetLayer(iLayerNum, colLayerColor, 13)

		dpCenter0.x = 0
		dpCenter0.y = 0

		' dblTemp1 is the half height and dblTemp0 the half width of the diamond.
		dblTemp1 = 2.5
		dblTemp0 = 1.5

		' Lower Right
		dpP0.x = dpCenter0.x
		dpP0.y = dpCenter0.y + dblTemp1
		dpP1.x = dpCenter0.x - dblTemp0
		dpP1.y = dpCenter0.y
		Call AddLineBP(dpP0, dpP1)
		' Only the +2.5 tip gets the diamond mark, so the two ends of the gusset carry different
		' marks.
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

		' Gusset seams use colFacingFront on layer 129.
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(129, modLayerConstants.colFacingFront, False)
		End If

		'*** SEPARATE PIECES ***
		dpP0.X = 5
		dpP0.Y = 1
		Call SeparatePieces(129, dpP0)

	End Sub

#End Region 'Gusset

#Region " Peasant Styles "

	''' <summary>
	''' Builds the peasant sheath front and its sleeve half: an extension strip of width 1.5 × chest
	''' ease beyond centre front, placed on the fold; the neck arc, sleeve and underarm curve on
	''' layer 120; then bust point, skirt, label and seams. The sleeve layer is then aligned against
	''' the strip and SheathPeasantBack is called inside the same Try, so the back's exceptions also
	''' reach GeneralError here.
	''' </summary>
	Friend Sub SheathPeasantFront()

		Dim dpArcCenter0, dpArcCenterWL, dpArcCenterCF As modStructures.Point2d

		dpArcCenter0 = New modStructures.Point2d()
		dpArcCenterWL = New modStructures.Point2d()
		dpArcCenterCF = New modStructures.Point2d()

		Dim dblTemp0 As Double = 0
		Dim dblTemp1 As Double = 0

		Try

			Call GetLayer(iLayerNum, colLayerColor, 1)
			Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

			Call BustCupAdjustment(BustAdj)
			' locate front dart point
			Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

			'*** Get Chest Width at Full Armhole
			FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)

			'*** Get depth for side front drawings
			Depth = ((udtMeas.Cf / 3) * 2)

			'*** Locate Point on armscye for side front drawings
			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

			'*** Locate Point on Waist for front Drawings
			FSideWaist.X = -(FHip - 0.75)
			FSideWaist.Y = 0

			' Width of the extension strip beyond centre front, e.g. ease 4 gives 6; the back uses
			' the same width.
			dblTemp0 = udtSetting.ChestEase * 1.5

			' With seams off, HemAllowance is 0, so the CF line and hem seam run to the hem
			' itself.
			If udtSetting.SeamAll > 0 Then
				HemAllowance = udtSetting.HemWidth
			Else
				HemAllowance = 0
			End If


			' Get Neckline Info for neckpt and shoulderpt
			Call CalcNeckline()
			' The neck and shoulder points come from CalcNeckline and CalcNeckShoulderPoints(0)
			' rather than from DrawNecklineFront.
			Call CalcNeckShoulderPoints(0)

			'Locate Neckpoint and Shoulderpoint for neck template
			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y
			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

			' Centre-front neck height: Cf less the neck depth plus twice the bust adjustment,
			' e.g. 15 - 3 + 2 × 0.5 = 13.
			CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

			' The neck arc corner sits 0.6875 + FNeckWidth from the neck point in X and 0.8125 +
			' FNeckHeight from CfAtNeck in Y.
			dpArcCenter0.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
			dpArcCenter0.Y = CfAtNeck + 0.8125 + udtSetting.FNeckHeight

			'*** Draw Lower Portion of Front Neckline with Sleeve ***
			gActiveCAD.SetLayer(-1, 120)
			' The neck arc, sleeve lines and sleeve-side underarm curve go on layer 120.
			gActiveCAD.SetColor(-1, colUSleeve)

			dpP1.X = gdpFNeckPt.X + 0.25
			dpP1.Y = CfAtNeck + 1.75
			Call AddArcBP(gdpFNeckPt, dpP1, dpArcCenter0)

			Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			' The top wrist is saved before TopWristPt is reused; the alignment here and in
			' SheathPeasantBack reads it.
			FTopWrist.X = TopWristPt.X
			FTopWrist.Y = TopWristPt.Y

			' "Tapered" places the lower wrist end half the hem circumference from the top,
			' "Straight" places it Depth away (e.g. 10 instead of 6); any other text leaves
			' BottomWristPt at its previous value.
			Select Case udtStyleText.SleeveSeam
				Case "Tapered"
					Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
				Case "Straight"
					Call Locate(TopWristPt, NeckPt, Depth, BottomWristPt)
			End Select

			' LinePt is given half the hem circumference and -gdRAngle in both cases.
			Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

			dblTemp1 = LINELENGTH(NeckPt, TopWristPt)

			Call AddLineBP(TopWristPt, BottomWristPt)
			' Only the front half wrist length is stored here; SheathPeasantBack adds its own half
			' plus the extension width.
			gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt)

			' P0 is half the hem circumference plus the extension width from the bottom wrist, so
			' the wrist edge runs on past TopWristPt, e.g. 6 + 6 = 12 along.
			Call Locate(BottomWristPt, TopWristPt, (udtSetting.SleeveHemCir / 2) + dblTemp0, P0)

			Call AddLineBP(P0, TopWristPt)

			' Underarm curve: P0 halfway down the side seam, P1 the same distance along the sleeve
			' underside, P2 halfway from the arm depth point to the midpoint of P0 and P1; a side
			' seam of 8 puts P0 and P1 4 from the arm depth point.
			LegLength = LINELENGTH(FArmDepth, FSideWaist)
			Call Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
			Call Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
			P2 = LocateMid1(P0, P1)
			LegLength = LINELENGTH(FArmDepth, P2)
			Call Locate(P2, FArmDepth, LegLength / 2, P2)

			' LocatePtArc with 0.25 gives the middle point for the sleeve-side arc from P1 to P2;
			' P2 gets a rectangle mark and P1 a circle mark, matching the body side drawn later.
			Call LocatePtArc(P1, P2, P0, 0.25, P3)
			Call AddArcBP(P1, P3, P2)
			Call AddLineBP(dpArcCenter0, P2)
			Call FilledRectangleMarking(P2)
			Call AddLineBP(BottomWristPt, P1)
			Call FilledCircleMarking(P1)

			' GetLayer with 1 switches back to the front bodice.
			Call GetLayer(iLayerNum, colLayerColor, 1)

			dpArcCenterWL.X = 0
			dpArcCenterWL.Y = CfAtNeck

			dpArcCenterCF.X = 0
			dpArcCenterCF.Y = FrontFinLength

			' Extension strip: top edge at CfAtNeck from X 0 to dblTemp0, a CF fold line at X =
			' dblTemp0 from the seam line down to the hem allowance, and a hemline across the
			' strip.
			dpP0.X = dpArcCenterWL.X + dblTemp0
			dpP0.Y = CfAtNeck
			Call AddLineBP(dpArcCenterWL, dpP0)

			' draw Center Front
			dpP0.X = dpArcCenterWL.X + dblTemp0
			dpP0.Y = CfAtNeck + udtSetting.SeamAll
			dpP1.X = dpP0.X
			dpP1.Y = (dpArcCenterCF.Y - HemAllowance)
			Call DrawCF(dpP0, dpP1)
			' Last returns the handle of the CF line just drawn, which is then tagged as a mirror
			' line.
			bReturnVal = gActiveCAD.Last(glEHandle0)
			Call SetMirrorLineXData(glEHandle0)

			dpP0.X = dpArcCenterWL.X + dblTemp0
			dpP0.Y = CfAtNeck / 2

			Call DrawPlaceOnFoldText(dpP0, gdRAngle)

			dpP1.X = (dpArcCenterCF.X + dblTemp0)
			dpP1.Y = dpArcCenterCF.Y
			Call DrawHemline(dpArcCenterCF, dpP1)

			'*** draw sideseam hem allowance
			If udtSetting.SeamAll > 0 Then
				' Seam-allowance lines across the strip top, SeamAll in Y from CfAtNeck, and
				' across the hem at HemAllowance.
				dpP0.X = dpArcCenterWL.X
				dpP0.Y = dpArcCenterWL.Y + udtSetting.SeamAll
				dpP1.X = dpArcCenterWL.X + dblTemp0
				dpP1.Y = dpArcCenterWL.Y + udtSetting.SeamAll
				Call DrawHemlineSeam(dpP0, dpP1)

				dpP0.X = dpArcCenterCF.X
				dpP0.Y = dpArcCenterCF.Y - HemAllowance
				dpP1.X = dpArcCenterWL.X + dblTemp0
				dpP1.Y = dpArcCenterCF.Y - HemAllowance
				Call DrawHemlineSeam(dpP0, dpP1)
			End If

			dpP1.X = -0.25
			dpP1.Y = CfAtNeck
			' Neck curve from (0, CfAtNeck) through (-0.25, CfAtNeck) to the neck arc corner.
			Call AddArcBP(dpArcCenterWL, dpP1, dpArcCenter0)
			Call DrawBustPt(BustAdj)
			'*** draw underarm seam
			Call LocatePtArc(P0, P2, P1, 0.25, P4)
			Call AddArcBP(P0, P4, P2)
			Call AddLineBP(dpArcCenter0, P2)
			Call FilledRectangleMarking(P2)
			Call AddLineBP(FSideWaist, P0)
			Call FilledCircleMarking(P0)

			' The skirt uses the pair chosen by GetLayer with 1.
			If giGarmentType <> 5 Then Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

			dpP0.X = gdpFShldPt.X + 2
			dpP0.Y = Depth - 2
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If

			' Layer 120 is aligned using the neck point and the saved top wrist against the
			' vertical at X = dblTemp0, from the top wrist height down to 0.
			dpP0.X = dblTemp0
			dpP0.Y = FTopWrist.Y
			dpP1.X = dblTemp0
			dpP1.Y = 0
			Call AlignPieces(120, gdpFNeckPt, FTopWrist, dpP0, dpP1)

			dpP0.X = 0
			dpP0.Y = FTopWrist.Y
			dpP1.X = dblTemp0
			dpP1.Y = FTopWrist.Y
			' A line, and with seams on a seam line, across the extension at the top wrist height.
			Call AddLineBP(dpP0, dpP1)

			If udtSetting.SeamAll > 0 Then
				dpP0.X = 0
				dpP0.Y = FTopWrist.Y + udtSetting.SeamAll
				dpP1.X = dblTemp0
				dpP1.Y = FTopWrist.Y + udtSetting.SeamAll
				Call DrawHemlineSeam(dpP0, dpP1)
			End If

			' The grainline runs at X 0 from 3 below the top wrist height to Y -5.
			dpP0.X = 0
			dpP0.Y = FTopWrist.Y - 3
			dpP1.X = 0
			dpP1.Y = -5
			Call DrawGrainline(dpP0, dpP1)
			' The back must be drafted after this front, because it reads FTopWrist and gdFinWrist
			' set here.
			Call SheathPeasantBack()

		Catch ex As Exception

			Dim MeName = MethodBase.GetCurrentMethod().Name
			Call GeneralError(MeName, ex)

		End Try

	End Sub 'SheathPeasantFront

	''' <summary>
	''' Builds the peasant back: a centre-back extension strip of the same width on the fold, a
	''' straight line and arc for the back neck with gdBNeckLength, the back sleeve half on layer
	''' 119 with optional placket marks, the underarm curve, skirt and seams; the sleeve half is
	''' then aligned, merged into layer 120 with ChangeLayers and shifted. It reads gdFinWrist and
	''' FTopWrist from the front and needs gdpBNeckPt and gdpBShldPt already set.
	''' </summary>
	Friend Sub SheathPeasantBack()

		Dim dpArcCenter0, dpArcCenter1, dpTempPt1 As modStructures.Point2d

		dpArcCenter0 = New modStructures.Point2d()
		dpArcCenter1 = New modStructures.Point2d()
		dpTempPt1 = New modStructures.Point2d()

		Dim dblTemp0 As Double = 0
		Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)

		'*** get depth for side back drawings
		Depth = (udtMeas.Cf / 3) * 2
		' Centre-back neck height: udtMeas.Cb less the back neck depth.
		Cb = udtMeas.Cb - udtSetting.BNeckDepth
		'*** Get back at Full armhole Width
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		'*** Point on armscye for back drawings
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = (Depth - 2) - udtSetting.Armdrop

		' Get the neckpoint and shoulderpoint
		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y

		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		dblTemp0 = udtSetting.ChestEase * 1.5

		If udtSetting.SeamAll > 0 Then
			HemAllowance = udtSetting.HemWidth
		Else
			HemAllowance = 0
		End If

		Call GetLayer(iLayerNum, colLayerColor, 2)

		' Strip corners at centre back X -gdBodyWidth, the neck corner at Cb + BNeckHeight and the
		' hem corner at BackFinLength; the strip extends dblTemp0 further into negative X.
		dpArcCenter0.x = -gdBodyWidth
		dpArcCenter0.y = Cb + udtSetting.BNeckHeight

		dpArcCenter1.X = -gdBodyWidth
		dpArcCenter1.Y = BackFinLength

		dpP1.X = dpArcCenter0.X - dblTemp0
		dpP1.Y = dpArcCenter0.Y

		Call AddLineBP(dpArcCenter0, dpP1)

		' draw Center Back
		dpP0.X = dpArcCenter0.X - dblTemp0
		dpP0.Y = dpArcCenter0.Y + udtSetting.SeamAll
		dpP1.X = dpP0.X
		dpP1.Y = dpArcCenter1.Y - HemAllowance
		Call DrawCB(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		Call SetMirrorLineXData(glEHandle0)

		' The hemline starts 0.125 short of the strip's outer edge.
		dpP1.X = dpArcCenter0.X - (dblTemp0 - 0.125)
		dpP1.Y = dpArcCenter1.Y
		Call DrawHemline(dpP1, dpArcCenter1)

		'*** draw sideseam hem allowance
		If udtSetting.SeamAll > 0 Then
			dpP0.X = dpArcCenter0.X
			dpP0.Y = dpArcCenter0.Y + udtSetting.SeamAll
			dpP1.X = dpArcCenter0.X - dblTemp0
			dpP1.Y = dpArcCenter0.Y + udtSetting.SeamAll
			Call DrawHemlineSeam(dpP0, dpP1)

			dpP0.X = dpArcCenter1.X
			dpP0.Y = dpArcCenter1.Y - HemAllowance
			dpP1.X = dpArcCenter0.X - dblTemp0
			dpP1.Y = dpArcCenter1.Y - HemAllowance
			Call DrawHemlineSeam(dpP0, dpP1)
		End If

		dpP0.X = dpArcCenter0.X - (dblTemp0 - 0.25)
		dpP0.Y = dpArcCenter0.Y / 2
		Call DrawPlaceOnFoldText(dpP0, gdRAngle)

		' Straight back-neck line from the centre-back corner to a point 0.5 + BNeckWidth toward
		' the side.
		dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
		dpP1.Y = Cb + udtSetting.BNeckHeight

		Call AddLineBP(dpArcCenter0, dpP1)

		'Locate Neck ESE ======================================================
		LegLength = LINELENGTH(dpArcCenter0, dpP1)
		dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
		dpP0.Y = Cb + udtSetting.BNeckHeight
		dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
		dpP1.Y = Cb + udtSetting.BNeckHeight
		' gdBNeckLength is the arc length to NeckPt plus that straight line.
		gdBNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt) + LegLength
		' BMidNeck splits the neck curve: the body layer gets the part up to it, and layer 119
		' gets the rest to NeckPt.
		LocateMidArc(dpP0, dpP1, NeckPt, BMidNeck)
		Call LocatePtArc(dpP0, dpP1, NeckPt, 0.25, P0)
		Call AddArcBP(dpP0, P0, BMidNeck)

		' Neck remainder, sleeve lines, underarm curve and placket marks go on layer 119.
		gActiveCAD.SetLayer(-1, 119)
		gActiveCAD.SetColor(-1, colSleeve)

		dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
		dpP0.Y = Cb + udtSetting.BNeckHeight
		dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
		dpP1.Y = Cb + udtSetting.BNeckHeight
		Call LocatePtArc(NeckPt, dpP1, dpP0, 0.25, dpTempPt1)
		Call AddArcBP(BMidNeck, dpTempPt1, NeckPt)

		Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

		Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

		Select Case udtStyleText.SleeveSeam
			Case "Tapered"
				Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
			Case "Straight"
				Call Locate(TopWristPt, NeckPt, Depth, BottomWristPt)
		End Select

		Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
		Call AddLineBP(TopWristPt, BottomWristPt)
		' Adds the back half wrist and the extension width to the front's value, e.g. 6 + 6 + 6 =
		' 18.
		gdFinWrist = gdFinWrist + LINELENGTH(TopWristPt, BottomWristPt) + dblTemp0

		LegLength = LINELENGTH(BArmDepth, BSideWaist)
		Call Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
		Call Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
		P2 = LocateMid1(P0, P1)
		LegLength = LINELENGTH(BArmDepth, P2)
		Call Locate(P2, BArmDepth, LegLength / 2, P2)
		Call LocatePtArc(P1, P2, P0, 0.25, P3)
		Call AddArcBP(P1, P3, P2)
		Call AddLineBP(BottomWristPt, P1)
		Call FilledCircleMarking(P1)
		Call AddLineBP(BMidNeck, P2)
		Call FilledCircleMarking(P2)

		'Sleeve Placket
		Dim dpSleevePlacketCenter, dpSleevePlacketRight, dpSleevePlacketLeft, _
			dpTempPt5 As modStructures.Point2d

		dpSleevePlacketCenter = New modStructures.Point2d()
		dpSleevePlacketRight = New modStructures.Point2d()
		dpSleevePlacketLeft = New modStructures.Point2d()
		dpTempPt5 = New modStructures.Point2d()

		Dim dblSleevePlacketWidth As Double = 0

		' Placket marks are measured along the wrist edge: centre a quarter of its length from the
		' bottom, left 0.5 less, right 1 past the centre, and a fourth point 1.5 past; an edge of
		' 6 gives centre 1.5 and left 1.
		dblSleevePlacketWidth = LINELENGTH(TopWristPt, BottomWristPt)

		Call Locate(BottomWristPt, TopWristPt, dblSleevePlacketWidth / 4, dpSleevePlacketCenter)
		Call Locate(BottomWristPt, TopWristPt, dblSleevePlacketWidth / 4 - 0.5, dpSleevePlacketLeft)
		Call Locate(dpSleevePlacketCenter, TopWristPt, 1, dpSleevePlacketRight)
		Call Locate(dpSleevePlacketCenter, TopWristPt, 1.5, dpTempPt5)

		' "Tailored" draws one 4.5 slit turned by gdRAngle; "Bias Bound" draws a 3 slit with legs
		' to points 0.125 either side of the centre, the same shape cuff 2 gets; other cuff values
		' get ease marks only, the listed ones nothing, and a cuff of 0 or less nothing.
		Select Case udtStyleText.SleevePlacket
			Case "Tailored"
				Dim dblTailoredLength As Double = 4.5
				Call Locate(dpSleevePlacketCenter, TopWristPt, dblTailoredLength, dpSleevePlacketRight)
				Call LinePt(dpSleevePlacketCenter, dpSleevePlacketRight, dblTailoredLength, gdRAngle, dpSleevePlacketRight)
				Call DrawDartLeg(dpSleevePlacketCenter, dpSleevePlacketRight)

			Case "Bias Bound"
				Call Locate(dpSleevePlacketCenter, TopWristPt, 3, dpSleevePlacketRight)
				Call LinePt(dpSleevePlacketCenter, dpSleevePlacketRight, 3, gdRAngle, dpSleevePlacketRight)
				Call Locate(dpSleevePlacketCenter, BottomWristPt, 0.125, dpSleevePlacketLeft)
				Call DrawDartLeg(dpSleevePlacketRight, dpSleevePlacketLeft)
				Call FilledEaseCircleMarking(dpSleevePlacketLeft)
				Call Locate(dpSleevePlacketCenter, BottomWristPt, -0.125, dpSleevePlacketLeft)
				Call DrawDartLeg(dpSleevePlacketRight, dpSleevePlacketLeft)
				Call DrawDartLeg(dpSleevePlacketCenter, dpSleevePlacketRight)

			Case Else
				If udtStyle.SleeveCuff > 0 Then
					Select Case udtStyle.SleeveCuff
						Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18 'Handled by 2-Piece Sleeve
						Case 2
							Call Locate(dpSleevePlacketCenter, TopWristPt, 3, dpSleevePlacketRight)
							Call LinePt(dpSleevePlacketCenter, dpSleevePlacketRight, 3, gdRAngle, dpSleevePlacketRight)
							Call Locate(dpSleevePlacketCenter, BottomWristPt, 0.125, dpSleevePlacketLeft)
							Call DrawDartLeg(dpSleevePlacketRight, dpSleevePlacketLeft)
							Call FilledEaseCircleMarking(dpSleevePlacketLeft)
							Call Locate(dpSleevePlacketCenter, BottomWristPt, -0.125, dpSleevePlacketLeft)
							Call DrawDartLeg(dpSleevePlacketRight, dpSleevePlacketLeft)
							Call DrawDartLeg(dpSleevePlacketCenter, dpSleevePlacketRight)
						Case Else
							Call FilledEaseCircleMarking(dpSleevePlacketCenter)
							Call EaseCircleMarking(dpSleevePlacketRight)
							Call EaseRectangleMarking(dpSleevePlacketLeft)
							Call EaseRectangleMarking(dpTempPt5)
					End Select
				End If
		End Select

		' draw sleeve length
		Call GetLayer(iLayerNum, colLayerColor, 2)

		' Body-side underarm arc on the back, same form as on the front.
		Call LocatePtArc(P0, P2, P1, 0.25, P4)
		Call AddArcBP(P0, P4, P2)

		Call AddLineBP(BMidNeck, P2)
		Call FilledCircleMarking(P2)

		Call AddLineBP(BSideWaist, P0)
		Call FilledCircleMarking(P0)
		If giGarmentType <> 5 Then Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

		dpP0.X = 0
		dpP0.Y = FTopWrist.Y
		dpP1.X = 0
		dpP1.Y = 0
		' The back sleeve half is aligned with the back neck point and its top wrist against X 0,
		' from the front's top wrist height to 0.
		Call AlignPieces(119, gdpBNeckPt, TopWristPt, dpP0, dpP1)

		dpP0.X = -2
		dpP0.Y = 2
		gsPieceName = "Sleeve"
		Call DrawText(dpP0, 119)

		' Merges layer 119 into 120 so the front and back sleeve halves become one piece before
		' seams are added.
		Call ChangeLayers(119, 120, modLayerConstants.colUSleeve)

		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = Cb / 2
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(120, modLayerConstants.colUSleeve, True)
		End If

		'*** SEPARATE PIECES
		dpP0.X = -(FHip)
		dpP0.Y = 0
		' The back shifts by -FHip and the merged sleeve by (2 × FHip, 10), e.g. FHip 10 gives
		' (20, 10).
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X

		dpP0.X = FHip * 2
		dpP0.Y = 10
		Call SeparatePieces(120, dpP0)

		gdSleeveSloperXOffset = dpP0.X 'save xOffset to shift sleeve when done
	End Sub 'SheathPeasantBack

	''' <summary>
	''' Drafts a wrap kimono robe front with collar (116) and sleeve (119): neck and shoulder points
	''' come straight from measurements, the sleeve length from gdShWrist; the collar is a band
	''' along the line from the neck point to (5, -12), the sleeve a rectangle with a rounded
	''' hanging bottom, and the front has a 5 overlap strip past centre front. Matching circle marks
	''' and notches go on collar, sleeve and front; collar and sleeve are shifted and KimonoRobeBack
	''' is called. No error handler.
	''' </summary>
	Friend Sub KimonoRobeFront()
		Dim dblTemp0, dblTemp1, dblTemp2, dblTempW As Double
		Dim dpCenter0, dpTempPt0, dpNotchPt As modStructures.Point2d

		dpCenter0 = New modStructures.Point2d()
		dpTempPt0 = New modStructures.Point2d()
		dpNotchPt = New modStructures.Point2d()

		' Finished length is at least 18 and stored negative below Y 0: FinLength 40 gives -40,
		' anything under 18 gives -18.
		If (udtSetting.FinLength < 18) Then
			FrontFinLength = -18
		Else
			FrontFinLength = 0 - udtSetting.FinLength
		End If

		dblTemp0 = udtMeas.Cf + 2.75
		' Neck width: ((NeckCir + 1) / 2 - 1) / 2 + 0.375, so 15 gives 8, 7, 3.5 and then 3.875.
		dblTemp1 = (((udtMeas.NeckCir + 1) / 2 - 1) / 2) + 0.375
		' A quarter of hip plus ease with 3 added, e.g. (38 + 2) / 4 + 3 = 13; FChest follows the
		' same rule.
		FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 3
		FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + 3
		' Armhole depth is 0.67 of the neck height Cf + 2.75, e.g. Cf 15 gives 17.75 and about
		' 11.89.
		dblTemp2 = dblTemp0 * 0.67
		' The assignment that follows overwrites the stored sleeve length setting: gdShWrist 29
		' gives (29 - 5) / 2 + 5 = 17, used by the robe sleeve lines.
		dblTempW = FHip
		' These numbers are for making basic front neckline and armholes

		' Front Measurements
		udtSetting.SleeveLength = ((gdShWrist - 5) / 2) + 5
		gdpFNeckPt.X = -dblTemp1
		gdpFNeckPt.Y = dblTemp0
		' The shoulder line is horizontal, FHip out from the neck point.
		gdpFShldPt.X = (gdpFNeckPt.X - dblTempW)
		gdpFShldPt.Y = gdpFNeckPt.Y

		' The back neck point mirrors the front neck width from centre back at -gdBodyWidth;
		' KimonoRobeBack builds on it.
		gdpBNeckPt.X = -(gdBodyWidth - dblTemp1)
		gdpBNeckPt.Y = gdpFNeckPt.Y
		' Cb here is 1.625 below the neck height and only sets the start of the back neck arc
		' measured next.
		Cb = gdpBNeckPt.Y - 1.625
		dpP0.x = -gdBodyWidth
		dpP0.y = Cb
		dpP1.x = -(gdBodyWidth - 0.5)
		dpP1.y = Cb
		' The back neck arc length is later used to extend the collar past the neck point.
		gdBNeckLength = LENGTHOFARC(dpP0, dpP1, gdpBNeckPt)

		' draw collar
		gActiveCAD.SetLayer(-1, 116) 'COLLAR LAYER
		gActiveCAD.SetColor(-1, colUCollar)

		dpP0.X = gdpFNeckPt.X + 1
		dpP0.Y = gdpFNeckPt.Y
		dpP1.X = 6
		dpP1.Y = -12 'points way down to define grainline
		' dpP1 is moved 3 from (6, -12) toward the point 1 past the neck; the grainline runs
		' between them.
		Call Locate(dpP1, dpP0, 3, dpP1)

		Call DrawGrainline(dpP0, dpP1)

		dpP0.X = 5
		dpP0.Y = -12
		Call AddLineBP(gdpFNeckPt, dpP0)
		' The negative distance puts P0 beyond the neck point, away from (5, -12), by the back
		' neck length; P1 is 2.5 from P0 turned by gdRAngle, forming the collar's upper end.
		Call Locate(gdpFNeckPt, dpP0, -gdBNeckLength, P0)
		Call Locate(P0, gdpFNeckPt, 2.5, P1)
		Call LinePt(P0, P1, 2.5, gdRAngle, P1)
		Call AddLineBP(P0, gdpFNeckPt)
		Call AddLineBP(P0, P1)

		dpP0.X = 5
		dpP0.Y = -12
		' At the lower end P2 is 3.5 from (5, -12) turned by -gdRAngle, and the P1 to P2 line
		' closes the collar's outer edge, 2.5 off the line at the top and 3.5 at the bottom.
		Call Locate(dpP0, gdpFNeckPt, 3.5, P2)
		Call LinePt(dpP0, P2, 3.5, -gdRAngle, P2)
		Call AddLineBP(dpP0, P2)
		Call AddLineBP(P1, P2)
		dpP0.X = 5
		dpP0.Y = -12
		Call Locate(dpP0, P2, 0.25, dpP1)
		Call Locate(P2, P1, 2.5, dpP2)
		Call DrawArcMarkings(dpP0, dpP1, dpP2)

		'*** draw mark at current layer intersection of neckpt to collar line
		' draws CIRCLEMARK at: Sleeveline-Collarline 'C1'
		Call CircleMarking(gdpFNeckPt)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = -1
		dpP1.Y = 0
		P1.X = 5
		P1.Y = -12
		' FindInt crosses the Y-0 line with the collar line from the neck point to (5, -12); that
		' point and one 3 from it toward P0 are circle-marked.
		Call FindInt(dpP0, dpP1, gdpFNeckPt, P1, dpCenter0)
		Call CircleMarking(dpCenter0)

		'*** draw circle of radius = 3" about origin to intersect collarline to establish shoulder end
		Call Locate(dpCenter0, P0, 3.0, dpTempPt0)
		Call CircleMarking(dpTempPt0)


		'*** draw sleeve
		gActiveCAD.SetLayer(-1, 119) 'SLEEVE LAYER
		gActiveCAD.SetColor(-1, colSleeve)

		' Sleeve: the armhole edge runs from the shoulder down by dblTemp2 and the top edge
		' SleeveLength outward; the top edge's entity then gets copy-count extended data 3.
		dpP0.X = gdpFShldPt.X 'sleeve slope
		dpP0.Y = gdpFNeckPt.Y - dblTemp2
		Call AddLineBP(dpP0, gdpFShldPt)
		dpP0.X = gdpFShldPt.X - udtSetting.SleeveLength
		dpP0.Y = gdpFShldPt.Y
		Call AddLineBP(dpP0, gdpFShldPt)

		bReturnVal = gActiveCAD.Last(glEHandle0)
		Call SetNumCopiesXData(glEHandle0, 3)

		dpP0.X = gdpFShldPt.X
		dpP0.Y = gdpFNeckPt.Y - dblTemp2
		dpP1.X = gdpFShldPt.X - 1
		dpP1.Y = FrontFinLength * 0.8 'trim off bottom edge of kimono length at crotch level
		' The underarm slants to 1 past the shoulder X at 0.8 of the length; LegLength is half
		' that depth as a positive value, so -40 gives -32 and 16, and P0 at that distance sets
		' the outer bottom height.
		LegLength = System.Math.Abs(FrontFinLength * 0.8 / 2)

		Call Locate(dpP0, dpP1, LegLength, P0)


		dpP0.X = gdpFShldPt.X - udtSetting.SleeveLength
		dpP0.Y = gdpFShldPt.Y
		dpP1.X = gdpFShldPt.X - udtSetting.SleeveLength
		dpP1.Y = gdpFNeckPt.Y - dblTemp2
		' A notch 8 down the sleeve's outer edge, and another at the armhole bottom.
		Call Locate(dpP0, dpP1, 8, dpNotchPt)
		dpP0.X = dpNotchPt.X + 0.25
		dpP0.Y = dpNotchPt.Y
		Call DrawNotch(dpNotchPt, dpP0)

		dpP0.X = gdpFNeckPt.X - dblTempW - 0.25
		dpP0.Y = gdpFNeckPt.Y - dblTemp2
		dpP1.X = gdpFNeckPt.X - dblTempW
		dpP1.Y = gdpFNeckPt.Y - dblTemp2
		Call DrawNotch(dpP0, dpP1)

		dpP0.X = gdpFShldPt.X - udtSetting.SleeveLength
		dpP0.Y = gdpFShldPt.Y
		dpP1.X = gdpFShldPt.X - udtSetting.SleeveLength
		dpP1.Y = P0.Y
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = gdpFShldPt.X
		dpP0.Y = gdpFNeckPt.Y - dblTemp2
		dpP1.X = gdpFShldPt.X - 1
		dpP1.Y = FrontFinLength * 0.8
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = gdpFShldPt.X - 1
		dpP0.Y = FrontFinLength * 0.8
		dpP1.X = gdpFShldPt.X - udtSetting.SleeveLength
		' Rounded hanging bottom: an arc from the underarm's lower end through a point 0.25 past
		' P0's height to the outer edge at P0.Y.
		dpP1.Y = P0.Y - 0.25
		dpP2.X = gdpFShldPt.X - udtSetting.SleeveLength
		dpP2.Y = P0.Y
		Call AddArcBP(dpP0, dpP1, dpP2)

		Call GetLayer(iLayerNum, colLayerColor, 1)

		'*** draw mark at current layer intersection of neckpt to collar line
		' draws CIRCLEMARK at: Sleeveline-Collarline 'C1'
		Call CircleMarking(gdpFNeckPt)
		' The same circle marks are repeated on the front layer to pair with the collar.
		Call CircleMarking(dpCenter0)
		Call CircleMarking(dpTempPt0)

		' Front body: CF line from 0 to the hem, a 5 overlap edge from (5, -12) down, hem across
		' both, the collar line from the neck and the shoulder line.
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = FrontFinLength
		Call DrawCF(dpP0, dpP1)

		dpP0.X = 5
		dpP0.Y = -12
		dpP1.X = 5
		dpP1.Y = FrontFinLength
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = FrontFinLength
		dpP1.X = 5
		dpP1.Y = FrontFinLength
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = 5
		dpP0.Y = -12
		Call AddLineBP(gdpFNeckPt, dpP0)

		Call AddLineBP(gdpFNeckPt, gdpFShldPt)


		' Side seam at the shoulder X from the neck height down to the hem, notched at the armhole
		' bottom and at Y 0; the back uses notches at the same heights.
		dpP0.X = gdpFNeckPt.X - dblTempW
		dpP0.Y = gdpFNeckPt.Y
		dpP1.X = gdpFNeckPt.X - dblTempW
		dpP1.Y = gdpFNeckPt.Y - dblTemp2
		Call AddLineBP(dpP0, dpP1)


		dpP0.X = gdpFNeckPt.X - dblTempW
		dpP0.Y = gdpFNeckPt.Y - dblTemp2
		dpP1.X = gdpFNeckPt.X - dblTempW
		dpP1.Y = FrontFinLength
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = gdpFNeckPt.X - dblTempW
		dpP0.Y = FrontFinLength
		dpP1.X = 0
		dpP1.Y = FrontFinLength
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = -5
		dpP0.Y = FrontFinLength
		dpP1.X = -(5 - 0.25)
		dpP1.Y = FrontFinLength
		dpP2.X = 5
		dpP2.Y = FrontFinLength + 5
		Call DrawArcMarkings(dpP0, dpP1, dpP2)

		dpP0.X = gdpFNeckPt.X - dblTempW + 0.25
		dpP0.Y = gdpFNeckPt.Y - dblTemp2
		dpP1.X = gdpFNeckPt.X - dblTempW
		dpP1.Y = gdpFNeckPt.Y - dblTemp2
		Call DrawNotch(dpP0, dpP1)

		dpP0.X = gdpFNeckPt.X - dblTempW
		dpP0.Y = 0
		dpP1.X = gdpFNeckPt.X - dblTempW + 0.25
		dpP1.Y = 0
		Call DrawNotch(dpP0, dpP1)

		dpP0.X = -8 'labels
		dpP0.Y = dblTemp2
		gsPieceName = "Front"

		Call DrawStyleText(dpP0, 100)

		dpP0.X = gdpFNeckPt.X + 2.5
		dpP0.Y = dblTemp2
		gsPieceName = "Kimono Collar"

		Call DrawText(dpP0, 116)

		dpP0.X = gdpFNeckPt.X - dblTempW - 5
		dpP0.Y = dblTemp2
		gsPieceName = "Kimono Sleeve"

		Call DrawText(dpP0, 119)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(100, colUFront, True)
		End If

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(116, modLayerConstants.colUCollar, True)
		End If

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(119, modLayerConstants.colSleeve, True)
		End If

		'*** SEPARATE PIECES ***
		dpP0.X = 5
		dpP0.Y = 0
		' Collar shifts by 5 and sleeve by -7 in X; the back is drafted last.
		Call SeparatePieces(116, dpP0) 'Front is 100 --- don't need to shift front piece

		dpP0.X = -7
		dpP0.Y = 0
		Call SeparatePieces(119, dpP0) 'FRONT IS 100--dont need to shift front piece

		Call KimonoRobeBack()
	End Sub

	''' <summary>
	''' Drafts the robe back on layer 104 from the front's gdpBNeckPt and gdpFNeckPt: centre back on
	''' the fold, neck arc, horizontal shoulder BHip long, side seam notched at the front's heights,
	''' hem, label and seams, then a shift left that grows with chest, hip and gdShWrist. It expects
	''' KimonoRobeFront to have set those points.
	''' </summary>
	Friend Sub KimonoRobeBack()

		Dim dblTemp0, dblTemp2 As Double

		If (udtSetting.FinLength < 18) Then
			BackFinLength = -18
		Else
			BackFinLength = 0 - udtSetting.FinLength
		End If
		Depth = ((udtMeas.Cf / 3) * 2)
		BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 3
		FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + 3
		' dblTemp2 uses the front neck height, so it equals the front's armhole depth and the side
		' notches line up.
		dblTemp2 = gdpFNeckPt.y * 0.67
		dblTemp0 = BHip

		' Cb here comes from measurements, not from the front's neck height less 1.625.
		Cb = udtMeas.Cb - udtSetting.BNeckDepth

		gdpBShldPt.X = gdpBNeckPt.X + dblTemp0
		gdpBShldPt.Y = gdpBNeckPt.Y

		Call GetLayer(iLayerNum, colLayerColor, 2)

		dpP0.X = -gdBodyWidth
		dpP0.Y = Cb + udtSetting.SeamAll
		dpP1.X = -gdBodyWidth
		dpP1.Y = BackFinLength - udtSetting.SeamAll
		' The CB line stops SeamAll short of both neck and hem and is then tagged as a mirror
		' line.
		Call DrawCB(dpP0, dpP1)

		bReturnVal = gActiveCAD.Last(glEHandle0)
		Call SetMirrorLineXData(glEHandle0)

		dpP0.X = -(gdBodyWidth - 0.25)
		dpP0.Y = Cb / 2
		Call DrawFoldlineText(dpP0)

		dpP0.X = -gdBodyWidth
		dpP0.Y = Cb
		dpP1.X = -(gdBodyWidth - 0.5)
		dpP1.Y = Cb
		Call AddArcBP(dpP0, dpP1, gdpBNeckPt)

		' draw shoulder line 
		Call AddLineBP(gdpBNeckPt, gdpBShldPt)

		dpP1.X = gdpBNeckPt.X + dblTemp0
		dpP1.Y = gdpBNeckPt.Y - dblTemp2
		Call AddLineBP(gdpBShldPt, dpP1)

		dpP0.X = -gdBodyWidth
		dpP0.Y = BackFinLength
		dpP1.X = gdpBNeckPt.X + dblTemp0
		dpP1.Y = BackFinLength
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = gdpBNeckPt.X + dblTemp0
		dpP0.Y = gdpBNeckPt.Y - dblTemp2
		dpP1.X = gdpBNeckPt.X + dblTemp0
		dpP1.Y = BackFinLength
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = gdpBNeckPt.X + dblTemp0 - 0.25
		dpP0.Y = gdpBNeckPt.Y - dblTemp2
		dpP1.X = gdpBNeckPt.X + dblTemp0
		dpP1.Y = gdpBNeckPt.Y - dblTemp2
		Call DrawNotch(dpP0, dpP1)

		dpP0.X = gdpBNeckPt.X + dblTemp0 - 0.25
		dpP0.Y = 0
		dpP1.X = gdpBNeckPt.X + dblTemp0
		dpP1.Y = 0
		Call DrawNotch(dpP0, dpP1)

		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = dblTemp2
		gsPieceName = "Kimono Back"
		Call DrawText(dpP0, 104)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

		' Offset -(20 + |FChest - FHip + gdShWrist|), e.g. 13, 13 and 29 give -49.
		dpP0.X = -(20 + Abs(FChest - FHip + gdShWrist))
		dpP0.Y = 0
		Call SeparatePieces(104, dpP0)
	End Sub

	''' <summary>
	''' Draws the folded-up hem allowance at the kimono sleeve wrist as three lines: the underarm
	''' side is turned back across the wrist edge, the overarm side extends past the wrist, and a
	''' line joins their ends. Parameters share names with the module fields, so inside they refer
	''' to the arguments, while P0, P1 and dpP1 are module fields and are overwritten.
	''' </summary>
	Friend Sub DrawKimonoSleeveHemAllowance(ShoulderPt As modStructures.Point2d, TopWristPt As modStructures.Point2d, BottomWristPt As modStructures.Point2d, _
											MidSidePt As modStructures.Point2d)

		Dim dpValue1 As Double = 0

		' This Subroutine Draws the Hem Allowance of the Kimono Sleeve

		Call Locate(BottomWristPt, MidSidePt, udtSetting.SleeveHemWidth, P0)
		' dpP1, toward the top wrist, and the first P0, toward MidSidePt, both one hem width from
		' the bottom wrist, give the angle between the wrist edge and the underarm seam.
		Call Locate(BottomWristPt, TopWristPt, udtSetting.SleeveHemWidth, dpP1)
		dpValue1 = CalcAngle(BottomWristPt, dpP1, P0)
		' Turning by minus twice that angle swings the underarm direction to the other side of the
		' wrist edge; P0 is then reset to one hem width along it.
		Call LinePt(BottomWristPt, P0, udtSetting.SleeveHemWidth, -(dpValue1 * 2), P0)
		Call Locate(BottomWristPt, P0, udtSetting.SleeveHemWidth, P0)
		' The negative distance puts P1 one hem width beyond the top wrist, away from the
		' shoulder.
		Call Locate(TopWristPt, ShoulderPt, -udtSetting.SleeveHemWidth, P1)
		Call AddLineBP(TopWristPt, P1)
		Call AddLineBP(BottomWristPt, P0)
		Call AddLineBP(P0, P1)

	End Sub 'DrawKimonoSleeveHemAllowance

#End Region 'Peasant Styles

End Module 'modSheathKimonoStyles
