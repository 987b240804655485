Option Strict Off
Option Explicit On

Partial Module modSlackStyles

#Region "Variables"

#End Region

#Region "(Draw) Sailor"

	Friend Sub SailorPantFront()
		' DESCRIPTION:
		'   Draw the front pattern piece for the Sailor style,
		'
		' ASSUMES:
		'   We are drawing on layer 108.
		'
		' RETURNS:
		'   Nothing
		'

		Dim dFacingWidth As Double = 0.0R
		Dim dWaistSize As Double = 0.0R
		Dim dSideWaistSize As Double = 0.0R

		Try

			' Set the pants darts to the default for each fit.
			Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

			'Front/back length
			Call SlackFrontPantLength(Ss, Inseam)

			'Get the position of the base Ss and Inseam lengths at the knee
			Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

			'Get the coordinates for the front darts
			With RDart1
				.X = -udtSetting.FDartPosition
				.Y = CfWaistPt.Y
			End With
			With LDart1
				.X = -udtSetting.FDartPosition
				.Y = CfWaistPt.Y
			End With

			With DartPt1
				.X = RDart1.X
				.Y = CfWaistPt.Y - udtSetting.HipDepth
			End With

			'Total length of front waist
			gdFWaistLength = LINELENGTH(CfWaistPt, RDart1) + LINELENGTH(LDart1, FSideWaist)

			' The front piece's edge lies 2 to the left of the dart line. dWaistSize, measured
			' next, runs from centre front to that edge and not to the dart.
			dFacingWidth = 2

			' Layer 108 holds the front, 109 the side front, 131 the side front facing and 129 the
			' front facing. The layer numbers passed to DrawText, AddSeams and SeparatePieces must
			' match these.
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)

			'Draw the dart
			Call FilledCircleMarking(DartPt1)

			With dpP0
				.X = RDart1.X - dFacingWidth
				.Y = RDart1.Y
			End With

			Call AddLineBP(dpP0, CfWaistPt)

			' The waist lengths recorded here feed SailorWaistband at the end. They are read only
			' for Standard and Sailor waists.
			dWaistSize = LINELENGTH(CfWaistPt, dpP0)

			With dpP1
				.X = RDart1.X - dFacingWidth
				' The edge stops 1 above the dart point and then angles into it.
				.Y = DartPt1.Y + 1
			End With


			Call AddLineBP(dpP0, dpP1)
			Call AddLineBP(dpP1, DartPt1)

			Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

			LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

			Select Case udtStyle.LClosure

				Case 9
					Call DrawMarkings(CfWaistPt, FMidHip)

				Case Else
					Call AddLineBP(CfWaistPt, FMidHip)

			End Select

			'Total length of front crotch
			gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

			With dpP1
				.X = DartPt1.X
				.Y = Ss.Y
			End With

			Call AddLineBP(DartPt1, dpP1)

			' The knee line is drawn only when the finished length is greater than KneeDepth minus
			' gdCrotchDepth. Shorter styles get no knee line, and gdFKneeWidth is not written
			' here.
			If (udtSetting.PantsFinLength) > udtSetting.KneeDepth - gdCrotchDepth Then
				'Draw the knee line
				With dpP0
					.X = DartPt1.X
					' Y decreases downward from the waist. With FSideWaist.Y = 0, KneeDepth = 22
					' and SsDrop = 0.5, the knee line sits at Y = -21.5.
					.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
				End With

				Call DrawKneeline(dpP0, InseamAtKnee)

				gdFKneeWidth = LINELENGTH(dpP0, InseamAtKnee)

			End If

			With dpP0
				' The front's grainline sits 2 to the right of FGrain; the side front's grainline
				' at 257 sits 2 to the left.
				.X = FSideHip.X + (FGrain + 2)
				.Y = CfWaistPt.Y - udtSetting.HipDepth
			End With

			With dpP1
				.X = FSideHip.X + (FGrain + 2)
				.Y = Ss.Y + 2
			End With

			Call DrawGrainline(dpP0, dpP1)

			' Output explanatory text on the Drawing
			With dpP0
				.X = FSideHip.X + (FGrain + 0.5)
				.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			End With

			gsPieceName = "Front"

			Call DrawStyleText(dpP0, 108)
			' SeparatePieces and AddSeams work on a whole layer, so every line of a piece must be
			' drawn while its own layer is set.
			gActiveCAD.SetLayer(-1, 109)
			gActiveCAD.SetColor(-1, colLSFront)

			With LDart1
				' LDart1 stays moved 0.5 to the right for the rest of this routine. The side front
				' waist (217), its dart leg and the side front facing (305, 378) all use the moved
				' point, so this shift must come before them.
				.X = LDart1.X + 0.5
			End With
			With dpP0
				.X = DartPt1.X + 0.5
				.Y = DartPt1.Y
			End With

			Call AddLineBP(LDart1, dpP0)
			Call AddLineBP(dpP0, DartPt1)

			Call FilledCircleMarking(DartPt1)

			'Get coordinates for the left waist dart
			Call AddLineBP(LDart1, FSideWaist)

			' This length is measured from the shifted LDart1, so the 0.5 dart opening is left out
			' of the side front waist size.
			dSideWaistSize = LINELENGTH(LDart1, FSideWaist)

			With dpP1
				.X = FSideHip.X
				' A control point 0.25 above the hip gives the side seam a slight outward curve
				' between waist and hip.
				.Y = FSideHip.Y + 0.25
			End With

			Call AddArcBP(FSideWaist, dpP1, FSideHip)

			Call FilledRectangleMarking(FSideHip)

			With dpP1
				.X = FSideHip.X
				' This extends the side seam below the hip by 1 plus HipShape.
				.Y = FSideHip.Y - (1 + udtSetting.HipShape)
			End With

			Call AddLineBP(FSideHip, dpP1)

			With dpP1
				.X = DartPt1.X
				.Y = Ss.Y
			End With

			Call AddLineBP(DartPt1, dpP1)

			If (udtSetting.PantsFinLength) > udtSetting.KneeDepth - gdCrotchDepth Then
				'Draw the knee line
				With dpP1
					.X = DartPt1.X
					.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
				End With

				Call DrawKneeline(SsAtKnee, dpP1)


				' This adds the side front's knee width to the front's width from 173, so
				' gdFKneeWidth is the width across both pieces. Both additions sit under the same
				' knee-depth test, so either both run or neither does.
				gdFKneeWidth = gdFKneeWidth + LINELENGTH(SsAtKnee, dpP1)

			End If

			With dpP0
				.X = FSideHip.X + (FGrain - 2)
				.Y = CfWaistPt.Y - udtSetting.HipDepth
			End With

			With dpP1
				.X = FSideHip.X + (FGrain - 2)
				.Y = Ss.Y + 2
			End With

			Call DrawGrainline(dpP0, dpP1)

			' Call the routine that calculates the pant length, draws that shape, and displays
			'   the pant length
			Call DrawPrincessPantsFrontSSInseam(DartPt1, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, CDbl(SsAtKnee.Y))

			'Complete the hemline
			Select Case udtStyle.PantLegStyle
				Case PantStyles.Regular, PantStyles.StraightNarrow, PantStyles.webStraightSlashCut
					Call DrawPrincessPantsFrontHemline(DartPt1, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
			End Select

			'Output explanatory text on the Drawing
			With dpP0
				.X = FSideHip.X + 2
				.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			End With

			gsPieceName = "Side Front"

			Call DrawText(dpP0, 109)

			' Separate from the back piece
			With dpP0
				' The side front is moved 6 to the left so it does not overlap the front.
				.X = -6
				.Y = 0
			End With

			Call SeparatePieces(109, dpP0)

			gActiveCAD.SetLayer(-1, 131)
			gActiveCAD.SetColor(-1, colYFront)

			'Draw the left yoke's facing facing portion.
			With dpP0
				.X = DartPt1.X + 0.5
				.Y = DartPt1.Y
			End With

			Call AddLineBP(LDart1, dpP0)
			Call AddLineBP(dpP0, DartPt1)

			With dpP0
				.X = DartPt1.X
				.Y = DartPt1.Y - 1
			End With

			Call AddLineBP(DartPt1, dpP0)

			Call FilledCircleMarking(DartPt1)

			With dpP0
				.X = DartPt1.X
				.Y = DartPt1.Y - 1
			End With

			With dpP1
				.X = DartPt1.X - udtSetting.FacingWidth
				.Y = DartPt1.Y - 1
			End With

			Call AddLineBP(dpP0, dpP1)

			If udtStyle.LWaist = WaistStyleIn.Facing Then

				'Left waist at center front
				Call AddLineBP(LDart1, FSideWaist)

				'Create the facing facing arc
				With dpP1
					.X = FSideHip.X
					.Y = FSideHip.Y + 0.25
				End With

				' FSideHip is passed both as the arc end and as the last argument. The facing
				' lines below use FSideHip.Y as the facing's lower edge, so FSideHip no longer
				' marks the hip after this call. BoyfriendSlacksFront and BoyfriendSlacksBack call
				' GetPantDimensions before using FSideHip.
				Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FacingWidth, FSideHip)

				With dpP1
					.X = FSideHip.X
					.Y = FSideHip.Y + 0.25
				End With

				Call AddArcBP(FSideWaist, dpP1, FSideHip)


				'Draw the facing facing length
				With dpP0
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = FSideHip.Y
				End With

				With dpP1
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = DartPt1.Y - 1
				End With

				Call AddLineBP(dpP0, dpP1)

				'Draw bottom facing facing
				With dpP0
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = FSideHip.Y
				End With

				Call AddLineBP(dpP0, FSideHip)

			Else

				With dpP0
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = LDart1.Y
				End With

				Call AddLineBP(dpP0, LDart1)

				With dpP0
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = LDart1.Y
				End With

				With dpP1
					.X = DartPt1.X - udtSetting.FacingWidth
					.Y = DartPt1.Y - 1
				End With

				Call AddLineBP(dpP0, dpP1)

			End If

			With dpP0
				.X = DartPt1.X - udtSetting.FacingWidth + 0.5
				.Y = CfWaistPt.Y - 1
			End With

			gsPieceName = "Side Front Facing"

			Call DrawText(dpP0, 131)

			gActiveCAD.SetLayer(-1, 129)
			gActiveCAD.SetColor(-1, colFacingFront)

			Call FilledCircleMarking(DartPt1)

			'Draw the right yoke facing
			With dpP0
				.X = RDart1.X - dFacingWidth
				.Y = RDart1.Y
			End With

			With dpP1
				.X = RDart1.X - dFacingWidth
				.Y = DartPt1.Y + 1
			End With

			Call AddLineBP(dpP0, dpP1)
			Call AddLineBP(dpP1, DartPt1)

			If udtStyle.LWaist = WaistStyleIn.Facing Then

				' Call the Locate function to get the points for the right waist
				With dpP0
					.X = RDart1.X - dFacingWidth
					.Y = RDart1.Y
				End With

				Call AddLineBP(dpP0, CfWaistPt)

				' FMidHip is passed as both the line end and the last argument. The right facing
				' edge below is placed at FMidHip.Y, so after this FMidHip is the facing's lower
				' end on the centre front.
				Call Locate(CfWaistPt, FMidHip, udtSetting.FacingWidth, FMidHip)

				Call AddLineBP(CfWaistPt, FMidHip)

				'Draw the right facing facing length
				With dpP0
					.X = RDart1.X + 1
					.Y = FMidHip.Y
				End With
				Call AddLineBP(FMidHip, dpP0)

				With dpP0
					.X = RDart1.X + 1
					.Y = FMidHip.Y
				End With

				With dpP1
					.X = RDart1.X + 1
					.Y = DartPt1.Y - 1
				End With

				Call AddLineBP(dpP0, dpP1)

			Else

				'Draw the right facing facing length
				With dpP0
					.X = RDart1.X - dFacingWidth
					.Y = RDart1.Y
				End With

				With dpP1
					.X = RDart1.X + 1
					.Y = CfWaistPt.Y
				End With

				Call AddLineBP(dpP0, dpP1)

				With dpP0
					.X = RDart1.X + 1
					.Y = CfWaistPt.Y
				End With

				With dpP1
					.X = RDart1.X + 1
					.Y = DartPt1.Y - 1
				End With

				Call AddLineBP(dpP0, dpP1)

			End If

			LegLength = LINELENGTH(CfWaistPt, RDart1)

			With dpP0
				.X = RDart1.X + 1
				.Y = DartPt1.Y - 1
			End With

			With dpP1
				.X = RDart1.X
				.Y = DartPt1.Y - 1
			End With

			Call AddLineBP(dpP0, dpP1)

			With dpP0
				.X = RDart1.X
				.Y = DartPt1.Y
			End With

			With dpP1
				.X = RDart1.X
				.Y = DartPt1.Y - 1
			End With

			Call AddLineBP(dpP0, dpP1)

			With dpP0
				.X = CfWaistPt.X - 3
				.Y = CfWaistPt.Y - 1
			End With

			gsPieceName = "Facing Front"

			Call DrawText(dpP0, 129)
			' Seams are added to each layer before the two facings are moved apart below.
			If udtSetting.SeamAll > 0 Then Call AddSeams(129, colFacingFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(131, colYFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)
			If udtSetting.SeamAll > 0 Then Call AddSeams(109, colLSFront, True)

			' Separate the facing facing pieces from the front
			Select Case udtStyle.LWaist
				' With a Facing waist the side front facing reaches down to the hip, so it is
				' moved 22 instead of 17.
				Case WaistStyleIn.Facing
					dpP0.X = 22
				Case Else
					dpP0.X = 17

			End Select

			dpP0.Y = 0

			Call SeparatePieces(131, dpP0)

			' Separate the facing facing pieces from each other
			With dpP0
				.X = 10
				.Y = 0
			End With

			Call SeparatePieces(129, dpP0)

			Select Case udtStyle.LWaist

				' Only Standard and Sailor waists get a separate waistband; Facing and other
				' styles end here.
				Case WaistStyleIn.Standard, WaistStyleIn.Sailor
					' Draw the waistband
					Call SailorWaistband(dWaistSize, dSideWaistSize)

			End Select

		Catch ex As Exception
			' Any error is reported under this method's name, and drawing stops wherever the error
			' occurred. Pieces already drawn stay on their layers.
			Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(name, ex)

		End Try

	End Sub

#End Region

#Region "(Draw) Boyfriend"

	Friend Sub BoyfriendSlacksFront()
		' DESCRIPTION:
		'   Draw the Boyfriend Slacks front pattern pieces to the screen.
		'
		' ASSUMES:
		'   We are working on layer 108.
		'
		'
		' RETURNS:
		'   Nothing.
		'
		Dim dPWaistSize As Double = 0.0R

		Try
			'Make the drawing layer active 
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)

			'Get pants dimensions from the waist to the crotch
			'This function will set Waist, Hips and Crotch amounts for a specific fit (selected in the NewStyle dialog box)
			Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, _
					BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, _
					BCrotchExt, FDart, BDart, SDart)

			Call BoyfriendFrontPantLength(Ss, Inseam, FSideHip, FHem, FCrotchExt, FCrotchPt)

			'Get the position of the base Ss and Inseam lengths at the knee
			Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)


			'Draw the front waist and darts
			Select Case udtStyle.LWaist

				Case WaistStyleIn.Casing, WaistStyleIn.BulletCasing
					'Draw the casing
					Call DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)

				Case WaistStyleIn.NoWaistBand, WaistStyleIn.Fold

					'Check if figure is seated
					If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then

						Call LocateMid(CfWaistPt, FSideWaist, dpP0)

						With dpP1
							.X = FSideWaist.X + 0.25
							.Y = FSideWaist.Y
						End With

						Call AddArcBP(FSideWaist, dpP1, dpP0)

						gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)

						With dpP1
							.X = CfWaistPt.X - 0.25
							.Y = CfWaistPt.Y
						End With

						Call AddArcBP(CfWaistPt, dpP1, dpP0)

						gdFWaistLength = gdFWaistLength + LENGTHOFARC(CfWaistPt, dpP1, dpP0)
					Else
						'Draw a straight waistline
						Call AddLineBP(CfWaistPt, FSideWaist)

						gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

					End If

				Case WaistStyleIn.SquareElastic
					Call DrawElasticFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

				Case Else
					'We have normal waistband with darts
					Select Case udtStyle.NumFWaistDarts

						Case 0
							If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then

								Call LocateMid(CfWaistPt, FSideWaist, dpP0)

								With dpP1
									.X = FSideWaist.X + 0.25
									.Y = FSideWaist.Y
								End With

								Call AddArcBP(FSideWaist, dpP1, dpP0)

								gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)

								With dpP1
									.X = CfWaistPt.X - 0.25
									.Y = CfWaistPt.Y
								End With

								Call AddArcBP(CfWaistPt, dpP1, dpP0)

								gdFWaistLength = gdFWaistLength + LENGTHOFARC(CfWaistPt, dpP1, dpP0)

							Else
								'Draw a straight waistline
								Call AddLineBP(CfWaistPt, FSideWaist)

								gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

							End If

							If udtStyle.LWaist = WaistStyleIn.DoubleLoop Then

								With dpP1
									.X = FSideHip.X
									.Y = FSideHip.Y + 0.25
								End With

								' LeftBot and RightBot lie one waistband width down the side seam
								' and down the centre front. They mark the lower edge of the faced
								' waist.
								Call Locate(FSideWaist, FSideHip, udtSetting.WaistbandWidth, LeftBot)

								Call Locate(CfWaistPt, FMidHip, udtSetting.WaistbandWidth, RightBot)

								Call DrawPantsFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, RightBot, FSideWaist, LeftBot)
							End If

						Case 1
							Call DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)

						Case 2
							Call DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

						Case 3
							Call DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)

					End Select

			End Select

			'Draw the side seam
			Select Case udtStyle.LClosure
				' Closure 21 opens the side seam, so the seam is drawn as markings and the button
				' closure is added at 713.
				Case 21
					Call DrawMarkings(FSideWaist, FSideHip)

				Case Else
					Call AddLineBP(FSideWaist, FSideHip)

			End Select


			'Draw the waist darts line
			If udtMeas.SeatedFigure Then Call DrawPantsCrotchTuck(FMidHip, FSideHip)

			If udtStyle.LClosure = 21 Then
				Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
			End If

			'Draw the hip point
			Call FilledRectangleMarking(FSideHip)

			'Get coordinates for the knee line
			If (udtSetting.PantsFinLength) > udtSetting.KneeDepth - gdCrotchDepth Then
				'Draw the knee line
				Call DrawKneeline(InseamAtKnee, SsAtKnee)

				gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)

			End If

			'Draw the grainline
			With dpP0
				' The grainline runs down the middle of the leg, half the hem width to the right
				' of the side hip. On the back (906) it is half the hem width to the left.
				.X = FSideHip.X + FHem / 2
				.Y = FSideHip.Y
			End With

			With dpP1
				.X = FSideHip.X + FHem / 2
				.Y = Ss.Y + 2
			End With

			Call DrawGrainline(dpP0, dpP1)


			Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)

			LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

			Select Case udtStyle.LClosure

				Case 9
					Call DrawMarkings(CfWaistPt, FMidHip)
				Case Else
					Call AddLineBP(CfWaistPt, FMidHip)

			End Select

			'Store the size of the front crotch length
			gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

			'Draw the waist dart
			If udtMeas.SeatedFigure Then Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)

			' Call the routine that calculates the pant length, draws that shape, and displays
			'   the pant length
			Call DrawBoyfriendPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain,
																		FHem, Ss, Inseam)

			'Complete the hemline
			If udtStyle.PantsHemline = PantHemlineStyle.Rolled Then
				' Draw a rolled cuff along the bottom hemline
				With dpP0
					.X = FSideHip.X
					.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
				End With
				With dpP1
					.X = FSideHip.X + FHem
					.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
				End With
				Call StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
			Else
				Call DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
			End If

			If udtStyle.LClosure = 9 Then
				'Separate the pieces
				Call CutOnFlyFront(CfWaistPt, FMidHip)
			End If

			If udtSetting.SeamAll > 0 Then Call AddSeams(108, colLFront, True)

			'Output explanatory text on the Drawing
			With dpP0
				.X = FSideHip.X / 2
				.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			End With

			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 108)


		Catch ex As Exception
			Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(name, ex)

		End Try

	End Sub

