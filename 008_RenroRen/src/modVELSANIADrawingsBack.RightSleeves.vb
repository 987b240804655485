' Places the right-sleeve symbols on the back drawing for the style held in udtStyle. One Select
' Case on udtStyle.SleeveStyle picks the sleeve family. For most families iLength, copied from
' udtStyle.SleeveLenOption, then picks the Short (1), Elbow (2), Med (3) or Long (4) variant of a
' symbol whose name ends in R. Many families stack several symbols: a base set-in or flared sleeve
' chosen by udtStyle.SleeveSeam, then an overlay chosen by udtStyle.ArmholeType or the hem shape.
' Each symbol is named through the shared SymbolName variable, which is overwritten just before
' each PlaceBackDrawingSymbolBP call at the same point dpP0.
Option Explicit On

Partial Module modVELSANIADrawingsBack

	' The sleeve, seam and armhole codes this routine names, numbered as the front sleeve routine
	' (VELSANIAGetSleeveLeftDrawing) numbers the sleeve that draws the same symbol.
	Private Const ShapedTwoPc As Integer = 100, AsianDiagonal As Integer = 15, SleeveNotUsed As Integer = 1
	Private Const Raglan As Integer = 30, SetIn As Integer = 2, Sleeveless As Integer = 35, PleatedSleeveless As Integer = 41
	''' <summary>
	''' Economy, Economy2 and KimonoTwoPc all equal 6, so the single Case that lists them treats the
	''' three styles the same. FlaredSeam is also 6, but it is only compared with
	''' udtStyle.SleeveSeam, never with the sleeve style.
	''' </summary>
	Private Const DartedCap As Integer = 3, Economy As Integer = 6, Economy2 As Integer = 6, KimonoTwoPc As Integer = 6
	Private Const ShortCap As Integer = 21, PuffedPeasant As Integer = 34, CutOnCap As Integer = 16, CircleSleeve As Integer = 20
	''' <summary>
	''' CassockSleeve and Pleated share 11, so both reach the one pleated branch below. No other
	''' sleeve-style code in the Select Case repeats a value, so each code reaches exactly one
	''' branch.
	''' </summary>
	Private Const Puff As Integer = 8, CassockSleeve As Integer = 11, Pleated As Integer = 11, Slit As Integer = 22, Semi As Integer = 28
	Private Const OffsetSleeve As Integer = 13, Juliet As Integer = 14, SheenaSleeve As Integer = 45, OverarmSeamSleeve As Integer = 17
	Private Const MuttonSleeve As Integer = 18, Ruffle As Integer = 25, ShortFlange As Integer = 27, YokedSleeve As Integer = 31
	Private Const Shrug As Integer = 29, KimonoNTB As Integer = 9, PeasantSleeve As Integer = 33, FlaredSleeve As Integer = 24
	Private Const TwoPc As Integer = 42, ThreePc As Integer = 43, FlaredSingleSeam As Integer = 26
	''' <summary>
	''' These two sleeve-style codes are used as Case labels just like the constants above. Their
	''' values, 44 and 40, collide with no other style code.
	''' </summary>
	Private Enum SleeveMeas
		JulietPointed = 44
		FlangeSleeve = 40
	End Enum
	' udtStyle.SleeveSeam 6 is the flared seam, udtStyle.KimonoStyle 2 the kimono gusset, ArmholeType 1
	' Classic and 2 Casual.
	Private Const FlaredSeam As Integer = 6, KimonoSleeve As Integer = 2, Classic As Integer = 1, Casual As Integer = 2
	' udtStyle.SleeveLenOption as the left sleeve's shoulder placket takes it.
	Private Const SleevelessStyle As Integer = 0, ShortSleeve As Integer = 1, ElbowSleeve As Integer = 2, MedSleeve As Integer = 3, LongSleeve As Integer = 4
	
	''' <summary>
	''' Takes no arguments and returns nothing; the placed symbols are its only result. It reads
	''' udtStyle and udtStyleText and writes the shared iLength and SymbolName. A length outside 1
	''' to 4, including 0 for sleeveless, matches no length Case, so families that switch on length
	''' then place nothing of their own.
	''' </summary>
	Friend Sub VELSANIAGetSleeveRightBackDrawing()
		
		' Set once here and read by every length switch below. The shoulder-placket switch instead
		' reads SleeveLenOption directly under its named constants, which hold the same 1 to 4
		' values.
		iLength = udtStyle.SleeveLenOption
		
		' The = comparison binds tighter than Or, so the gusset is placed when SleeveGusset is set
		' or KimonoStyle is 2. This is independent of the sleeve style, and the gusset always goes
		' down before any sleeve symbol.
		If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = KimonoSleeve Then
			SymbolName = "SleeveGussetR"
			PlaceBackDrawingSymbolBP(SymbolName, dpP0)
		End If
		
		Select Case udtStyle.SleeveStyle
			Case ShapedTwoPc
				
				SymbolName = "ShapedTwoPcR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
			' AsianDiagonal and SleeveNotUsed have empty bodies. For these two codes the drawing
			' gets at most the gusset placed above.
			Case AsianDiagonal
			Case SleeveNotUsed
			' Raglan uses only the base sleeve: seam 6 picks the FlaredSleeve symbol and any other
			' seam picks SetIn. For example, length 2 with seam 6 places FlaredSleeveElbowR, and
			' length 2 with seam 0 places SetInElbowR.
			Case Raglan
				
				
				Select Case iLength
					Case 1
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
						
					Case 2
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
					Case 3
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
					Case 4
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
			' DartedCapR is placed before the length switch and does not depend on length. A
			' length of 0 still gets the cap. After it comes the same seam-based base sleeve that
			' Raglan uses.
			Case DartedCap
				SymbolName = "DartedCapR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				Select Case iLength
					Case 1
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
					Case 2
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
					Case 3
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
					Case 4
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
				
			' Ruched, Bell, Bishop, Puff, Slit, Offset, Overarm, Lantern and Peasant below all
			' follow the same pattern. Each places one symbol chosen only by length, and seam and
			' armhole are ignored.
			Case 23 'Ruched sleeve (optSleeve tag)
				
				Select Case iLength
					Case 1
						SymbolName = "RuchedShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "RuchedElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "RuchedMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "RuchedLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
				
			' Petal places a single symbol whatever the length, seam or armhole. It is the only
			' length-free symbol here whose name starts with Back.
			Case 4 'Petal sleeve
				SymbolName = "BackPetalR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			Case 5 'Bell sleeve
				
				Select Case iLength
					Case 1
						SymbolName = "BellShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "BellElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "BellMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "BellLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
			Case 12 'Bishop sleeve
				Select Case iLength
					Case 1
						SymbolName = "BishopShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "BishopElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "BishopMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "BishopLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
			' Places two symbols per length: the seam-based base sleeve, then a split overlay
			' chosen by armhole. Only armhole 1 and 2 have an overlay, so armhole 3 gets the base
			' sleeve alone. Example: length 3, seam 0, armhole 1 gives SetInMedR then
			' ClassicSplitMedR.
			Case Economy, Economy2, KimonoTwoPc
				
				Select Case iLength
					Case 1
						
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
						' The armhole switch runs after the seam switch and is independent of it.
						' A flared seam still gets the Classic or Casual split overlay.
						Select Case udtStyle.ArmholeType
							Case Classic
								SymbolName = "ClassicSplitShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Casual
								SymbolName = "CasualSplitShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
						End Select
						
					Case 2
						
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
						Select Case udtStyle.ArmholeType
							Case Classic
								SymbolName = "ClassicSplitElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Casual
								SymbolName = "CasualSplitElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
						End Select
						
					Case 3
						
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
						Select Case udtStyle.ArmholeType
							Case Classic
								SymbolName = "ClassicSplitMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Casual
								SymbolName = "CasualSplitMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
						End Select
						
					Case 4
						
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Else
								SymbolName = "SetInLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
						Select Case udtStyle.ArmholeType
							Case Classic
								SymbolName = "ClassicSplitLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case Casual
								SymbolName = "CasualSplitLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
						End Select
						
				End Select
				
				
			' ShortCap, full cap (7) and PuffedPeasant each place one fixed symbol, with length
			' ignored.
			Case ShortCap
				SymbolName = "ShortCapR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			Case 7 'Full Cap sleeve
				SymbolName = "CapR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			Case PuffedPeasant
				SymbolName = "PuffedCapR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			' Places CapR, the same outline the full cap (7) uses, and then adds the CutOnCapR
			' overlay on top of it.
			Case CutOnCap
				SymbolName = "CapR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
				SymbolName = "CutOnCapR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
				
			' Always places HalfCircleShortR, whatever iLength is, after the CutOnCapR symbol. The
			' Semi branch below is the one that picks the half-circle by length.
			Case CircleSleeve
				SymbolName = "CutOnCapR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
				SymbolName = "HalfCircleShortR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
				
			Case Puff
				
				Select Case iLength
					Case 1
						SymbolName = "PuffShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "PuffElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "PuffMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "PuffLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
			' Only the long length consults the seam. With seam 6 the FlaredSleeveLongR symbol
			' replaces CowlLongR rather than being added to it. Short, elbow and medium always use
			' the cowl symbols.
			Case 10 'Cowl sleeve
				Select Case iLength
					Case 1
						SymbolName = "CowlShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "CowlElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "CowlMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "CowlLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
				End Select
				
				
			' Unlike Economy, armhole is the outer switch here. Armhole 3 is handled as Casual,
			' and an armhole outside 1 to 3 places nothing at all, not even the base sleeve.
			' Example: armhole 3, length 4, seam 6 gives FlaredSleeveLongR then
			' CasualPleatedLongR.
			Case CassockSleeve, Pleated
				
				Select Case udtStyle.ArmholeType
					Case Classic
						Select Case iLength
							Case 1
								Select Case udtStyle.SleeveSeam
									Case FlaredSeam
										SymbolName = "FlaredSleeveShortR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										
									Case Else
										SymbolName = "SetInShortR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								' The pleat overlay follows the base sleeve chosen just above, so
								' every length here places exactly two symbols.
								SymbolName = "ClassicPleatedShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 2
								Select Case udtStyle.SleeveSeam
									Case FlaredSeam
										SymbolName = "FlaredSleeveElbowR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										
									Case Else
										SymbolName = "SetInElbowR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								SymbolName = "ClassicPleatedElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 3
								Select Case udtStyle.SleeveSeam
									Case FlaredSeam
										SymbolName = "FlaredSleeveMedR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										
									Case Else
										SymbolName = "SetInMedR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								SymbolName = "ClassicPleatedMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 4
								Select Case udtStyle.SleeveSeam
									Case FlaredSeam
										SymbolName = "FlaredSleeveLongR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										
									Case Else
										SymbolName = "SetInLongR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								SymbolName = "ClassicPleatedLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
						End Select
						
						
					' Armhole value 3 shares the casual pleat symbols, because only Classic (1)
					' has its own set.
					Case Casual, 3
						Select Case iLength
							Case 1
								Select Case udtStyle.SleeveSeam
									Case FlaredSeam
										SymbolName = "FlaredSleeveShortR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										
									Case Else
										SymbolName = "SetInShortR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								SymbolName = "CasualPleatedShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 2
								Select Case udtStyle.SleeveSeam
									Case FlaredSeam
										SymbolName = "FlaredSleeveElbowR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										
									Case Else
										SymbolName = "SetInElbowR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								SymbolName = "CasualPleatedElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 3
								Select Case udtStyle.SleeveSeam
									Case FlaredSeam
										SymbolName = "FlaredSleeveMedR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										
									Case Else
										SymbolName = "SetInMedR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								SymbolName = "CasualPleatedMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 4
								Select Case udtStyle.SleeveSeam
									Case FlaredSeam
										SymbolName = "FlaredSleeveLongR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										
									Case Else
										SymbolName = "SetInLongR"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								SymbolName = "CasualPleatedLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
						End Select
						
				End Select
				
			Case Slit
				Select Case iLength
					Case 1
						SymbolName = "SlitShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "SlitElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "SlitMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "SlitLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
			' Chooses the half-circle symbol by length; the CircleSleeve branch always uses the
			' short one.
			Case Semi
				Select Case iLength
					Case 1
						SymbolName = "HalfCircleShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "HalfCircleElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "HalfCircleMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "HalfCircleLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
				
			Case OffsetSleeve
				Select Case iLength
					Case 1
						SymbolName = "OffsetSlvShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "OffsetSlvElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "OffsetSlvMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "OffsetSlvLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
				
				
			' Juliet and its pointed variant each place one fixed symbol, with length ignored.
			Case Juliet
				
				SymbolName = "JulietR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			Case SleeveMeas.JulietPointed
				
				SymbolName = "JulietPointedR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			' The first switch places the plain set-in base for every length, and the seam is
			' never consulted. The second switch adds shirring only for medium and long. Length 1
			' gives SetInShortR alone, while length 4 gives SetInLongR then ShirredLongR.
			Case SheenaSleeve
				
				Select Case iLength
					Case 1
						SymbolName = "SetInShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "SetInElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "SetInMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "SetInLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
				Select Case iLength
					Case 3
						SymbolName = "ShirredMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						SymbolName = "ShirredLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
				
			Case OverarmSeamSleeve
				
				Select Case iLength
					Case 1
						SymbolName = "OverarmSeamShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "OverarmSeamElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "OverarmSeamMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "OverarmSeamLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
				
			' MuttonSleeve, Ruffle and ShortFlange below each place a single fixed symbol, with
			' length ignored.
			Case MuttonSleeve
				SymbolName = "LegOMuttonR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			Case 19 'Lantern sleeve
				
				Select Case iLength
					Case 1
						SymbolName = "LanternShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "LanternElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "LanternMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						SymbolName = "LanternLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
				
			Case Ruffle
				SymbolName = "RuffleR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			Case ShortFlange
				SymbolName = "ShortFlangeR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			' Sleeveless codes share this branch, so a sleeveless style with a length of 1 to 4
			' still gets the set-in symbol. Only the long length consults the seam, and there the
			' flared symbol replaces SetInLongR instead of being added.
			Case SetIn, Sleeveless, PleatedSleeveless
				Select Case iLength
					Case 1
						SymbolName = "SetInShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "SetInElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "SetInMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "SetInLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
			' Places exactly the same symbols as the set-in branch above, including the long-only
			' seam check.
			Case YokedSleeve
				
				Select Case iLength
					Case 1
						SymbolName = "SetInShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "SetInElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "SetInMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						Select Case udtStyle.SleeveSeam
							Case FlaredSeam
								SymbolName = "FlaredSleeveLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "SetInLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
				End Select
				
			' Chooses by the style's text rather than its code. Only UStyle exactly equal to Shrug
			' uses the set-in symbols; any other text, for either code, uses the kimono symbols.
			' The shoulder placket block runs after either choice.
			Case Shrug, KimonoNTB
				
				Select Case udtStyleText.UStyle
					Case "Shrug"
						Select Case iLength
							Case 1
								SymbolName = "SetInShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 2
								SymbolName = "SetInElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 3
								SymbolName = "SetInMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 4
								SymbolName = "SetInLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
						End Select
						
					Case Else
						Select Case iLength
							Case 1
								SymbolName = "KimonoShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 2
								SymbolName = "KimonoElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 3
								SymbolName = "KimonoMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 4
								SymbolName = "KimonoLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
				' This is the only branch that draws a shoulder placket. SleevelessStyle (0) is
				' listed explicitly with no body, so a placket on a sleeveless style places
				' nothing. Lengths above 4 also place nothing.
				If udtStyle.ShoulderPlacket Then
					Select Case udtStyle.SleeveLenOption
						Case SleevelessStyle
						Case LongSleeve
							SymbolName = "SpLongR"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case MedSleeve
							SymbolName = "SpMedR"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case ElbowSleeve
							SymbolName = "SpElbowR"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						Case ShortSleeve
							SymbolName = "SpShortR"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					End Select
					
				End If
				
			Case PeasantSleeve
				
				Select Case iLength
					Case 1
						SymbolName = "PeasantShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "PeasantElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "PeasantMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						SymbolName = "PeasantLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
			' Each length places the plain set-in base first and then the matching flange overlay,
			' with the seam ignored. For example, length 2 gives SetInElbowR then FlangeElbowR.
			Case SleeveMeas.FlangeSleeve
				
				Select Case iLength
					Case 1
						SymbolName = "SetInShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "FlangeShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "SetInElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "FlangeElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 3
						SymbolName = "SetInMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "FlangeMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "SetInLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "FlangeLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
			' The seam is not consulted, because the flared base is always used here. Short and
			' elbow place the base alone. Medium and long also add a fitted-flare overlay, plus a
			' gathers overlay when SleeveHemShape is 3.
			Case FlaredSleeve
				
				Select Case iLength
					Case 1
						SymbolName = "FlaredSleeveShortR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 2
						SymbolName = "FlaredSleeveElbowR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "FlaredSleeveMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "FitFlareMedR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						' Only hem shape 3 adds the gathers. Any other hem shape leaves the medium
						' sleeve as base plus FitFlareMedR.
						If udtStyle.SleeveHemShape = 3 Then
							SymbolName = "FitGathersMedR"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
					Case 4
						SymbolName = "FlaredSleeveLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "FitFlareLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						If udtStyle.SleeveHemShape = 3 Then
							SymbolName = "FitGathersLongR"
							PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End If
				End Select
				
			' Always places SetInLongR, whatever iLength is, so a short two-piece style still
			' draws the long base. The overlay comes only for Classic (1) or Casual (2); armhole 3
			' gets the base alone, unlike the pleated and flared-gored branches.
			Case TwoPc
				
				SymbolName = "SetInLongR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
				Select Case udtStyle.ArmholeType
					Case Classic
						SymbolName = "ClassicTwoPcLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
						
					Case Casual
						SymbolName = "CasualTwoPcLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
				
			' Places exactly the same symbols as TwoPc, including the TwoPc-named overlays, so the
			' two styles look alike on the back drawing.
			Case ThreePc
				
				SymbolName = "SetInLongR"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
				
				Select Case udtStyle.ArmholeType
					Case Classic
						SymbolName = "ClassicTwoPcLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case Casual
						SymbolName = "CasualTwoPcLongR"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
				End Select
				
			' Places no separate base sleeve; the gored symbol alone draws the sleeve. It is
			' chosen by armhole and then length, with armhole 3 treated as Casual. Example:
			' armhole 1, length 3 gives ClassicFlaredGoredMedR.
			Case FlaredSingleSeam
				
				Select Case udtStyle.ArmholeType
					Case Classic
						
						Select Case iLength
							Case 1
								SymbolName = "ClassicFlaredGoredShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
								
							Case 2
								SymbolName = "ClassicFlaredGoredElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 3
								SymbolName = "ClassicFlaredGoredMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 4
								SymbolName = "ClassicFlaredGoredLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
						
					Case Casual, 3
						Select Case iLength
							Case 1
								SymbolName = "CasualFlaredGoredShortR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 2
								SymbolName = "CasualFlaredGoredElbowR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 3
								SymbolName = "CasualFlaredGoredMedR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								
							Case 4
								SymbolName = "CasualFlaredGoredLongR"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
			' Any sleeve-style code not listed above places nothing here, so only a gusset placed
			' at the start can appear.
			Case Else
				'do nothing
				
		End Select
	End Sub
	
End Module
