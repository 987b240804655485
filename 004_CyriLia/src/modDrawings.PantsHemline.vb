' Chooses one pre-drawn hemline symbol for a pants or skort drawing from the current style
' settings and places it at point dpP0 through PlaceDrawingSymbolBP. The choice is a nested
' lookup. It tests the skort flag first, then the style text, where only "Sweat Pants" is special.
' Next come HemlineTreatment and a length code, and for the two longest lengths often PantLegStyle
' as well. The shared SymbolName is written just before each placement, so after a call it holds
' the last placed name; combinations that no branch lists place nothing and leave SymbolName as it
' was.
Partial Module modDrawings

	''' <summary>
	''' Works only through shared state. It reads udtStyle, udtStyleText, iLength and dpP0 and
	''' writes SymbolName, so those must be set before the call. It returns nothing, and each call
	''' places at most one symbol, because every path ends in a single PlaceDrawingSymbolBP.
	''' </summary>
	Friend Sub GetPantsHemlineDrawing()

		' Skort panels use a separate table that consults PantLegStyle only for the handkerchief
		' treatment; every other skort branch picks its symbol by length alone.
		If udtStyle.SkortPanel = True Then
			' The skort table lists treatments 0, 3, 4, 6, 7 and 8 only, so a value such as 1, 2
			' or 5 matches no case and nothing is drawn.
			Select Case udtStyle.HemlineTreatment
				Case 0
							' Across these length tables the symbol names pair option 1 with
							' Shorts, 2 with Bermuda, 3 with Knee, 4 with Capri and 5 with an
							' Ankle or straight variant; any other value places nothing.
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "ShortsHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "BermudaHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "KneeHem"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "StraightHemCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "StraightHemAnkle"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
	
				' At length 5 the skort godet branch uses "SlimGodet" whatever the leg style,
				' while the non-skort godet table further down splits that length by PantLegStyle.
				Case 6
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "GodetShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "GodetBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "GodetKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "GodetCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "SlimGodet"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
	
				' The treatment cases are not in numeric order, but Select Case tests each value
				' exactly, so reordering these blocks does not change which one runs.
				Case 4
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "FlounceShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "FlounceBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "FlounceKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "FlounceCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "StraightFlounce"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
	
				' Skort ruffles at lengths 4 and 5 reuse the names "StraightRufflesCapri" and
				' "StraightRuffles" that the non-skort table reserves for PantLegStyle 4, so a
				' skort always gets the straight variant here.
				Case 3
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "RufflesShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "RufflesBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "RufflesKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "StraightRufflesCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "StraightRuffles"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
	
				Case 7
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "HandkerchiefShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "HandkerchiefBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "HandkerchiefKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									' Only leg styles 2, 1 and 4 have handkerchief symbols at this
									' length; for example PantLegStyle 3 with PantLenOption 4
									' places nothing and leaves SymbolName unchanged.
									Select Case udtStyle.PantLegStyle
										Case 2
											SymbolName = "TaperedHandkerchiefCapri"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "SlimHandkerchiefCapri"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "StraightHandkerchiefCapri"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2
											SymbolName = "TaperedHandkerchiefAnkle"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "SlimHandkerchiefAnkle"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "StraightHandkerchiefAnkle"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
	
				' Skort ribbing shares its length 1 to 3 names with the non-skort ribbing table,
				' so both paths draw the same symbols there and differ only at lengths 4 and 5.
				Case 8
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "RibbingShorts"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "RibbingBermuda"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "RibbingKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "RibbingCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "StraightRibbing"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
	
			End Select
			
		Else	'Not Skort Style
			
			' Outside skorts, the style's text label rather than a numeric code decides whether
			' the sweat pants table applies; any text other than "Sweat Pants" falls to the
			' general table below.
			Select Case udtStyleText.LStyle
				Case "Sweat Pants"
								Select Case udtStyle.HemlineTreatment
									Case 8
										' These two sweat pants branches take the length from
										' iLength instead of udtStyle.PantLenOption, so iLength
										' must already hold the length code whenever the style is
										' sweat pants with treatment 8 or 2.
										Select Case iLength
										  Case 1
											  SymbolName = "SweatPantsRibbingShorts"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										  Case 2
											  SymbolName = "SweatPantsRibbingBermuda"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										  Case 3
											  SymbolName = "SweatPantsRibbingKnee"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										  Case 4
											  SymbolName = "SweatPantsRibbingCapri"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										  Case 5
											  SymbolName = "SweatPantsRibbingAnkle"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select

									' Sweat pants band symbols carry a "SweatPants" prefix, so the
									' same treatment value draws a different symbol set depending
									' on the style text alone.
									Case 2
										Select Case iLength
										  Case 1
											  SymbolName = "SweatPantsBandShorts"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										  Case 2
											  SymbolName = "SweatPantsBandBermuda"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										  Case 3
											  SymbolName = "SweatPantsBandKnee"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										  Case 4
											  SymbolName = "SweatPantsBandCapri"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										  Case 5
											  SymbolName = "SweatPantsBandAnkle"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select

									' Every other treatment on sweat pants falls back to the plain
									' hem symbols chosen by PantLenOption. For example,
									' HemlineTreatment 3 with PantLenOption 2 places "BermudaHem",
									' not "RufflesBermuda", and sweat pants never get Capri or
									' Ankle leg-style variants.
									Case Else
										Select Case udtStyle.PantLenOption
									  Case 1
										  SymbolName = "ShortsHem"
										  PlaceDrawingSymbolBP(SymbolName, dpP0)
									  Case 2
										  SymbolName = "BermudaHem"
										  PlaceDrawingSymbolBP(SymbolName, dpP0)
									  Case 3
										  SymbolName = "KneeHem"
										  PlaceDrawingSymbolBP(SymbolName, dpP0)
									  Case 4
										  SymbolName = "StraightHemCapri"
										  PlaceDrawingSymbolBP(SymbolName, dpP0)
									  Case 5
										  SymbolName = "StraightHemAnkle"
										  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  End Select
								End Select

				' The general non-skort table is reached for any style text other than sweat
				' pants. Here lengths 4 and 5 usually also branch on PantLegStyle, which gives
				' names prefixed Tapered, Slim or Straight, and for the plain hem also Flared and
				' BootCut.
				Case Else
								Select Case udtStyle.HemlineTreatment
							' The plain hem is the only treatment with symbols for leg styles 3
							' and 5 at the two longest lengths; every other treatment covers just
							' 2, 1 and 4 there.
							Case 0
								Select Case udtStyle.PantLenOption
								  Case 1
									  SymbolName = "ShortsHem"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 2
									  SymbolName = "BermudaHem"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 3
									  SymbolName = "KneeHem"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 4
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedHemCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimHemCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 3
												SymbolName = "FlaredHemCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 5
												SymbolName = "BootCutHemCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightHemCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
									Case 5
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedHemAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimHemAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 3
												SymbolName = "FlaredHemAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 5
												SymbolName = "BootCutHemAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightHemAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select
							' Stirrups ignore PantLenOption entirely and exist only for leg styles
							' 2 and 1. A leg style of 3, 4 or 5 with this treatment places nothing
							' at any length.
							Case 1
								Select Case udtStyle.PantLegStyle
									Case 2
										SymbolName = "TaperedStirrups"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 1
										SymbolName = "SlimStirrups"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							' Cuffs split by leg style only at length 5, so at length 4
							' "CuffsCapri" is used for every leg style. Trace: PantLenOption 5
							' with PantLegStyle 2 gives "TaperedCuffsAnkle", while PantLegStyle 3
							' matches no case and draws nothing.
							Case 5
								Select Case udtStyle.PantLenOption
								  Case 1
									  SymbolName = "CuffsShorts"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 2
									  SymbolName = "CuffsBermuda"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 3
									  SymbolName = "CuffsKnee"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 4
									  SymbolName = "CuffsCapri"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 5
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedCuffsAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimCuffsAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightCuffsAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select
							' Ruffles, like the remaining treatments, split both lengths 4 and 5
							' by leg style; at length 5 the names drop the "Ankle" suffix, for
							' example "TaperedRuffles".
							Case 3
								Select Case udtStyle.PantLenOption
									Case 1
										SymbolName = "RufflesShorts"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "RufflesBermuda"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 3
										SymbolName = "RufflesKnee"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 4
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedRufflesCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimRufflesCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightRufflesCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
									Case 5
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedRuffles"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimRuffles"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightRuffles"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select
							' Flounce follows the ruffles layout: lengths 1 to 3 share one symbol
							' each for all leg styles, and lengths 4 and 5 pick among three
							' leg-style variants.
							Case 4
								Select Case udtStyle.PantLenOption
								  Case 1
									  SymbolName = "FlounceShorts"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 2
									  SymbolName = "FlounceBermuda"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 3
									  SymbolName = "FlounceKnee"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 4
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedFlounceCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimFlounceCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightFlounceCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								  Case 5
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedFlounce"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimFlounce"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightFlounce"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select
							' Band symbols here lack the sweat pants prefix, and unlike the sweat
							' pants band table this one reads PantLenOption, not iLength.
							Case 2
								Select Case udtStyle.PantLenOption
									Case 1
										SymbolName = "BandShorts"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "BandBermuda"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 3
										SymbolName = "BandKnee"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 4
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedBandCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimBandCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightBandCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
									Case 5
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedBandAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimBandAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightBandAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select
	
							' Godet at lengths 4 and 5 gets Tapered, Slim and Straight names with
							' Capri or Ankle suffixes, whereas the skort godet table uses a single
							' name per length.
							Case 6
								Select Case udtStyle.PantLenOption
								  Case 1
									  SymbolName = "GodetShorts"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 2
									  SymbolName = "GodetBermuda"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 3
									  SymbolName = "GodetKnee"
									  PlaceDrawingSymbolBP(SymbolName, dpP0)
								  Case 4
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedGodetCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimGodetCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightGodetCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								  Case 5
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedGodetAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimGodetAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightGodetAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select
	
							' Handkerchief is the same lookup as the skort handkerchief branch, so
							' a skort and a non-skort with matching settings place the same
							' symbol.
							Case 7
								Select Case udtStyle.PantLenOption
									Case 1
											  SymbolName = "HandkerchiefShorts"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
											  SymbolName = "HandkerchiefBermuda"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 3
											  SymbolName = "HandkerchiefKnee"
											  PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 4
											Select Case udtStyle.PantLegStyle
												Case 2
													SymbolName = "TaperedHandkerchiefCapri"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
												Case 1
													SymbolName = "SlimHandkerchiefCapri"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
												Case 4
													SymbolName = "StraightHandkerchiefCapri"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
											End Select
									Case 5
											Select Case udtStyle.PantLegStyle
												Case 2
													SymbolName = "TaperedHandkerchiefAnkle"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
												Case 1
													SymbolName = "SlimHandkerchiefAnkle"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
												Case 4
													SymbolName = "StraightHandkerchiefAnkle"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
											End Select
								End Select
	
							' Ribbing outside sweat pants uses unprefixed names and splits lengths
							' 4 and 5 by leg style; leg styles 3 and 5 match nothing there.
							Case 8
								Select Case udtStyle.PantLenOption
									Case 1
										SymbolName = "RibbingShorts"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "RibbingBermuda"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 3
										SymbolName = "RibbingKnee"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 4
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedRibbingCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimRibbingCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightRibbingCapri"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
									Case 5
										Select Case udtStyle.PantLegStyle
											Case 2
												SymbolName = "TaperedRibbingAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "SlimRibbingAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 4
												SymbolName = "StraightRibbingAnkle"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select

						End Select
	
			End Select
			
		End If
    
	End Sub

End Module