#End Region

#Region "(Draw Back) Boyfriend Slacks"

	''' <summary>
	''' Unlike the two front routines, this has no error handler, so an exception passes to the
	''' caller with the back only partly drawn.
	''' </summary>
	Friend Sub BoyfriendSlacksBack()

		' DESCRIPTION:
		'   Draws the back pattern piece for the Boyfriend style.
		'

		Dim dBWorkNum As Double = 0.0R

		'Make the drawing layer active
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)

		' Get pants dimensions from the waist to the crotch
		' This function will set Waist, Hips and Crotch amounts for a specific fit (selected in the NewStyle dialog box)
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, _
						BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, _
						BCrotchExt, FDart, BDart, SDart)

		Call BoyfriendBackPantLength(Ss, Inseam, BSideHip, BHem, BSideWaist)

		'Get the position of the base Ss and Inseam lengths at the knee
		Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

		'Draw the back darts and waist folds
		Select Case udtStyle.LWaist

			Case WaistStyleIn.Casing, WaistStyleIn.BulletCasing
				Call DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)

			Case WaistStyleIn.RFacing
				'Draw the back waist
				Call AddLineBP(CbWaistPt, BSideWaist)

				gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

			Case WaistStyleIn.SquareElastic
				If udtStyle.WildCut Then
					Call DrawWildCutElasticPantBackDarts(BSideWaist, CbWaistPt)
				Else
					Call DrawElasticPantBackDarts(BSideWaist)
				End If

			Case Else
				Select Case udtStyle.NumBWaistDarts

					Case 1
						If udtStyle.WildCut Then
							Call DrawWildCutOneBackPantDart(BSideWaist, CbWaistPt)
						Else
							'Call the routine that gets the coordinates
							Call DrawOneBackPantDart()
						End If

					Case 2
						If udtStyle.WildCut Then
							Call DrawWildCutTwoBackPantDarts(BSideWaist, CbWaistPt)
						Else
							'Call the routine that gets the coordinates
							Call DrawTwoBackPantDarts()
						End If

					Case 3
						If udtStyle.WildCut Then
							Call DrawWildCutThreeBackPantDarts(BSideWaist, CbWaistPt)
						Else
							Call DrawThreeBackPantDarts(BSideWaist)
						End If

				End Select

		End Select

		'Draw the side seam
		Select Case udtStyle.LClosure
			Case 21
				Call DrawMarkings(BSideWaist, BSideHip)

			Case Else
				Call AddLineBP(BSideWaist, BSideHip)

		End Select

		'Draw the hip point
		Call FilledRectangleMarking(BSideHip)

		If udtStyle.LClosure = 21 Then Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)


		If udtMeas.SeatedFigure Then Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)


		Call FilledRectangleMarking(BSideHip)

		'Draw the grainline
		With dpP0
			.X = BSideHip.X - BHem / 2
			.Y = BSideHip.Y
		End With

		With dpP1
			.X = BSideHip.X - BHem / 2
			.Y = Ss.Y + 2
		End With

		Call DrawGrainline(dpP0, dpP1)

		'Get coordinates for the knee line
		If (udtSetting.PantsFinLength) > (udtSetting.KneeDepth - gdCrotchDepth) Then
			'Draw the knee line
			Call DrawBackKneeline(InseamAtKnee, SsAtKnee)

			gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
		End If


		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

		LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

		Call AddLineBP(BMidHip, CbWaistPt)

		'Total Length of Crotch Length Back
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

		'Draw the back shaping for the SS and Inseam
		Call DrawBoyfriendPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

		'Complete the hemline
		If udtStyle.PantsHemline = PantHemlineStyle.Rolled Then
			' Draw a rolled cuff along the bottom hemline
			With dpP0
				.X = BSideHip.X
				.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			End With
			With dpP1
				.X = BSideHip.X - BHem
				.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			End With
			Call StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
		End If

		If udtStyle.PantsHemline <> PantHemlineStyle.Rolled Then Call DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)


		If udtSetting.SeamAll > 0 Then Call AddSeams(112, colLBack, True)

		With dpP0
			' The label is placed relative to gdBodyWidth, 4 below the centre back waist.
			.X = -(gdBodyWidth - 2)
			.Y = CbWaistPt.Y - 4
		End With

		gsPieceName = "Back"

		Call DrawText(dpP0, 112)

		'Separate the pieces
		With dpP0
			' The back is moved by the front side hip's X, taken from the same GetPantDimensions
			' call.
			.X = FSideHip.X
			.Y = 0
		End With

		Call SeparatePieces(112, dpP0)

	End Sub


#End Region

End Module
