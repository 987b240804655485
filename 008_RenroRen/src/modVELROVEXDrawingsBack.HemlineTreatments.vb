' Chooses and places the back-view hemline-treatment symbol for the current style. It reads the
' shared udtStyle and udtStyleText records and writes each choice into the module-level
' SymbolName, then passes it to PlaceBackDrawingSymbolBP at the common anchor dpP0. Crop tops are
' handled first, from the numeric treatment code alone, and return early. Every other style is
' chosen by the treatment text, then by udtStyle.HemlineSweep, then by the length band from
' VELROVEXGetDrawingLength. The jacket back builder calls it only for a positive treatment code,
' after body, darts, neckline, pleats and yoke, so these symbols are placed over them. Any
' combination with no matching Case places nothing and raises no error.
Partial Module modVELROVEXDrawingsBack

	''' <summary>
	''' Takes no arguments and returns nothing; its only output is the symbols it adds to the back
	''' canvas, so it must run while that canvas is being rebuilt, as VELROVEXGetJacketBackDrawing
	''' does between ClearDrawing and ZoomAllTool.
	''' </summary>
	Friend Sub VELROVEXGetHemlineTreatmentBackDrawing()

		' The style test comes before the length lookup because a crop top gets one symbol per
		' treatment whatever its length.
		Select Case udtStyleText.UStyle
			Case "Crop Top", "Cropped"
				' Crop tops switch on the numeric code, not on the treatment text used below;
				' codes 2 and 3 both give FlounceCropTop.
				Select Case udtStyle.HemlineTreatment
					Case 2, 3
						SymbolName = "FlounceCropTop" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 1
						SymbolName = "RuffleCropTop" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 6
						SymbolName = "GodetCropTop" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 7
						SymbolName = "HandkerchiefCropTop" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 9
						SymbolName = "PleatsCropTop" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 5
						SymbolName = "PointsCropTop" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 8
						SymbolName = "RibbingCropTop" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						SymbolName = "ScallopsCropTop" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					' A code outside 1 to 9, including 0, lands here and places nothing, yet still
					' reaches the Exit Sub, so it never falls through to the text-based selection.
					Case Else
				End Select
				' Crop tops end here, so VELROVEXGetDrawingLength is never called for them.
				Exit Sub
			' Any other style, including an empty UStyle, goes on to the length-based selection.
			Case Else
		End Select

		' iLength is the shared module field and is recomputed here rather than taken from
		' whatever the caller left in it. In every branch below, 3 selects the Long symbol, 2 the
		' Knee symbol and any other value the Short symbol.
		iLength = VELROVEXGetDrawingLength()

		' This switch uses the text field, while the crop-top switch above used the numeric code;
		' a treatment string not listed here places nothing even though the code was positive.
		Select Case udtStyleText.HemlineTreatment
			Case "Ruffle"
				' The gathered branch is taken when either the lower style or the peplum style
				' text equals "Gathered"; VB's Or evaluates both sides, which does no harm with
				' two plain field reads.
				If udtStyleText.LStyle = "Gathered" Or udtStyleText.PeplumStyle = "Gathered" Then
					' Gathered ruffles have symbols only for sweeps 1 and 2; with sweep 3 or any
					' other value nothing is placed, unlike the ungathered branch, which also
					' handles sweep 3.
					Select Case udtStyle.HemlineSweep
						Case 1
							Select Case iLength
								Case 3
									SymbolName = "StraightGatheredRuffleLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "StraightGatheredRuffleKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								' Case Else catches length 1 and also unexpected values such as 0
								' or 4, so an out-of-range length still draws the short variant.
								Case Else
									SymbolName = "StraightGatheredRuffleShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 2 'VFLARE
							Select Case iLength
								Case 3
									SymbolName = "FlaredGatheredRuffleLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "FlaredGatheredRuffleKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "FlaredGatheredRuffleShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
				Else
				' Example: Ruffle with neither style text "Gathered", sweep 3 and length 2 places
				' TaperedRuffleKnee.
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
                                SymbolName = "StraightRuffleLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightRuffleKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightRuffleShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
					Case 2 'VFLARE
						Select Case iLength
							Case 3
                                SymbolName = "FlaredRuffleLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredRuffleKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredRuffleShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
					Case 3
						Select Case iLength
							Case 3
								SymbolName = "TaperedRuffleLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "TaperedRuffleKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "TaperedRuffleShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				End If
			' Flounce and the treatments after it share one layout: sweep 1, 2 or 3 selects the
			' Straight, Flared or Tapered symbol family and length picks Long, Knee or Short; a
			' sweep outside 1 to 3 places nothing.
			Case "Flounce"
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "StraightFlounceLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "StraightFlounceKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "StraightFlounceShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2
						Select Case iLength
							Case 3
								SymbolName = "FlaredFlounceLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "FlaredFlounceKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "FlaredFlounceShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 3
						Select Case iLength
							Case 3
								SymbolName = "TaperedFlounceLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "TaperedFlounceKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "TaperedFlounceShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			' Only the Graduated symbol names end in Back; the strings are passed to
			' PlaceBackDrawingSymbolBP unchanged, so any edit must match the symbol names exactly.
			Case "Graduated"
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "StraightGraduatedLongBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "StraightGraduatedKneeBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "StraightGraduatedShortBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2
						Select Case iLength
							Case 3
								SymbolName = "FlaredGraduatedLongBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "FlaredGraduatedKneeBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "FlaredGraduatedShortBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 3
						Select Case iLength
							Case 3
								SymbolName = "TaperedGraduatedLongBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "TaperedGraduatedKneeBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "TaperedGraduatedShortBack" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case "Scallops"
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "StraightScallopsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "StraightScallopsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "StraightScallopsShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2
						Select Case iLength
							Case 3
								SymbolName = "FlaredScallopsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "FlaredScallopsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "FlaredScallopsShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 3
						Select Case iLength
							Case 3
								SymbolName = "TaperedScallopsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "TaperedScallopsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "TaperedScallopsShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case "Points"
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "StraightPointsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "StraightPointsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "StraightPointsShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2
						Select Case iLength
							Case 3
								SymbolName = "FlaredPointsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "FlaredPointsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "FlaredPointsShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 3
						Select Case iLength
							Case 3
								SymbolName = "TaperedPointsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "TaperedPointsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "TaperedPointsShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			' Each Godets case places two symbols, the godet first and then a hem for the same
			' sweep and length, so the hem is drawn over the godet.
			Case "Godets"
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "GodetStraightLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "StraightLongHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "GodetStraightKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "StraightKneeHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							' For the short length the godet also depends on udtStyle.WaistFit: 1,
							' 3 and 2 give the Fitted, SemiFitted and UnFitted variants. Any other
							' fit places no godet, but StraightShortHem below is still placed.
							Case Else
								Select Case udtStyle.WaistFit
									Case 1 : SymbolName = "GodetStraightFittedShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case 3 : SymbolName = "GodetStraightSemiFittedShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case 2 : SymbolName = "GodetStraightUnFittedShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								SymbolName = "StraightShortHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2
						' Under sweep 2 the nesting is reversed: fit is tested before length. Long
						' and Knee are identical for fits 1, 2 and 3 and only Short differs. A fit
						' outside 1 to 3 skips the whole block, so neither godet nor hem is
						' placed, unlike sweeps 1 and 3.
						Select Case udtStyle.WaistFit
							Case 1
								Select Case iLength
									Case 3
										SymbolName = "GodetFlaredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredLongHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "GodetFlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredKneeHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "GodetFlaredFittedShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredShortHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
							' Example: sweep 2, fit 3 and length 1 places
							' GodetFlaredSemiFittedShort and then FlaredShortHem.
							Case 3
								Select Case iLength
									Case 3
										SymbolName = "GodetFlaredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredLongHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case 2
										SymbolName = "GodetFlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredKneeHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "GodetFlaredSemiFittedShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredShortHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 2 'VFLARE
								Select Case iLength
									Case 3 'VFLARE
										SymbolName = "GodetFlaredLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredLongHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case 2 'VFLARE
										SymbolName = "GodetFlaredKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredKneeHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case Else 'VFLARE
										SymbolName = "GodetFlaredUnFittedShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										SymbolName = "FlaredShortHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
					Case 3
						Select Case iLength
							Case 3
								SymbolName = "GodetTaperedLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "TaperedLongHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "GodetTaperedKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "TaperedKneeHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								' This follows the straight short case: an unmatched fit drops
								' only the godet, and TaperedShortHem is placed regardless.
								Select Case udtStyle.WaistFit
									Case 1 : SymbolName = "GodetTaperedFittedShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case 3 : SymbolName = "GodetTaperedSemiFittedShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case 2 : SymbolName = "GodetTaperedUnFittedShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								SymbolName = "TaperedShortHem" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			' Handkerchief symbol names use the shorter Hand prefix, so they do not repeat the
			' treatment text.
			Case "Handkerchief"
				Select Case udtStyle.HemlineSweep
					Case 1
						Select Case iLength
							Case 3
								SymbolName = "StraightHandLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "StraightHandKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "StraightHandShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 2
						Select Case iLength
							Case 3
								SymbolName = "FlaredHandLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "FlaredHandKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "FlaredHandShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 3
						Select Case iLength
							Case 3
								SymbolName = "TaperedHandLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "TaperedHandKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "TaperedHandShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			' Ribbing and Pleats use If/ElseIf instead of Select Case with the same outcome: 3
			' gives Long, 2 gives Knee and every other length gives Short.
			Case "Ribbing"
				Select Case udtStyle.HemlineSweep
					Case 1
						If iLength = 3 Then
							SymbolName = "StraightRibbingLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						ElseIf iLength = 2 Then
							SymbolName = "StraightRibbingKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Else
							SymbolName = "StraightRibbingShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case 2
						If iLength = 3 Then
							SymbolName = "FlaredRibbingLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						ElseIf iLength = 2 Then
							SymbolName = "FlaredRibbingKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Else
							SymbolName = "FlaredRibbingShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case 3
						If iLength = 3 Then
							SymbolName = "TaperedRibbingLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						ElseIf iLength = 2 Then
							SymbolName = "TaperedRibbingKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Else
							SymbolName = "TaperedRibbingShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
				End Select
			' Example: Pleats with sweep 2 and length 0 reaches the final Else and places
			' FlaredPleatsShort.
			Case "Pleats"
				Select Case udtStyle.HemlineSweep
					Case 1
						If iLength = 3 Then
							SymbolName = "StraightPleatsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						ElseIf iLength = 2 Then
							SymbolName = "StraightPleatsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Else
							SymbolName = "StraightPleatsShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case 2
						If iLength = 3 Then
							SymbolName = "FlaredPleatsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						ElseIf iLength = 2 Then
							SymbolName = "FlaredPleatsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Else
							SymbolName = "FlaredPleatsShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case 3
						If iLength = 3 Then
							SymbolName = "TaperedPleatsLong" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						ElseIf iLength = 2 Then
							SymbolName = "TaperedPleatsKnee" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Else
							SymbolName = "TaperedPleatsShort" : PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
				End Select
		End Select

	End Sub

End Module
