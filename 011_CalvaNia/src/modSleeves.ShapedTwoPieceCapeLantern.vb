' Drafts three sleeve patterns onto CAD layers 119 and 120: a two-piece shaped sleeve, a cape
' sleeve built from the bodice neck and shoulder points, and a lantern sleeve split into upper and
' lower pieces. Each routine derives cap height and bicep half-widths from the armhole lengths. It
' places points in a frame where x = 0 is the sleeve centre and y runs from 0 at the hem up to the
' cap top. It then draws lines and arcs, stores cap and sleeve lengths in globals, and adds seams
' when a seam allowance is set. The module-level Point2d and Double fields are shared scratch
' state, so whatever one routine leaves in them is still there for the next call.
Partial Module modSleeves

	Dim dpP0, dpP1, dpP2, dpEasePt, FUarmPt, BUArmPt, FElbowPt, BElbowPt, FWristPt, BWristPt, _
		Cap0, TopCap As Point2d
	Dim BCap1, BCap2, BCap3, FCap1, FCap2, FCap3, _
		UArmLength, CapDiff, SlvLength, Distance, BCapline, FCapline, FBicep, BBicep, _
		Bicep, Cap, BElbow, FElbow, dHalfWrist, Elbow, _
		ShldElbow, CenterBicep As Double

	''' <summary>
	''' Builds the back piece on layer 119 and the front piece on layer 120, with the front to the
	''' right of x = 0. Any exception goes to GeneralError, which can leave a partly drawn sleeve.
	''' </summary>
	Friend Sub ShapedTwoPieceSleeve()
		Dim FNo, BNo, MidPt As Point2d

		Try

			Call GetSleeveCapline(FCapline, BCapline, CapHeight)

			' Cap height is the average capline times the CapHeight ratio, plus the setting's
			' extra. For example, caplines of 9 and 8.5 with a ratio of 0.6 and no extra give 8.75
			' × 0.6 = 5.25.
			Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

			' A cap of 4 or less marks the sleeve as a shirt sleeve in a global flag.
			If Cap <= 4.0 Then
				gbShirtSleeve = True
			Else
				gbShirtSleeve = False
			End If

			' Each half-bicep is the horizontal leg of a right triangle whose hypotenuse is the
			' capline and whose height is the cap: sqrt(81 − 27.5625) ≈ 7.31 for the example
			' above. If the cap exceeds a capline, Math.Sqrt returns NaN and every later point
			' inherits it.
			BBicep = Math.Sqrt(Math.Pow(BCapline, 2) - Math.Pow(Cap, 2))
			FBicep = Math.Sqrt(Math.Pow(FCapline, 2) - Math.Pow(Cap, 2))
			Bicep = BBicep + FBicep

			' The elbow width is capped at the measured bicep less 1/8; otherwise it is the
			' drafted bicep less 1/4.
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - 0.125
			Else
				Elbow = Bicep - 0.25
			End If

			FElbow = udtSetting.SleeveElbowCir / 2
			BElbow = udtSetting.SleeveElbowCir / 2

			SlvLength = Cap + udtSetting.SleeveLength
			UArmLength = udtSetting.SleeveLength

			CenterBicep = -(BBicep - (Bicep / 2))

			' The elbow line sits SleeveElbowDepth below the underarm line. Because the hem is at
			' y = 0, this value is also the elbow's distance above the hem.
			ShldElbow = UArmLength - udtSetting.SleeveElbowDepth

			' The half-wrist is the smaller of half the hem circumference and half the bicep.
			If Bicep > udtSetting.SleeveHemCir Then
				dHalfWrist = udtSetting.SleeveHemCir / 2
			Else
				dHalfWrist = Bicep / 2
			End If

			' The back cap guide runs from 7/8 of the back bicep up to a point Bicep/8 left of the
			' cap top. Cap1 is set BBicep/8 along that guide.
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

			' Cap2 is the intersection of two lines, then shifted 0.25 relative to PtA. Nothing
			' later in this routine draws it.
			Call FindInt(PtA, PtB, PtC, PtD, Cap2)
			Call Locate(Cap2, PtA, -0.25, Cap2)


			' Cap3 lies on the same guide as Cap1, measured Bicep/8 from the cap-top end. The back
			' cap therefore gets a straight middle segment between Cap1 and Cap3.
			dpP0.X = -(Bicep / 8)
			dpP0.Y = SlvLength

			dpP1.X = -(BBicep - (BBicep / 8))
			dpP1.Y = UArmLength

			Distance = Bicep / 8

			Call Locate(dpP0, dpP1, Distance, Cap3)

			' The front guide starts at 3/4 of FBicep. Cap4 and Cap5 are set from opposite ends of
			' it, the same way as Cap1 and Cap3.
			dpP0.X = (FBicep / 2) + (FBicep / 4)
			dpP0.Y = UArmLength
			dpP1.X = (Bicep / 8)
			dpP1.Y = SlvLength
			Distance = FBicep / 4

			Call Locate(dpP0, dpP1, Distance, Cap4)

			dpP0.X = Bicep / 8
			dpP0.Y = SlvLength

			dpP1.X = (FBicep / 2) + (FBicep / 4)
			dpP1.Y = UArmLength

			Distance = Bicep / 8

			Call Locate(dpP0, dpP1, Distance, Cap5)

			'Back Points        
			BUArmPt.X = -BBicep
			BUArmPt.Y = UArmLength

			BElbowPt.X = -BElbow
			BElbowPt.Y = ShldElbow

			BWristPt.X = -dHalfWrist
			' With UArmLength equal to SleeveLength, the wrist y works out to 0.
			BWristPt.Y = BUArmPt.Y - (udtSetting.SleeveLength)

			'Front Points
			FUarmPt.X = FBicep
			FUarmPt.Y = UArmLength

			FElbowPt.X = FElbow
			FElbowPt.Y = ShldElbow

			FWristPt.X = dHalfWrist
			FWristPt.Y = BWristPt.Y

			TopCap.X = 0
			TopCap.Y = SlvLength

			MidPt.X = 0
			MidPt.Y = ShldElbow

			' FNo starts 4 to the right on the hem line and is re-placed ShldElbow from MidPt,
			' which gives a slanted front centre line below the elbow.
			FNo.X = 4
			FNo.Y = BWristPt.Y

			Locate(MidPt, FNo, ShldElbow, FNo)
			' The front wrist is placed half the hem circumference from FNo at a right angle,
			' making the hem edge square to the slanted centre line.
			Locate(FNo, MidPt, udtSetting.SleeveHemCir / 2, P0)
			LinePt(FNo, P0, udtSetting.SleeveHemCir / 2, -gdRAngle, FWristPt)
			' The seam leg through the elbow is summed. Both FNo and the front wrist are then
			' moved by the difference between SleeveLength and that sum, so the drafted seam
			' length tracks the set sleeve length.
			LegLength = LineLength(FUarmPt, FElbowPt)
			LegLength = LegLength + LineLength(FElbowPt, FWristPt)
			Locate(FNo, MidPt, -(udtSetting.SleeveLength - LegLength), FNo)
			Locate(FWristPt, FElbowPt, -(udtSetting.SleeveLength - LegLength), FWristPt)

			' The back mirrors the front, starting 4 to the left and using the opposite
			' right-angle sign.
			BNo.X = -4
			BNo.Y = BWristPt.Y

			Locate(MidPt, BNo, ShldElbow, BNo)
			Locate(BNo, MidPt, udtSetting.SleeveHemCir / 2, P0)
			LinePt(BNo, P0, udtSetting.SleeveHemCir / 2, gdRAngle, BWristPt)
			LegLength = LineLength(BUArmPt, BElbowPt)
			LegLength = LegLength + LineLength(BElbowPt, BWristPt)

			Locate(BNo, MidPt, -(udtSetting.SleeveLength - LegLength), BNo)

			Locate(BWristPt, BElbowPt, -(udtSetting.SleeveLength - LegLength), BWristPt)


			' *** Back sleeve drawing ***

			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)

			' The back cap is an arc through a point 0.25 inside the underarm, then a straight
			' segment, then an arc to the top. Each part's length is kept so they can be totalled.
			dpP1.X = BUArmPt.X + 0.25
			dpP1.Y = BUArmPt.Y
			AddArcBP(BUArmPt, dpP1, Cap1)
			BCap1 = LengthOfArc(BUArmPt, dpP1, Cap1)
			AddLineBP(Cap1, Cap3)
			BCap2 = LineLength(Cap1, Cap3)
			Call Locate(Cap1, Cap3, 1.5, dpEasePt)
			Call EaseCircleMarking(dpEasePt)

			' This notch sits where the back armhole-bottom length gdBArmBot falls, measured past
			' the first arc along the straight segment.
			Call Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
			Call FilledCircleMarking(P0)

			dpP0.X = 0
			dpP0.Y = SlvLength
			dpP1.X = -0.25
			dpP1.Y = SlvLength
			AddArcBP(dpP0, dpP1, Cap3)
			BCap3 = LengthOfArc(dpP0, dpP1, Cap3)
			gdBCapLength = BCap1 + BCap2 + BCap3

			' Each elbow corner is rounded: the lines stop 1 short of the corner, and an arc
			' passes through a point 0.75 from it.
			Locate(BElbowPt, BUArmPt, 1, P0)
			Locate(BElbowPt, BUArmPt, 0.75, P2)
			AddLineBP(BUArmPt, P0)

			Locate(BElbowPt, BWristPt, 1, P1)
			AddLineBP(P1, BWristPt)

			AddArcBP(P0, P2, P1)

			Locate(MidPt, TopCap, 1, P0)
			Locate(MidPt, TopCap, 0.75, P2)
			AddLineBP(TopCap, P0)

			Locate(MidPt, BNo, 1, P1)
			AddLineBP(P1, BNo)

			AddArcBP(P0, P2, P1)

			AddLineBP(BNo, BWristPt)

			dpP0.X = -1
			dpP0.Y = BElbowPt.Y + 1
			dpP1.X = -1
			dpP1.Y = SlvLength - 2

			Call DrawGrainline(dpP0, dpP1)

			'**** Draw Front Upper Sleeve ****
			gActiveCAD.SetLayer(-1, 120)
			gActiveCAD.SetColor(-1, colUSleeve)

			dpP0.X = 0
			dpP0.Y = SlvLength
			dpP1.X = 0.25
			dpP1.Y = SlvLength
			' The front cap runs from the top arc to Cap5, then along the Cap4–Cap5 line, then
			' arcs to the front underarm. The total goes to gdFCapLength for matching against the
			' armhole.
			AddArcBP(dpP0, dpP1, Cap5)
			FCap1 = LengthOfArc(dpP0, dpP1, Cap5)


			AddLineBP(Cap4, Cap5)
			FCap2 = LineLength(Cap4, Cap5)

			dpP1.X = FBicep - 0.25
			dpP1.Y = UArmLength

			AddArcBP(Cap4, dpP1, FUarmPt)

			FCap3 = LengthOfArc(Cap4, dpP1, FUarmPt)
			gdFCapLength = FCap1 + FCap2 + FCap3

			Call EaseCircleMarking(Cap4)

			Locate(FElbowPt, FUarmPt, 1, P0)
			Locate(FElbowPt, FUarmPt, 0.75, P2)
			AddLineBP(FUarmPt, P0)

			Locate(FElbowPt, FWristPt, 1, P1)
			AddLineBP(P1, FWristPt)
			AddArcBP(P0, P2, P1)

			Locate(MidPt, TopCap, 1, P0)
			Locate(MidPt, TopCap, 0.75, P2)
			AddLineBP(TopCap, P0)

			Locate(MidPt, FNo, 1, P1)
			AddLineBP(P1, FNo)
			AddArcBP(P0, P2, P1)
			AddLineBP(FNo, FWristPt)

			dpP0.X = 1
			dpP0.Y = BElbowPt.Y + 1
			dpP1.X = 1
			dpP1.Y = SlvLength - 2
			Call DrawGrainline(dpP0, dpP1)

			dpP0.X = 1
			dpP0.Y = SlvLength - 3
			gsPieceName = "Sleeve Front"
			Call DrawText(dpP0, 120)

			dpP0.X = -3
			dpP0.Y = SlvLength - 3
			gsPieceName = "Sleeve Back"
			Call DrawText(dpP0, 119)

			' Seams are added only for a positive seam allowance, and each layer is seamed
			' separately.
			If udtSetting.SeamAll > 0 Then Call AddSeams(119, colSleeve, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(120, colUSleeve, True)

			dpP0.X = -3
			dpP0.Y = 0
			Call SeparatePieces(119, dpP0)
			' The overarm length runs from the cap top down to the back wrist's final y.
			gdSleeveOverarmLength = SlvLength - BWristPt.Y

		Catch ex As Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name()
			Call GeneralError(sProcName, ex)
		End Try
	End Sub

	''' <summary>
	''' There is no Try block here, so exceptions reach the caller. The bodice neck, shoulder and
	''' chest calculations must run first, because the globals they fill are read below.
	''' </summary>
	Friend Sub CapeSleeve()
		Dim CapSlvLength As Double
		Dim TopCapPt, UppArmPt, FNeckPt, BNeck, ShldPt, BShldPt As Point2d
		Dim FArmPit, ArmPit, EndPt As Point2d
		Dim BustCup, ArmHalfWidth, FChest, BChest As Double
		Dim dDart As Double
		Dim SeamAllowance As Double = udtSetting.SeamAll

		Call BustCupAdjustment(BustCup)
		Call CalcNeckline()
		Call CalcNeckShoulderPoints(BustCup)
		Call GetChest(FChest, BChest)

		Call GetSleeveCapline(FCapline, BCapline, CapHeight)
		' Unlike the other two routines, this cap height omits SleeveCapHeight.
		Cap = ((BCapline + FCapline) / 2) * CapHeight

		' The negative finished length places the hem end of the centre-back line below the
		' origin.
		CapSlvLength = -udtSetting.FinLength

		'***Locating Non-Calculated Points ***
		' Center Bottom Back
		UppArmPt.X = -gdBodyWidth
		UppArmPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

		TopCapPt.X = -gdBodyWidth
		TopCapPt.Y = CapSlvLength
		' Front Points

		FNeckPt.X = gdpFNeckPt.X
		FNeckPt.Y = gdpFNeckPt.Y

		ShldPt.X = gdpFShldPt.X
		ShldPt.Y = gdpFShldPt.Y

		BNeck.X = gdpBNeckPt.X
		BNeck.Y = gdpBNeckPt.Y

		BShldPt.X = gdpBShldPt.X
		BShldPt.Y = gdpBShldPt.Y

		'***** Calc Armhole Points

		Dim HalfChestPt, ArmholePt As Point2d
		' The half-chest point sits at the front chest width, two thirds of the way down the Cf
		' measurement.
		HalfChestPt.X = -FChest
		HalfChestPt.Y = udtMeas.Cf / 3 * 2

		Call GetFrontArmholePoints(ShldPt, HalfChestPt, EndPt, ArmPit, FArmPit)

		Call DrawAlternateCenterBack(UppArmPt, CapSlvLength, dDart, 119, colSleeve)

		gActiveCAD.SetLayer(-1, 119)
		gActiveCAD.SetColor(-1, colSleeve)

		dpP0.X = UppArmPt.X + 0.5
		dpP0.Y = UppArmPt.Y
		AddArcBP(UppArmPt, dpP0, BNeck)
		' The back shoulder is cut to the front shoulder's length so the two seams match.
		ArmHalfWidth = LineLength(FNeckPt, ShldPt)

		Locate(BNeck, BShldPt, ArmHalfWidth, BShldPt)
		AddLineBP(BNeck, BShldPt)
		Dim xDistance, yDistance, Angle3 As Double
		' Because absolute differences are used, the front points always shift left and down,
		' whatever the relative positions of the two shoulder points.
		xDistance = System.Math.Abs(ShldPt.X - BShldPt.X)
		yDistance = System.Math.Abs(ShldPt.Y - BShldPt.Y)
		ShldPt.X = ShldPt.X - xDistance
		ShldPt.Y = ShldPt.Y - yDistance
		FNeckPt.X = FNeckPt.X - xDistance
		FNeckPt.Y = FNeckPt.Y - yDistance
		ArmPit.X = ArmPit.X - xDistance
		ArmPit.Y = ArmPit.Y - yDistance
		EndPt.X = EndPt.X - xDistance
		EndPt.Y = EndPt.Y - yDistance
		' The armpit and end points are re-placed ArmHalfWidth from the moved shoulder point, at
		' an angle taken from the supplement of the shoulder–neck–back-neck angle.
		Angle3 = DEG2RAD(180) - CalcAngle(ShldPt, FNeckPt, BNeck)
		LinePt(ShldPt, ArmPit, ArmHalfWidth, -Angle3, ArmPit)
		LinePt(ShldPt, EndPt, ArmHalfWidth, -Angle3, EndPt)
		AddArcBP(ShldPt, ArmPit, EndPt)
		CircleMarking(EndPt)

		' The underarm line leaves EndPt square to the EndPt–shoulder direction and is
		' SleeveLength + Cap long.
		Call Locate(EndPt, ShldPt, 0.25, P0)
		Call LinePt(EndPt, P0, 0.25, gdRAngle, ArmholePt)
		Call Locate(EndPt, ArmholePt, udtSetting.SleeveLength + Cap, ArmholePt)
		Call AddLineBP(EndPt, ArmholePt)


		dpP0.X = TopCapPt.X + 0.25
		dpP0.Y = TopCapPt.Y
		AddArcBP(TopCapPt, dpP0, ArmholePt)

		dpP0.X = UppArmPt.X + 2
		dpP0.Y = UppArmPt.Y - 4
		gsPieceName = udtStyleText.SleeveStyle
		Call DrawText(dpP0, 119)


		'Adding seams
		If udtSetting.SeamAll > 0 Then Call AddSeams(119, colSleeve, True)

	End Sub

	''' <summary>
	''' Draws the upper sleeve on layer 119 and the lower band on layer 120. The band's top edge is
	''' sized from the upper sleeve's hem arc lengths.
	''' </summary>
	Friend Sub LanternSleeve()
		Dim fEase, SleeveLength As Double
		Dim FrontNewPt, BackNewPt As Point2d

		Try
			gbShirtSleeve = False
			FCapline = gdFArmLength + udtSetting.SleeveCapEase
			BCapline = gdBArmLength + udtSetting.SleeveCapEase

			' ArmholeType values 1, 2 and 3 give ratios of 0.7, 0.5 and 0.3 less gdCapIncrement.
			' Any other value leaves CapHeight as it was.
			Select Case udtStyle.ArmholeType
				Case 1
					CapHeight = 0.7 - gdCapIncrement

				Case 2
					CapHeight = 0.5 - gdCapIncrement
				Case 3
					CapHeight = 0.3 - gdCapIncrement
			End Select

			Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight

			BBicep = Math.Sqrt(Math.Pow(BCapline, 2) - Math.Pow(Cap, 2))
			FBicep = Math.Sqrt(Math.Pow(FCapline, 2) - Math.Pow(Cap, 2))

			Bicep = BBicep + FBicep

			' The sleeve length here also adds ShoulderHeight to the cap top.
			SlvLength = (Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight)
			UArmLength = udtSetting.SleeveLength


			Cap0.X = 0
			Cap0.Y = SlvLength

			'Back Points        
			BUArmPt.X = -BBicep
			BUArmPt.Y = UArmLength

			BWristPt.X = -BBicep
			BWristPt.Y = BUArmPt.Y - (udtSetting.SleeveLength)

			'Front Points
			FUarmPt.X = FBicep
			FUarmPt.Y = UArmLength

			FWristPt.X = FBicep
			FWristPt.Y = BUArmPt.Y - (udtSetting.SleeveLength)

			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)

			LegLength = LineLength(BUArmPt, Cap0)
			' The cap ease points sit one third of the way from each underarm point toward the cap
			' top.
			Call Locate(BUArmPt, Cap0, LegLength / 3, Cap1)

			dpP0.X = Cap1.X
			dpP0.Y = 0

			DartAngle = INCHtoRAD(Cap1, dpP0, 2)

			dpP1.X = BUArmPt.X + 0.25
			dpP1.Y = BUArmPt.Y
			AddArcBP(BUArmPt, dpP1, Cap1)

			BCap1 = LengthOfArc(BUArmPt, dpP1, Cap1)

			EaseCircleMarking(Cap1)

			dpP1.X = -0.25
			dpP1.Y = SlvLength
			AddArcBP(Cap0, dpP1, Cap1)
			BCap2 = LengthOfArc(Cap0, dpP1, Cap1)
			gdBCapLength = BCap1 + BCap2

			' The back notch is placed on the upper cap arc at gdBArmBot less the lower arc's
			' length.
			LocatePtArc(Cap1, dpP1, Cap0, gdBArmBot - BCap1, P0)
			FilledCircleMarking(P0)


			' The side seams are shortened to 3/4 of UArmLength, then swung outward by 2.5 ×
			' DartAngle. This flares the upper sleeve toward the hem.
			Locate(FUarmPt, FWristPt, UArmLength * 0.75, FWristPt)
			Locate(BUArmPt, BWristPt, UArmLength * 0.75, BWristPt)


			LegLength = LineLength(BUArmPt, BWristPt)

			LinePt(BUArmPt, BWristPt, LegLength, -(DartAngle * 2.5), BWristPt)

			AddLineBP(BUArmPt, BWristPt)

			LegLength = LineLength(FUarmPt, Cap0)
			Locate(FUarmPt, Cap0, LegLength / 3, Cap2)

			dpP1.X = 0.25
			dpP1.Y = SlvLength

			AddArcBP(Cap0, dpP1, Cap2)
			FCap1 = LengthOfArc(Cap0, dpP1, Cap2)

			dpP1.X = FUarmPt.X - 0.25
			dpP1.Y = FUarmPt.Y

			AddArcBP(Cap2, dpP1, FUarmPt)

			FCap2 = LengthOfArc(Cap2, dpP1, FUarmPt)
			gdFCapLength = FCap1 + FCap2

			EaseCircleMarking(Cap2)

			dpP0.X = 0.25
			dpP0.Y = SlvLength
			LocatePtArc(Cap2, dpP0, Cap0, gdFArmBot - FCap2, dpP0)
			FilledRectangleMarking(dpP0)

			LegLength = LineLength(FUarmPt, FWristPt)
			LinePt(FUarmPt, FWristPt, LegLength, (DartAngle * 2.5), FWristPt)

			AddLineBP(FUarmPt, FWristPt)

			dpP0.X = FWristPt.X - 0.25
			dpP0.Y = FWristPt.Y
			dpP1.X = 0
			dpP1.Y = BWristPt.Y - 1
			AddArcBP(FWristPt, dpP0, dpP1)
			' The front and back hem arcs dip to y − 1 at the centre. Their lengths are kept in
			' fEase and in the local SleeveLength.
			fEase = LengthOfArc(FWristPt, dpP0, dpP1)

			dpP0.X = BWristPt.X + 0.25
			dpP0.Y = BWristPt.Y - 0.1
			dpP1.X = 0
			dpP1.Y = BWristPt.Y - 1
			AddArcBP(BWristPt, dpP0, dpP1)
			SleeveLength = LengthOfArc(BWristPt, dpP0, dpP1)

			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0
			dpP1.Y = BWristPt.Y + 1
			Call DrawGrainline(dpP0, dpP1)

			dpP0.X = -2
			dpP0.Y = SlvLength - 3
			gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve"
			Call DrawText(dpP0, 119)

			Call CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)

			gActiveCAD.SetLayer(-1, 120)
			gActiveCAD.SetColor(-1, colUSleeve)


			' The band's top edge is an arc at height 8. Its left end lies the back hem arc's
			' length along it, and its right end the front hem arc's length.
			Const dLapSleeveArc As Double = 8

			FrontNewPt.X = -((udtSetting.SleeveHemCir / 2) + (UArmLength * 0.25))
			FrontNewPt.Y = 0

			dpP1.X = -0.25
			dpP1.Y = dLapSleeveArc

			dpP2.X = 0
			dpP2.Y = dLapSleeveArc

			Call LocatePtArc(dpP2, dpP1, FrontNewPt, SleeveLength, FrontNewPt)

			BackNewPt.X = (udtSetting.SleeveHemCir / 2) + (UArmLength * 0.25)
			BackNewPt.Y = 0

			dpP1.X = 0.25
			dpP1.Y = dLapSleeveArc
			Call LocatePtArc(dpP2, dpP1, BackNewPt, fEase, BackNewPt)
			AddArcBP(FrontNewPt, dpP2, BackNewPt)

			dpP0.X = -(udtSetting.SleeveHemCir / 2)
			dpP0.Y = 0

			dpP1.X = 0
			dpP1.Y = 2

			dpP2.X = udtSetting.SleeveHemCir / 2
			dpP2.Y = 0

			' The band hem arcs up 2 at the centre, and straight sides join it to the top edge's
			' ends.
			AddArcBP(dpP0, dpP1, dpP2)

			dpP0.X = -(udtSetting.SleeveHemCir / 2)
			dpP0.Y = 0
			AddLineBP(FrontNewPt, dpP0)

			dpP0.X = (udtSetting.SleeveHemCir / 2)
			dpP0.Y = 0
			AddLineBP(BackNewPt, dpP0)

			gdSleeveSloperYOffset = SlvLength

			gdBicepWidth = LineLength(BUArmPt, FUarmPt)

			dpP0.X = 0
			dpP0.Y = dLapSleeveArc
			dpP1.X = 0
			dpP1.Y = 2
			Call DrawGrainline(dpP0, dpP1)

			dpP0.X = -2
			dpP0.Y = 4
			gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
			Call DrawText(dpP0, 120)

			If udtSetting.SeamAll > 0 Then Call AddSeams(119, colSleeve, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(120, colUSleeve, True)

			dpP0.X = 0
			dpP0.Y = -6

			' The lower band is moved 6 below the upper sleeve.
			Call SeparatePieces(120, dpP0)

		Catch ex As Exception
			Dim sProcName As String
			sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name()
			Call GeneralError(sProcName, ex)
		End Try
	End Sub

End Module
