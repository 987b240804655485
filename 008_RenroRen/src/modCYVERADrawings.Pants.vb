' Builds the front view of a pants pattern on the gsDrawFrontCAD drawing by placing named symbols,
' all at the same point dpP0, through PlaceDrawingSymbolBP. The garment style text
' (udtStyleText.LStyle) selects the base pieces. Numeric fields of udtStyle then choose the
' length, leg shape, crotch cut, hem, waist and closure symbols. Hemline, front darts and pockets
' are handed to other CYVERA routines. Every placement goes through the shared SymbolName
' variable, so each name is assigned just before its call. The canvas is cleared and hidden first,
' shown again at the end, and the back view is built only after the front is finished.
Partial Module modCYVERADrawings
	'*******************************************************************
	'* Subroutine: CYVERAGetPantsDrawing
	'* Purpose: To obtain the drawing of a pant pattern
	'* Passed: Nothing
	'* Returns: Nothing
	'*******************************************************************
	Friend Sub CYVERAGetPantsDrawing()
		' iLength is copied once and reused by every length switch below. Only the values 1 to 5
		' (shorts, Bermuda, knee, capri, long, going by the symbol names) match a case, so any
		' other value places no length symbol in any style.
		iLength = udtStyle.PantLenOption
		' The canvas is hidden while it is rebuilt and cleared so symbols from an earlier style do
		' not pile up. It is made visible again near the end of the routine.
		gsDrawFrontCAD.Visible = False
		gsDrawFrontCAD.ClearDrawing()

		' This first switch lays down the body and leg outline for each style. A style text
		' matched by no case places nothing here, but the later waist switch still runs for it
		' through its Case Else.
		Select Case udtStyleText.LStyle
			Case "Side Placket"
				SymbolName = "FittedLowerSide"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "FrontCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				Select Case iLength
					Case 1
						SymbolName = "Shorts"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "Bermuda"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "Knee"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						SymbolName = "StraightCapri"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 5
						SymbolName = "SlackStraightLong"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			' Ten styles share this branch. After it, the Bike Shorts, Chevron and Sailor checks
			' add their own extra symbols on top of the common set.
			Case "Classic", "Classic Jeans", "Hip Huggers", "No Sideseam",
				 "Chevron", "Stretch Yoke", "Sailor", "Bike Shorts",
				 "Boyfriend", "No Ss Boyfriend"
				' Classic Jeans and Hip Huggers swap the fitted side and crotch for hip-hugger
				' versions. Every other style in this group uses the fitted pair. FrontCrotch
				' follows in both cases.
				If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
					SymbolName = "HipHuggerHipCurve"
					PlaceDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "HipHuggerPantCrotch"
					PlaceDrawingSymbolBP(SymbolName, dpP0)
				Else
					SymbolName = "FittedLowerSide"
					PlaceDrawingSymbolBP(SymbolName, dpP0)
					SymbolName = "PantCrotch"
					PlaceDrawingSymbolBP(SymbolName, dpP0)
				End If
				SymbolName = "FrontCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				' Only CrotchCut 2 adds a trousers leg curve, and any other value adds none. The
				' hem-line block below still runs independently of this choice. For example,
				' Classic with CrotchCut 2, iLength 5, PantLegStyle 1 and hemline 0 places
				' TrousersSlim and then SlackSlimLong.
				Select Case udtStyle.CrotchCut
					Case 2 'Trousers- Ankle Length
						'Get trousers style curve
						Select Case iLength
							Case 1
								SymbolName = "TrousersShorts"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "TrousersBermuda"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "TrousersKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 4
								SymbolName = "TrousersCapri"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 5
								' At full length the trousers curve also depends on leg style.
								' Values 1 to 5 map to slim, tapered, flared, straight and boot
								' cut, and any other value gives no curve.
								Select Case udtStyle.PantLegStyle
									Case 2
										SymbolName = "TrousersTapered"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 1
										SymbolName = "TrousersSlim"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 3
										SymbolName = "TrousersFlared"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 4
										SymbolName = "TrousersStraight"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case 5	'Boot Cut
										SymbolName = "TrousersBootCut"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
						End Select
				End Select
				' Hemline 5 suppresses these length lines. Any other hemline value adds a length
				' symbol, which for capri and long lengths is further split by leg style.
				If udtStyle.PantsHemline <> 5 Then	'1/2 inch line inside
					Select Case iLength
						Case 1
							SymbolName = "Shorts"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "Bermuda"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "Knee"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							Select Case udtStyle.PantLegStyle
								Case 2
									SymbolName = "Capri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 1
									SymbolName = "SlimCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "FlaredCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "BootCutCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "StraightCapri" 'Straight
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 5
							Select Case udtStyle.PantLegStyle
								Case 2
									SymbolName = "SlackTaperedLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 1
									SymbolName = "SlackSlimLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "SlackFlaredLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "SlackStraightLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "BootCutLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
				End If
				'*** Bike shorts
				If udtStyleText.LStyle = "Bike Shorts" Then
					' BikePants is added after the length symbols that the common branch already
					' placed for this style.
					SymbolName = "BikePants"
					PlaceDrawingSymbolBP(SymbolName, dpP0)
				End If
				'*** Chevron pants
				If udtStyleText.LStyle = "Chevron" Then
					' Only leg styles 1, 3 and 5 have a chevron symbol. Tapered and straight
					' chevron pants get just the common symbols.
					Select Case udtStyle.PantLegStyle
						Case 1
							SymbolName = "ChevronSlim"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "ChevronFlared"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 5
							SymbolName = "ChevronBootCut"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				End If
			Case "Sweat Pants"
				SymbolName = "FittedLowerSide"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "FrontCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				' For sweat pants the length line is drawn only when PantsHemline is 0. Any other
				' hemline leaves it to the hemline routine called later.
				Select Case udtStyle.PantsHemline
					Case 0
						Select Case iLength
							Case 1
								SymbolName = "Shorts"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = "Bermuda"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "Knee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 4
								SymbolName = "StraightCapri"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 5
								SymbolName = "SlackStraightLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case "Convertible"
				SymbolName = "FittedLowerSide"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "FrontCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				' Convertible ignores iLength. Case Else makes slim the choice for leg style 1 and
				' for any value outside 2 to 5, so a convertible always gets exactly one leg
				' symbol.
				Select Case udtStyle.PantLegStyle
					Case 5
						SymbolName = "BootCutConvertible"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "TaperedConvertible"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						SymbolName = "StraightConvertible"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "FlaredConvertible"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						SymbolName = "SlimConvertible"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			' Briefs get no length or hemline symbols, because Briefs is absent from the hemline
			' list further down.
			Case "Briefs"
				SymbolName = "FittedLowerSide"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "Briefs"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			' Boxers place a single symbol here and have no crotch or side pieces.
			Case "Boxers"
				SymbolName = "Boxers"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Work Out"	' This style is now Stretch Yoke
				SymbolName = "FittedLowerSide"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "FrontCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				Select Case iLength
					Case 1
						SymbolName = "Shorts"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "Bermuda"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "Knee"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						SymbolName = "StraightCapri"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 5
						SymbolName = "SlackStraightLong"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "Panel"
				SymbolName = "FittedLowerSide"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PanelHipCurve"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "FrontCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				' Panel pants use their own length shapes. For capri and long lengths only leg
				' style 1 selects a slim variant, and every other leg style shares one shape.
				Select Case iLength
					Case 1
						SymbolName = "PanelPantShorts"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "PanelPantBermuda"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 3
						SymbolName = "PanelPantKnee"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						Select Case udtStyle.PantLegStyle
							Case 1
								SymbolName = "PanelPantSlimCapri"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "PanelPantCapri"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case 5
						Select Case udtStyle.PantLegStyle
							Case 1
								SymbolName = "PanelPantSlim"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "PanelPant"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				' This repeats the hem-line lines of the common branch, except that capri and long
				' lengths list only leg styles 1, 2 and 4. Flared and boot-cut panel pants
				' therefore get no line from this block.
				If udtStyle.PantsHemline <> 5 Then	'1/2 inch line inside
					Select Case iLength
						Case 1
							SymbolName = "Shorts"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "Bermuda"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 3
							SymbolName = "Knee"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 4
							Select Case udtStyle.PantLegStyle
								Case 2
									SymbolName = "Capri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 1
									SymbolName = "SlimCapri"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "StraightCapri" 'Straight
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 5
							Select Case udtStyle.PantLegStyle
								Case 2
									SymbolName = "SlackTaperedLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 1
									SymbolName = "SlackSlimLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 4
									SymbolName = "SlackStraightLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
				End If
			Case "Tights"
				' Tights place ElasticWaist here. As a Case Else style they can also receive a
				' second waist symbol later from the LWaist switch.
				SymbolName = "ElasticWaist"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "FittedLowerSide"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "FrontCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				' Only hemline 1 adds stirrups. They are placed before the leg line, regardless of
				' length.
				Select Case udtStyle.PantsHemline
					Case 1
						SymbolName = "SlimStirrups"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
				' Flared tights (leg style 3) have symbols only for capri and long lengths. Every
				' other leg style uses the slim shapes at those lengths, so the shorter lengths
				' are drawn only for non-flared tights.
				Select Case udtStyle.PantLegStyle
					Case 3
						Select Case iLength
							Case 4
								SymbolName = "FlaredCapri"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 5
								SymbolName = "SlackFlaredLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case Else
						Select Case iLength
							Case 1
								SymbolName = "Shorts"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2	'Bermuda
								SymbolName = "Bermuda"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "Knee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 4
								SymbolName = "SlimCapri"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 5
								SymbolName = "SlackSlimLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case "Bikini Briefs"
				SymbolName = "BikiniWaistline"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				' Leg cut comes from LeotardLegStyle rather than PantLegStyle. Only the values 1,
				' 2 and 4 place a leg symbol.
				Select Case udtStyle.LeotardLegStyle
					Case 1
						SymbolName = "HipCutFitted"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "HighCutFitted"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 4
						SymbolName = "ThighCutFitted"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case "String Bikini"
				SymbolName = "StringBikini"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Running Shorts"
				SymbolName = "FittedLowerSide"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "PantCrotch"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				' Running shorts draw the Briefs outline and lay RunningShorts over it.
				SymbolName = "Briefs"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "RunningShorts"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
		End Select

		'**************************
		Select Case udtStyleText.LStyle
			' Sailor pants already received the common branch above, and this second pass adds
			' their distinctive symbol after it.
			Case "Sailor"
				SymbolName = "SailorPants"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
		End Select

		'********************************************************
		'* Pants Hemline
		'********************************************************
		Select Case udtStyleText.LStyle
			' Hemline drawing is handed off only for these styles. Briefs, Boxers, both bikinis
			' and Running Shorts skip it.
			Case "Convertible", "Side Placket", "Sweat Pants", "Classic",
			 "Classic Jeans", "Hip Huggers", "Work Out", "Panel", "No Sideseam",
			 "Stretch Yoke", "Tights", "Chevron", "Sailor", "Bike Shorts",
			 "Boyfriend", "No Ss Boyfriend"
				CYVERAGetPantsHemlineDrawing()
		End Select

		'*****************************************************************
		'* Front Darts
		'*****************************************************************
		'** Pant Front Darts
		Select Case udtStyleText.LStyle
			Case "Classic", "Chevron", "No Sideseam",
				 "Convertible", "Boyfriend", "No Ss Boyfriend"
				' Front darts are drawn only for these six styles. Hip-hugger, yoke and elastic
				' styles rely on their own waist symbols instead.
				CYVERAGetPantFrontDarts()
		End Select
		Select Case udtStyleText.LStyle
			' Both bikini styles place no waist or closure symbols at all. Their waistline was
			' already drawn in the first switch.
			Case "Bikini Briefs", "String Bikini"
			Case "Stretch Yoke"
				SymbolName = "StretchYoke"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case "Work Out"
				SymbolName = "WorkOutWaist"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "FacingWaist"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			' Every style not named above lands here, including Tights, Briefs, Boxers, Running
			' Shorts and any unrecognized style text. An LWaist value outside the listed cases
			' places no waist symbol.
			Case Else
				'Change to HipHugger
				'************
				Select Case udtStyle.LWaist
					' LWaist 1, 4 and 6 all draw a zipper waistband. The hip-hugger flag chooses
					' which family of symbol names is used for the waist, belt loops and closure.
					Case 1, 4, 6
						If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
							SymbolName = "HipHuggerWaist"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
							If udtStyle.BeltLoops Then
								SymbolName = "HipHuggerBeltLoops"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							End If
							' In both families, closure 3 adds only the waistband fly piece, 9 or
							' 10 add the fly front and the waistband fly piece, and 5 adds a side
							' zipper. Other closure values add nothing.
							Select Case udtStyle.LClosure
								Case 3
									SymbolName = "HipWaistbandFlyFront"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 9, 10
									SymbolName = "HipHuggerFlyFront"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "HipWaistbandFlyFront"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "HipHuggerSideZipper"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Else
							SymbolName = "ZipperWaist"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
							If udtStyle.BeltLoops Then
								SymbolName = "BeltLoops"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							End If
							Select Case udtStyle.LClosure
								Case 3
									SymbolName = "WaistbandFlyFront"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 9, 10
									SymbolName = "FlyFront"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "WaistbandFlyFront"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 5
									SymbolName = "SideZipper"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						End If
						'*******************
					Case 2
						If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
							SymbolName = "HipHuggerFacingWaist"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
							' With a faced waist, a side zipper uses the plain SideZipper symbol
							' even for hip huggers. Only the fly front has a hip-hugger version
							' here.
							Select Case udtStyle.LClosure
								Case 5
									SymbolName = "SideZipper"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 9, 10
									SymbolName = "HipHuggerFlyFront"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Else
							SymbolName = "FacingWaist"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
							Select Case udtStyle.LClosure
								Case 5
									SymbolName = "SideZipper"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 9, 10
									SymbolName = "FlyFront"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						End If
						'*********************
					Case 13
						' A ribbed waist uses a single symbol for every style. Only the closure
						' adds to it.
						SymbolName = "RibbingWaist"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
						Select Case udtStyle.LClosure
							Case 5
								SymbolName = "SideZipper"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 9, 10
								SymbolName = "FlyFront"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
						'********************
					Case 3, 7, 12
						' Hip-hugger elastic waists place one symbol and no gathers, drawstring or
						' closure. Only the other styles reach the closure switch below.
						If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
							SymbolName = "HipHuggerElasticWaist"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Else
							SymbolName = "ElasticWaist"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
							SymbolName = "ElasticGathers"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
							' LWaist 12 is the only one of the three elastic values that adds a
							' drawstring.
							If udtStyle.LWaist = 12 Then
								SymbolName = "Drawstring"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							End If
							Select Case udtStyle.LClosure
								Case 5
									SymbolName = "SideZipper"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case 9, 10
									SymbolName = "FlyFront"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						End If
				End Select
		End Select

		' Pockets are drawn only for a positive LPocket. Zero or a negative value skips the pocket
		' routine.
		If udtStyle.LPocket > 0 Then CYVERAGetPantsPocketDrawing()
		' Selection is cleared after all symbols and pockets are placed, so the finished view is
		' not left with items selected. The call's result goes to ReturnVal.
		ReturnVal = gsDrawFrontCAD.DeSelectAll()
		gsDrawFrontCAD.ZoomAllTool()

		' The canvas is shown only after every front symbol is placed. It is zoomed to fit both
		' before and after being made visible.
		gsDrawFrontCAD.Visible = True
		gsDrawFrontCAD.ZoomAllTool()

		' The back view is built last, after the front drawing is complete and visible.
		CYVERAGetPantsBackDrawing()


	End Sub	 '****  CYVERAGetPantsDrawing ****

End Module
