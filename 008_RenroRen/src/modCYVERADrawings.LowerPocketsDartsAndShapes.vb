' Chooses and places the pattern drawing symbols for lower pockets, front darts, pant waist darts
' or pleats, side seams and hems. Each method reads style codes from modStructures.udtStyle and
' udtStyleText. It writes each chosen name into the shared SymbolName and passes it with dpP0 to
' modFunctionCalls.PlaceDrawingSymbolBP, so one call can place zero, one or several symbols. Every
' method but CYVERAGetLowerPocketDrawing first stores a length code in the shared iLength: the
' pant method takes it from PantLenOption, the others from CYVERAGetDrawingLength. Where a Select
' has no Case Else, an unmatched code places nothing. CYVERAGetSideShapeDrawing and
' CYVERAGetHemShapeDrawing split the lower side between them for HemShape 11, so both must be
' called for that drawing to be complete.
Partial Module modCYVERADrawings

	''' <summary>
	''' The text LPocket picks the pocket family. Zip Pouch, Welt and Slash place one symbol
	''' whatever the fit. Every other listed family picks one of three variants by WaistFit: 1 gives
	''' the base name, 3 the SemiFitted name and 2 the Unfitted name. Any other text, or a WaistFit
	''' outside 1 to 3, places nothing.
	''' </summary>
	Friend Sub CYVERAGetLowerPocketDrawing()
		Select Case modStructures.udtStyleText.LPocket
			Case "Zip Pouch"
				SymbolName = "LZipPouch"
				modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

			Case "Welt"
				SymbolName = "LWelt"
				modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

			Case "Slash"
				SymbolName = "SlashPocket"
				modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

			Case "Front Hip"
				' The same WaistFit mapping is repeated in every fit-dependent family below, so a
				' new fit code must be added to each of those blocks or that fit will draw no
				' pocket.
				Select Case modStructures.udtStyle.WaistFit
					Case 1
						SymbolName = "JmpFrontHip"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "JmpSemiFittedFrontHip"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "JmpUnfittedFrontHip"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			' Both texts share the same three inseam symbols.
			Case "Inseam", "Control"
				Select Case modStructures.udtStyle.WaistFit
					Case 1
						SymbolName = "JmpInseamPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "JmpSemiFittedInseamPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "JmpUnfittedInseamPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case "Trouser"
				Select Case modStructures.udtStyle.WaistFit
					Case 1
						SymbolName = "TrouserPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "SemiFittedTrouserPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "UnfittedTrouserPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case "Western"
				Select Case modStructures.udtStyle.WaistFit
					Case 1
						SymbolName = "WesternPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "SemiFittedWesternPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "UnfittedWesternPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case "Scoop"
				Select Case modStructures.udtStyle.WaistFit
					Case 1
						SymbolName = "ScoopPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "SemiFittedScoopPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "UnfittedScoopPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case "Jeans"
				Select Case modStructures.udtStyle.WaistFit
					Case 1
						SymbolName = "JeansPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "SemiFittedJeansPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "UnfittedJeansPocket"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

		End Select
	End Sub

	''' <summary>
	''' Runs two passes over FDarts. The first places the torso darts or the start of the princess
	''' line. The second adds the empire line and the princess seam below the waist for FDarts 1 to
	''' 4. iLength must be set before the second pass reads it.
	''' </summary>
	Friend Sub CYVERAGetFrontDartsDrawing()

		' Returns drawing length value
		iLength = modCYVERADrawingsBack.CYVERAGetDrawingLength()

		' FDarts 0 draws plain darts counted by NumFTorsoDarts. Codes 1 to 4 each place one
		' princess-line symbol, chosen further by collar style or armhole type. Any other FDarts
		' value places nothing in either pass.
		Select Case modStructures.udtStyle.FDarts
			Case 0
				Select Case modStructures.udtStyle.NumFTorsoDarts
					Case 1
						SymbolName = "UpperWaistDart1"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						' Peplum and Tail Coat keep the upper dart but skip the waist dart below
						' it. The same two styles also skip the princess seam extensions in the
						' second pass.
						If modStructures.udtStyleText.UStyle <> "Peplum" And modStructures.udtStyleText.UStyle <> "Tail Coat" Then
							SymbolName = "WaistDart1"
							modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						End If

					' Two darts place both upper darts, then both waist darts under the same style
					' test. Dart counts other than 1 or 2 place nothing.
					Case 2
						SymbolName = "UpperWaistDart1"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "UpperWaistDart2"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						If modStructures.udtStyleText.UStyle <> "Peplum" And modStructures.udtStyleText.UStyle <> "Tail Coat" Then
							SymbolName = "WaistDart1"
							modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

							SymbolName = "WaistDart2"
							modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						End If
				End Select

			Case 1
				' CollarStyle 19 and 20 get the sailor-front variant of this princess line, and
				' every other collar gets the plain one.
				Select Case modStructures.udtStyle.CollarStyle
					Case 19, 20
						SymbolName = "ShoulderPrincessSailorFront"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						SymbolName = "ShoulderPrincess"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case 2
				' ArmholeType 4 uses the sleeveless variant. Types outside 1 to 4 place no
				' princess line here, but the second pass still adds EmpirePrincess and the
				' princess seam.
				Select Case modStructures.udtStyle.ArmholeType
					Case 1, 2, 3
						SymbolName = "ArmscyePrincess"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						SymbolName = "SleevelessArmscyePrincess"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case 3
				' Case Else catches every collar code not listed, so FDarts 3 always places some
				' neck princess line, unlike the armhole branch above.
				Select Case modStructures.udtStyle.CollarStyle
					Case 4, 6, 37, 43
						SymbolName = "NeckMandarin"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 1, 2, 3 'convertible...
						SymbolName = "NeckConvertible"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 5 'collar band
						SymbolName = "NeckBand"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 8, 11 'Tab
						SymbolName = "NeckTab"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 29, 45 'ribbing
						SymbolName = "NeckRibbing"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 7 'wingtip
						SymbolName = "NeckWingTip"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 42
						SymbolName = "NeckHenley"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case Else
						SymbolName = "NecklinePrincess"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			Case 4
				SymbolName = "CenterPrincess"
				modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
		End Select


		' For FDarts 1 to 4, EmpirePrincess is placed unless the front is belted. The seam below
		' the waist is drawn only when giGarmentType is not 5, the front is not belted and the
		' style is neither Peplum nor Tail Coat.
		Select Case modStructures.udtStyle.FDarts
			Case 1, 2, 3, 4
				If Not modStructures.udtStyle.BeltedFront Then
					SymbolName = "EmpirePrincess"
					modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

				End If
				If Not (giGarmentType = 5) And Not udtStyle.BeltedFront And udtStyleText.UStyle <> "Peplum" And udtStyleText.UStyle <> "Tail Coat" Then

					SymbolName = "PrincessShort"
					modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					' Length symbols stack on PrincessShort. iLength 3 places PrincessShort,
					' PrincessKnee and PrincessLong, and 2 places PrincessShort and PrincessKnee.
					' Any other value leaves PrincessShort alone.
					Select Case iLength
						Case 2
							SymbolName = "PrincessKnee"
							modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

						Case 3
							SymbolName = "PrincessKnee"
							modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

							SymbolName = "PrincessLong"
							modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				End If
		End Select

	End Sub

	''' <summary>
	''' Here iLength comes from PantLenOption, whose codes 1 to 5 each select a leg below. LDarts 1
	''' draws waist darts, and LDarts 2 draws pleats plus a leg. Other LDarts values place nothing,
	''' and leg symbols are placed only in the pleat branch.
	''' </summary>
	Friend Sub CYVERAGetPantFrontDarts()

		' Returns drawing length value
		iLength = modStructures.udtStyle.PantLenOption

		Select Case modStructures.udtStyle.LDarts
			Case 1
				' NumFWaistDarts 3 places WaistDart3 on its own, not together with WaistDart1 or
				' WaistDart2.
				Select Case modStructures.udtStyle.NumFWaistDarts
					Case 1
						SymbolName = "WaistDart1"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 2

						' This is the numeric LPocket, not the text LPocket used in
						' CYVERAGetLowerPocketDrawing. The empty Case for 6, 7 and 9 places nothing;
						' any other value places WaistDart2.
						Select Case udtStyle.LPocket
							Case 6, 7, 9
							Case Else
								SymbolName = "WaistDart2"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select

					Case 3
						SymbolName = "WaistDart3"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			' The pleat count and the leg are chosen independently. A count outside 1 or 2 still
			' gets a leg when the length matches.
			Case 2
				Select Case modStructures.udtStyle.NumFWaistDarts
					Case 1
						SymbolName = "Pleats1"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 2
						SymbolName = "Pleats2"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

				' Exactly one leg symbol per length, with no stacking. At length 5 the leg shape
				' comes from PantLegStyle; for example iLength 5 with PantLegStyle 5 places
				' TrousersBootCut. A length or leg style outside 1 to 5 places no leg.
				Select Case iLength
					Case 1
						SymbolName = "TrousersShorts"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 2
						SymbolName = "TrousersBermuda"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 3
						SymbolName = "TrousersKnee"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 4
						SymbolName = "TrousersCapri"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

					Case 5
						Select Case udtStyle.PantLegStyle
							Case 2
								SymbolName = "TrousersTapered"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

							Case 1
								SymbolName = "TrousersSlim"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

							Case 3
								SymbolName = "TrousersFlared"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

							Case 5
								SymbolName = "TrousersBootCut"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

							Case 4
								SymbolName = "TrousersStraight"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
		End Select


	End Sub

	''' <summary>
	''' Casing takes precedence over sweep, fit and length. Without it, a HemlineSweep of 2 draws
	''' one whole flared side seam chosen by length. Any other sweep draws an upper side and a lower
	''' side by WaistFit, then stacks straight extensions by length. SleeveStyle 22 and 23 switch to
	''' the Kimono variants.
	''' </summary>
	Friend Sub CYVERAGetSideShapeDrawing()

		' Returns drawing length value
		iLength = modCYVERADrawingsBack.CYVERAGetDrawingLength()

		' With casing the semi-fitted sides are used whatever the WaistFit, and no length
		' extension is added.
		If modStructures.udtStyle.Casing Then
			SymbolName = "ShirtCasing"
			modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
			SymbolName = "SemiFittedUpperSide"
			modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
			SymbolName = "SemiFittedLowerSide"
			modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
		Else
			Select Case modStructures.udtStyle.HemlineSweep
				Case 2
					Select Case modStructures.udtStyle.SleeveStyle
						Case 22, 23
							' Every length other than 2 or 3 falls to the short seam, so a flared
							' side is always drawn, even for an unexpected length code.
							Select Case iLength
								Case 3
									SymbolName = "KimonoFlaredSideseamLong"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "KimonoFlaredSideseamKnee"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "KimonoFlaredSideseamShort"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case Else
							Select Case iLength
								Case 3
									SymbolName = "FlaredSideseamLong"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "FlaredSideseamKnee"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "FlaredSideseamShort"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select

				Case Else
					' A WaistFit outside 1 to 3 places no side symbols at all in this branch.
					Select Case modStructures.udtStyle.WaistFit
						Case 1
							Select Case modStructures.udtStyle.SleeveStyle
								Case 22, 23
									SymbolName = "KimonoFittedUpperSide"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "FittedUpperSide"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select

							' The lower side has no Kimono variant, so it is placed after either
							' upper side.
							SymbolName = "FittedLowerSide"
							modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							' Extensions stack on the lower side. iLength 3 places StraightKnee
							' then StraightLong, 2 places StraightKnee only, and any other length
							' adds nothing.
							Select Case iLength
								Case 3
									SymbolName = "StraightKnee"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

									SymbolName = "StraightLong"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "StraightKnee"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select

						' Follows the same pattern as the fitted branch, with semi-fitted upper
						' and lower sides and the same length extensions.
						Case 3
							Select Case modStructures.udtStyle.SleeveStyle
								Case 22, 23
									SymbolName = "KimonoSemiFittedUpperSide"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "SemiFittedUpperSide"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
							SymbolName = "SemiFittedLowerSide"
							modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

							Select Case iLength
								Case 3
									SymbolName = "StraightKnee"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

									SymbolName = "StraightLong"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "StraightKnee"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select

						' The lower side placed here is the same UnfittedLowerSide symbol that
						' CYVERAGetHemShapeDrawing places for HemShape 11.
						Case 2
							Select Case modStructures.udtStyle.SleeveStyle
								Case 22, 23
									SymbolName = "KimonoUnfittedUpperSide"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "UnfittedUpperSide"
									modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select

							' HemShape 11 leaves the lower side and its knee and long extensions
							' to CYVERAGetHemShapeDrawing. That method places UnfittedLowerSide with
							' a rounded side for lengths 2 and 3. For any other length only
							' RoundSideShort is drawn, so neither method places a lower side.
							If udtStyle.HemShape <> 11 Then
								SymbolName = "UnfittedLowerSide"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

								Select Case iLength
									Case 3
										SymbolName = "StraightKnee"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

										SymbolName = "StraightLong"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "StraightKnee"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							End If
					End Select


			End Select
		End If

	End Sub

	''' <summary>
	''' Places the hem chosen by HemShape, then by sweep, closure or dart style, and finally by
	''' length. Each length picks exactly one symbol or one front-and-back pair, with Case Else
	''' giving the short form. Unlike the side-seam extensions, hem symbols for different lengths do
	''' not stack.
	''' </summary>
	Friend Sub CYVERAGetHemShapeDrawing()

		' Returns drawing length value
		iLength = modCYVERADrawingsBack.CYVERAGetDrawingLength()

		Select Case modStructures.udtStyle.HemShape
			Case 11
				' This matches the HemShape 11 skip in CYVERAGetSideShapeDrawing: lengths 2 and 3
				' place UnfittedLowerSide here, and a short length gets no lower side.
				Select Case iLength
					Case 3
						SymbolName = "UnfittedLowerSide"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "RoundSideLong"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "UnfittedLowerSide"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "RoundSideKnee"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						SymbolName = "RoundSideShort"
						modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select

			' HemlineSweep 1 gives the plain shirt tail and 2 the Flared one, each as a front and
			' back pair for the same length. Any other sweep places no hem for this shape.
			Case 2
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "ShirtTailFrontLong"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "ShirtTailBackLong"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "ShirtTailFrontKnee"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "ShirtTailBackKnee"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "ShirtTailFrontShort"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "ShirtTailBackShort"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select

					Case 2
						Select Case iLength
							Case 3
								SymbolName = "ShirtTailFrontFlaredLong"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "ShirtTailBackFlaredLong"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

							Case 2
								SymbolName = "ShirtTailFrontFlaredKnee"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "ShirtTailBackFlaredKnee"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "ShirtTailFrontFlared"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "ShirtTailBackFlared"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select

			' FDarts 1 to 4 use the Gored Weskit symbols. FDarts 0 or any other value uses the
			' plain Weskit ones.
			Case 4
				Select Case modStructures.udtStyle.FDarts
					Case 1, 2, 3, 4
						Select Case iLength
							Case 3
								SymbolName = "WeskitGoredLong"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "WeskitGoredKnee"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "WeskitGoredShort"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select

					Case Else
						Select Case iLength
							Case 3
								SymbolName = "WeskitLong"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "WeskitKnee"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "WeskitShort"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

						End Select
				End Select


			' Both HemlineSweep and UClosure must match. UClosure 1, 2 and 3 pick the Sng, Dbl and
			' Zip symbols, and sweep 2 picks the Flared names. For example, sweep 2, UClosure 3
			' and iLength 2 place ZipRndFrontFlaredKnee. A closure or sweep outside these values
			' draws no hem.
			Case 6
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case udtStyle.UClosure
							Case 1
								Select Case iLength
									Case 3
										SymbolName = "SngRoundFrontLong"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "SngRoundFrontKnee"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "SngRoundFront"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select

							Case 2
								Select Case iLength
									Case 3
										SymbolName = "DblRoundFrontLong"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "DblRoundFrontKnee"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "DblRoundFront"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select

							Case 3
								Select Case iLength
									Case 3
										SymbolName = "ZipRoundFrontLong"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "ZipRoundFrontKnee"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "ZipRoundFront"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select

					Case 2
						Select Case udtStyle.UClosure
							Case 1
								Select Case iLength
									Case 3
										SymbolName = "SngRndFrontFlaredLong"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "SngRndFrontFlaredKnee"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "SngRndFrontFlared"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select

							Case 2
								Select Case iLength
									Case 3
										SymbolName = "DblRndFrontFlaredLong"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "DblRndFrontFlaredKnee"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "DblRndFrontFlared"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select

							Case 3
								Select Case iLength
									Case 3
										SymbolName = "ZipRndFrontFlaredLong"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "ZipRndFrontFlaredKnee"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "ZipRndFrontFlared"
										modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select

				End Select

			' Every other HemShape value, including 0, falls back to a straight or flared hem by
			' sweep. A sweep other than 1 or 2 leaves the drawing without a hem.
			Case Else
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "StraightHemLong"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "StraightHemKnee"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "StraightHemShort"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

						End Select

					Case 2
						Select Case iLength
							Case 3
								SymbolName = "FlaredHemLong"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "FlaredHemKnee"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "FlaredHemShort"
								modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
		End Select

	End Sub
End Module
