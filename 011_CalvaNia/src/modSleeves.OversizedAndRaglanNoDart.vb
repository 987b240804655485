' Draws sleeve pattern pieces on CAD layer 119 from body armhole lengths, and stores results in
' module-level points and globals that later drafting reads. OversizedSleeve uses a flat underarm
' line with no cap. RaglanNoDartSleeve drafts a cap from the armhole lengths, then shifts and
' rotates the body's raglan points onto it to form the neck edge. Both hand the underarm points to
' DrawSleeveTreatment for the lower sleeve. Both end by zeroing the cap differences and recording
' the sloper Y offset and bicep width; detachable sleeves also label, seam and move layer 126.
Option Explicit On

Imports System.Math

Partial Friend Module modSleeves


	''' <summary>
	''' The underarm line runs from the back armhole length left of X = 0 to the front armhole
	''' length right of it, at Y = SleeveLength.
	''' </summary>
	Friend Sub OversizedSleeve()

		Dim nSleeveLength As Double

		Try

			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)

			gbShirtSleeve = False
			nSleeveLength = udtSetting.SleeveLength

			'Back Armhole
			BUArmPt.X = -gdBArmLength
			BUArmPt.Y = nSleeveLength

			'Front Armhole
			FUarmPt.X = gdFArmLength
			FUarmPt.Y = nSleeveLength

			'Calculate the Bicep and Fbicep
			BBicep = LINELENGTH(BUArmPt, FUarmPt) / 2
			FBicep = BBicep
			Bicep = BBicep + FBicep

			AddLineBP(BUArmPt, FUarmPt)
			FilledRectangleMarking(FUarmPt)
			FilledCircleMarking(BUArmPt)

			XOffset = 0
			Call DrawSleeveTreatment(nSleeveLength, FUarmPt, BUArmPt, XOffset)
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

			'Draw the Grainline and the notch
			If udtStyle.SleeveDetachable Then
				dpP0.X = 0
				dpP0.Y = nSleeveLength - 0.5
				dpP1.X = 0
				dpP1.Y = nSleeveLength - (udtDefault.SleeveShortLen - 0.5)
				Call DrawGrainline(dpP0, dpP1)
			Else
				dpP0.X = 0
				dpP0.Y = nSleeveLength - 2
				dpP1.X = 0
				dpP1.Y = BWristPt.Y + 1
				Call DrawGrainline(dpP0, dpP1)
			End If

			dpP0.X = 0
			dpP0.Y = nSleeveLength
			dpP1.X = 0
			dpP1.Y = nSleeveLength - 0.25
			Call DrawNotch(dpP0, dpP1)

			'Draw the Text
			dpP0.X = -1
			dpP0.Y = nSleeveLength - 2
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			Call DrawText(dpP0, 119)
			' There is no cap above the underarm line, so both cap differences are zero and the
			' sloper offset is the underarm Y.
			gdCapDiff = 0
			gdBCapDiff = 0
			gdSleeveSloperYOffset = nSleeveLength

			If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

			' The lower sleeve on layer 126 is labelled 4 above the front wrist and then moved 5
			' down.
			If udtStyle.SleeveDetachable Then
				dpP0.X = -1
				dpP0.Y = FWristPt.Y + 4
				gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
				Call DrawText(dpP0, 126)

				If udtSetting.SeamAll > 0 Then AddSeams(126, colSleeveShort, True)

				dpP0.X = 0
				dpP0.Y = -5
				Call SeparatePieces(126, dpP0)
			End If

			' For the Hoodie style, the upper sleeve is moved 12 to the right.
			If udtStyleText.UStyle = "Hoodie" Then
				dpP0.X = 12
				dpP0.Y = 0
				Call SeparatePieces(119, dpP0)
			End If
		Catch ex As Exception
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try

	End Sub

	Friend Sub RaglanNoDartSleeve()

		Dim XDif As Double
		Dim YDif As Double
		Dim FSE As Point2d
		Dim FGE As Point2d
		Dim FShldPt As Point2d
		Dim BF4 As Point2d
		Dim BSE As Point2d
		Dim BGE As Point2d
		Dim BMidChest As Point2d
		Dim BF3 As Point2d

		Try
			' Each cap line is a hypotenuse, Cap is its vertical leg and the bicep halves are the
			' horizontal legs. For example, front 8 and back 9 with zero ease, increment and extra
			' height give 8.15 and 9.15, Cap = 8.65 × 0.7 = 6.055, BBicep ≈ 6.86 and FBicep ≈
			' 5.455.
			FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
			BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
			CapHeight = 0.7 - gdCapIncrement
			Cap = ((BCapline + FCapline) / 2 * CapHeight) + udtSetting.SleeveCapHeight
			BBicep = Sqrt(BCapline ^ 2 - Cap ^ 2)
			FBicep = Sqrt(FCapline ^ 2 - Cap ^ 2)
			Bicep = BBicep + FBicep

			' Elbow only positions PtB. It sits 1/8 under the measured bicep when the drafted
			' bicep is larger, otherwise 1/4 under the drafted bicep.
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - (1 / 8)
			Else
				Elbow = Bicep - (1 / 4)
			End If

			FElbow = udtSetting.SleeveElbowCir / 2
			BElbow = udtSetting.SleeveElbowCir / 2
			' SlvLength is the top of the cap: the underarm Y plus the cap plus the shoulder
			' height.
			SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
			UArmLength = udtSetting.SleeveLength
			' CenterBicep is the bicep midpoint's X. With the numbers above it is -(6.86 - 6.1575)
			' ≈ -0.70.
			CenterBicep = -(BBicep - (Bicep / 2))
			ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
			dHalfWrist = udtSetting.SleeveHemCir / 4
			dpP0.X = -(BBicep - (BBicep / 8))
			dpP0.Y = UArmLength
			dpP1.X = -(Bicep / 8)
			dpP1.Y = SlvLength
			Distance = BBicep / 8
			Call Locate(dpP0, dpP1, Distance, Cap1)
			PtA.X = -(BBicep - (BBicep / 2))
			PtA.Y = UArmLength
			PtB.X = -(Elbow / 4)
			PtB.Y = ShldElbow
			PtC.X = -(Bicep / 8)
			PtC.Y = SlvLength
			PtD.X = -(BBicep - (BBicep / 8))
			PtD.Y = UArmLength

			' The first Cap2 is where the line from mid back bicep toward the elbow crosses the
			' back cap guide, moved by -1/4 along the line toward PtA.
			Call FindInt(PtA, PtB, PtC, PtD, Cap2)
			Call Locate(Cap2, PtA, -(1 / 4), Cap2)

			dpP0.X = -(Bicep / 8)
			dpP0.Y = SlvLength
			dpP1.X = -(BBicep - (BBicep / 8))
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Call Locate(dpP0, dpP1, Distance, Cap3)

			' Cap4 and Cap5 mirror the back guide points on the front, using FBicep/4 and Bicep/8.
			dpP0.X = (FBicep / 2) + (FBicep / 4)
			dpP0.Y = UArmLength
			dpP1.X = Bicep / 8
			dpP1.Y = SlvLength
			Distance = FBicep / 4
			Call Locate(dpP0, dpP1, Distance, Cap4)

			dpP0.X = Bicep / 8
			dpP0.Y = SlvLength
			dpP1.X = (FBicep / 2) + (FBicep / 4)
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Call Locate(dpP0, dpP1, Distance, Cap5)

			BUArmPt.X = -BBicep
			BUArmPt.Y = UArmLength
			BElbowPt.X = -BElbow
			BElbowPt.Y = ShldElbow
			FUarmPt.X = FBicep
			FUarmPt.Y = UArmLength
			FElbowPt.X = FElbow
			FElbowPt.Y = ShldElbow

			FShldPt.X = 0
			FShldPt.Y = FUarmPt.Y + Cap + gdFShLth
			BMidChest.X = CenterBicep
			BMidChest.Y = FUarmPt.Y + Cap
			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)

			dpP1.X = BUArmPt.X + (1 / 4)
			dpP1.Y = BUArmPt.Y
			' Cap2 is placed so that the arc from the underarm through Cap1 totals the back lower
			' armhole length. The straight step gives a first estimate, and LocatePtArc measures
			' it along the arc.
			BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
			Call Locate(Cap1, Cap3, gdBLowerArmLength - BCap1, Cap2)
			Call LocatePtArc(BUArmPt, Cap1, Cap2, gdBLowerArmLength, Cap2)
			' The shift moves the body's back mid-arm point onto Cap2. The angle at Cap2 between
			' the shifted shoulder and a point 0.25 above the cap top rotates the neck and chest
			' points.
			XDif = Cap2.X - gdpBMidArm.X
			YDif = Cap2.Y - gdpBMidArm.Y
			dpP1.X = gdpBShldPt.X + XDif
			dpP1.Y = gdpBShldPt.Y + YDif
			dpP2.X = 0
			dpP2.Y = SlvLength + 0.25
			dAngle = CalcAngle(Cap2, dpP1, dpP2)
			BSE.X = gdpRaglanBMidNeck.X + XDif
			BSE.Y = gdpRaglanBMidNeck.Y + YDif
			LegLength = LINELENGTH(DartPoint, BSE)
			Call LinePt(Cap2, BSE, LegLength, dAngle, BSE)
			BGE.X = gdpBMidChest.X + XDif
			BGE.Y = gdpBMidChest.Y + YDif
			LegLength = LINELENGTH(DartPoint, BGE)
			Call LinePt(Cap2, BGE, LegLength, dAngle, BGE)
			' The neck end takes the full bicep-centre shift and the chest end takes half.
			BSE.X = BSE.X + CenterBicep
			BGE.X = BGE.X + CenterBicep / 2

			dpP1.X = FUarmPt.X - (1 / 4)
			dpP1.Y = FUarmPt.Y
			FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
			Call Locate(Cap4, Cap5, gdFLowerArmLength - FCap3, Cap6)

			XDif = Cap6.X - gdpFMidArm.X
			YDif = Cap6.Y - gdpFMidArm.Y
			dpP1.X = gdpFShldPt.X + XDif
			dpP1.Y = gdpFShldPt.Y + YDif
			dpP2.X = 0
			' The front reference sits 1.25 above the cap top, unlike the back's 0.25.
			dpP2.Y = SlvLength + 1.25
			dAngle = CalcAngle(Cap6, dpP1, dpP2)
			FSE.X = gdpRaglanFMidNeck.X + XDif
			FSE.Y = gdpRaglanFMidNeck.Y + YDif
			LegLength = LINELENGTH(DartPoint, FSE)
			Call LinePt(Cap6, FSE, LegLength, dAngle, FSE)
			FGE.X = gdpFMidChest.X + XDif
			FGE.Y = gdpFMidChest.Y + YDif
			LegLength = LINELENGTH(DartPoint, FGE)
			Call LinePt(Cap6, FGE, LegLength, dAngle, FGE)
			FSE.X = FSE.X + CenterBicep
			FGE.X = FGE.X + CenterBicep / 2
			Call LocateMid(FSE, BSE, FShldPt)
			Call Locate(BSE, FShldPt, 2, BF3)
			Call Locate(FSE, FShldPt, 2, BF4)
			LegLength = LINELENGTH(BF3, BMidChest)
			Call Locate(BMidChest, BF4, LegLength, BF4)
			Call LocateMid(BF4, BF3, P0)

			BF4.X = P0.X
			BF4.Y = P0.Y
			BF3.X = P0.X
			BF3.Y = P0.Y
			Call Locate(BF4, FSE, 1, FSE)
			Call Locate(BF3, BSE, 1, BSE)

			' Each neck end is placed at the upper armhole length from its cap point, so the
			' sleeve's raglan seams match the body's.
			Call Locate(Cap6, FSE, gdFUpperArmLength, FSE)
			Call Locate(Cap2, BSE, gdBUpperArmLength, BSE)

			FilledCircleMarking(Cap2)
			AddArcBP(BUArmPt, Cap1, Cap2)
			' The neck arc bows 0.1 below the midpoint, and half its length is added to each of
			' the front and back neck lengths.
			Call LocateMid(FSE, BSE, P0)
			P0.Y = P0.Y - 0.1
			AddArcBP(BSE, P0, FSE)
			LegLength = LENGTHOFARC(BSE, P0, FSE)
			gdFNeckLength = gdFNeckLength + LegLength / 2
			gdBNeckLength = gdBNeckLength + LegLength / 2
			AddLineBP(BSE, Cap2)
			FilledRectangleMarking(Cap6)
			dpP1.X = FUarmPt.X - (1 / 4)
			dpP1.Y = FUarmPt.Y
			AddArcBP(FUarmPt, dpP1, Cap6)
			AddLineBP(FSE, Cap6)

			XOffset = 0
			Call DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)

			'Draw the Grainline
			dpP0.X = 0
			' The bias grainline is 5 long, starting 3 below the cap top.
			dpP0.Y = SlvLength - 3
			dpP1.X = dpP0.X
			dpP1.Y = SlvLength - (3 + 5)
			DrawBiasGrainline(dpP0, dpP1, gd45Angle)

			'Draw the Text
			dpP0.X = CenterBicep
			dpP0.Y = 5
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			Call DrawText(dpP0, 119)
			If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

			If udtStyle.SleeveDetachable Then
				dpP0.X = -1
				dpP0.Y = FWristPt.Y + 4
				gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
				Call DrawText(dpP0, 126)
				If udtSetting.SeamAll > 0 Then AddSeams(126, colSleeveShort, True)

				dpP0.X = 0
				dpP0.Y = -5
				Call SeparatePieces(126, dpP0)
			End If

			gdCapDiff = 0
			gdBCapDiff = 0
			gdSleeveSloperYOffset = SlvLength
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try

	End Sub

End Module
