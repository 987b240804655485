' Builds a sheath garment pattern in the shared CAD drawing from the current style settings held
' in module-level structures. DrawSheath clears the drawing and then picks the front and back
' piece routines from the style name and from codes for neckline, darts, yoke and yoke seam. After
' the body pieces it adds a hemline treatment, a train, a back gusset, neckline straps and the
' sloper arm drop, each only when its setting asks for it. Several branches write strap or sleeve
' settings back into the shared style structures before calling a drawing routine.
Imports CADEngineCameo
Imports DevExpress.XtraEditors

Partial Module modPatterns
	''' <summary>
	''' Runs the whole build in one pass with no return value, so any later reader of udtStyle sees
	''' whatever StrapStyle or SleeveHemShape this call last assigned.
	''' </summary>
	Friend Sub DrawSheath()
		' Holds True; it is compared with the yoke flags and is also the value given to Visible at
		' the end.
		Dim bz As Boolean = True

		' Both body-side globals are reset to 0 before any piece is drawn, so values left by an
		' earlier draw do not carry into this one.
		giFBodySide = 0
		giBBodySide = 0

		' The CAD view stays hidden for the whole build, and only the final statement can show it
		' again.
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing

		' A style name that is not listed, or "Camisole", draws no body pieces, but the hemline,
		' train, gusset, strap and sloper steps below still run.
		Select Case udtStyleText.UStyle

			Case "Classic", "Tee Shirt", "Sleeveless", "Princess"

				Select Case udtStyle.FNeckline

					' Neckline codes 20 and 21 draw the cowl front in place of any dart-based
					' front, and the back becomes a cowl only when BNeckline is 8 or 9.
					Case 20, 21
						SheathCowlFront()
						Select Case udtStyle.BNeckline
							Case 8, 9
								SheathCowlBack()
							Case Else
								' When FDarts is 10 no back is drawn here, and BDarts values not
								' in the list, such as 10, draw no back either.
								If ((udtStyle.FDarts <> 10)) Then
									Select Case udtStyle.BDarts
										Case 0, 1, 2, 3, 4, 9
											Select Case udtStyle.FDarts
												Case 11
													SheathGathersBack()
												Case Else
													SheathBack()
											End Select
										Case 5
											SheathShoulderPrincessBack()
										Case 6
											SheathArmscyePrincessBack()
										Case 7
											SheathNecklinePrincessBack()
										Case 8
											SheathPrincessPanelBack()
									End Select
								End If
						End Select

					Case Else

						' An FDarts value with no case here, such as 14 or 15, leaves the front
						' undrawn while the back is still chosen below.
						Select Case udtStyle.FDarts
							Case 0
								SheathNoDartsFront()
							Case 1, 2
								SheathFront()
							Case 16
								SheathSideWaistFront()
							Case 3
								SheathWaistFront()
							Case 4, 5, 6, 7
								SheathFront()
							Case 8
								SheathShoulderPrincessFront()
							Case 9
								SheathArmscyePrincessFront()
							Case 12
								SheathNecklinePrincessFront()
							Case 10
								SheathPanelStyleFront()
							Case 11
								SheathGathersFront()
							Case 13
								SheathPrincessPanelFront()
						End Select

						If (udtStyle.FDarts <> 10) Then
							Select Case udtStyle.BDarts
								Case 0, 1, 2, 3, 4, 9
									Select Case udtStyle.FDarts
										Case 11
											SheathGathersBack()
										Case Else
											SheathBack()
									End Select
								Case 5
									SheathShoulderPrincessBack()
								Case 6
									SheathArmscyePrincessBack()
								Case 7
									SheathNecklinePrincessBack()
								Case 8
									SheathPrincessPanelBack()
							End Select
						End If

				End Select

			Case "Yoked"

				' The front yoke flag decides which front table is used, and the back yoke is then
				' decided separately inside each branch.
				If udtStyle.FYoke = bz Then

					' Seam 5 draws the tuxedo yoke as the complete front, and seams other than 2
					' to 5 fall through to a choice by FDarts.
					Select Case udtStyle.YokeSeam

						Case 5
							SheathTuxedoYoke()
						Case 4
							SheathNoDartNeckYokeFront()
						Case 3
							SheathNoDartChestYokeFront()
						Case 2
							SheathNoDartShoulderYokeFront()
						Case Else

							Select Case udtStyle.FDarts
								Case 0
									SheathNoDartArmscyeYokeFront()
								Case 8
									SheathShoulderPrincessYokedFront()
								Case Else
									SheathGathersYokedFront()
							End Select
					End Select
					If udtStyle.BYoke = bz Then
						' Seam 5 has no back case, so a tuxedo yoke takes its back from the BDarts
						' choice.
						Select Case udtStyle.YokeSeam
							Case 4
								SheathNoDartNeckYokeBack()
							Case 3
								SheathNoDartChestYokeBack()
							Case 2
								SheathNoDartShoulderYokeBack()
							Case Else

								Select Case udtStyle.BDarts
									Case 0
										SheathNoDartArmscyeYokeBack()
									Case 5
										SheathShoulderPrincessYokedBack()
									Case Else
										SheathYokedBack()
								End Select
						End Select

					Else
						Select Case udtStyle.BDarts
							Case 5
								SheathShoulderPrincessBack()
							Case 6
								SheathArmscyePrincessBack()
							Case 7
								SheathNecklinePrincessBack()
							Case 8
								SheathPrincessPanelBack()
							Case Else
								Select Case udtStyle.FDarts
									Case 2, 16
										SheathBack()
									Case Else
										SheathBack()
								End Select
						End Select
					End If
				Else

					' Without a front yoke the front uses the same FDarts table as the classic
					' styles, and a back yoke is still drawn if BYoke is set.
					Select Case udtStyle.FDarts
						Case 0
							SheathNoDartsFront()
						Case 1, 2
							SheathFront()
						Case 16
							SheathSideWaistFront()
						Case 3
							SheathWaistFront()
						Case 4, 5, 6, 7
							SheathFront()
						Case 8
							SheathShoulderPrincessFront()
						Case 9
							SheathArmscyePrincessFront()
						Case 12
							SheathNecklinePrincessFront()
						Case 10
							SheathPanelStyleFront()
						Case 11
							SheathGathersFront()
						Case 13
							SheathPrincessPanelFront()
					End Select

					If udtStyle.BYoke = bz Then

						Select Case udtStyle.YokeSeam
							Case 4
								SheathNoDartNeckYokeBack()
							Case 3
								SheathNoDartChestYokeBack()
							Case 2
								SheathNoDartShoulderYokeBack()
							Case Else

								Select Case udtStyle.BDarts
									Case 0
										SheathNoDartArmscyeYokeBack()
									Case 5
										SheathShoulderPrincessYokedBack()
									Case Else
										SheathYokedBack()
								End Select
						End Select
					Else
						Select Case udtStyle.BDarts
							Case 5
								SheathShoulderPrincessBack()
							Case 6
								SheathArmscyePrincessBack()
							Case 7
								SheathNecklinePrincessBack()
							Case 8
								SheathPrincessPanelBack()
							Case Else
								SheathBack()
						End Select

					End If
				End If

			Case "Side Placket"
				' Only FDarts 4 to 7 keep darts in the placket front; every other value gets the
				' no-dart front, and the back is always the plain sheath back.
				Select Case udtStyle.FDarts
					Case 4, 5, 6, 7
						SheathFront()
					Case Else
						SheathNoDartsFront()
				End Select
				SheathBack()

			Case "Casual"
				' (blousonstyle) shirt shown here used for front
				CasualShirtFront()

			Case "Tank"
				SheathNoDartsFront()
				SheathBack()

			Case "Tent"
				SheathGathersFront()
				SheathGathersBack()

			Case "Jumper"
				JumperSheathFront()

			Case "Oversized"
				OversizedShirtFront()

			Case "Sundress"
				' FDarts 0 and 3 both use the waist front, so a dartless sundress is drawn from
				' the same routine as a waist-dart one.
				Select Case udtStyle.FDarts
					Case 0
						SundressSheathWaistFront()
					Case 3
						SundressSheathWaistFront()
					Case 11
						SheathSundressGathersFront()
					Case Else
						SundressSheathFront()
				End Select

				' StrapStyle is written into the shared style before each StraightStraps call in
				' this method and keeps that value after the method returns.
				udtStyle.StrapStyle = 2
				' Neckline 22 skips the straps here, but the neckline check near the end then sets
				' StrapStyle to 2 and draws them, so they are still drawn once.
				If udtStyle.FNeckline <> 22 Then StraightStraps()

			Case "Halter"
				' FDarts 0 and any unlisted value draw no halter front.
				Select Case udtStyle.FDarts
					Case 0
					Case 3
						HalterSheathWaistFront()
					Case 1, 2
						HalterSheathFront()
					Case 4, 5, 6, 7
						HalterSheathFrontDarts()
					Case 9
						HalterSheathArmscyePrincessFront()
					Case 11
						HalterSheathGathersFront()
				End Select

				' Necklines 11, 12, 34 and 35 are drawn without the halter tie.
				Select Case udtStyle.FNeckline
					Case 11, 12, 34, 35
					Case Else
						HalterTie()
				End Select

			Case "Dolman"
				Select Case udtStyle.FDarts
					Case 8
						SheathDolmanShoulderPrincessFront()
					Case Else
						SheathDolmanFront()
				End Select

				Select Case udtStyle.BDarts
					Case 5
						SheathDolmanShoulderPrincessBack()
					Case Else
						SheathDolmanBack()
				End Select

			Case "Raglan"
				Select Case udtStyle.FDarts
					Case 0
						SheathRaglanNoDartFront()
					Case 1, 2
						SheathRaglanFront()
					Case 11
						SheathRaglanBlousonFront()
					Case Else
						SheathRaglanWaistDartFront()
				End Select

			Case "Kimono"
				Select Case udtStyle.FDarts
					Case 8
						SheathKimonoShoulderPrincessFront()
					Case Else
						SheathKimonoFront()
				End Select

				Select Case udtStyle.BDarts
					Case 5
						SheathKimonoShoulderPrincessBack()
					Case Else
						SheathKimonoBack()
				End Select

			Case "Inset Yoke"
				InsetYokeSheathFront()
				Select Case udtStyle.BDarts
					Case 5
						SheathShoulderPrincessBack()
					Case 6
						SheathArmscyePrincessBack()
					Case 7
						SheathNecklinePrincessBack()
					Case 8
						SheathPrincessPanelBack()
					Case Else
						SheathBack()
				End Select

			Case "Belted"
				SheathBeltedFront()
				DiamondBelt()

			Case "Pleated"
				SheathStitchedPleatsFront()
				Select Case udtStyle.BDarts
					Case 5
						SheathShoulderPrincessBack()
					Case 6
						SheathArmscyePrincessBack()
					Case 7
						SheathNecklinePrincessBack()
					Case 8
						SheathPrincessPanelBack()
					Case Else
						Select Case udtStyle.FDarts
							Case 2, 16
								SheathBack()
							Case Else
								SheathBack()
						End Select
				End Select

			Case "Caftan"
				CaftanFront()

			Case "Peasant"
				SheathPeasantFront()

			Case "Tie Top"
				TieTopSheathFront()

			Case "Strapped"

				' FDarts values other than 1, 2, 3, 5, 9 and 11 draw no strapped front, and BDarts
				' values other than 0 to 4, 6 and 9 draw no strapped back.
				Select Case udtStyle.FDarts
					Case 3
						StrappedSheathWaistFront()
					Case 1, 2
						StrappedSheathFront()
					Case 5
						StrappedSheathFrontDarts()
					Case 9
						StrappedSheathArmscyePrincessFront()
					Case 11
						StrappedSheathGathersFront()
				End Select

				Select Case udtStyle.BDarts
					Case 0, 1, 2, 3, 4, 9
						Select Case udtStyle.FDarts
							Case 11
								StrappedSheathGathersBack()
							Case Else
								StrappedSheathBack()
						End Select
					Case 6
						StrappedSheathArmscyePrincessBack()
				End Select

				' If FNeckline is 13 or 22, the neckline check near the end sets StrapStyle to 2
				' and calls StraightStraps again.
				udtStyle.StrapStyle = 1
				StraightStraps()

			Case "Strapless"

				If udtStyle.Styleline = 1 Then
					StraplessSheathBraTopFront()
				Else
					StraplessSheathFront()
				End If
				udtStyle.StrapStyle = 1
				StraightStraps()

			Case "Bias Cut Slip"
				BiasCutSlipFront()
				udtStyle.StrapStyle = 1
				StraightStraps()

			Case "Off Shoulder"

				' FDarts 4 to 7 have empty cases, as do unlisted values, so no front is drawn for
				' them, and no back is drawn for this style.
				Select Case udtStyle.FDarts
					Case 1, 2, 3, 16
						SheathOffShoulderFront()
					Case 8
						SheathOffShoulderPrincessFront()
					Case 9
						SheathOffShoulderArmscyePrincessFront()
					Case 4
					Case 5
					Case 6
					Case 7
				End Select

			Case "One Shoulder"
				Select Case udtStyle.FDarts
					Case 0
						SheathOneShoulderNoDarts()
					Case Else
						SheathOneShoulderFront()
				End Select

			Case "Wrap Dress"

				Select Case udtStyle.FDarts
					Case 0
						SheathWrapNoDartsFront()
					Case 9
						SheathWrapArmscyePrincessFront()
					Case Else
						SheathWrapSideDartFront()
				End Select
				If udtStyle.FDarts <> 10 Then
					Select Case udtStyle.BDarts
						Case 5
							SheathShoulderPrincessBack()
						Case 6
							SheathArmscyePrincessBack()
						Case 7
							SheathNecklinePrincessBack()
						Case 8
							SheathPrincessPanelBack()
						Case Else
							Select Case udtStyle.FDarts
								Case 11
									SheathGathersBack()
								Case Else
									SheathBack()
							End Select
					End Select
				End If
				udtStyle.StrapStyle = 1
				StraightStraps()

			Case "Asian"
				AsianSheathFront()
				If udtStyle.FDarts <> 10 Then
					Select Case udtStyle.BDarts
						Case 0, 1, 2, 3, 4, 9
							Select Case udtStyle.FDarts
								Case 11
									SheathGathersBack()
								Case Else
									SheathBack()
							End Select
						Case 5
							SheathShoulderPrincessBack()
						Case 6
							SheathArmscyePrincessBack()
						Case 7
							SheathNecklinePrincessBack()
						Case 8
							SheathPrincessPanelBack()
					End Select
				End If

			Case "Camisole"

			Case "Empire Sundress"
				GatheredSundressFront()

			Case "Empire Peasant"
				SheathPeasantFront()

			Case "Slant Seam"
				SheathSlantedSideseamFront()

			Case "Criss Cross"
				' WaistFit 2 uses the no-dart criss-cross front even when FDarts asks for darts.
				Select Case udtStyle.FDarts
					Case 0
						SheathCrissCrossNoDarts()
					Case Else
						Select Case udtStyle.WaistFit
							Case 2
								SheathCrissCrossNoDarts()
							Case Else
								SheathCrissCrossFront()
						End Select
				End Select

				' Neckline 13 is also matched by the final neckline check, so StraightStraps runs
				' a second time with StrapStyle 2.
				If udtStyle.FNeckline = 13 Then
					udtStyle.StrapStyle = 2
					StraightStraps()
				End If
				If udtStyle.FDarts <> 10 Then
					Select Case udtStyle.BDarts
						Case 0, 1, 2, 3, 4, 9
							SheathBack()
						Case 5
							SheathShoulderPrincessBack()
						Case 6
							SheathArmscyePrincessBack()
						Case 7
							SheathNecklinePrincessBack()
						Case 8
							SheathPrincessPanelBack()
					End Select
				End If

			Case "Kimono Robe"
				KimonoRobeFront()

			Case "Chemise"
				ChemiseReine()

			Case "Yoked Shift"
				' The sleeve hem text is set before YokedShift runs and stays in udtStyleText
				' after the call.
				udtStyleText.SleeveHemShape = "Gathered"
				YokedShift()
				ShoulderGatherBand()
				NecklineGatherBand()

		End Select

		' The numeric treatment gates this step and the text field picks the routine. For example,
		' a front hemline of 20 and a back hemline of 22 give a ruffle length of 42 before the
		' ruffle routine runs.
		If udtStyle.HemlineTreatment > 0 Then
			'  draw  rufflr
			gdRuffleLength = gdFHemline + gdBHemline

			Select Case udtStyleText.HemlineTreatment

				Case "Ruffle"
					StraightRuffles(udtSetting.RuffleWidth)

				Case "Flounce"
					CircularRuffles(udtSetting.RuffleWidth)

				Case "Graduated"
					OffsetFlounceHemline()

				Case "Scallops"
					ScallopedTemplate

				Case "Points"
					PointedTemplate()

				Case "Godets"
					' A GodetStyle other than 1, 2 or 3 draws no godet.
					Select Case udtStyle.GodetStyle
						Case 1
							TriangleGodet()
						Case 2
							SemiCircleGodet()
						Case 3
							CircularGodet()
					End Select

				Case "Handkerchief"
					HandkerchiefFlounce(udtSetting.RuffleWidth)

				Case "Ribbing"
					RibbingHem

				Case "Pleats"
					KnifePleatedHem(udtSetting.RuffleWidth)

			End Select

		End If

		' A train style that is not listed draws no train, and the godet train likewise needs
		' GodetStyle 1, 2 or 3.
		Select Case udtStyleText.TrainStyle

			Case "Detachable"
				DrawTrain

			Case "Godet"
				Select Case udtStyle.GodetStyle
					Case 1
						DrawTrainTriangleGodet()
					Case 2
						DrawTrainSemiCircleGodet()
					Case 3
						DrawTrainCircularGodet()
				End Select

		End Select

		' The back gusset is added only for closure code 2.
		If udtStyle.BClosure = 2 Then CenterBackGusset

		' Neckline 23 gets straps only with sleeve styles 0, 1 and 39, while 13 and 22 always get
		' them, after any strap drawing done by the style branch above.
		Select Case udtStyle.FNeckline

			Case 23
				Select Case udtStyle.SleeveStyle
					Case 0, 1, 39
						udtStyle.StrapStyle = 2
						StraightStraps()
				End Select
			Case 13, 22
				udtStyle.StrapStyle = 2
				StraightStraps()

		End Select

		' The sloper arm drop is worked out only when the sloper is shown.
		If udtGlobal.ShowSloper Then GetSloperArmDrop()


		' Because Or evaluates both operands, both settings are always read. When neither holds,
		' the CAD view is left hidden after drawing.
		If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then gActiveCAD.Visible = bz

	End Sub
End Module
