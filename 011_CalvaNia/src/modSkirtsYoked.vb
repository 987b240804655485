' Draws the yoke pieces of yoked skirts as CAD geometry, one front and one back piece per style
' (darted, dress, dartless, chevron, elastic and gored variants). Each front routine fills the
' shared module fields through GetSkirtDimensions and GetSkirtYokeFrontHemline, draws outline,
' darts, side seam, seam allowances and label, moves the piece with SeparatePieces, then calls its
' matching back routine, which repeats the same steps for the back. The points, dart values and
' scratch points live in module fields, so the back piece recomputes them rather than trusting
' what the front left. Only the front routines catch exceptions; a failure in a back routine
' reaches the front's handler and GeneralError.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Reflection
Module modSkirtsYoked

	''' <summary>
	''' Set by GetLayer together with iLayerNum and passed to the seam routines, so each piece's
	''' layer and colour are chosen before any geometry is drawn.
	''' </summary>
	Private colLayerColor As System.Drawing.Color
	''' <summary>
	''' Scratch points reused for arc mid-points, label positions and offsets; routines that declare
	''' local dpP0/dpP1 shadow these, while DrawYokeSideseamFront/Back use the module-level dpP1.
	''' </summary>
	Private dpP0 As Point2d
	Private dpP1 As Point2d
	Private dpP2 As Point2d
	''' <summary>
	''' Holds the result of gActiveCAD.Last, which is only read to obtain the handle of the centre
	''' line just drawn.
	''' </summary>
	Private bReturnVal As Boolean
	''' <summary>
	''' Arc mid-points for the rotated side seams of the dartless and chevron yokes, set 0.25 above
	''' the side hem before rotation.
	''' </summary>
	Private FMidHip As Point2d
	Private BMidHip As Point2d
	Private CfHem As Point2d
	Private CbHem As Point2d
	Private FDart As Double
	Private BDart As Double
	''' <summary>
	''' Waist, side and hip points passed to GetSkirtDimensions at the start of every routine and
	''' then read by all later drawing steps.
	''' </summary>
	Private CfWaistPt As Point2d
	Private CbWaistPt As Point2d
	Private FSideWaist As Point2d
	Private BSideWaist As Point2d
	Private FSideHip As Point2d
	Private BSideHip As Point2d
	Private FCwd As Double
	Private BCwd As Double
	Private FSideHem As Point2d
	Private BSideHem As Point2d
	Private dAngle As Double
	Private LegLength As Double
	Private P0 As Point2d
	Private P1 As Point2d
	Private P2 As Point2d
	Private P4 As Point2d
	Private FWaist As Double
	Private BWaist As Double
	Private RDart3, LDart3, DartPt3 As Point2d
	Private LDart1 As Point2d
	Private DartPt1 As Point2d
	Private RDart1 As Point2d
	Private RDart2 As Point2d
	Private LDart2 As Point2d
	Private DartPt2 As Point2d
	''' <summary>
	''' Starts at -1 and is passed to GetLayer with the layer number (9 to 12) wanted for the
	''' current piece.
	''' </summary>
	Private iLayerNum As Integer = -1

	''' <summary>
	''' Front yoke with waist darts, casing or eased waist, chosen by udtStyle.LWaist; on success it
	''' draws the back with DartedSkirtYokeBack, so both pieces are produced by one call.
	''' </summary>
	Friend Sub DartedSkirtYokeFront()
		Try
			GetLayer(iLayerNum, colLayerColor, 9)
			GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			' The hemline must be computed after GetSkirtDimensions because it reads CfWaistPt and
			' FSideHip from that call.
			GetSkirtYokeFrontHemline(CfWaistPt, FSideHip, CfHem, FSideHem)
			SkirtYokeFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			' The front grouping of LWaist differs from the back one: here 4 takes darts and 7 is
			' eased, while DartedSkirtYokeBack eases on 4 and darts on 7. Values outside the
			' listed cases draw no waistline at all.
			Select Case udtStyle.LWaist
				Case 2, 3, 5, 12
					DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
				Case 8 ' elastic waist
					DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
				Case 1, 4, 6, 10, 11
					' A dart count other than 1, 2 or 3 draws no darts and no waistline.
					If udtStyle.NumFWaistDarts = 1 Then
						DrawOneFrontSkirtDart()
					ElseIf udtStyle.NumFWaistDarts = 2 Then
						DrawTwoFrontSkirtDarts()
					ElseIf udtStyle.NumFWaistDarts = 3 Then
						DrawThreeFrontSkirtDarts()
					End If
				' The arc's middle point sits only 0.01 below the waist level, so the waist is
				' drawn as an almost flat curve; its length is stored in gdFWaistLength for other
				' pieces to match.
				Case 7 ' no darts, ease into waist
					dpP0.x = -FCwd
					dpP0.y = CfWaistPt.y - 0.01
					AddArcBP(CfWaistPt, dpP0, FSideWaist)
					gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP0, FSideWaist)
			End Select
			' DartPt1 is passed as it currently stands in the module field; only some waist cases
			' set it here, so its value depends on the dart routine chosen above or on an earlier
			' routine.
			DrawYokeSideseamFront(CfWaistPt, CfHem, FSideWaist, FSideHip, FSideHem, DartPt1)
			AddLineBP(CfHem, FSideHem)
			' Seam allowances are added only when the global allowance is positive.
			If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_FRONT, colYFront, True)
			' Label sits 4 left of centre front and 2 below the waist.
			dpP0.x = -4
			dpP0.y = CfWaistPt.y - 2
			gsPieceName = "Yoke Front"
			DrawStyleText(dpP0, COLUMN_YOKE_FRONT)
			dpP0.x = 0
			dpP0.y = 4
			' Offsets the finished front piece by 4 in y so it does not overlap the back drawn
			' next.
			SeparatePieces(COLUMN_YOKE_FRONT, dpP0)
			' draw back pattern
			DartedSkirtYokeBack()
		Catch ex As Exception
			Dim currentMethod As String = MethodBase.GetCurrentMethod.Name
			GeneralError(currentMethod, ex)
		End Try
	End Sub
	''' <summary>
	''' Back counterpart of DartedSkirtYokeFront; it recomputes every dimension because the front
	''' may have altered the shared fields.
	''' </summary>
	Friend Sub DartedSkirtYokeBack()
		GetLayer(iLayerNum, colLayerColor, 10)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		GetSkirtYokeBackHemline(CbWaistPt, BSideHip, CbHem, BSideHem)
		SkirtYokeBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
		' LWaist values not listed (for example 9) fall through and draw no back waistline.
		Select Case udtStyle.LWaist
			Case 2, 3, 5, 12
				DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
			Case 8 ' elastic waist
				DrawElasticBackSkirtDarts(BSideWaist)
			Case 1, 6, 7, 10, 11
				Select Case udtStyle.NumBWaistDarts
					Case 1
						DrawOneBackSkirtDart()
					Case 2
						DrawTwoBackSkirtDarts()
					Case 3
						DrawThreeBackSkirtDarts()
				End Select
			' Middle point sits BCwd to the right of centre back and 0.01 below the waist, keeping
			' the curve nearly flat; the length goes to gdBWaistLength.
			Case 4 ' Ease the waist
				dpP0.x = CbWaistPt.x + BCwd
				dpP0.y = CbWaistPt.y - 0.01
				AddArcBP(CbWaistPt, dpP0, BSideWaist)
				gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)
		End Select
		DrawYokeSideseamBack(CbWaistPt, CbHem, BSideWaist, BSideHip, BSideHem, DartPt1)
		AddLineBP(CbHem, BSideHem)
		If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_BACK, colYBack, True)
		' Back label is placed 2 inside the back's centre line at x = -gdBodyWidth.
		dpP0.x = -(gdBodyWidth - 2)
		dpP0.y = CbWaistPt.y - 2
		gsPieceName = "Yoke Back"
		DrawText(dpP0, COLUMN_YOKE_BACK)
		' Whatever x dpP0 holds after GetSeparatePiecesBackOffset is kept; only y is then forced
		' to 4.
		GetSeparatePiecesBackOffset(dpP0)
		dpP0.y = 4
		SeparatePieces(COLUMN_YOKE_BACK, dpP0)
	End Sub
	''' <summary>
	''' Dress variant: waist darts come from DressFrontWaistDarts for every LWaist, then a straight
	''' waist line is drawn, followed by the same side seam, hem and label steps as the darted yoke.
	''' </summary>
	Friend Sub DressDartedSkirtYokeFront()
		Try
			GetLayer(iLayerNum, colLayerColor, 9)
			GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			GetSkirtYokeFrontHemline(CfWaistPt, FSideHip, CfHem, FSideHem)
			SkirtYokeFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			DressFrontWaistDarts()
			' Straight waist line from centre front to side; unlike the darted yoke no waist
			' length is stored here.
			AddLineBP(CfWaistPt, FSideWaist)
			DrawYokeSideseamFront(CfWaistPt, CfHem, FSideWaist, FSideHip, FSideHem, DartPt1)
			AddLineBP(CfHem, FSideHem)
			If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_FRONT, colYFront, True)
			dpP0.x = -4
			dpP0.y = CfWaistPt.y - 2
			gsPieceName = "Yoke Front"
			DrawStyleText(dpP0, COLUMN_YOKE_FRONT)
			dpP0.x = 0
			dpP0.y = 4
			SeparatePieces(COLUMN_YOKE_FRONT, dpP0)
			' draw back pattern
			DressDartedSkirtYokeBack()
		Catch ex As Exception
			Dim currentMethod As String = MethodBase.GetCurrentMethod.Name
			GeneralError(currentMethod, ex)
		End Try
	End Sub
	Friend Sub DressDartedSkirtYokeBack()
		GetLayer(iLayerNum, colLayerColor, 10)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		GetSkirtYokeBackHemline(CbWaistPt, BSideHip, CbHem, BSideHem)
		SkirtYokeBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
		DressBackWaistDarts()
		AddLineBP(CbWaistPt, BSideWaist)
		DrawYokeSideseamBack(CbWaistPt, CbHem, BSideWaist, BSideHip, BSideHem, DartPt1)
		AddLineBP(CbHem, BSideHem)
		If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_BACK, colYBack, True)
		dpP0.x = -(gdBodyWidth - 2)
		dpP0.y = CbWaistPt.y - 2
		gsPieceName = "Yoke Back"
		DrawText(dpP0, COLUMN_YOKE_BACK)
		GetSeparatePiecesBackOffset(dpP0)
		dpP0.y = 4
		SeparatePieces(COLUMN_YOKE_BACK, dpP0)
	End Sub
	''' <summary>
	''' Dartless front yoke: the single dart is closed by rotating the side of the piece about the
	''' dart apex, which is moved down to the yoke bottom, so the waist and hem both become curves.
	''' The back drawn afterwards depends on LWaist.
	''' </summary>
	Friend Sub DartlessSkirtYokeFront()
		Try
			GetLayer(iLayerNum, colLayerColor, 9)
			GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			GetSkirtYokeFrontHemline(CfWaistPt, FSideHip, CfHem, FSideHem)
			SkirtYokeFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			' Only the dart position and angle are wanted; the dart itself is never drawn.
			CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
			' Moving the apex to the yoke bottom makes the pivot lie on the hemline, so the
			' rotation leaves the centre front edge fixed and swings only the side.
			DartPt1.y = CfHem.y
			' dAngle is the angle at DartPt1 between the two dart legs, that is the amount the
			' dart would take out.
			dAngle = CalcAngle(DartPt1, RDart1, LDart1)
			LegLength = LINELENGTH(DartPt1, FSideWaist)
			' FSideWaist is recomputed from DartPt1 at its own distance with the negated dart
			' angle, writing the result back into FSideWaist; the side hem and mid-hip points
			' below are moved the same way so the side seam stays one rigid shape.
			LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)
			' With the dart closed the waist is drawn as one near-flat arc and its length saved in
			' gdFWaistLength.
			dpP0.x = -FCwd
			dpP0.y = CfWaistPt.y - 0.01
			AddArcBP(CfWaistPt, dpP0, FSideWaist)
			gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP0, FSideWaist)
			' Mid point for the side-seam arc, 0.25 above the side hem before rotation; it is
			' rotated with the other side points.
			FMidHip.x = FSideHem.x
			FMidHip.y = FSideHem.y + 0.25
			LegLength = LINELENGTH(DartPt1, FMidHip)
			LinePt(DartPt1, FMidHip, LegLength, -dAngle, FMidHip)
			LegLength = LINELENGTH(DartPt1, FSideHem)
			LinePt(DartPt1, FSideHem, LegLength, -dAngle, FSideHem)
			' Straight side seam when the waist lies inside the hem or the two x values differ by
			' under 0.1 (for example 5.00 vs 5.05); otherwise a curve through FMidHip.
			If FSideWaist.x < FSideHem.x Then
				AddLineBP(FSideWaist, FSideHem)
			ElseIf Math.Abs(FSideHem.x - FSideWaist.x) < 0.1 Then
				AddLineBP(FSideWaist, FSideHem)
			Else
				AddArcBP(FSideWaist, FMidHip, FSideHem)
			End If
			' LYokeDepth is overwritten with the arc length of the side seam; the back routine
			' drawn next calls GetSkirtYokeBackHemline, which reads LYokeDepth, so it uses this
			' new value.
			udtSetting.LYokeDepth = LENGTHOFARC(FSideWaist, FMidHip, FSideHem)
			' The hem is an arc through the apex, which lies on the hem level, so the rotated hem
			' curves up from centre front to side.
			AddArcBP(CfHem, DartPt1, FSideHem)
			If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_FRONT, colYFront, True)
			dpP0.x = -4
			dpP0.y = CfWaistPt.y - 4
			gsPieceName = "Yoke Front"
			DrawStyleText(dpP0, COLUMN_YOKE_FRONT)
			dpP0.x = 0
			dpP0.y = 6
			SeparatePieces(COLUMN_YOKE_FRONT, dpP0)
			' draw back pattern
			Select Case udtStyle.LWaist
				Case 4
					FullElasticSkirtYokeBack()
				Case Else
					DartlessSkirtYokeBack()
			End Select
		Catch ex As Exception
			Dim currentMethod As String = MethodBase.GetCurrentMethod.Name
			GeneralError(currentMethod, ex)
		End Try
	End Sub
	''' <summary>
	''' Back counterpart of the dartless front, pivoting about the back dart apex with the legs
	''' taken in the opposite order.
	''' </summary>
	Friend Sub DartlessSkirtYokeBack()
		GetLayer(iLayerNum, colLayerColor, 10)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		GetSkirtYokeBackHemline(CbWaistPt, BSideHip, CbHem, BSideHem)
		SkirtYokeBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
		' The back call takes the left and right dart points in the reverse order to the front,
		' and CalcAngle is given them in that order too.
		CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
		DartPt1.y = CbHem.y
		dAngle = CalcAngle(DartPt1, LDart1, RDart1)
		LegLength = LINELENGTH(DartPt1, BSideWaist)
		LinePt(DartPt1, BSideWaist, LegLength, -dAngle, BSideWaist)
		dpP0.x = CbWaistPt.x + BCwd
		dpP0.y = CbWaistPt.y - 0.01
		AddArcBP(CbWaistPt, dpP0, BSideWaist)
		gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)
		BMidHip.x = BSideHem.x
		BMidHip.y = BSideHem.y + 0.25
		LegLength = LINELENGTH(DartPt1, BMidHip)
		LinePt(DartPt1, BMidHip, LegLength, -dAngle, BMidHip)
		LegLength = LINELENGTH(DartPt1, BSideHem)
		LinePt(DartPt1, BSideHem, LegLength, -dAngle, BSideHem)
		' The back's comparison is reversed (BSideWaist.x > BSideHem.x) because the back side seam
		' faces the other way from the front.
		If BSideWaist.x > BSideHem.x Then
			AddLineBP(BSideWaist, BSideHem)
		ElseIf Math.Abs(BSideHem.x - BSideWaist.x) < 0.1 Then
			AddLineBP(BSideWaist, BSideHem)
		Else
			AddArcBP(BSideWaist, BMidHip, BSideHem)
		End If
		' Stores the back side-seam length in BYokeDepth, the back's counterpart to LYokeDepth.
		udtSetting.BYokeDepth = LENGTHOFARC(BSideWaist, BMidHip, BSideHem)
		AddArcBP(CbHem, DartPt1, BSideHem)
		If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_BACK, colYBack, True)
		dpP0.x = -(gdBodyWidth - 2)
		dpP0.y = CbWaistPt.y - 4
		gsPieceName = "Yoke Back"
		DrawText(dpP0, COLUMN_YOKE_BACK)
		GetSeparatePiecesBackOffset(dpP0)
		dpP0.y = 6
		SeparatePieces(COLUMN_YOKE_BACK, dpP0)
	End Sub
	''' <summary>
	''' Chevron front: same rotation as the dartless yoke, but centre front is lowered 4 below the
	''' computed hem and the hem is a straight line, so the yoke bottom slants from a low centre
	''' point up to the side.
	''' </summary>
	Friend Sub ChevronSkirtYokeFront()
		Try
			GetLayer(iLayerNum, colLayerColor, 9)
			GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			GetSkirtYokeFrontHemline(CfWaistPt, FSideHip, CfHem, FSideHem)
			' chevron
			CfHem.y = CfHem.y - 4
			' CfHem has already been lowered by 4, so the centre seam and the dart apex (set just
			' below) both use the lowered level.
			SkirtYokeFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
			DartPt1.y = CfHem.y
			dAngle = CalcAngle(DartPt1, RDart1, LDart1)
			LegLength = LINELENGTH(DartPt1, FSideWaist)
			LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)
			dpP0.x = -FCwd
			dpP0.y = CfWaistPt.y - 0.01
			AddArcBP(CfWaistPt, dpP0, FSideWaist)
			gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP0, FSideWaist)
			FMidHip.x = FSideHem.x
			FMidHip.y = FSideHem.y + 0.25
			LegLength = LINELENGTH(DartPt1, FMidHip)
			LinePt(DartPt1, FMidHip, LegLength, -dAngle, FMidHip)
			LegLength = LINELENGTH(DartPt1, FSideHem)
			LinePt(DartPt1, FSideHem, LegLength, -dAngle, FSideHem)
			If FSideWaist.x < FSideHem.x Then
				AddLineBP(FSideWaist, FSideHem)
			ElseIf Math.Abs(FSideHem.x - FSideWaist.x) < 0.1 Then
				AddLineBP(FSideWaist, FSideHem)
			Else
				AddArcBP(FSideWaist, FMidHip, FSideHem)
			End If
			udtSetting.LYokeDepth = LENGTHOFARC(FSideWaist, FMidHip, FSideHem)
			' A straight line from the lowered centre front to the rotated side hem forms the
			' chevron point.
			AddLineBP(CfHem, FSideHem)

			If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_FRONT, colYFront, True)
			dpP0.x = -4
			dpP0.y = CfWaistPt.y - 4
			gsPieceName = "Yoke Front"
			DrawStyleText(dpP0, COLUMN_YOKE_FRONT)
			dpP0.x = 0
			dpP0.y = 6
			SeparatePieces(COLUMN_YOKE_FRONT, dpP0)
			' draw back pattern
			ChevronSkirtYokeBack()
		Catch ex As Exception
			Dim currentMethod As String = MethodBase.GetCurrentMethod.Name
			GeneralError(currentMethod, ex)
		End Try
	End Sub
	''' <summary>
	''' Back counterpart of the chevron front, with the centre back hem also lowered by 4.
	''' </summary>
	Friend Sub ChevronSkirtYokeBack()
		GetLayer(iLayerNum, colLayerColor, 10)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		GetSkirtYokeBackHemline(CbWaistPt, BSideHip, CbHem, BSideHem)
		' chevron
		CbHem.y = CbHem.y - 4
		SkirtYokeBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
		CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
		DartPt1.y = CbHem.y
		dAngle = CalcAngle(DartPt1, LDart1, RDart1)
		LegLength = LINELENGTH(DartPt1, BSideWaist)
		LinePt(DartPt1, BSideWaist, LegLength, -dAngle, BSideWaist)
		dpP0.x = CbWaistPt.x + BCwd
		dpP0.y = CbWaistPt.y - 0.01
		AddArcBP(CbWaistPt, dpP0, BSideWaist)
		gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)

		BMidHip.x = BSideHem.x
		BMidHip.y = BSideHem.y + 0.25
		LegLength = LINELENGTH(DartPt1, BMidHip)
		LinePt(DartPt1, BMidHip, LegLength, -dAngle, BMidHip)
		LegLength = LINELENGTH(DartPt1, BSideHem)
		LinePt(DartPt1, BSideHem, LegLength, -dAngle, BSideHem)
		If BSideWaist.x > BSideHem.x Then
			AddLineBP(BSideWaist, BSideHem)
		ElseIf Math.Abs(BSideHem.x - BSideWaist.x) < 0.1 Then
			AddLineBP(BSideWaist, BSideHem)
		Else
			AddArcBP(BSideWaist, BMidHip, BSideHem)
		End If
		udtSetting.BYokeDepth = LENGTHOFARC(BSideWaist, BMidHip, BSideHem)
		' Straight hem from the lowered centre back to the side completes the back chevron.
		AddLineBP(CbHem, BSideHem)
		If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_BACK, colYBack, True)
		dpP0.x = -(gdBodyWidth - 2)
		dpP0.y = CbWaistPt.y - 4
		gsPieceName = "Yoke Back"
		DrawText(dpP0, COLUMN_YOKE_BACK)
		GetSeparatePiecesBackOffset(dpP0)
		dpP0.y = 6
		SeparatePieces(COLUMN_YOKE_BACK, dpP0)
	End Sub
	''' <summary>
	''' Front yoke for an elastic waist: a flat-topped piece with a straight waist, a curved side
	''' edge and a straight bottom at the centre-front hem level. Local dpP0/dpP1 hide the module
	''' fields here.
	''' </summary>
	Friend Sub DartedSkirtElasticYokeFront()
		Dim dpP0 As New Point2d
		Dim dpP1 As New Point2d
		Try
			GetLayer(iLayerNum, colLayerColor, 9)
			GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			GetSkirtYokeFrontHemline(CfWaistPt, FSideHip, CfHem, FSideHem)
			SkirtYokeFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			' The hip line is moved to the centre front hem computed above.
			FSideHip.y = CfHem.y
			' Closure 1 and 2 draw a centre-front line and mark it as a mirror line; closure 3
			' draws a plain line; any other value draws no centre edge.
			Select Case udtStyle.LClosure
				Case 1, 2
					dpP0.x = 0
					dpP0.y = FSideHip.y
					dpP1.x = 0
					dpP1.y = CfWaistPt.y
					DrawCF(dpP0, dpP1)
					' Last fetches the handle of the entity just drawn by DrawCF so that
					' SetMirrorLineXData can attach its data to that line.
					bReturnVal = gActiveCAD.Last(glEHandle0)
					SetMirrorLineXData(glEHandle0)
				Case 3
					dpP0.x = 0
					dpP0.y = FSideHip.y
					dpP1.x = 0
					dpP1.y = CfWaistPt.y
					AddLineBP(dpP0, dpP1)
			End Select
			' Straight waist, so gdFWaistLength is a plain line length rather than an arc length.
			AddLineBP(CfWaistPt, FSideWaist)
			gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
			' Side edge is an arc through a point 0.25 above the lowered hip at the hip's x.
			dpP1.x = FSideHip.x
			dpP1.y = FSideHip.y + 0.25
			AddArcBP(FSideWaist, dpP1, FSideHip)
			' Bottom edge runs back to x = 0, the centre front.
			dpP1.x = 0
			dpP1.y = FSideHip.y
			AddLineBP(FSideHip, dpP1)
			If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_FRONT, colYFront, True)
			dpP0.x = -4
			dpP0.y = CfWaistPt.y - 4
			gsPieceName = "Yoke Front"
			DrawStyleText(dpP0, COLUMN_YOKE_FRONT)
			dpP0.x = 0
			dpP0.y = 4
			SeparatePieces(COLUMN_YOKE_FRONT, dpP0)
			' draw back pattern
			Select Case udtStyle.LWaist
				Case 4
					DartedSkirtElasticYokeBack()
				Case Else
					DartedSkirtYokeBack()
			End Select
		Catch ex As Exception
			Dim currentMethod As String = MethodBase.GetCurrentMethod.Name
			GeneralError(currentMethod, ex)
		End Try
	End Sub
	''' <summary>
	''' Elastic back: curved waist, curved side and a straight bottom at the centre-back hem level,
	''' using local scratch points.
	''' </summary>
	Friend Sub DartedSkirtElasticYokeBack()
		Dim dpP0 As New Point2d
		Dim dpP1 As New Point2d

		GetLayer(iLayerNum, colLayerColor, 10)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		GetSkirtYokeBackHemline(CbWaistPt, BSideHip, CbHem, BSideHem)
		CalcTwoBackSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
		SkirtYokeBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
		' The hip line is moved to the centre back hem computed above, as on the front.
		BSideHip.y = CbHem.y
		' Here the waist arc's middle point is 0.05 below the waist, a little deeper than the 0.01
		' used elsewhere.
		dpP0.x = CbWaistPt.x + BCwd
		dpP0.y = CbWaistPt.y - 0.05
		AddArcBP(CbWaistPt, dpP0, BSideWaist)
		gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)
		' Side arc bends through a point 0.25 above the lowered hip.
		dpP0.x = BSideHip.x
		dpP0.y = BSideHip.y + 0.25
		AddArcBP(BSideWaist, dpP0, BSideHip)
		' Bottom edge ends at x = -gdBodyWidth, the x given to the centre back hem.
		dpP0.x = -gdBodyWidth
		dpP0.y = BSideHip.y
		AddLineBP(BSideHip, dpP0)
		If udtSetting.SeamAll > 0 Then AddSeams(COLUMN_YOKE_BACK, colYBack, True)
		dpP0.x = -(gdBodyWidth - 2)
		dpP0.y = CbWaistPt.y - 4
		gsPieceName = "Yoke Back"
		DrawText(dpP0, COLUMN_YOKE_BACK)
		GetSeparatePiecesBackOffset(dpP0)
		dpP0.y = 4
		SeparatePieces(COLUMN_YOKE_BACK, dpP0)
	End Sub
	''' <summary>
	''' Full elastic front yoke drawn as a rectangle: side waist is forced straight above the side
	''' hip, then the cutting outline is drawn as four offset lines whose centre-front extension
	''' depends on the closure type. The back drawn afterwards depends on LWaist. There is no
	''' exception handler here.
	''' </summary>
	Friend Sub FullElasticSkirtYoke()
		Dim dpP0 As New Point2d
		Dim dpP1 As New Point2d
		Dim dButtonPlacketExt As Double = 0.0
		Dim dWaistbandSeam As Double = 0
		Dim dClosureSeam As Double = 0
		' Placket extension: buttons narrower than 0.75 give 0.25, wider ones 0.5.
		If udtSetting.ButtonWidth < 0.75 Then
			dButtonPlacketExt = 0.25
		ElseIf udtSetting.ButtonWidth >= 0.75 Then
			dButtonPlacketExt = 0.5
		End If

		GetLayer(iLayerNum, colLayerColor, 9)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		GetSkirtYokeFrontHemline(CfWaistPt, FSideHip, CfHem, FSideHem)
		' Putting the side waist straight above the side hip removes all waist shaping, giving a
		' rectangular piece.
		FSideWaist.x = FSideHip.x
		FSideWaist.y = CfWaistPt.y

		' Waistband allowance for LWaist 3 or 7; for example WaistbandWidth 1.25 and SeamAll 0.5
		' give 2.5 + 0.5 + 0.125 = 3.125 above the waist.
		If udtStyle.LWaist = 3 Or udtStyle.LWaist = 7 Then
			dWaistbandSeam = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 1 / 8
		Else
			dWaistbandSeam = udtSetting.SeamAll
		End If
		' Extension beyond centre front by closure. Example: ButtonWidth 0.5 (ext 0.25), SeamAll
		' 0.5 and garment type not 3 give (0.25 + 0.25) * 2 + 2 + 0.5 = 3.5; with type 3 it is
		' 0.25 + 0.25 + 0.5 = 1.0.
		Select Case udtStyle.LClosure
			Case 1, 7
				If giGarmentType = 3 Then
					dClosureSeam = udtSetting.ButtonWidth / 2 + dButtonPlacketExt + udtSetting.SeamAll
				Else
					dClosureSeam = (udtSetting.ButtonWidth / 2 + dButtonPlacketExt) * 2 + 2 + udtSetting.SeamAll
				End If
			Case 2
				dClosureSeam = FCwd * 2 + 2
			Case 3, 9, 10
				dClosureSeam = udtSetting.SeamAll
			Case Else
				dClosureSeam = 0.0
		End Select

		' Closures 0, 4 and 5 draw no centre-front edge; values not listed get a plain line.
		Select Case udtStyle.LClosure
			Case 1, 2, 7
				DrawCF(CfWaistPt, CfHem)
			Case 0, 4, 5
			Case Else
				AddLineBP(CfWaistPt, CfHem)
		End Select
		AddLineBP(CfHem, FSideHem)
		dpP1.x = CfWaistPt.x
		dpP1.y = CfWaistPt.y
		DrawWaistline(dpP1, FSideWaist)
		AddLineBP(FSideWaist, FSideHem)
		FilledRectangleMarking(FSideHem)
		' Only button closure 1 extends the waistline and hem markings out to the closure
		' allowance.
		Select Case udtStyle.LClosure
			Case 1
				dpP1.x = CfWaistPt.x + dClosureSeam
				dpP1.y = CfWaistPt.y
				DrawWaistline(CfWaistPt, dpP1)
				dpP1.x = CfHem.x + dClosureSeam
				dpP1.y = CfHem.y
				DrawMarkings(CfHem, dpP1)
		End Select
		' Cutting outline traced clockwise: up the closure edge, across the waistband allowance,
		' along to the side allowance, then down the side.
		dpP0.x = CfWaistPt.x + dClosureSeam
		dpP0.y = FSideHem.y - udtSetting.SeamAll
		dpP1.x = CfWaistPt.x + dClosureSeam
		dpP1.y = CfWaistPt.y + dWaistbandSeam
		DrawHemlineSeam(dpP0, dpP1)
		dpP0.x = CfWaistPt.x + dClosureSeam
		dpP0.y = CfWaistPt.y + dWaistbandSeam
		dpP1.x = CfWaistPt.x
		dpP1.y = CfWaistPt.y + dWaistbandSeam
		DrawHemlineSeam(dpP0, dpP1)
		dpP0.x = CfWaistPt.x
		dpP0.y = CfWaistPt.y + dWaistbandSeam
		dpP1.x = FSideHem.x - udtSetting.SeamAll
		dpP1.y = CfWaistPt.y + dWaistbandSeam
		DrawHemlineSeam(dpP0, dpP1)
		dpP0.x = FSideHem.x - udtSetting.SeamAll
		dpP0.y = CfWaistPt.y + dWaistbandSeam
		dpP1.x = FSideHem.x - udtSetting.SeamAll
		dpP1.y = FSideHem.y - udtSetting.SeamAll
		DrawHemlineSeam(dpP0, dpP1)
		' The hem allowance line is drawn only when SeamAll is positive.
		If udtSetting.SeamAll > 0 Then
			dpP0.x = FSideHem.x - udtSetting.SeamAll
			dpP0.y = FSideHem.y - udtSetting.SeamAll
			dpP1.x = CfHem.x + dClosureSeam
			dpP1.y = FSideHem.y - udtSetting.SeamAll
			DrawHemlineSeam(dpP0, dpP1)
		End If
		dpP0.x = -2
		dpP0.y = CfWaistPt.y - 4
		gsPieceName = "Yoke Front"
		DrawStyleText(dpP0, COLUMN_YOKE_FRONT)
		dpP0.x = 0
		dpP0.y = 4
		SeparatePieces(COLUMN_YOKE_FRONT, dpP0)

		' LWaist 7 uses the dartless back; every other value uses the rectangular elastic back.
		Select Case udtStyle.LWaist
			Case 7
				DartlessSkirtYokeBack()
			Case Else
				FullElasticSkirtYokeBack()
		End Select

	End Sub
	''' <summary>
	''' Rectangular back counterpart of FullElasticSkirtYoke, with its own waistband allowance rule.
	''' </summary>
	Friend Sub FullElasticSkirtYokeBack()
		Dim dpP0 As New Point2d
		Dim dpP1 As New Point2d
		Dim dWaistbandSeam As Double = 0
		Dim dClosureSeam As Double = 0
		GetLayer(iLayerNum, colLayerColor, 10)
		' The back adds the waistband allowance for LWaist 3 or 4, whereas the front does so for 3
		' or 7.
		If udtStyle.LWaist = 3 Or udtStyle.LWaist = 4 Then
			dWaistbandSeam = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 1 / 8
		Else
			dWaistbandSeam = udtSetting.SeamAll
		End If
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		GetSkirtYokeBackHemline(CbWaistPt, BSideHip, CbHem, BSideHem)
		' Only closure 4 gets an allowance at centre back, and only then is a centre back line
		' drawn.
		If udtStyle.LClosure = 4 Then
			dClosureSeam = udtSetting.SeamAll
		Else
			dClosureSeam = 0
		End If
		' Side waist forced straight above the side hip, as on the front.
		BSideWaist.x = BSideHip.x
		BSideWaist.y = CbWaistPt.y
		Select Case udtStyle.LClosure
			Case 4
				AddLineBP(CbWaistPt, CbHem)
		End Select
		DrawWaistline(CbWaistPt, BSideWaist)
		AddLineBP(BSideWaist, BSideHem)
		FilledRectangleMarking(BSideHem)
		AddLineBP(CbHem, BSideHem)
		' Allowance lines run out to the left of centre back and to the right of the side,
		' matching the back's orientation.
		dpP0.x = CbWaistPt.x - dClosureSeam
		dpP0.y = BSideHem.y - udtSetting.SeamAll
		dpP1.x = CbWaistPt.x - dClosureSeam
		dpP1.y = CbWaistPt.y + dWaistbandSeam
		DrawHemlineSeam(dpP0, dpP1)
		dpP0.x = CbWaistPt.x - dClosureSeam
		dpP0.y = CbWaistPt.y + dWaistbandSeam
		dpP1.x = BSideWaist.x + udtSetting.SeamAll
		dpP1.y = CbWaistPt.y + dWaistbandSeam
		DrawHemlineSeam(dpP0, dpP1)
		dpP0.x = BSideWaist.x + udtSetting.SeamAll
		dpP0.y = CbWaistPt.y + dWaistbandSeam
		dpP1.x = BSideWaist.x + udtSetting.SeamAll
		dpP1.y = BSideHem.y - udtSetting.SeamAll
		DrawHemlineSeam(dpP0, dpP1)
		If udtSetting.SeamAll > 0 Then
			dpP0.x = BSideWaist.x + udtSetting.SeamAll
			dpP0.y = BSideHem.y - udtSetting.SeamAll
			dpP1.x = CbWaistPt.x - dClosureSeam
			dpP1.y = BSideHem.y - udtSetting.SeamAll
			DrawHemlineSeam(dpP0, dpP1)
		End If
		' Label placed 2 to the right of centre back, 2 below the waist.
		dpP0.x = CbWaistPt.x + 2
		dpP0.y = CbWaistPt.y - 2
		gsPieceName = "Yoke Back"
		DrawText(dpP0, COLUMN_YOKE_BACK)
		GetSeparatePiecesBackOffset(dpP0)
		dpP0.y = 4
		SeparatePieces(COLUMN_YOKE_BACK, dpP0)

	End Sub
	''' <summary>
	''' Gored elastic front yoke: the front is split along a vertical line at the dart apex into a
	''' centre piece on layer 9 and a side piece on layer 11, each with its own allowance outline,
	''' label and offset, then the gored back is drawn.
	''' </summary>
	Friend Sub FullElasticGoredSkirtYoke()
		Dim dpP0 As New Point2d
		Dim dpP1 As New Point2d
		Dim dWaistbandSeam As Double = 0
		Dim dSeam As Double = 0
		Dim dButtonPlacketExt As Double = 0.0

		If udtSetting.ButtonWidth < 0.75 Then
			dButtonPlacketExt = 0.25
		ElseIf udtSetting.ButtonWidth >= 0.75 Then
			dButtonPlacketExt = 0.5
		End If

		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
		' Hem points come straight from LYokeDepth with no centre-front drop, unlike
		' GetSkirtYokeFrontHemline.
		CfHem.x = 0
		CfHem.y = CfWaistPt.y - udtSetting.LYokeDepth
		FSideWaist.x = FSideHip.x
		FSideWaist.y = CfWaistPt.y
		FSideHem.x = FSideHip.x
		FSideHem.y = CfWaistPt.y - udtSetting.LYokeDepth
		If udtStyle.LWaist = 3 Then
			dWaistbandSeam = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 1 / 8
		Else
			dWaistbandSeam = udtSetting.SeamAll
		End If
		' Closures outside 1 to 4 leave dSeam at 0, so the outline starts at centre front.
		Select Case udtStyle.LClosure
			Case 1
				dSeam = (udtSetting.ButtonWidth / 2 + dButtonPlacketExt) * 2 + 2
			Case 2
				dSeam = FCwd * 2 + 2
			Case 3
				dSeam = udtSetting.SeamAll
			Case 4
				dSeam = udtSetting.SeamAll
		End Select


		' Setting both dart legs to the apex x turns the dart into one vertical line, which
		' becomes the seam between the centre and side pieces.
		RDart1.x = DartPt1.x
		LDart1.x = DartPt1.x
		' Layer 9 holds the centre front piece, from centre front to the dart line.
		GetLayer(iLayerNum, colLayerColor, 9)
		AddLineBP(CfWaistPt, CfHem)
		DrawWaistline(CfWaistPt, RDart1)
		dpP0.x = DartPt1.x
		dpP0.y = CfHem.y
		AddLineBP(dpP0, LDart1)
		dpP0.x = DartPt1.x
		dpP0.y = CfHem.y
		AddLineBP(CfHem, dpP0)
		dpP0.x = CfHem.x
		dpP0.y = FSideHem.y - udtSetting.SeamAll
		dpP1.x = CfHem.x + dSeam
		dpP1.y = FSideHem.y - udtSetting.SeamAll
		AddLineBP(dpP0, dpP1)
		' CfHem.x is 0 here, so dSeam alone equals CfHem.x + dSeam.
		dpP0.x = dSeam
		dpP0.y = FSideHem.y - udtSetting.SeamAll
		dpP1.x = dSeam
		dpP1.y = CfWaistPt.y + dWaistbandSeam
		AddLineBP(dpP0, dpP1)
		dpP0.x = CfHem.x + dSeam
		dpP0.y = CfWaistPt.y + dWaistbandSeam
		dpP1.x = RDart1.x - udtSetting.SeamAll
		dpP1.y = CfWaistPt.y + dWaistbandSeam
		AddLineBP(dpP0, dpP1)
		' closure
		Select Case udtStyle.LClosure
			Case 1
				dpP0.x = udtSetting.ButtonWidth / 2 + 0.5
				dpP0.y = FSideHem.y - udtSetting.SeamAll
				dpP1.x = udtSetting.ButtonWidth / 2 + 0.5
				dpP1.y = CfWaistPt.y + dWaistbandSeam
				DrawCF(dpP0, dpP1)
			Case 2
				dpP0.x = FCwd
				dpP0.y = FSideHem.y - udtSetting.SeamAll
				dpP1.x = FCwd
				dpP1.y = CfWaistPt.y + dWaistbandSeam
				DrawCF(dpP0, dpP1)
		End Select
		dpP0.x = RDart1.x - udtSetting.SeamAll
		dpP0.y = CfWaistPt.y + dWaistbandSeam
		dpP1.x = RDart1.x - udtSetting.SeamAll
		dpP1.y = CfHem.y - udtSetting.SeamAll
		AddLineBP(dpP0, dpP1)
		If udtSetting.SeamAll > 0 Then
			dpP0.x = RDart1.x - udtSetting.SeamAll
			dpP0.y = CfHem.y - udtSetting.SeamAll
			dpP1.x = CfHem.x + udtSetting.SeamAll
			dpP1.y = CfHem.y - udtSetting.SeamAll
			AddLineBP(dpP0, dpP1)
		End If

		' Layer 11 holds the side front piece, from the dart line to the side seam.
		GetLayer(iLayerNum, colLayerColor, 11)
		DrawWaistline(LDart1, FSideWaist)
		dpP0.x = DartPt1.x
		dpP0.y = CfHem.y
		AddLineBP(dpP0, LDart1)
		AddLineBP(FSideWaist, FSideHem)
		FilledRectangleMarking(FSideHem)
		dpP0.x = DartPt1.x
		dpP0.y = FSideHem.y
		AddLineBP(FSideHem, dpP0)
		dpP0.x = LDart1.x + udtSetting.SeamAll
		dpP0.y = CfWaistPt.y + dWaistbandSeam
		dpP1.x = FSideWaist.x - udtSetting.SeamAll
		dpP1.y = CfWaistPt.y + dWaistbandSeam
		AddLineBP(dpP0, dpP1)
		dpP0.x = LDart1.x + udtSetting.SeamAll
		dpP0.y = CfWaistPt.y + dWaistbandSeam
		dpP1.x = LDart1.x + udtSetting.SeamAll
		dpP1.y = CfHem.y - udtSetting.SeamAll
		AddLineBP(dpP0, dpP1)
		dpP0.x = FSideHem.x - udtSetting.SeamAll
		dpP0.y = CfWaistPt.y + dWaistbandSeam
		dpP1.x = FSideHem.x - udtSetting.SeamAll
		dpP1.y = FSideHem.y - udtSetting.SeamAll
		AddLineBP(dpP0, dpP1)
		If udtSetting.SeamAll > 0 Then
			dpP0.x = FSideHem.x - udtSetting.SeamAll
			dpP0.y = FSideHem.y - udtSetting.SeamAll
			dpP1.x = LDart1.x + udtSetting.SeamAll
			dpP1.y = FSideHem.y - udtSetting.SeamAll
			AddLineBP(dpP0, dpP1)
		End If
		dpP0.x = -4
		dpP0.y = CfWaistPt.y - 4
		gsPieceName = "Yoke Front"
		DrawStyleText(dpP0, COLUMN_YOKE_FRONT)
		dpP0.x = FSideWaist.x + 2
		dpP0.y = CfWaistPt.y - 4
		gsPieceName = "Yoke Side Front"
		DrawText(dpP0, COLUMN_YOKE_SS_F)

		' The centre piece moves 5 up and the side piece 3 left and 4 up so they separate.
		dpP0.x = 0
		dpP0.y = 5
		SeparatePieces(COLUMN_YOKE_FRONT, dpP0)

		dpP0.x = -3
		dpP0.y = 4
		SeparatePieces(COLUMN_YOKE_SS_F, dpP0)

		FullElasticGoredSkirtYokeBack()

	End Sub

	''' <summary>
	''' Gored back counterpart, split at the back dart apex into a centre back piece on layer 10 and
	''' a side back piece on layer 12.
	''' </summary>
	Friend Sub FullElasticGoredSkirtYokeBack()
		Dim dpP0 As New Point2d
		Dim dpP1 As New Point2d
		Dim dSeam As Double = 0

		' Here dSeam is the waistband allowance, not a closure allowance.
		If udtStyle.LWaist = 3 Then
			dSeam = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 1 / 8
		Else
			dSeam = udtSetting.SeamAll
		End If

		GetLayer(iLayerNum, colLayerColor, 10)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
		' Back hem depth also comes from LYokeDepth, the same value as the front.
		CbHem.x = -gdBodyWidth
		CbHem.y = CbWaistPt.y - udtSetting.LYokeDepth
		BSideWaist.x = BSideHip.x
		BSideWaist.y = CbWaistPt.y
		BSideHem.x = BSideHip.x
		BSideHem.y = CbWaistPt.y - udtSetting.LYokeDepth

		' Collapsing both back dart legs onto the apex x makes the vertical dividing seam, as on
		' the front.
		RDart1.x = DartPt1.x
		LDart1.x = DartPt1.x
		AddLineBP(CbWaistPt, CbHem)
		DrawWaistline(CbWaistPt, LDart1)
		dpP0.x = DartPt1.x
		dpP0.y = CbHem.y
		AddLineBP(LDart1, dpP0)
		AddLineBP(CbHem, dpP0)
		dpP0.x = CbWaistPt.x - udtSetting.SeamAll
		dpP0.y = BSideHem.y - udtSetting.SeamAll
		dpP1.x = CbWaistPt.x - udtSetting.SeamAll
		dpP1.y = CbWaistPt.y + dSeam
		AddLineBP(dpP0, dpP1)
		dpP0.x = CbWaistPt.x - udtSetting.SeamAll
		dpP0.y = CbWaistPt.y + dSeam
		dpP1.x = LDart1.x + udtSetting.SeamAll
		dpP1.y = CbWaistPt.y + dSeam
		AddLineBP(dpP0, dpP1)
		dpP0.x = LDart1.x + udtSetting.SeamAll
		dpP0.y = CbWaistPt.y + dSeam
		dpP1.x = LDart1.x + udtSetting.SeamAll
		dpP1.y = BSideHem.y - udtSetting.SeamAll
		AddLineBP(dpP0, dpP1)
		If udtSetting.SeamAll > 0 Then
			dpP0.x = LDart1.x + udtSetting.SeamAll
			dpP0.y = BSideHem.y - udtSetting.SeamAll
			dpP1.x = CbWaistPt.x - udtSetting.SeamAll
			dpP1.y = BSideHem.y - udtSetting.SeamAll
			AddLineBP(dpP0, dpP1)
		End If

		' Layer 12 holds the side back piece; its allowance outline starts SeamAll inside the dart
		' line.
		GetLayer(iLayerNum, colLayerColor, 12)
		DrawWaistline(BSideWaist, RDart1)
		AddLineBP(BSideWaist, BSideHem)
		FilledRectangleMarking(BSideHem)
		dpP0.x = DartPt1.x
		dpP0.y = CbHem.y
		AddLineBP(RDart1, dpP0)
		AddLineBP(BSideHem, dpP0)
		dpP0.x = RDart1.x - udtSetting.SeamAll
		dpP0.y = BSideHem.y - udtSetting.SeamAll
		dpP1.x = RDart1.x - udtSetting.SeamAll
		dpP1.y = RDart1.y + dSeam
		AddLineBP(dpP0, dpP1)
		dpP0.x = RDart1.x - udtSetting.SeamAll
		dpP0.y = CbWaistPt.y + dSeam
		dpP1.x = BSideWaist.x + udtSetting.SeamAll
		dpP1.y = CbWaistPt.y + dSeam
		AddLineBP(dpP0, dpP1)
		dpP0.x = BSideWaist.x + udtSetting.SeamAll
		dpP0.y = CbWaistPt.y + dSeam
		dpP1.x = BSideWaist.x + udtSetting.SeamAll
		dpP1.y = BSideHem.y - udtSetting.SeamAll
		AddLineBP(dpP0, dpP1)
		If udtSetting.SeamAll > 0 Then
			dpP0.x = RDart1.x - udtSetting.SeamAll
			dpP0.y = BSideHem.y - udtSetting.SeamAll
			dpP1.x = BSideHem.x + udtSetting.SeamAll
			dpP1.y = BSideHem.y - udtSetting.SeamAll
			AddLineBP(dpP0, dpP1)
		End If
		dpP0.x = CbWaistPt.x + 2
		dpP0.y = CbWaistPt.y - 2
		gsPieceName = "Yoke Back"
		DrawText(dpP0, COLUMN_YOKE_BACK)
		dpP0.x = BSideHip.x - 2
		dpP0.y = CbWaistPt.y - 2
		gsPieceName = "Yoke Side Back"
		DrawText(dpP0, COLUMN_YOKE_SS_B)

		dpP0.x = -12
		dpP0.y = 5
		SeparatePieces(COLUMN_YOKE_BACK, dpP0)

		dpP0.x = -7
		dpP0.y = 4
		SeparatePieces(COLUMN_YOKE_SS_B, dpP0)

	End Sub

	''' <summary>
	''' Draws the front side seam from the side waist down to the yoke bottom, choosing the course
	''' by where the side hem sits relative to the dart apex and the hip line (CfWaistPt.y -
	''' HipDepth); y decreases downward. Curves are used only for WaistFit 1 or 3, and then only
	''' when the waist lies outside the hem by 0.1 or more.
	''' </summary>
	Friend Sub DrawYokeSideseamFront(ByVal CfWaistPt As Point2d, ByVal CfHem As Point2d, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d, ByVal FSideHem As Point2d, ByVal DartPt1 As Point2d)
		' Hem above the dart apex: the hem is put at the centre-front hem level and the seam runs
		' straight to it.
		If FSideHem.y > DartPt1.y Then
			FSideHem.y = CfHem.y
			If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
				If FSideWaist.x < FSideHem.x Then
					AddLineBP(FSideWaist, FSideHem)
				ElseIf Math.Abs(FSideHem.x - FSideWaist.x) < 0.1 Then
					AddLineBP(FSideWaist, FSideHem)
				Else
					dpP1.x = FSideHem.x
					dpP1.y = FSideHem.y + 0.25
					AddArcBP(FSideWaist, dpP1, FSideHem)
				End If
			Else
				AddLineBP(FSideWaist, FSideHem)
			End If
			FilledRectangleMarking(FSideHem)
		ElseIf FSideHem.y = CfWaistPt.y - udtSetting.HipDepth Then
			FSideHem.y = CfHem.y
			If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
				If FSideWaist.x < FSideHem.x Then
					AddLineBP(FSideWaist, FSideHem)
				ElseIf Math.Abs(FSideHem.x - FSideWaist.x) < 0.1 Then
					AddLineBP(FSideWaist, FSideHem)
				Else
					dpP1.x = FSideHem.x
					dpP1.y = FSideHem.y + 0.25
					AddArcBP(FSideWaist, dpP1, FSideHem)
				End If
			Else
				AddLineBP(FSideWaist, FSideHem)
			End If
			FilledRectangleMarking(FSideHem)
		ElseIf FSideHem.y > CfWaistPt.y - udtSetting.HipDepth Then
			If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
				If FSideWaist.x < FSideHem.x Then
					AddLineBP(FSideWaist, FSideHem)
				ElseIf Math.Abs(FSideHem.x - FSideWaist.x) < 0.1 Then
					AddLineBP(FSideWaist, FSideHem)
				Else
					dpP1.x = FSideHem.x
					dpP1.y = FSideHem.y + 0.25
					AddArcBP(FSideWaist, dpP1, FSideHem)
				End If
			Else
				AddLineBP(FSideWaist, FSideHem)
			End If
			FilledRectangleMarking(FSideHem)
		Else
			FSideHem.y = CfHem.y
			dpP1.x = FSideHip.x
			dpP1.y = FSideHip.y + 0.25
			If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
				If FSideWaist.x < FSideHem.x Then
					AddLineBP(FSideWaist, FSideHip)
				ElseIf Math.Abs(FSideHem.x - FSideWaist.x) < 0.1 Then
					AddLineBP(FSideWaist, FSideHip)
				Else
					AddArcBP(FSideWaist, dpP1, FSideHip)
				End If
			Else
				AddLineBP(FSideWaist, FSideHip)
			End If
			AddLineBP(FSideHip, FSideHem)
			FilledRectangleMarking(FSideHip)
		End If
	End Sub
	''' <summary>
	''' Back mirror of DrawYokeSideseamFront with the x comparisons reversed; unlike the front, the
	''' between-waist-and-hip case also moves the hem to the centre-back hem level.
	''' </summary>
	Friend Sub DrawYokeSideseamBack(ByVal CbWaistPt As Point2d, ByVal CbHem As Point2d, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d, ByVal BSideHem As Point2d, ByVal DartPt1 As Point2d)
		If BSideHem.y > DartPt1.y Then
			BSideHem.y = CbHem.y
			If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
				If BSideWaist.x > BSideHem.x Then
					AddLineBP(BSideWaist, BSideHem)
				ElseIf Math.Abs(BSideHem.x - BSideWaist.x) < 0.1 Then
					AddLineBP(BSideWaist, BSideHem)
				Else
					dpP1.x = BSideHem.x
					dpP1.y = BSideHem.y + 0.25
					AddArcBP(BSideWaist, dpP1, BSideHem)
				End If
			Else
				AddLineBP(BSideWaist, BSideHem)
			End If
			FilledRectangleMarking(BSideHem)
		ElseIf BSideHem.y = CbWaistPt.y - udtSetting.HipDepth Then
			BSideHem.y = CbHem.y
			If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
				If BSideWaist.x > BSideHem.x Then
					AddLineBP(BSideWaist, BSideHem)
				ElseIf Math.Abs(BSideHem.x - BSideWaist.x) < 0.1 Then
					AddLineBP(BSideWaist, BSideHem)
				Else
					dpP1.x = BSideHem.x
					dpP1.y = BSideHem.y + 0.25
					AddArcBP(BSideWaist, dpP1, BSideHem)
				End If
			Else
				AddLineBP(BSideWaist, BSideHem)
			End If
			FilledRectangleMarking(BSideHem)
		ElseIf BSideHem.y > CbWaistPt.y - udtSetting.HipDepth Then
			BSideHem.y = CbHem.y
			If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
				If BSideWaist.x > BSideHem.x Then
					AddLineBP(BSideWaist, BSideHem)
				ElseIf Math.Abs(BSideHem.x - BSideWaist.x) < 0.1 Then
					AddLineBP(BSideWaist, BSideHem)
				Else
					dpP1.x = BSideHem.x
					dpP1.y = BSideHem.y + 0.25
					AddArcBP(BSideWaist, dpP1, BSideHem)
				End If
			Else
				AddLineBP(BSideWaist, BSideHem)
			End If
			FilledRectangleMarking(BSideHem)
		Else
			BSideHem.y = CbHem.y
			dpP1.x = BSideHip.x
			dpP1.y = BSideHip.y + 0.25
			If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
				' In the below-hip case the back compares the waist with the arc point's x and has
				' no 0.1 tolerance.
				If BSideWaist.x > dpP1.x Then
					AddLineBP(BSideWaist, BSideHip)
				Else
					AddArcBP(BSideWaist, dpP1, BSideHip)
				End If
			Else
				AddLineBP(BSideWaist, BSideHip)
			End If
			AddLineBP(BSideHip, BSideHem)
			FilledRectangleMarking(BSideHip)
		End If
	End Sub
	''' <summary>
	''' Sets the front yoke bottom: both points sit LYokeDepth minus the centre-front drop below the
	''' waist, centre front at x = 0 and side at the hip's x.
	''' </summary>
	Friend Sub GetSkirtYokeFrontHemline(ByVal CfWaistPt As Point2d, ByVal FSideHip As Point2d, ByRef CfHem As Point2d, ByRef FSideHem As Point2d)
		CfHem.x = 0
		' Example: waist y 0, LYokeDepth 4, CfDrop 1 gives CfHem.y = -3.
		CfHem.y = CfWaistPt.y - (udtSetting.LYokeDepth - udtSetting.CfDrop)
		' If the drop exceeds the depth the hem would rise above the waist (CfDrop 5 gives +1), so
		' centre front is clamped to 0.5 below the waist; FSideHem.y is not clamped and stays at
		' +1.
		If CfHem.y > CfWaistPt.y Then
			CfHem.y = CfWaistPt.y - 0.5
		End If
		FSideHem.x = FSideHip.x
		FSideHem.y = CfWaistPt.y - (udtSetting.LYokeDepth - udtSetting.CfDrop)
	End Sub
	''' <summary>
	''' Back counterpart using CbDrop, with centre back at x = -gdBodyWidth and the same 0.5 clamp
	''' applied to centre back only.
	''' </summary>
	Friend Sub GetSkirtYokeBackHemline(ByVal CbWaistPt As Point2d, ByVal BSideHip As Point2d, ByRef CbHem As Point2d, ByRef BSideHem As Point2d)
		CbHem.x = -gdBodyWidth
		CbHem.y = CbWaistPt.y - (udtSetting.LYokeDepth - udtSetting.CbDrop)
		If CbHem.y > CbWaistPt.y Then
			CbHem.y = CbWaistPt.y - 0.5
		End If
		BSideHem.x = BSideHip.x
		BSideHem.y = CbWaistPt.y - (udtSetting.LYokeDepth - udtSetting.CbDrop)
	End Sub
End Module
