Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET

Module modVELSANIADrawingsNecklines
	
	
	''' <summary>
	''' Shared by all routines; each placement sets it just before calling PlaceDrawingSymbolBP.
	''' </summary>
	Private SymbolName As String
	
	''' <summary>
	''' Nothing in this module assigns dpP0, so every symbol here is placed with the same point.
	''' </summary>
	Private dpP0 As modStructures.Point2d
	
	''' <summary>
	''' Set from VELSANIAGetDrawingLength in VELSANIAGetNecklineDrawing, VELSANIAGetNecklineExtensionDrawing and
	''' VELSANIAGetSkirtWrapShapeDrawing. Symbol suffixes map 1 to Short, 2 to Knee and 3 to Long, and in
	''' most branches other values place no length symbol.
	''' </summary>
	Private iLength As Integer = 0
	
	''' <summary>
	''' These four names are shared by every routine here and are passed ByRef into VELSANIAGetNeckClosure,
	''' which clears and refills them. Any change a routine makes to them, such as a Sundress prefix
	''' or a "ForJeweled" suffix, is lost as soon as that routine or one it calls runs
	''' VELSANIAGetNeckClosure again.
	''' </summary>
	Dim sClosure As String = ""
	Dim sNeck As String = ""
	Dim sCollar As String = ""
	Dim sOpenExt As String = ""
	
	''' <summary>
	''' Builds the closure, neck, collar and opening-extension name parts from udtStyle. All four
	''' start empty, and an empty part simply drops out when parts are joined into a symbol name.
	''' The selects run in order and later ones overwrite earlier results: the collar's opening
	''' extension replaces the neckline's, the neck-extension block can reset closure and neck, and
	''' a front yoke clears the opening extension last.
	''' </summary>
	Friend Sub VELSANIAGetNeckClosure(ByRef sClosure As String, ByRef sNeck As String, ByRef sCollar As String, ByRef sOpenExt As String)
		
		Dim bb As Boolean = True
		
		sClosure = ""
		sNeck = ""
		sCollar = ""
		sOpenExt = ""
		
		With modStructures.udtStyle
			
			Select Case .UClosure
				Case 1 '---Single Breasted
					sClosure = "Sng"
					
				Case 2 '---Double Breasted
					sClosure = "Dbl"
					
				Case 3 '---Zipper
					sClosure = "Zip"
					
				Case 17 '---Back
					sClosure = "Back"
					
				Case 8 '---Button Placket
					sClosure = "Bp"
					
				Case 7 '---Hidden
					sClosure = "Hid"
					
				Case 0, 5 '---Back
					sClosure = "Back"
					
				Case 12 '---Diagonal
					sClosure = "Dia"
					
				Case 13 '---Surplice
					sClosure = "Surplice"
					
				Case 14 '---Hidden
					' An empty closure makes joined names start at the neck or collar part, e.g.
					' "" & "Crew" gives "Crew".
					sClosure = ""
					
				Case 11 '---Tab or TriFlap
					sClosure = ""
					
				Case 4, 6 '---Eisner or Fly
					sClosure = "Back"
					
			End Select
			
			Select Case .FNeckline
				Case 13 '--- Surplice
					Select Case .ULength
						' Empire lengths 2 and 3 use the empire surplice neck.
						Case 2, 3
							sNeck = "EmpireSurpliceNeck"
						Case Else
							sNeck = "SurpliceNeck"
					End Select
					
				Case 28 '---Jeweled Vee
					sNeck = "JeweledVee"
					
				Case 21 '---Crew
					sNeck = "Crew"
					
				Case 3 '---VNeck
					sNeck = "VNeck"
					
				Case 16 '--- Curved Vee
					sNeck = "CurvedVee"
					
				Case 17 '--- Vee Boat
					sNeck = "VeeBoat"
					
				Case 15 '---BuiltUp
					sNeck = "BuiltUp"
					
				Case 29 '---VeeFront
					sNeck = "VeeFront"
					
				Case 24, 25 '---Scoop, Square
					sNeck = "Jewel"
					
				Case 11, 12 '--- Horseshoe or Shelley
					sNeck = ""   ' just leave blank
					
				Case Else
					' The style's neckline text is used directly as the neck part of symbol names,
					' so changing that text changes which symbol is looked up.
					sNeck = udtStyleText.FNeckline
					
			End Select
			
			'--- Collar Style; define MainFront Neckline
			Select Case .CollarStyle
				' A blank collar sends VELSANIAGetNecklineDrawing to its closure-and-neck branch instead
				' of VELSANIAGetCollarDrawing.
				Case 0, 38 '--- None or Chop Off
					sCollar = ""
					
				Case 1 '---For Classic Blazer and Classic Vest use different MainFront than regular Convertible
					Select Case .CollarStyleLine '---Straight, wingtipoint, scalloped
						Case 1
							If udtStyle.CollarBand Then '---with Band
								sCollar = "DressShirt"
							Else '---Without Band
								sCollar = "Convertible"
							End If
						Case 2
							If udtStyle.CollarBand Then
								sCollar = "DressShirt"
							Else '---Without Band
								sCollar = "WingTip"
							End If
						Case 3
							If udtStyle.CollarBand Then
								sCollar = "ScallopedBand"
							Else '---Without Band
								sCollar = "Scalloped"
							End If
					End Select
					
				Case 45 '--- Cowl Collar
					sCollar = "CowlCollar"
				
				Case  42 '--- DressShirt
					sCollar = "DressShirt"
				
				Case 7 '--- Wingtip
					sCollar = "WingTip"
					
				Case 36 '--- Stand and Fall
					sCollar = "StandFall"
					
				Case 8 '--- KnitBand
					sCollar = "KnitBand"
					
				Case 41 '--- Mock Turtleneck
					sCollar = "MockTurtleneck"
					
				Case 10 '--- Bow Tie
					sCollar = "BowTie"
					
				Case 11 '--- Tab Collar
					sCollar = "TabCollar"
					' Clearing the closure makes the tab collar name stand alone. The
					' neck-extension block below can still set a closure for necklines 9, 10 and
					' 18.
					sClosure = ""
					
				Case 32 '--- Wrapped Tie
					If udtStyle.CFBoxPleat Then
						sCollar = "WrappedTieBoxPleat"
						sOpenExt = "" '--- prevent drawing FOpenWrappedTie if BoxPleat
					Else
						sCollar = "WrappedTie"
					End If
					   
				Case 14 '--- Peter Pan
					sCollar = "PeterPan"
					
				Case 15  '--- Square Collar
					sCollar = "SquareCollar"
					
				Case 16  '--- Fitted Hood
					sCollar = "FittedHood"
					
				Case 17  '--- Loose Hood
					sCollar = "LooseHood"
				
				Case 39  '--- Sport Hood
					sCollar = "SportHood"
					
				Case 24 '--- Scoop Neck
					sCollar = "ScoopNeck"
					
				Case 25 '--- Square Neck
					sCollar = "SquareNeck"
					
				Case 34 '--- Boat Neck
					sCollar = "BoatNeck"
					
				Case 18 '---VNeck Bodices
					sCollar = "VeeNeck"
					
				Case 20 '---Sailor inset
					sCollar = "InsetSailor"
				
				Case 31
					sCollar = "InsetCowl"
					
				Case 23 '---VeeRibbing Bodice ('97)
					sCollar = "VeeRibbing"
					
				Case 33 '---TriangleDrape
					sCollar = "TriangleDrape"
					sClosure = ""
					sOpenExt = ""
					
				Case 40 '--- Henley  (use neckline drawing with collar as name)
					Select Case .FNeckline
					    Case 1, 21
					        sCollar = "HenleyJewel"
					    Case 2
					        sCollar = "HenleyScoop"
					    Case 3
					        sCollar = "HenleyVNeck"
					    Case 16
					        sCollar = "HenleyCurvedVee"
					End Select
					
					sClosure = ""
					
				Case 29 '--- Ribbing
					Select Case .FNeckline
					Case 2
					    sCollar = "RibbingScoop"
					Case Else
					    sCollar = "Ribbing"
					End Select
					
				Case 19 '---Sailor
					sCollar = "Sailor"
				
				Case 27 '---Shawl
					
					Select Case .ShawlType
						Case 1 '---Regular
							sCollar = "Shawl"
						Case 2 'ZZ Wing
							sCollar = "WingShawl"
						Case 3 '--- ZZ Notched
							Select Case .NotchShape
								Case 1
									sCollar = "VNotchShawl"
								Case 2
									sCollar = "SquareNotchShawl"
								Case 3
									sCollar = "RoundNotchShawl"
							End Select
						Case 4
							sCollar = "ScallopedShawl"
					End Select
					
				Case 26 '---Lapels
					Select Case .LapelStyle
						Case 2 '---Clover
							Select Case .LapelShape
								Case 2
									Select Case .NotchShape
										Case 2
											sCollar = "PeakedCloverClover"
										Case Else
											sCollar = "PeakedCloverStraight"
									End Select
								Case Else
									Select Case .NotchShape
										Case 2
											sCollar = "PeakedStraightClover"
										Case Else
											sCollar = "LapelPeaked"
									End Select
							End Select
						Case 3 '---Squared
							Select Case .LapelShape
								Case 2
									sCollar = "LapelCloverSquared"
								Case Else
									sCollar = "LapelStraightSquared"
							End Select
						Case Else '--- Peaked Lapel; use reverse drawings for MainFront Neck
							Select Case .LapelShape
								Case 2
									Select Case .NotchShape
										Case 2
											sCollar = "LapelClover"
										Case Else
											sCollar = "LapelCloverStraight"
									End Select
								Case Else
									Select Case .NotchShape
										Case 2
											sCollar = "LapelStraightClover"
										Case Else
											sCollar = "Lapel"
									End Select
							End Select
					End Select
					
				Case 28 '--- Revere Lapel; use reverse drawings for MainFront Neck
					Select Case .LapelStyle
						Case 2
						Select Case .LapelShape
								Case 2
									sCollar = "ReverePeakedClover"
								Case Else
									sCollar = "ReverePeaked"
							End Select
						Case Else '--- Clover Revere
							Select Case .LapelShape
								Case 2
									sCollar = "RevereClover"
								Case Else
									sCollar = "Revere"
							End Select
					End Select
					
				Case Else
					' As with the neckline, the collar text becomes the collar part of symbol
					' names.
					sCollar = udtStyleText.CollarStyle
					
			End Select
			
			'--- Opening Extension needed for Diagonal and Corner Closures;
			'    also define FOpen Collar and Neck Extension
			Select Case .FNeckline
				Case 1, 21, 24, 25
					If Not (.CollarStyle = 32) Then '---not Wrapped Tie Collar
						sOpenExt = "FOpenJewel"
					End If
				Case 28
					sOpenExt = "FOpenJeweledVee"
				Case 2
					sOpenExt = "FOpenScoop"
				Case 3
					sOpenExt = "FOpenVNeck"
				Case 16
					sOpenExt = "FOpenCurvedVee"
				Case 4
					sOpenExt = "FOpenBoat"
				Case 17
					sOpenExt = "FOpenVeeBoat"
				Case 5, 27 '--- Sweetheart or Balloon
					sOpenExt = "FOpenSweetheart"
				Case 6
					sOpenExt = "FOpenSquare"
				Case 26 '--- S or Stepped
					sOpenExt = "FOpenStepped"
				Case 7 '--- Funnel
					sOpenExt = "FOpenFunnel"
				Case 15
					sOpenExt = "FOpenBuiltUp"
				Case 22
					sOpenExt = "FOpenStraight"
				Case 23 '--- Sabrina
					sOpenExt = "FOpenSabrina"
				Case 19 '---Horseshoe
					sOpenExt = "FOpenHorseshoe"
				Case 34 '---CowlNeck with ZigZag edge
					sOpenExt = "FOpenShelley"
				Case 35 '---CowlNeck with zigzag edge on both back and front
					sOpenExt = "FOpenSally"
				Case 11 '--- Lapel or Revere Lapel
					Select Case .CollarStyle
						Case 26 '--- Lapel
							sOpenExt = "FOpenLapel"
						Case 28 '--- Revere Lapel
							sOpenExt = "FOpenRevere"
					End Select
				Case 12 '--- Shawl
					sOpenExt = "FOpenShawl"
			End Select
			
			'--- Collar Style; define Opening Extension
			Select Case .CollarStyle
				Case 1, 2, 36 '---For Classic Blazer and Classic Vest use different openingextension than regular Convertible
					' bb is always True, so this tests whether the collar has a band.
					If .CollarBand = bb Then
						'--- CollarBand = True; yes band on classic blazer
						sOpenExt = "FOpenDressShirt"
					Else
						Select Case .FNeckline
							Case 28
								sOpenExt = "FOpenJeweledVee"
							Case 3, 16
								sOpenExt = "FOpenConvertibleVNeck"
							Case Else
								sOpenExt = "FOpenConvertible"
						End Select
					End If
				Case 42 '---DressShirt
					sOpenExt = "FOpenDressShirt"
				Case 4, 5, 6, 37, 41 '--- Mandarin or Nehru Bands or Mock Turtleneck
					Select Case .FNeckline
						Case 28
							sOpenExt = "FOpenJeweledVee"
						Case 3, 16
							sOpenExt = "FOpenMandarinVNeck"
						Case Else
							sOpenExt = "FOpenBand"
					End Select
				Case 10 '--- Bow Tie
					sOpenExt = "FOpenBowTie"
				Case 32 '--- Wrapped Tie
					If .CFBoxPleat = False Then
						sOpenExt = "FOpenWrappedTie"
					End If
				Case 7, 8, 30, 35, 43 '---Wingtip, Rounded,Shirt Darted, Chamois or Banded and welted, Employee shirt
					Select Case .FNeckline
						Case 28
							sOpenExt = "FOpenJeweledVee"
						Case Else
							sOpenExt = "FOpenDarted"
					End Select
				Case 12 '--- Ruffle Collar
					Select Case .FNeckline
						Case 28
							sOpenExt = "FOpenJeweledVee"
						Case 2
							sOpenExt = "FOpenRuffleScoop"
						Case Else
							sOpenExt = "FOpenRuffle"
					End Select
				Case 22 '---Flounce
					Select Case .FNeckline
						Case 28
							sOpenExt = "FOpenJeweledVee"
						Case 3, 16
							sOpenExt = "FOpenFlounceVNeck"
						Case 2 '---scoop bodice
							sOpenExt = "FOpenRuffleScoop"
						Case Else
							sOpenExt = "FOpenRuffle"
					End Select
				Case 13 '--- Surplice collar
					sOpenExt = "FOpenFlat"
				Case 14 '--- Peter Pan
					sOpenExt = "FOpenPeterPan"
				Case 15 '--- Square Collar
					sOpenExt = "FOpenSquareCollar"
				Case 16, 39 '--- Hood
					sOpenExt = "FOpenFittedHood"
				Case 17 '--- Loose Hood
					sOpenExt = "FOpenLooseHood"
				Case 29 '--- Ribbing
					Select Case .FNeckline
						Case 3, 16
							sOpenExt = "FOpenRibbingVNeck"
						Case 2
							sOpenExt = "FOpenRibbingScoop"
						Case Else
							sOpenExt = "FOpenRibbing"
					End Select
				Case 18 '---V-neck bodies
					sOpenExt = "FOpenVNeck"
				Case 33
					sOpenExt = ""    '---TriangleDrape    
				Case 19 '--- Sailor collar
					sOpenExt = "FOpenSailor"
				Case 20 '--- Sailor inset collar
					sOpenExt = "FOpenSailorInset"
				Case 21 '--- Italian collar
					sOpenExt = "FOpenItalian"
				Case 24 '--- Scoop Neck
					sOpenExt = "FOpenScoop"
				Case 25 '--- Square Neck
					sOpenExt = "FOpenSquareNeck"
				Case 34 '--- Boat Neck
					sOpenExt = "FOpenBoatNeck"
			End Select
			
			'---Define closure for Neck extension if necessary
			Select Case .FNeckline
				Case 9, 10, 18 '---USquare, VSquare, VNeck
					' For these necklines the neckline text replaces the neck name chosen above
					' and may also reset the closure, so the values from the earlier selects do
					' not survive.
					sNeck = udtStyleText.FNeckline
					Select Case .UClosure
						Case 0, 5
							sClosure = "Back"
							' "FOpen" is joined to the neckline text, so that text must match an
							' existing opening-extension symbol name.
							sOpenExt = "FOpen" & sNeck
						Case 1
							sClosure = "Sng"
						Case 3
							sClosure = "Zip"
						Case 17
							sOpenExt = "FOpen" & sNeck
						Case 2 '--- Double breasted
						Case 4 '--- Back Fly
					End Select
					
				Case 28 '--- JeweledVee
					If Not (modStructures.udtStyle.CollarStyle = 32) And Not (modStructures.udtStyle.CollarStyle = 10) Then '--- Not Wrapped or Bow Tie
						' Adds the suffix so VELSANIAGetCollarDrawing can place the collar symbol on its
						' own, e.g. "Convertible" becomes "ConvertibleJeweledVee". Bow Tie and
						' Wrapped Tie are left out because VELSANIAGetCollarDrawing names those as closure
						' plus collar.
						sCollar = sCollar & "JeweledVee"
					End If
					
				Case 3, 16 '---VNeck
					If .CollarStyle = 1 Or .CollarStyle = 2 Or .CollarStyle = 4 Or .CollarStyle = 6 Or .CollarStyle = 7 Or .CollarStyle = 22 Or .CollarStyle = 29 Or .CollarStyle = 36 Then
						' Only these collar styles get a VNeck variant. For example, "WingTip"
						' becomes "WingTipVNeck", and collar 1 with a band gives
						' "DressShirtVNeck".
						sCollar = sCollar & "VNeck"
					End If
			End Select
			
			' Runs last so that a front yoke removes the opening extension whatever the earlier
			' selects chose.
			If .FYoke Then ' No opening extension to FrontYokes
				sOpenExt = ""
			End If
			
		End With
		
	End Sub
	
	
	
	Friend Sub VELSANIAGetNecklineDrawing()
		
		' This is computed before any placement because VELSANIAGetCollarDrawing reads iLength without
		' setting it.
		iLength = VELSANIAGetDrawingLength()
		
		VELSANIAGetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
		
		'---place raglan MainFront neckline signature drawing if RaglanSleeve is selected
		If modStructures.udtStyle.SleeveStyle = 30 Then VELSANIAGetRaglanDrawing()
		
		With modStructures.udtStyle
			
			Select Case .CollarStyle
				
				' Only garments with no collar (0 or 38) are drawn here from the closure and neck
				' names; every other collar goes to VELSANIAGetCollarDrawing.
				Case 0, 38 '---Band Neck
					
					Select Case .UClosure
						Case 12 '---Diagonal uses symbols with different drawings for different styles
							'--- BackJewel, JewelForJewel
							SymbolName = "BackJewel"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
							SymbolName = "JewelForJewel"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
							
							SymbolName = "DiagonalJewel"
							PlaceDrawingSymbolBP(SymbolName, dpP0) ' Returns fronts to center
							
							' Garment types 3 and 5 choose the diagonal extension by ULength. All
							' others use Peplum's waist symbol or choose by iLength, and an
							' iLength outside 1 to 3 places none.
							Select Case modGlobals.giGarmentType '  Diagonal extensions
								Case 3, 5
									Select Case .ULength
										Case 0
											SymbolName = "DiagonalJumpsuit"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 1
											SymbolName = "DiagonalWaist"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 2, 3
											SymbolName = "DiagonalEmpire"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "DiagonalShort"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case Else
									Select Case udtStyleText.UStyle
										Case "Peplum"
											SymbolName = "DiagonalWaist"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case Else	
											Select Case iLength
												Case 1
													Select Case udtStyleText.UStyle
														Case "Crop Top", "Cropped", "Box"
															SymbolName = "DiagonalWaist"
															PlaceDrawingSymbolBP(SymbolName, dpP0)
														Case Else
															SymbolName = "DiagonalShort"
															PlaceDrawingSymbolBP(SymbolName, dpP0)
													End Select
												Case 2
													SymbolName = "DiagonalKnee"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
												Case 3
													SymbolName = "DiagonalLong"
													PlaceDrawingSymbolBP(SymbolName, dpP0) '----place lower closure
											End Select
									End Select
							End Select '--- end select garment type
							
						Case 11 '---Tab; uses symbols with different drawings for different styles
							Select Case modGlobals.giGarmentType
								Case 3, 5
									Select Case .ULength
										Case 1
											SymbolName = "VeeFrontWaist"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 2, 3
											SymbolName = "VeeFrontEmpire"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 4
											SymbolName = "VeeFrontDrop"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case 0
											SymbolName = "VeeFrontJumpsuit"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case Else
									Select Case udtStyleText.UStyle
										Case "Cropped", "Crop Top", "Peplum"
											SymbolName = "VeeFrontWaist"
											PlaceDrawingSymbolBP(SymbolName, dpP0)
										Case "Box", "Jeans"
											Select Case udtStyleText.UStyle
												Case "Box"
													SymbolName = "VeeFrontBox"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
												Case "Jeans"
													SymbolName = "VeeFrontBox"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
											End Select
										Case Else
											Select Case iLength
												Case 1
													SymbolName = "VeeFrontShort"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
												Case 2
													SymbolName = "VeeFrontKnee"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
												Case 3
													SymbolName = "VeeFrontLong"
													PlaceDrawingSymbolBP(SymbolName, dpP0) '--- Lower closure
											End Select
									End Select
									
							End Select
						Case 13
							Select Case modGlobals.giGarmentType '--- Diagonal Closure
								Case 5 '--- LEOTARD BACK
									Select Case .ULength
										Case 2, 3
											SymbolName = "EmpireSurpliceJumpsuit"
										Case Else
											SymbolName = "SurpliceJumpsuit"
									End Select
								Case Else
									Select Case .ULength
										Case 2, 3
											SymbolName = "EmpireSurpliceNeck"
										Case Else
											SymbolName = "SurpliceNeck"
									End Select
							End Select
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 14 '---Band Neck
							Select Case modGlobals.giGarmentType '--- Diagonal Closure
								Case 5 '--- LEOTARD BACK
									SymbolName = "BandNeckForJumpsuit"
								Case Else
									SymbolName = "BandNeck"
							End Select
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case Else
							Select Case udtStyleText.UStyle
								Case "Sundress", "Bib Top", "Tie Top"
									' Style prefixes go in front of the names from VELSANIAGetNeckClosure.
									' With a back closure, a Sundress gives "SundressBack" &
									' "Straight" = "SundressBackStraight". The changed sOpenExt is
									' the one placed by the opening-extension block below, since
									' nothing in between reruns VELSANIAGetNeckClosure.
									If udtStyleText.UStyle = "Sundress" Then sNeck = "Straight"
									If udtStyleText.UStyle = "Sundress" Then sClosure = "Sundress" & sClosure
									If udtStyleText.UStyle = "Sundress" Then sOpenExt = "Sundress" & sOpenExt
									If udtStyleText.UStyle = "Bib Top" Then sClosure = "SemiFittedBibTop" & sClosure
									If udtStyleText.UStyle = "Bib Top" Then sNeck = "Straight"
									If udtStyleText.UStyle = "Bib Top" Then sOpenExt = "BibTopFOpenStraight"
									If udtStyleText.UStyle = "Tie Top" Then sClosure = "TieTop" & sClosure
									If udtStyleText.UStyle = "Tie Top" Then sNeck = "Scoop"
									If udtStyleText.UStyle = "Tie Top" Then sOpenExt = "TieTopFOpenScoop"
									' Joins closure and neck, e.g. UClosure 1 with a Crew neckline
									' gives "Sng" & "Crew" = "SngCrew".
									SymbolName = sClosure & sNeck
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = sClosure & sNeck
									PlaceDrawingSymbolBP(SymbolName, dpP0)
									Select Case .FNeckline
										Case 1, 9, 10, 18, 24, 25, 26, 27, 28
											Select Case .BNeckline
												Case 1, 7, 14, 17
													SymbolName = "JewelForJewel"
													PlaceDrawingSymbolBP(SymbolName, dpP0)
											End Select
										Case 2, 3, 5, 6, 16, 19
											If .BNeckline = 1 Then
												' Only a Jewel back gets this symbol, named after
												' the front neck, e.g. FNeckline 3 gives
												' "JewelForVNeck".
												SymbolName = "JewelFor" & sNeck
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											End If
									End Select
							End Select
							'--- PLACE BoxPleat JEWEL FOR JEWELED VEE
							If .CFBoxPleat Then
								' This block runs only in the branch for closures other than tab,
								' diagonal, surplice and band neck. Crop Top, Cropped and Box get
								' the waist pleat and never "CfPleatForJeweled". Other styles get
								' a length pleat only for iLength 1 to 3.
								Select Case udtStyleText.UStyle
									Case "Crop Top", "Cropped", "Box"
										SymbolName = "JewelBoxPleatWaist"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										Select Case iLength
											Case 3
												SymbolName = "JewelBoxPleatLong"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 2
												SymbolName = "JewelBoxPleatKnee"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
											Case 1
												SymbolName = "JewelBoxPleatShort"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
										Select Case .FNeckline
											Case 28
												SymbolName = "CfPleatForJeweled"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
								End Select
							End If
					End Select
					
				Case Else
					VELSANIAGetCollarDrawing()
			End Select
			
			'---Opening Extension for Non-Zipper Leotard
			If modGlobals.giGarmentType = 5 Then
				' For leotard garments the opening extension goes only with back closures 0 and 5,
				' and the plain Leotard styles get none.
				Select Case .UClosure
					Case 0, 5
						Select Case udtStyleText.UStyle
							Case "Leotard", "Skirted Leotard"
								' do nothing
							Case Else
								SymbolName = sOpenExt
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Else
				Select Case .FNeckline
					Case 9, 10, 15, 18 '---Open Fullback
						Select Case .UClosure
							Case 0, 5
								SymbolName = sOpenExt
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Case Else
						' Outside the open-fullback necklines, only a closed fullback (closure
						' 17), FDarts 4 or a centre-front box pleat gets the opening extension.
						If (.UClosure = 17) Or (.FDarts = 4) Or (.CFBoxPleat) Then  '---'ClosedFullback
							SymbolName = sOpenExt
							PlaceDrawingSymbolBP(SymbolName, dpP0)  '---fullbacks, darts and Box Pleats have opening extensions
						End If
				End Select
			End If
			
			Select Case modGlobals.giGarmentType
				Case 5
					Select Case .UClosure
						Case 0, 5, 14
							Select Case udtStyleText.UStyle
								Case "Leotard", "Skirted Leotard"
									' do nothing
								Case Else
									SymbolName = "PantCrotch"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
					
					If .FNeckline = 30 Then '---4/27/05  Long Crotch Bodysuit
						Select Case .ULength
							Case 1
								SymbolName = "PantCrotch"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2, 3
								SymbolName = "BackEmpire"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "PantCrotch"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					End If
					
					' TriangleDrape collars and HemShape 6 get no neck extension.
					If (.CollarStyle <> 33) And (.HemShape <> 6) Then
						VELSANIAGetNecklineExtensionDrawing()
					End If
					
				Case 3
					
					' Diagonal and Tab closures are left out here because their length symbols
					' come from the Diagonal and VeeFront placements above.
					If (.UClosure <> 12) And (.UClosure <> 11) Then ' Not Diagonal or Tabs
						VELSANIAGetNecklineExtensionDrawing()
					End If
					
				Case 2, 4, 13, 15
					Select Case udtStyleText.UStyle
						' These short upper styles get only the empire extension, never the full
						' neck extension with its length symbol.
						Case "Vest", "Tail Coat", "Tie Front", "Classic Vest", "Crop Top", "Pinafore", "Pinafore Vest", "Box", "Cropped", "Jeans", "Capelet"
							VELSANIAGetEmpireExtensionDrawing()
							
						Case "Peplum"
							Select Case udtStyleText.PeplumStyle
								Case "Waistband"
									VELSANIAGetEmpireExtensionDrawing()
								Case Else
									VELSANIAGetNecklineExtensionDrawing()
							End Select
							
						Case Else
							Select Case .UClosure
								Case 11, 12
									' Tabs or Diagonal: nothing
								Case Else
									If .HemShape = 6 Then '---Princess Tutu
										VELSANIAGetEmpireExtensionDrawing()
									Else
										If .CollarStyle <> 33 Then
											VELSANIAGetNecklineExtensionDrawing()
										End If
										
									End If
							End Select
							
					End Select
					
			End Select
			
		End With
		
	End Sub
	
	'---Place signature drawing of chosen collar style
	Friend Sub VELSANIAGetCollarDrawing()
		
		' The names are rebuilt here, so prefixes added in VELSANIAGetNecklineDrawing never reach the
		' collar symbols. iLength is not recomputed, so the Diagonal length choice below depends
		' on the caller having set it.
		VELSANIAGetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
		
		Select Case modStructures.udtStyle.FNeckline
			Case 9, 10, 18 '---VSquare or VNeck or USquare
				' VSquareBandNeck, UShapedPaternityDress
				SymbolName = "Back" & sCollar
				PlaceDrawingSymbolBP(SymbolName, dpP0)
			Case 28 '--- JeweledVee
				Select Case modStructures.udtStyle.CollarStyle
					Case 10, 32 '--- Bow Tie, Wrapped Ties
						' Bow Tie and Wrapped Tie keep the closure prefix, e.g. "Sng" & "BowTie" =
						' "SngBowTie", because VELSANIAGetNeckClosure gives them no JeweledVee suffix.
						SymbolName = sClosure & sCollar
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						'--- place FrontCollar symbol and ChopFOpen symbol
						SymbolName = sCollar
						PlaceDrawingSymbolBP(SymbolName, dpP0)
						sClosure = sClosure & "ForJeweled"
						SymbolName = sClosure
						PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
			Case Else
				' For example, "Sng" & "PeterPan" = "SngPeterPan".
				SymbolName = sClosure & sCollar
				PlaceDrawingSymbolBP(SymbolName, dpP0)
		End Select
		
		Select Case modStructures.udtStyle.FNeckline
			Case 9, 10, 18 '---VSquare or VNeck or USquare
				' For these necklines sNeck is the neckline text set by VELSANIAGetNeckClosure, so the
				' name is the closure, then "For", then that text.
				SymbolName = sClosure & "For" & sNeck
				PlaceDrawingSymbolBP(SymbolName, dpP0)
				' Single-breasted and zipper closures get the closed triangle extension; back
				' closures 0, 5 and 17 get the open one.
				Select Case modStructures.udtStyle.CollarStyle
					Case 4, 5, 6, 37, 41 '--- Mandarin/Nehru Band or Mock Turtleneck
						Select Case modStructures.udtStyle.UClosure
							Case 1, 3 '--- close extension for single breasted or zipper
								SymbolName = "TriangleExtForBand"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 0, 5, 17 '--- open all others
								SymbolName = "FOpenTriangleExtForBand"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
							Case 4
						End Select
					Case 16, 17, 39 '--- Fitted Hood
						Select Case modStructures.udtStyle.UClosure
							Case 1, 3 '--- close extension for single breasted or zipper
								SymbolName = "TriangleExtForHood"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 0, 5, 17 '--- open all others
								SymbolName = "FOpenTriangleExtForHood"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
							Case 4
						End Select
					Case 1, 2, 42 '--- Convertible or DressShirt
						Select Case modStructures.udtStyle.UClosure
							Case 1, 3 '--- close extension for single breasted or zipper
								SymbolName = "TriangleExtForShirt"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 0, 5, 17 '--- open all others
								SymbolName = "FOpenTriangleExtForShirt"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
							Case 4
						End Select
					Case 7, 8, 30, 35, 36, 43 '--- Wingtip or Rounded or Darted, ShirtTail or Employee or StandAndFall
						Select Case modStructures.udtStyle.UClosure
							Case 1, 3 '--- close extension for single breasted or zipper
								SymbolName = "TriangleExtForDarted"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 0, 5, 17 '--- open all others
								SymbolName = "FOpenTriangleExtForDarted"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
							Case 4
						End Select
				End Select
		End Select
		
		If modStructures.udtStyle.CollarStyle = 33 Then '--- TriangleDrape
			SymbolName = "JewelForJewel"
			PlaceDrawingSymbolBP(SymbolName, dpP0)
		End If
		
		'--- PLACE BoxPleat JEWEL FOR JEWELED VEE
		If modStructures.udtStyle.CFBoxPleat Then
			Select Case modStructures.udtStyle.FNeckline
				Case 28
					SymbolName = "CfPleatForJeweled"
					PlaceDrawingSymbolBP(SymbolName, dpP0)
				Case Else
					If Not (modStructures.udtStyle.CollarStyle = 32) Then
						' Box pleats on other necklines place the neckline's opening extension,
						' "FOpen" joined to the neckline text. Wrapped Tie collars get none here.
						SymbolName = "FOpen" & modStructures.udtStyleText.FNeckline
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					End If
			End Select
		End If
		
		' Diagonal closures add a length symbol after the collar, using the iLength the caller
		' set.
		Select Case modStructures.udtStyle.UClosure
			Case 12
				Select Case modGlobals.giGarmentType
					Case 3, 5
						Select Case modStructures.udtStyle.ULength
							Case 0
								sClosure = "DiagonalJumpsuit"
							Case 1
								sClosure = "DiagonalWaist"
							Case 2, 3
								sClosure = "DiagonalEmpire"
							Case 4
								sClosure = "DiagonalShort"
							Case Else
								Exit Sub
						End Select
					Case Else
						Select Case iLength
							Case 1
								Select Case udtStyleText.UStyle
									Case "Crop Top", "Cropped", "Box"
										sClosure = "DiagonalWaist"
									Case Else
										sClosure = "DiagonalShort"
								End Select
							Case 2
								sClosure = "DiagonalKnee"
							Case 3
								sClosure = "DiagonalLong"
							Case Else
								Exit Sub
						End Select
				End Select
				SymbolName = sClosure
				PlaceDrawingSymbolBP(SymbolName, dpP0)
		End Select
		
	End Sub
	
	'--- place empire extension if necessary
	Friend Sub VELSANIAGetEmpireExtensionDrawing()
		
		' The names are rebuilt so the empire symbol uses the plain closure name, e.g. "Sng" &
		' "Empire" = "SngEmpire". FDarts 4 is tested before the garment type, so it adds the
		' symbol for jumpsuit garments as well.
		VELSANIAGetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
		
		'--- GET Closure and Collar for EMPIRE EXTENSION
        If udtStyle.FDarts = 4 Then
            SymbolName = sClosure & "Empire"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        ElseIf modGlobals.giGarmentType = 5 Then
            ' Jumpsuit back - no Empire Extension
            ' MOST JUMPSUIT NECKLINES do not need Empire Extension Drawing Symbols
            If udtStyle.FNeckline <> 14 And udtStyle.FNeckline <> 13 Then
                Select Case udtStyleText.UStyle
                    Case "Leotard", "Skirted Leotard"
                        ' Plain leotards place the empire symbol only with a zipper.
                        If udtStyle.UClosure = 3 Then
                            SymbolName = sClosure & "Empire"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        SymbolName = sClosure & "Empire"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
		Else
			Select Case modStructures.udtStyle.UClosure '--- closure
				Case 1, 2, 3, 7, 8, 17
					SymbolName = sClosure & "Empire"
					PlaceDrawingSymbolBP(SymbolName, dpP0)
				Case 14
					' VELSANIAGetNeckClosure gives closure 14 an empty name, so the hidden empire symbol
					' is named directly.
					SymbolName = "HidEmpire"
					PlaceDrawingSymbolBP(SymbolName, dpP0)
				Case 13
					' Surplice closures have an empire symbol only at ULength 2 and 3.
					Select Case modStructures.udtStyle.ULength
						Case 2, 3
							SymbolName = sClosure & "Empire"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				Case 0, 5 '--- Back Closure
					' Back closures take an empire symbol only on the open-back necklines 9, 10,
					' 15 and 18.
					Select Case modStructures.udtStyle.FNeckline
						Case 9, 10, 15, 18
							SymbolName = sClosure & "Empire"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				Case Else
					'No Empires
			End Select
		End If
		
	End Sub
	
	'--- Get neckline or back extension and neckline drawing
	Friend Sub VELSANIAGetNecklineExtensionDrawing()
		
		' Recomputed so this routine does not depend on its caller having set iLength.
		iLength = VELSANIAGetDrawingLength()
		
		VELSANIAGetNeckClosure(sClosure, sNeck, sCollar, sOpenExt)
		
		' This must run before sClosure is replaced below. VELSANIAGetEmpireExtensionDrawing calls
		' VELSANIAGetNeckClosure, which would reset sClosure to the plain closure name and undo prefixes
		' such as "ToddlerSng" or "Open".
		VELSANIAGetEmpireExtensionDrawing()
		
		'--- place closure for neck extension
		Select Case modStructures.udtStyle.UClosure
			' These names serve only the length symbols below, e.g. a toddler zipper gives
			' "ToddlerZip" & "Long" = "ToddlerZipLong". Other closures keep the VELSANIAGetNeckClosure
			' name, such as "DblKnee".
			Case 14
				sClosure = "Hid"
			Case 17
				sClosure = "Open"
			Case 1
				Select Case modGlobals.giGarmentType
					Case 15
						sClosure = "ToddlerSng"
					Case Else
						sClosure = "Sng"
				End Select
			Case 3
				Select Case modGlobals.giGarmentType
					Case 15
						sClosure = "ToddlerZip"
					Case 4
						sClosure = "JacketZip"
					Case Else
						sClosure = "Zip"
				End Select
		End Select
		
		Select Case udtStyleText.UStyle
			Case "Peplum"
				Select Case udtStyleText.PeplumStyle
					' These peplum styles place no neck-extension length symbol. Other peplums
					' fall back to Short for any iLength but 2 and 3.
					Case "Petal", "Split", "Handkerchief"
					Case Else
						Select Case iLength
							Case 3
								SymbolName = sClosure & "Long"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case 2
								SymbolName = sClosure & "Knee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = sClosure & "Short"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case Else
				' Outside Peplum, an iLength other than 1 to 3 places no length symbol.
				Select Case iLength
					Case 3
						SymbolName = sClosure & "Long"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = sClosure & "Knee"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 1
						' At short length a leotard only gets "ZipShort" with a zipper.
						' Jumpsuit-type styles of garment types 5, 13 and 14 use the "Jumpsuit"
						' symbol instead of "Short".
						Select Case modGlobals.giGarmentType
							Case 5
								Select Case udtStyleText.UStyle
									Case "Leotard", "Skirted Leotard"
										Select Case modStructures.udtStyle.UClosure
											Case 3
												SymbolName = "ZipShort"
												PlaceDrawingSymbolBP(SymbolName, dpP0)
										End Select
									Case Else
										SymbolName = sClosure & "Jumpsuit"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Case 13, 15
								Select Case udtStyleText.UStyle
									Case "Jumpsuit", "Sleeper", "Playsuit"
										SymbolName = sClosure & "Jumpsuit"
									Case "Leotard"
										SymbolName = sClosure & "Short"
									Case Else
										SymbolName = sClosure & "Short"
								End Select
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = sClosure & "Short"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
		End Select
		
		Select Case modStructures.udtStyle.FNeckline
			Case 9, 10, 15, 18 '--- USquareNeck, VSquareNeck, SquareNeck, or VNeck:  add Closed/Open Full back
				' Open-back necklines with a back closure also get the open full-back length
				' symbol, whose name does not depend on the closure.
				If (modStructures.udtStyle.UClosure = 0) Or (modStructures.udtStyle.UClosure = 5) Then
					Select Case iLength
						Case 3
							SymbolName = "OpenLong"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case 2
							SymbolName = "OpenKnee"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case Else
							SymbolName = "OpenShort"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				End If
		End Select
		
	End Sub
	
	Friend Sub VELSANIAGetRaglanDrawing()
		
		' With no collar the raglan symbol is chosen by neckline; otherwise it is chosen by
		' collar. "RaglanJewelNeck" is the fallback in both tables.
		If (modStructures.udtStyle.CollarStyle = 0) Or (modStructures.udtStyle.CollarStyle = 38) Then
			Select Case modStructures.udtStyle.FNeckline
				Case 29
					SymbolName = "RaglanVeeFrontNeck"
					
				Case 3
					' Only VNeck and Curved Vee have separate single- and double-breasted raglan
					' symbols.
					Select Case modStructures.udtStyle.UClosure
						Case 1
							SymbolName = "SngRaglanVNeck"
						Case 2
							SymbolName = "DblRaglanVNeck"
						Case Else
							SymbolName = "RaglanVNeck"
					End Select
					
				Case 2
					SymbolName = "RaglanScoopNeck"
					
				Case 16
					Select Case modStructures.udtStyle.UClosure
						Case 1
							SymbolName = "SngRaglanCurvedVeeNeck"
						Case 2
							SymbolName = "DblRaglanCurvedVeeNeck"
						Case Else
							SymbolName = "RaglanCurvedVeeNeck"
					End Select
					
				Case 5
					SymbolName = "RaglanSweetheartNeck"
					
				Case 6
					SymbolName = "RaglanSquareNeck"
					
				Case 11
					SymbolName = "RaglanLapelNeck"

				Case 21
					SymbolName = "RaglanCrewNeck"
					
				Case Else
					SymbolName = "RaglanJewelNeck"
			End Select
			
			PlaceDrawingSymbolBP(SymbolName, dpP0)
			
		Else
			
			Select Case modStructures.udtStyle.CollarStyle
				
				Case 4, 5, 37, 41 '--- mandarin or nehru band
					Select Case modStructures.udtStyle.FNeckline
						Case 3, 16
							SymbolName = "RaglanMandarinVNeck"
						Case 28
							SymbolName = "RaglanMandarinJeweledVee"
						Case Else
							SymbolName = "RaglanMandarin"
					End Select
					
				Case 6 '--- Nehru Collar
					Select Case modStructures.udtStyle.FNeckline
						Case 3, 16
							SymbolName = "RaglanNehruVNeck"
						Case 28
							SymbolName = "RaglanMandarinJeweledVee"
						Case Else
							SymbolName = "RaglanMandarin"
					End Select
					
				Case 1, 8, 30, 35, 43
					Select Case modStructures.udtStyle.FNeckline
						Case 3, 16
							SymbolName = "RaglanConvertibleVNeck"
						Case Else
							Select Case modStructures.udtStyle.CollarStyleLine
								Case 3
									SymbolName = "RaglanScallopedCollar"
								Case Else
									SymbolName = "RaglanConvertible"
							End Select
					End Select
					
				Case 2 '--- Shirt Collar; never has JeweledVee
					Select Case modStructures.udtStyle.FNeckline
						Case 3, 16
							SymbolName = "RaglanConvertibleVNeck"
						Case Else
							SymbolName = "RaglanShirt"
					End Select
					
				Case 45
					SymbolName = "RaglanCowlCollar"
					
				Case 3 '--- Crossover; combined raglan's
					SymbolName = "RaglanCrossover"
					
				Case 31, 33
					SymbolName = "RaglanVNeck"
					
				Case 42
					SymbolName = "RaglanDressShirt"
					
				Case 13, 14
					SymbolName = "RaglanFlat"
					
				Case 40
					Select Case modStructures.udtStyle.FNeckline
						Case 1, 21
							SymbolName = "RaglanHenleyJewel"
						Case 2
							SymbolName = "RaglanHenleyScoop"
						Case 3, 16
							SymbolName = "RaglanHenleyVNeck"
						Case Else
							SymbolName = "RaglanHenleyJewel"
					End Select
					
				Case 21
					SymbolName = "RaglanItalianCollar"
					
				Case 29
					Select Case modStructures.udtStyle.FNeckline
						Case 3, 16
							SymbolName = "RaglanVNeckCollar"
						Case 2
							SymbolName = "RaglanRibbing"
						Case Else
							SymbolName = "RaglanCrewNeck"
					End Select
					
				Case 24
					SymbolName = "RaglanRibbing"
					
				Case 12
					Select Case modStructures.udtStyle.FNeckline
						Case 28
							SymbolName = "RaglanMandarinJeweledVee"
						Case 1
							SymbolName = "RaglanJewelFlounce"
						Case Else
							SymbolName = "RaglanRuffleCollar"
					End Select
					
				Case 22
					Select Case modStructures.udtStyle.FNeckline
						Case 28
							SymbolName = "RaglanShirtJeweledVee"
						Case 1
							SymbolName = "RaglanJewelFlounce"
						Case Else
							SymbolName = "RaglanFlounce"
					End Select
					
				Case 19, 20
					SymbolName = "RaglanSailor"
					
				Case 15
					Select Case modStructures.udtStyle.FNeckline
						Case 28
							SymbolName = "RaglanSquareJeweledVee"
						Case Else
							SymbolName = "RaglanSquareCollar"
					End Select
					
				Case 25
					SymbolName = "RaglanSquareNeckCollar"
					
				Case 36   '--- Stand and Fall
					Select Case udtStyle.FNeckline
						Case 3, 16
							SymbolName = "RaglanStandFallVNeck"
						Case 28
							SymbolName = "RaglanShirtJeweledVee"
						Case Else
							SymbolName = "RaglanStandFall"
					End Select
					
				Case 11
					SymbolName = "RaglanTabCollar"
					
				Case 18
					SymbolName = "RaglanVNeckCollar"
					
				Case 7
					Select Case udtStyle.FNeckline
						Case 3, 16
							SymbolName = "RaglanWingTipVNeck"
						Case 28
							SymbolName = "RaglanJeweledVee"
						Case Else
							SymbolName = "RaglanWingTip"
					End Select
					
				Case 32
					SymbolName = "RaglanWrappedTieCollar"
					
				Case 26
					Select Case modStructures.udtStyle.LapelStyle
						Case 1
							Select Case modStructures.udtStyle.NotchShape
								Case 2
									SymbolName = "RaglanNotchClover"
								Case Else
									SymbolName = "RaglanLapelNeck"
							End Select
						Case 2
							Select Case modStructures.udtStyle.LapelShape
								Case 2
									SymbolName = "RaglanLapelPeakedClover"
								Case Else
									SymbolName = "RaglanLapelPeaked"
							End Select
						Case 3
							SymbolName = "RaglanLapelSquared"
					End Select
					
				Case Else
					SymbolName = "RaglanJewelNeck"
			End Select
			
			PlaceDrawingSymbolBP(SymbolName, dpP0)
			
		End If
		
	End Sub
	
	Friend Sub VELSANIAGetCrissCrossDrawing()
		
		Select Case modStructures.udtStyle.CollarStyle
			Case 12
				' WaistFit 3 forces the unfitted symbols whatever the darts; otherwise FDarts 0
				' counts as unfitted. Collar 12 uses the ruffle symbols, 22 the flounce ones, and
				' all other collars the arm symbol.
				Select Case modStructures.udtStyle.WaistFit
					Case 3 '--- Unfitted
						SymbolName = "CrissCrossCollarUnfittedR"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "CrissCrossRuffleUnfitted"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						Select Case modStructures.udtStyle.FDarts
							Case 0 '--- Unfitted
								SymbolName = "CrissCrossCollarUnfittedR"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "CrissCrossRuffleUnfitted"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "CrissCrossCollarFittedR"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "CrissCrossRuffleFitted"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case 22
				Select Case modStructures.udtStyle.WaistFit
					Case 3 '--- Unfitted
						SymbolName = "CrissCrossCollarUnfittedR"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
						SymbolName = "CrissCrossFlounceUnfitted"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case Else
						Select Case modStructures.udtStyle.FDarts
							Case 0 '--- Unfitted
								SymbolName = "CrissCrossCollarUnfittedR"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "CrissCrossFlounceUnfitted"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "CrissCrossCollarFittedR"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "CrissCrossFlounceFitted"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
			Case Else
				SymbolName = "CrissCrossArmR"
				PlaceDrawingSymbolBP(SymbolName, dpP0)
		End Select
		
	End Sub
	
	Friend Sub VELSANIAGetSkirtWrapShapeDrawing()
		
		iLength = VELSANIAGetDrawingLength()
		
		' Only garment type 8 gets a wrap waistband, and only for LWaist 1, 4, 6 and 8. Jeans and
		' Hip Hugger use the hip version.
		Select Case modGlobals.giGarmentType
			Case 8
				If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then '--- Jeans
					Select Case modStructures.udtStyle.LWaist
						Case 1, 4, 6, 8
							SymbolName = "HipWrapButtonWaistband"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				Else
					Select Case modStructures.udtStyle.LWaist
						Case 1, 4, 6, 8
							SymbolName = "WrapButtonWaistband"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				End If
		End Select
		
		Select Case modStructures.udtStyle.SkirtWrapShape
				
			Case 1 '--- Straight
				If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
					If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
						SymbolName = "HipWrapExtension"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					End If
				Else
					' ULength 4 skips the short wrap extension.
					If Not (modStructures.udtStyle.ULength = 4) Then
						SymbolName = "WrapExtShort"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					End If
				End If
				' These back extensions are added to the short one for knee and long lengths;
				' iLength 1 places nothing more.
				Select Case iLength '--- Extensions from Back; Front Extensions follow
					Case 3
						SymbolName = "WrapExtLong"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "WrapExtKnee"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
					
			Case 2 '--- Asymmetrical
				' ULength 4 uses the drop symbols. In this shape and the similar ones below, every
				' iLength other than 3 uses the Knee symbol.
				If modStructures.udtStyle.ULength = 4 Then
					Select Case iLength
						Case 3
							SymbolName = "DiagonalDropLong"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case Else
							SymbolName = "DiagonalDropKnee"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				Else
					If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
						Select Case iLength
							Case 3
								SymbolName = "DiagonalHipLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "DiagonalHipKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Else
						Select Case iLength
							Case 3
								SymbolName = "DiagonalWrapLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "DiagonalWrapKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					End If
				End If
				
				
			Case 3 '--- Rounded
				If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
					If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
						SymbolName = "HipWrapExtension"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					End If
				Else
					If Not (modStructures.udtStyle.ULength = 4) Then
						SymbolName = "WrapExtShort"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					End If
				End If
				Select Case iLength
					Case 3
						SymbolName = "RoundedLong"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "RoundedKnee"
						PlaceDrawingSymbolBP(SymbolName, dpP0)
				End Select
					
			Case 4 '--- Arc Line
				If modStructures.udtStyle.ULength = 4 Then
					Select Case iLength
						Case 3
							SymbolName = "CurvedDropLong"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case Else
							SymbolName = "CurvedDropKnee"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				Else
					If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
						Select Case iLength
							Case 3
								SymbolName = "CurvedHipLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "CurvedHipKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Else
						Select Case iLength
							Case 3
								SymbolName = "CurvedLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "CurvedKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					End If
				End If
				
			Case 6 '--- Petal
				' LStyle 6 or ULength 4 uses the yoke petal symbols. A HemlineSweep other than 1
				' to 3 places nothing.
				If modStructures.udtStyle.LStyle = 6 Or modStructures.udtStyle.ULength = 4 Then
					Select Case modStructures.udtStyle.HemlineSweep
						Case 1
							Select Case iLength
								Case 3
									SymbolName = "StraightYokePetalLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "StraightYokePetalKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 2
							Select Case iLength
								Case 3
									SymbolName = "FlaredYokePetalLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "FlaredYokePetalKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
						Case 3
							Select Case iLength
								Case 3
									SymbolName = "TaperedYokePetalLong"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
								Case Else
									SymbolName = "TaperedYokePetalKnee"
									PlaceDrawingSymbolBP(SymbolName, dpP0)
							End Select
					End Select
				Else
					Select Case modStructures.udtStyle.HemlineSweep
						Case 1
							If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
								Select Case iLength
									Case 3
										SymbolName = "StraightPetalHipLong"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "StraightPetalHipKnee"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Else
								Select Case iLength
									Case 3
										SymbolName = "StraightPetalLong"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "StraightPetalKnee"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							End If
						Case 2
							If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
								Select Case iLength
									Case 3
										SymbolName = "FlaredPetalHipLong"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "FlaredPetalHipKnee"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Else
								Select Case iLength
									Case 3
										SymbolName = "FlaredPetalLong"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "FlaredPetalKnee"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							End If
						Case 3
							If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
								Select Case iLength
									Case 3
										SymbolName = "TaperedPetalHipLong"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "TaperedPetalHipKnee"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							Else
								Select Case iLength
									Case 3
										SymbolName = "TaperedPetalLong"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
									Case Else
										SymbolName = "TaperedPetalKnee"
										PlaceDrawingSymbolBP(SymbolName, dpP0)
								End Select
							End If
					End Select
				End If
				
			Case 5 '--- Scalloped
				If modStructures.udtStyle.ULength = 4 Then
					Select Case iLength
						Case 3
							SymbolName = "ScallopedDropLong"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
						Case Else
							SymbolName = "ScallopedDropKnee"
							PlaceDrawingSymbolBP(SymbolName, dpP0)
					End Select
				Else
					If udtStyleText.LStyle = "Jeans" Or udtStyleText.LStyle = "Hip Hugger" Then
						Select Case iLength
							Case 3
								SymbolName = "ScallopedHipLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "ScallopedHipKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					Else
						Select Case iLength
							Case 3
								SymbolName = "ScallopedLong"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "ScallopedKnee"
								PlaceDrawingSymbolBP(SymbolName, dpP0)
						End Select
					End If
				End If
				
		End Select
		
	End Sub
	
End Module
