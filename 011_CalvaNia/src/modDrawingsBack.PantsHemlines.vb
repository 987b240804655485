' Picks one back-view hemline symbol for the current pants style and places it by name.
' GetPantsBackHemlineDrawing reads the shared udtStyleText.LStyle, udtStyle.PantsHemline,
' udtStyle.PantLenOption and udtStyle.PantLegStyle, plus the module-level iLength. It builds the
' symbol name in the shared SymbolName and passes it with the anchor dpP0 to
' PlaceBackDrawingSymbolBP. Culottes, Sweat Pants and Convertible styles each have their own
' table. Every other style uses a general table that keys on hemline, then length, then leg style.
' Nothing here assigns those inputs or dpP0, so they must be set before the call.
Partial Module modDrawingsBack
	
	''' <summary>
	''' Each path through the nested Select Case blocks ends in at most one PlaceBackDrawingSymbolBP
	''' call, so one call adds one symbol or none. When no Case matches a combination, nothing is
	''' placed and SymbolName keeps whatever it held before. Callers therefore cannot read
	''' SymbolName afterwards to learn what was drawn. Every placement in this routine uses the same
	''' anchor, dpP0.
	''' </summary>
	Friend Sub GetPantsBackHemlineDrawing()
		
		
		'PANTS
		If udtStyleText.LStyle = "Culottes" Then
			
			' Culottes symbols exist only for hemlines 3, 6, 7 and 8. Any other hemline value,
			' including 0, falls to the empty Case Else and draws no back hemline at all.
			Select Case udtStyle.PantsHemline
				' Length options 1 to 5 map in order to the Shorts, Bermuda, Knee, Capri and Ankle
				' symbol suffixes. Every length-keyed table in this routine uses that same order.
				' Values outside 1 to 5 match no Case and place nothing.
				Case 3
					Select Case udtStyle.PantLenOption
						Case 1
							SymbolName = "CulottesGodetsShorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "CulottesGodetsBermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "CulottesGodetsKnee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "CulottesGodetsCapri"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 5
							SymbolName = "CulottesGodetsAnkle"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
					
				Case 6
					Select Case udtStyle.PantLenOption
						Case 1
							SymbolName = "CulottesRuffleShorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "CulottesRuffleBermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "CulottesRuffleKnee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "CulottesRuffleCapri"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 5
							SymbolName = "CulottesRuffleAnkle"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
					
				Case 8
					Select Case udtStyle.PantLenOption
						Case 1
							SymbolName = "CulottesPointsShorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "CulottesPointsBermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "CulottesPointsKnee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "CulottesPointsCapri"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 5
							SymbolName = "CulottesPointsAnkle"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
					
				' A Select Case on distinct constants matches by value, not by position. Listing
				' scallops (7) after points (8) therefore behaves the same as numeric order, and
				' new cases can go anywhere.
				Case 7
					Select Case udtStyle.PantLenOption
						Case 1
							SymbolName = "CulottesScallopsShorts"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "CulottesScallopsBermuda"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "CulottesScallopsKnee"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							SymbolName = "CulottesScallopsCapri"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case 5
							SymbolName = "CulottesScallopsAnkle"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
				Case Else
			End Select
			
		Else
			' For every style other than culottes, the style text chooses one of three tables. A
			' string that is not one of the two literals below goes to the general table at Case
			' Else.
			Select Case udtStyleText.LStyle
				
				Case "Sweat Pants"
					' Sweat pants have their own symbols only for hemlines 10 and 2. Every other
					' hemline value, including trims such as ruffles or cuffs, is drawn with the
					' plain hem symbols in Case Else.
					Select Case udtStyle.PantsHemline
						Case 10
							' The ribbing and band tables here select on iLength rather than
							' udtStyle.PantLenOption. So the sweat-pants ribbing and band symbols
							' follow iLength, while the plain-hem fallback below follows
							' PantLenOption. iLength must hold the intended length before this
							' routine runs.
							Select Case iLength
								Case 1
									SymbolName = "SweatPantsRibbingShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "SweatPantsRibbingBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "SweatPantsRibbingKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "SweatPantsRibbingCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "SweatPantsRibbingAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						' Example: PantsHemline 2 with iLength 3 sets "SweatPantsBandKnee",
						' whatever PantLenOption holds at the time.
						Case 2
							Select Case iLength
								Case 1
									SymbolName = "SweatPantsBandShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "SweatPantsBandBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "SweatPantsBandKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "SweatPantsBandCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "SweatPantsBandAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						' This fallback reuses the general plain-hem symbol names, not
						' sweat-pants-specific ones, and never reads leg style. Capri and Ankle
						' lengths always get the straight variants, "StraightHemCapri" and
						' "StraightHemAnkle".
						Case Else
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "ShortsHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "BermudaHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "KneeHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "StraightHemCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "StraightHemAnkle"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
					
				' Convertible styles never consult a length value. Every symbol on this path is
				' either an ankle-length name ending in "AnkleL" or a "ConvertibleBackHem" name,
				' chosen first by hemline and then by leg style.
				Case "Convertible"
					
					Select Case udtStyle.PantsHemline
						Case 2
							' Every Convertible table lists only leg styles 1, 2 and 4. Leg styles
							' 3 and 5 (flared, boot cut) therefore match nothing and draw no back
							' hem for any hemline on this path.
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimBandAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedBandAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightBandAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 3
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimGodetsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedGodetsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightGodetsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 4
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimFlounceAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedFlounceAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightFlounceAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 6
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimRuffleAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedRuffleAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightRuffleAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 9
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimHandkerchiefAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedHandkerchiefAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightHandkerchiefAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						' Example: PantsHemline 10 with PantLegStyle 2 sets
						' "TaperedRibbingAnkleL". That name differs from the general table's
						' "TaperedRibbingAnkle", so the two tables cannot share symbol names.
						Case 10
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimRibbingAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedRibbingAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightRibbingAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 8
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimPointsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedPointsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightPointsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 7
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimScallopsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedScallopsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightScallopsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						Case 11
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimPleatsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedPleatsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightPleatsAnkleL"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
							
						' Hemline values not listed above, such as 0, 1 and 5, fall here and draw
						' the plain convertible back hem for slim, tapered or straight legs.
						Case Else
							Select Case udtStyle.PantLegStyle
								Case 1 'slim
									SymbolName = "SlimConvertibleBackHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2 'tapered
									SymbolName = "TaperedConvertibleBackHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4 'straight
									SymbolName = "StraightConvertibleBackHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
				' This is the general table for all remaining styles. The hemline picks the trim
				' family. Lengths 1 to 3 then use one symbol whatever the leg shape, while Capri
				' (4) and Ankle (5) mostly split further by PantLegStyle.
				Case Else
					Select Case udtStyle.PantsHemline
						
						' Hemline 0 is the plain hem and the only trim here with flared (3) and
						' boot-cut (5) variants. For the other hemlines, flared and boot-cut legs
						' draw nothing wherever leg style is consulted.
						Case 0
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "ShortsHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "BermudaHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "KneeHem"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									' Example: PantLenOption 4 with PantLegStyle 5 sets
									' "BootCutHemCapri". The same leg style at PantLenOption 2
									' skips the leg check and sets "BermudaHem".
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 3 'Flared
											SymbolName = "FlaredHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 5 'Boot Cut
											SymbolName = "BootCutHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightHemCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										
										Case 2 'Tapered
											SymbolName = "TaperedHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 3 'Flared
											SymbolName = "FlaredHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 5 'Boot Cut
											SymbolName = "BootCutHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightHemAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Stirrups ignore length entirely and exist only for slim and tapered
						' legs. A straight, flared or boot-cut leg with hemline 1 places no
						' symbol.
						Case 1
							Select Case udtStyle.PantLegStyle
								
								Case 2 'Tapered
									SymbolName = "TaperedStirrups"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 1 'slim
									SymbolName = "SlimStirrups"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						' Cuffs split by leg style only at Ankle length. At Capri length every leg
						' style, flared and boot cut included, shares "CuffsCapri". At Ankle
						' length, flared and boot-cut legs draw nothing.
						Case 5
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "CuffsShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "CuffsBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "CuffsKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "CuffsCapri"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedCuffsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimCuffsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightCuffsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
									
							End Select
						' Ruffles follow the pattern shared by hemlines 2, 3, 4, 6, 7, 8, 9, 10
						' and 11. There are three shared symbols for Shorts, Bermuda and Knee,
						' then tapered, slim and straight variants at Capri and Ankle.
						Case 6
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "RufflesShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "RufflesBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "RufflesKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedRufflesCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimRufflesCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightRufflesCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								' The ankle-length ruffle symbols have no "Ankle" suffix, unlike
								' most other ankle names. Each string is passed verbatim to
								' PlaceBackDrawingSymbolBP, so it must be kept exactly as written
								' for the lookup to match.
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedRuffles"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimRuffles"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightRuffles"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						Case 4
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "FlounceShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "FlounceBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "FlounceKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedFlounceCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimFlounceCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightFlounceCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								' As with ruffles, the ankle flounce names ("TaperedFlounce",
								' "SlimFlounce", "StraightFlounce") carry no length suffix and
								' must stay verbatim.
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedFlounce"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimFlounce"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightFlounce"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Example: PantLenOption 5 with PantLegStyle 4 sets "StraightBandAnkle".
						' The same hemline and leg style on a Convertible style instead set
						' "StraightBandAnkleL".
						Case 2
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "BandShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "BandBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "BandKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedBandCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimBandCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightBandCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedBandAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimBandAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightBandAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Godet names in this table use the singular "Godet", while the culottes
						' table uses "Godets". Because the names are passed verbatim, each table
						' has to keep its own spelling.
						Case 3
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "GodetShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "GodetBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "GodetKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedGodetCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimGodetCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightGodetCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedGodetAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimGodetAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightGodetAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Scallops follow the common pattern. Example: PantLenOption 4 with
						' PantLegStyle 1 sets "SlimScallopsCapri".
						Case 7
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "ScallopsShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "ScallopsBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "ScallopsKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedScallopsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimScallopsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightScallopsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedScallopsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimScallopsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightScallopsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Points follow the common pattern. A flared leg at Capri or Ankle length
						' matches no inner Case and draws nothing.
						Case 8
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "PointsShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "PointsBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "PointsKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedPointsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimPointsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightPointsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedPointsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimPointsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightPointsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Handkerchief hems follow the common pattern. Lengths 1 to 3 give
						' "HandkerchiefShorts", "HandkerchiefBermuda" and "HandkerchiefKnee" for
						' any leg style.
						Case 9
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "HandkerchiefShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "HandkerchiefBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "HandkerchiefKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedHandkerchiefCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimHandkerchiefCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightHandkerchiefCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedHandkerchiefAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimHandkerchiefAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightHandkerchiefAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Pleats follow the common pattern. Example: PantLenOption 5 with
						' PantLegStyle 2 sets "TaperedPleatsAnkle".
						Case 11
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "PleatsShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "PleatsBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "PleatsKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedPleatsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimPleatsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightPleatsCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedPleatsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimPleatsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightPleatsAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Ribbing in this general table reads PantLenOption. Only the sweat-pants
						' ribbing table reads iLength instead.
						Case 10
							Select Case udtStyle.PantLenOption
								Case 1
									SymbolName = "RibbingShorts"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "RibbingBermuda"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "RibbingKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedRibbingCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimRibbingCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightRibbingCapri"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 5
									Select Case udtStyle.PantLegStyle
										Case 2 'Tapered
											SymbolName = "TaperedRibbingAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 1 'Slim
											SymbolName = "SlimRibbingAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case 4 'Straight
											SymbolName = "StraightRibbingAnkle"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						' Hemline codes 0 through 11 are all handled above. Any other value places
						' no back hemline for these styles.
						Case Else
					End Select
			End Select
		End If
	End Sub
End Module
