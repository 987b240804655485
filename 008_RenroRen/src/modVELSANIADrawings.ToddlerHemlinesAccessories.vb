Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modVELSANIADrawings
	' ****************************************************
	' MODULE LEVEL VARIABLE DECLARATIONS
	'
	
	' Drawing Variables
	
	' Math variables
	
	''' <summary>
	''' Places the leg drawing for the chosen style first, then a separate hem-treatment drawing on
	''' top. Both go at dpP0, so the two symbols must be drawn to line up at one shared insertion
	''' point. Nothing is cleared here, so the caller owns the state of the front drawing.
	''' </summary>
	Friend Sub VELSANIAGetToddlerPantsHemlineDrawing()
		
		Select Case udtStyleText.UStyle
			
			' Skort/Culottes:
			Case "Skort"
				
				' PantLenOption runs 1 to 5: shorts, Bermuda, knee, capri, ankle. Any other value
				' places nothing for this style.
				Select Case udtStyle.PantLenOption
					
					' Skort shorts
					Case 1
						
						' Place hemline drawing
						SymbolName = "SkortShorts"
						' The extra parentheses pass a copy of SymbolName. The callee cannot
						' reassign the module variable even if its parameter is ByRef.
						PlaceDrawingSymbolBP((SymbolName), dpP0)
						
						' Skort Bermuda length
					Case 2
						
						' Place hemline drawing
						SymbolName = "SkortBermuda"
						PlaceDrawingSymbolBP((SymbolName), dpP0)
						
						' Skort knee length
					Case 3
						
						' Place hemline drawing
						SymbolName = "SkortKnee"
						PlaceDrawingSymbolBP((SymbolName), dpP0)
						
						' Skort capri length
					Case 4
						
						' Place hemline drawing
						SymbolName = "SkortCapri"
						PlaceDrawingSymbolBP((SymbolName), dpP0)
						
						' Skort ankle length
					Case 5
						
						' Place hemline drawing
						SymbolName = "SkortAnkle"
						PlaceDrawingSymbolBP((SymbolName), dpP0)
				End Select
				
				' Culottes:
			Case "Culottes"
				
				' Only the "Ruffle" treatment has culottes symbols. Any other treatment places no
				' leg drawing, and the Exit Sub below means it places no hem either.
				Select Case udtStyleText.HemlineTreatment
					
					' Ruffle culottes
					Case "Ruffle"
						
						Select Case udtStyle.PantLenOption
							
							' Ruffle culottes shorts
							Case 1
								
								' Place hemline drawing
								SymbolName = "CulottesRuffleShorts"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
								
								' Ruffle culottes Bermuda
							Case 2
								
								' Place hemline drawing
								SymbolName = "CulottesRuffleBermuda"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
								
								' Ruffle culottes knee
							Case 3
								
								' Place hemline drawing
								SymbolName = "CulottesRuffleKnee"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
								
								' Ruffle culottes capri
							Case 4
								
								' Place hemline drawing
								SymbolName = "CulottesRuffleCapri"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
								
								' Ruffle culottes ankle
							Case 5
								
								' Place hemline drawing
								SymbolName = "CulottesRuffleAnkle"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
						End Select
				End Select
				
				' Culottes leave here and never reach the hem-treatment section. The ruffle
				' culottes symbols therefore carry their own ruffle. Skorts do not exit, so they
				' still get a hem symbol below.
				Exit Sub
				
				' Pants:
			Case Else
				
				' Any UStyle other than "Skort" or "Culottes" is drawn as pants.
				Select Case udtStyle.PantLenOption
					
					' Pants shorts
					Case 1
						
						' Place hemline drawing
						SymbolName = "PantsShorts"
						PlaceDrawingSymbolBP((SymbolName), dpP0)
						
						' Pants Bermuda length
					Case 2
						
						' Place hemline drawing
						SymbolName = "PantsBermuda"
						PlaceDrawingSymbolBP((SymbolName), dpP0)
						
						' Pants knee length
					Case 3
						
						' Place hemline drawing
						SymbolName = "PantsKnee"
						PlaceDrawingSymbolBP((SymbolName), dpP0)
						
						' Pants capri length
					Case 4
						
						' Select Case leg style
						Select Case udtStyle.PantLegStyle
								
							' Leg style 3 is flared and 4 is straight. Every other value,
							' including 1, gets the slim-cut drawing.
							Case 3
								
								' Place hemline drawing
								SymbolName = "PantsFlaredCapri"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
								
							Case 4
								
								' Place hemline drawing
								SymbolName = "PantsStraightCapri"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
								
							Case Else
								
								' Place hemline drawing
								SymbolName = "PantsSlimCutCapri"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
						End Select
						
						' Pants ankle length
					Case 5
						
						' Select Case leg style
						Select Case udtStyle.PantLegStyle
								
							Case 3
								
								' Place hemline drawing
								SymbolName = "PantsFlared"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
								
							Case 4
								
								' Place hemline drawing
								SymbolName = "PantsStraight"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
								
							Case Else
								
								' Place hemline drawing
								SymbolName = "PantsSlimCut"
								PlaceDrawingSymbolBP((SymbolName), dpP0)
						End Select
				End Select
		End Select
		
		' Hemline treatment
		Select Case udtStyleText.HemlineTreatment
				
				' 1. No treatment:
			Case "None"
				
				' Select Case length
				Select Case udtStyle.PantLenOption
						
						' Shorts length
					Case 1
							
							' Place hemline drawing
							SymbolName = "ShortsHem"
							' The hem pass switches on HemlineTreatment for every style except
							' culottes. A treatment with no matching case, or a length outside 1
							' to 5, adds no hem symbol.
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Bermuda length
					Case 2
							
							' Place hemline drawing
							SymbolName = "BermudaHem"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Knee length
					Case 3
							
							' Place hemline drawing
							SymbolName = "KneeHem"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Capri length
					Case 4
							
							' Select Case leg style
							Select Case udtStyle.PantLegStyle
									
								' Unlike the leg drawing above, there is no Case Else here. A
								' capri leg style other than 1, 3 or 4 gets a leg symbol but no
								' hem symbol.
								Case 1
										
										' Place hemline drawing
										SymbolName = "SlimCapriHem"
										PlaceDrawingSymbolBP((SymbolName), dpP0)
										
								Case 3
										
										' Place hemline drawing
										SymbolName = "FlaredCapriHem"
										PlaceDrawingSymbolBP((SymbolName), dpP0)
										
								Case 4
										
										' Place hemline drawing
										SymbolName = "StraightCapriHem"
										PlaceDrawingSymbolBP((SymbolName), dpP0)
							End Select
							
							' Ankle length
					Case 5
							
							' Select Case leg style
							Select Case udtStyle.PantLegStyle
									
								Case 1
										
										' Place hemline drawing
										SymbolName = "SlimAnkleHem"
										PlaceDrawingSymbolBP((SymbolName), dpP0)
										
								Case 3
										
										' Place hemline drawing
										SymbolName = "FlaredAnkleHem"
										PlaceDrawingSymbolBP((SymbolName), dpP0)
										
								Case 4
										
										' Place hemline drawing
										SymbolName = "StraightAnkleHem"
										PlaceDrawingSymbolBP((SymbolName), dpP0)
							End Select
				End Select
				
				' 2. Footies
			Case "Footies"
				
				' Place hemline drawing
				SymbolName = "Footies"
				' One footies symbol serves every length and leg style.
				PlaceDrawingSymbolBP((SymbolName), dpP0)
				
				' 3. Flounce:
			Case "Flounce"
				
				' Select Case length
				Select Case udtStyle.PantLenOption
						
						' Shorts length
					Case 1
							
							' Place hemline drawing
							SymbolName = "FlounceShorts"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Bermuda length
					Case 2
							
							' Place hemline drawing
							SymbolName = "FlounceBermuda"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Knee length
					Case 3
							
							' Place hemline drawing
							SymbolName = "FlounceKnee"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Capri length
					Case 4
							
							' Select hem style
							Select Case udtStyle.PantLegStyle
								' Flounce symbols exist only for leg styles 1 and 4. A flared leg
								' (3) at capri or ankle length gets no flounce drawing.
								Case 1
										SymbolName = "SlimFlounceCapri"
										' Place flounce
										PlaceDrawingSymbolBP((SymbolName), dpP0)
										
								Case 4
										SymbolName = "StraightFlounceCapri"
										' Place flounce
										PlaceDrawingSymbolBP((SymbolName), dpP0)
							End Select
							
							' Ankle length
					Case 5
							
							' Select hem style
							Select Case udtStyle.PantLegStyle
								Case 1
										SymbolName = "SlimFlounceAnkle"
										' Place flounce
										PlaceDrawingSymbolBP((SymbolName), dpP0)
								Case 4
										SymbolName = "StraightFlounceAnkle"
										' Place flounce
										PlaceDrawingSymbolBP((SymbolName), dpP0)
							End Select
				End Select
				
				' 4. Ruffle:
			Case "Ruffle"
				
				' Select Case length
				Select Case udtStyle.PantLenOption
						
						' Shorts length
					Case 1
							
							' Place hemline drawing
							SymbolName = "RuffleShorts"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Bermuda length
					Case 2
							
							' Place hemline drawing
							SymbolName = "RuffleBermuda"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Knee length
					Case 3
							
							' Place hemline drawing
							SymbolName = "RuffleKnee"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Capri length
					Case 4
							
							' Select hem style
							Select Case udtStyle.PantLegStyle
								' As with flounce, only leg styles 1 and 4 have a capri or ankle
								' ruffle symbol.
								Case 1
										SymbolName = "SlimRuffleCapri"
										' Place ruffle
										PlaceDrawingSymbolBP((SymbolName), dpP0)
										
								Case 4
										SymbolName = "StraightRuffleCapri"
										' Place ruffle
										PlaceDrawingSymbolBP((SymbolName), dpP0)
							End Select
							
							' Ankle length
					Case 5
							
							' Select hem style
							Select Case udtStyle.PantLegStyle
								Case 1
										SymbolName = "SlimRuffleAnkle"
										' Place ruffle
										PlaceDrawingSymbolBP((SymbolName), dpP0)
								Case 4
										SymbolName = "StraightRuffleAnkle"
										' Place ruffle
										PlaceDrawingSymbolBP((SymbolName), dpP0)
							End Select
				End Select
				
				' 5. Ribbing:
			Case "Ribbing"
				
				' Select Case length
				Select Case udtStyle.PantLenOption
						
						' Shorts length
					Case 1
							
							' Place hemline drawing
							SymbolName = "RibbingShorts"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Bermuda length
					Case 2
							
							' Place hemline drawing
							SymbolName = "RibbingBermuda"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Knee length
					Case 3
							
							' Place hemline drawing
							SymbolName = "RibbingKnee"
							PlaceDrawingSymbolBP((SymbolName), dpP0)
							
							' Capri length
					Case 4
							
							' Select hem style
							Select Case udtStyle.PantLegStyle
								' Ribbing follows the same rule: capri and ankle symbols exist
								' only for leg styles 1 and 4.
								Case 1
										SymbolName = "SlimRibbingCapri"
										' Place Ribbing
										PlaceDrawingSymbolBP((SymbolName), dpP0)
								Case 4
										SymbolName = "StraightRibbingCapri"
										' Place Ribbing
										PlaceDrawingSymbolBP((SymbolName), dpP0)
							End Select
							
							' Ankle length
					Case 5
							
							' Select hem style
							Select Case udtStyle.PantLegStyle
								Case 1
										SymbolName = "SlimRibbingAnkle"
										' Place Ribbing
										PlaceDrawingSymbolBP((SymbolName), dpP0)
								Case 4
										SymbolName = "StraightRibbingAnkle"
										' Place Ribbing
										PlaceDrawingSymbolBP((SymbolName), dpP0)
							End Select
				End Select
		End Select
		
	End Sub
	
	''' <summary>
	''' Replaces the whole front drawing with a single accessory symbol. An unrecognised UStyle
	''' leaves the drawing cleared and empty.
	''' </summary>
	Friend Sub VELSANIAGetAccessoriesDrawing()
		
		' The view stays hidden from the clear until placement and deselection are done. It is
		' shown again only at the end.
		gsDrawFrontCAD.Visible = False
		gsDrawFrontCAD.ClearDrawing()

		Select Case udtStyleText.UStyle

			' Sun Hat
			Case "Sun Hat"

				SymbolName = "SunHat"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Bonnet
			Case "Bonnet"

				SymbolName = "Bonnet"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Winter Hat
			Case "Winter Hat"

				SymbolName = "WinterHat"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Thumbed Mitts
			Case "Thumbed Mitts"

				SymbolName = "ThumbedMitts"
				PlaceDrawingSymbolBP((SymbolName), dpP0)


			' Bib
			Case "Bib"

				' Symbol names do not always match the style text, as with "Bib1" here. The
				' style-to-symbol pairing is made only in this Select, so a renamed symbol must be
				' changed here too.
				SymbolName = "Bib1"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Booties
			Case "Booties"

				SymbolName = "Booties"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Nursing Pillow
			Case "Nursing Pillow"

				SymbolName = "NursingPillow"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Laundry Bag
			Case "Laundry Bag"

				SymbolName = "LaundryBag"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Diaper Stacker
			Case "Diaper Stacker"

				SymbolName = "DiaperStacker"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Disposal Cover
			Case "Disposal Cover"

				SymbolName = "DisposalCover"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Table Organizer
			Case "Table Organizer"

				SymbolName = "TableOrganizer"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Changing Pad
			Case "Changing Pad"

				SymbolName = "ChangingPad"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Stroller Organizer
			Case "Stroller Organizer"

				SymbolName = "StrollerOrganizer"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Car Seat Cover
			Case "Car Seat Cover"

				SymbolName = "CarSeatCover"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Head Neck Support
			Case "Head Neck Support"

				SymbolName = "HeadSupport"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Portable High Chair
			Case "Portable High Chair"

				SymbolName = "HighChair"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Diaper/Diaper Cover
			Case "Diaper/Diaper Cover"

				SymbolName = "Diaper"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Crib Sheet
			Case "Crib Sheet"

				SymbolName = "CribSheet"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Diaper Bag
			Case "Diaper Bag"

				SymbolName = "DiaperBag"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Blanket Wrap
			Case "Blanket Wrap"

				SymbolName = "BlanketWrap"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Neck Tie
			Case "Neck Tie"

				SymbolName = "NeckTie"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Bow Tie
			Case "Bow Tie"

				SymbolName = "BowTie"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Tied Bow Tie
			Case "Tied Bow Tie"

				SymbolName = "TiedBowTie"
				PlaceDrawingSymbolBP((SymbolName), dpP0)


			' Cummerbund
			Case "Cummerbund"

				SymbolName = "Cummerbund"
				PlaceDrawingSymbolBP((SymbolName), dpP0)


			' Scalloped Purse
			Case "Scalloped Purse"

				' Here the style text and the symbol name differ entirely, so searching one will
				' not find the other.
				SymbolName = "TieredScallopsClutch"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Bow Top Bag
			Case "Bow Top Bag"

				SymbolName = "BowTieBag"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Ruffle Tie
			Case "Ruffle Tie"

				SymbolName = "RuffleTie"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Hand Warmer
			Case "Hand Warmer"

				' Also unrelated to the style text: "Hand Warmer" draws the "MuffReticule" symbol.
				SymbolName = "MuffReticule"
				PlaceDrawingSymbolBP((SymbolName), dpP0)


			' Garment Bag
			Case "Garment Bag"

				SymbolName = "GarmentBag"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Gadget Case
			Case "Gadget Case"

				SymbolName = "GadgetCase"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Bottle Carrier
			Case "Bottle Carrier"

				SymbolName = "BottleCarrier"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Locker Caddy
			Case "Locker Caddy"

				SymbolName = "LockerCaddy"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

			' Armband Case
			Case "Armband Case"

				SymbolName = "ArmbandCase"
				PlaceDrawingSymbolBP((SymbolName), dpP0)

		End Select

		' Deselects everything so the freshly placed symbol is not shown selected when the view
		' reappears.
		ReturnVal = gsDrawFrontCAD.DeSelectAll
		gsDrawFrontCAD.Visible = True
		' The zoom comes after the view is visible again, so it fits whatever symbol, or nothing,
		' was placed above.
		gsDrawFrontCAD.ZoomAllTool()
		
	End Sub
End Module
