''' <summary>
''' Builds the pattern pieces for the combined-style collections by reading the chosen style names
''' in udtStyleText and the numeric codes in udtStyle, then calling the piece routines for front,
''' back and extras in a fixed order. Every routine works on the shared surface gActiveCAD. The main
''' passes hide it, clear it, draw, and show it again at the end. The cuff and hemline passes add to
''' the drawing already there instead of clearing it. DrawPMB05 and DrawPMB07 end with the hemline
''' pass, DrawPMB05 also draws a drop skirt, and CollectionsDrawSleeve finishes with the cuff pass.
''' Several passes write into udtStyle or udtStyleText (StrapStyle, ULength, LStyle, torso dart
''' counts), so a pass run later sees those values, not the user's originals. gbComboFacing is set
''' by the DrawPMB05, DrawPMB07 and DrawPMB08 passes and read later by the sleeve pass.
''' </summary>
Module modCollectionsPatterns
	''This Module is used to draw patterns that combine two or more different patterns.

	Friend Sub DrawPMB05()
		' IPt1 is used only by the Oversized Kimono case, as the offset that moves the belt away
		' from the other pieces.
		Dim IPt1 As Point2d = New Point2d
		' Both side selectors are set to 0 at the start of every pass in this module, so nothing
		' left by an earlier pass carries into the routines called below.
		giFBodySide = 0
		giBBodySide = 0

		' The result is kept in gbComboFacing. CollectionsDrawSleeve reads it later to choose
		' neckline facings over armhole facings, so this pass must run before the sleeve pass for
		' that choice to match the current style.
		gbComboFacing = SetCombinationFacing()
		' The surface stays hidden while it is cleared and redrawn. It is shown again only under
		' the test at the end of this routine, so in release mode with another interface style it
		' stays hidden.
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()
		' The match is on the exact style name. A name not listed draws no bodice, but the drop
		' skirt, hemline and sloper steps below still run.
		Select Case udtStyleText.UStyle
			Case "Camisole"
				SheathDecoCamisoleFront()
				SheathDecoCamisoleBack()
				StraightStraps()
			Case "Chevron"
				SheathChevronFront()
				SheathDecoBack()
			Case "Curved Yokes"
				SheathCurvedYokesFront()
				SheathCurvedYokesBack()
			Case "Deep Plunge"
				SheathDeepPlungeFront()
				SheathDeepPlungeBack()
			Case "Deep Vee"
				' FDarts 5 gives the darted Deep Vee front. Any other value, 0 included, gives the
				' no-darts front, and the back is the flapper back either way.
				Select Case udtStyle.FDarts
					Case 5
						SheathDeepVeeFront()
					Case Else
						SheathDeepVeeNoDartsFront()
				End Select
				SheathFlapperBack()
			Case "Diamond Chemise"
				SheathDiamondChemiseFront()
				SheathDiamondChemiseBack()
			Case "Diamond Insets"
				' Silhouette 2 takes the Deco dolman bodices, with FDarts 8 and BDarts 5 choosing
				' the shoulder-princess versions. Every other silhouette takes the flapper sheath.
				' The diamond inset pieces are drawn after the bodice in both branches.
				Select Case udtStyle.Silhouette
					Case 2
						Select Case udtStyle.FDarts
							Case 8
								DecoDolmanShoulderPrincessFront()
							Case Else
								DecoDolmanFront()
						End Select
						Select Case udtStyle.BDarts
							Case 5
								DecoDolmanShoulderPrincessBack()
							Case Else
								DecoDolmanBack()
						End Select
					Case Else
						Select Case udtStyle.FDarts
							Case 0
								SheathFlapperNoDartsFront()
							Case Else
								SheathFlapperFront()
						End Select
						SheathFlapperBack()
				End Select
				DiamondInsetFront()
				DiamondSideseamInset()
			Case "Flapper"
				giComponentFlag = giComponentFlag
				' Same silhouette split as Diamond Insets, but the non-dolman branch also maps
				' FDarts 8 and 9 and BDarts 5 and 6 to princess variants. Front and back are
				' chosen independently, so Silhouette 1 with FDarts 9 and BDarts 5 draws the
				' armscye-princess front with the shoulder-princess back.
				Select Case udtStyle.Silhouette
					Case 2
						Select Case udtStyle.FDarts
							Case 8
								DecoDolmanShoulderPrincessFront()
							Case Else
								DecoDolmanFront()
						End Select
						Select Case udtStyle.BDarts
							Case 5
								DecoDolmanShoulderPrincessBack()
							Case Else
								DecoDolmanBack()
						End Select
					Case Else
						Select Case udtStyle.FDarts
							Case 0
								SheathFlapperNoDartsFront()
							Case 8
								SheathFlapperShoulderPrincessFront()
							Case 9
								SheathFlapperArmscyePrincessFront()
							Case Else
								SheathFlapperFront()
						End Select
						Select Case udtStyle.BDarts
							Case 5
								SheathFlapperShoulderPrincessBack()
							Case 6
								SheathFlapperArmscyePrincessBack()
							Case Else
								SheathFlapperBack()
						End Select
				End Select
			Case "Kimono Yoke with Pleats"
				' Only a front routine is called for this style.
				SheathKimonoYokeFront()
			Case "Oversized Kimono"
				SheathOversizedKimonoFront()
				' The piece name is set before RectangleTemplate, which receives it. The belt is a
				' gdBeltLength by BeltWidth rectangle. The same 144 is then passed to
				' SeparatePieces with IPt1 (X 4, Y -20), so the two calls must keep that value in
				' step.
				gsPieceName = "Belt"
				RectangleTemplate(gdBeltLength, udtSetting.BeltWidth, gsPieceName, 144, colFBelt)
				IPt1.X = 4
				IPt1.Y = -20
				SeparatePieces(144, IPt1)
			Case "Pie Wedge Top"
				SheathDecoPieWedgeFront()
				SheathDecoBack()
			Case "Pleated Crossover"
				' FDarts 0 draws the no-darts left and right fronts. Any other value draws the
				' darted pair, and both take SheathDecoBack.
				Select Case udtStyle.FDarts
					Case 0
						SheathPleatedCrossoverNoDartsFront()
						SheathPleatedCrossoverNoDartsRightFront()
					Case Else
						SheathPleatedCrossoverFront()
						SheathPleatedCrossoverRightFront()
				End Select
				SheathDecoBack()
			Case "Princess with Inset Panel"
				SheathInsetPanelFront()
				SheathInsetPanelBack()
			Case "Princess Pleats"
				SheathPrincessPleatsFront()
				' StrapStyle is overwritten with 2 before the straps are drawn. The value stays in
				' udtStyle after this routine returns.
				udtStyle.StrapStyle = 2
				StraightStraps()
			Case "Scoop and Swoop"
				SheathSwoopScoopFront()
				SheathSwoopScoopBack()
			Case "Square Hemline Top"
				SheathSquaredHemlineFront()
			Case "Teardrop Insets"
				' The dolman branch here uses the Sheath dolman routines, not the Deco ones used
				' for Diamond Insets. The non-dolman back is SheathDecoBack. The teardrop inset
				' pieces follow in both branches.
				Select Case udtStyle.Silhouette
					Case 2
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
					Case Else
						Select Case udtStyle.FDarts
							Case 0
								SheathFlapperNoDartsFront()
							Case Else
								SheathFlapperFront()
						End Select
						SheathDecoBack()
				End Select
				TeardropInsetFront()
				TeardropSideseamInset()
			Case "X Yoke"
				SheathXYokeFront()
				SheathBack()
			Case "Yoked with Placket"
				SheathVYokeFront()
				SheathDecoBack()
			Case "Yoked with Shirring"
				SheathShirredNightDressFront()
				SheathDecoBack()
		End Select

		' The drop skirt is added to the bodice only for ULength 4. Front and back test the same
		' value, so they are drawn together or not at all.
		If udtStyle.ULength = 4 Then DrawPMB05DropSkirtFront()
		If udtStyle.ULength = 4 Then DrawPMB05DropSkirtBack()
		' Runs after every piece is drawn. The hemline pass sums gdFHemline and gdBHemline as they
		' stand at the moment it is called.
		If udtStyle.HemlineTreatment > 0 Then CollectionsDrawHemlineTreatments()
		If udtGlobal.ShowSloper Then GetSloperArmDrop()
		' The drawing is shown only for interface style 1 or outside release mode.
		If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True	'<<15.05.2009
	End Sub

	''' <summary>
	''' Adds the front drop skirt for the chosen lower style without clearing the surface. The
	''' Classic branch rechecks ULength 4, so a direct call with another length draws nothing for
	''' Classic. HemlineSweep 1 or 3 gives straight, 2 gives flared, and any other sweep draws
	''' nothing.
	''' </summary>
	Friend Sub DrawPMB05DropSkirtFront()
		giFBodySide = 0
		giBBodySide = 0

		Select Case udtStyleText.LStyle
			Case "Classic"
				If udtStyle.ULength = 4 Then
					Select Case udtStyle.HemlineSweep
						Case 1, 3
							DropSkirtStraightFront()
						Case 2
							DropSkirtFlaredFront()
					End Select
				End If
			Case "Chevron"
				DressChevronSkirtYokeFront()
				DressChevronSkirtFront()
			Case "Circle"
				CircleSkirt()
			Case "Front Inset Panel"
				DressInsetPanelSkirtFront()
			Case "Flared Hip Yoke"
				DressFlaredHipYokeFront()
			Case "Flounced"
				DressFlouncedSkirtFront()
			Case "Gathered"
				DropSkirtGatheredFront()
			Case "Gathered Side"
				DressGatheredSideSkirtFront()
			Case "Godet Insert"
				DressGodetInsertStraightSkirtFront()
			Case "Gored"
				' Gored fronts are chosen by sweep first and then by NumGores. 1 gives the
				' standard gored piece and 2 the ten-gored piece. A sweep outside 1–3 or a gore
				' count outside 1–2 draws no front.
				Select Case udtStyle.HemlineSweep
					Case 1, 3
						Select Case udtStyle.NumGores
							Case 1
								DropSkirtGoredFront()
							Case 2
								DropSkirtTenGoredFront()
						End Select
					Case 2
						Select Case udtStyle.NumGores
							Case 1
								DropSkirtFlaredGoredFront()
							Case 2
								DropSkirtFlaredTenGoredFront()
						End Select
				End Select
			Case "Handkerchief"
				HandkerchiefSkirt()
			Case "Knife Pleats"
				NoDartKnifePleatedSkirt()
			Case "Side Drape"
				DressFlapperSkirtFront()
			Case "Side Inset Panel"
				DressSideInsertSkirtFront()
			Case "Stepped Yoke"
				DressSteppedSkirtYokeFront()
			Case "Eight Panel"
				DressEightPanelSkirtFront()
			Case "Side Pleats"
				DressSidePleatsSkirtFront()
			Case "Side Train"
				DressSideTrainSkirtFront()
			Case "Trimmed"
				DressFringedSkirtFront()
			Case "W Overlay"
				DressWYokeSkirtFront()
			Case "Wrap Around"
				DressDropWrapAroundSkirtFront()
			Case "Zig Zag Yoke"
				SheathDecoDoubleYokeSkirtFront()
		End Select
	End Sub

	''' <summary>
	''' Back counterpart of DrawPMB05DropSkirtFront. Circle, Front Inset Panel, Handkerchief, Knife
	''' Pleats and Wrap Around have no entry here, so this routine draws nothing for them.
	''' </summary>
	Friend Sub DrawPMB05DropSkirtBack()
		giFBodySide = 0
		giBBodySide = 0

		Select Case udtStyleText.LStyle
			Case "Classic"
				If udtStyle.ULength = 4 Then
					Select Case udtStyle.HemlineSweep
						Case 1, 3
							DropSkirtStraightBack()
						Case 2
							DropSkirtFlaredBack()
					End Select
				End If
			Case "Chevron"
				DressChevronSkirtYokeBack()
				DressChevronSkirtBack()
			Case "Flared Hip Yoke"
				DressFlaredHipYokeBack()
			Case "Flounced"
				DressFlouncedSkirtBack()
			Case "Trimmed"
				DressFringedSkirtBack()
			Case "Gathered"
				DropSkirtGatheredBack()
			Case "Gathered Side"
				DressGatheredSideSkirtBack()
			Case "Godet Insert"
				DressGodetInsertStraightSkirtBack()
			Case "Gored"
				' Sweep 2 gives the flared gored backs and every other sweep value gives the
				' straight ones. NumGores outside 1 and 2 draws nothing.
				Select Case udtStyle.HemlineSweep
					Case 2
						Select Case udtStyle.NumGores
							Case 1
								DropSkirtFlaredGoredBack()
							Case 2
								DropSkirtFlaredTenGoredBack()
						End Select
					Case Else
						Select Case udtStyle.NumGores
							Case 1
								DropSkirtGoredBack()
							Case 2
								DropSkirtTenGoredBack()
						End Select
				End Select
			Case "Side Drape"
				DressFlapperSkirtBack()
			Case "Side Inset Panel"
				DressSideInsertSkirtBack()
			Case "Stepped Yoke"
				DressSteppedSkirtYokeBack()
			Case "Eight Panel"
				DressEightPanelSkirtBack()
			Case "Side Pleats"
				DressSidePleatsSkirtBack()
			Case "Side Train"
				DressSideTrainSkirtBack()
			Case "W Overlay"
				DressWYokeSkirtBack()
			Case "Zig Zag Yoke"
				SheathDecoDoubleYokeSkirtBack()
		End Select
	End Sub

	''' <summary>
	''' Draws a skirt collection from LStyle, then its closure, waist finish and sloper, on a
	''' cleared surface. It does not set gbComboFacing. Many designer fronts are paired with a plain
	''' back chosen only by the waist type.
	''' </summary>
	Friend Sub DrawPMB06()
		giFBodySide = 0
		giBBodySide = 0

		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()
		Select Case udtStyleText.LStyle
			Case "Side Drape"
				DecoFlapperSkirtFront()
				DecoFlapperSkirtBack()
			Case "Double U Yoke"
				DecoDoubleUYokeSkirtFront()
				' LWaist 4 takes the elastic back and every other waist type the darted back. The
				' same rule repeats below, with straight or flared backs.
				Select Case udtStyle.LWaist
					Case 4
						FlaredElasticSkirtBack()
					Case Else
						FlaredDartedSkirtBack()
				End Select
			Case "Front Inset Panel"
				DecoFrontInsetPanelSkirtFront()
				Select Case udtStyle.LWaist
					Case 4
						StraightSkirtElasticBack()
					Case Else
						StraightDartedSkirtBack()
				End Select
			Case "Flared Hip Yoke"
				DecoFlaredHipYokeFront()
				DecoFlaredHipYokeBack()
			Case "Godet Insert"
				DecoGodetInsertStraightSkirtFront()
				DecoGodetInsertStraightSkirtBack()
			Case "Gathered Side"
				DecoGatheredSideSkirtFront()
				DecoGatheredSideSkirtBack()
			Case "Inverted Yoke"
				DecoInvertedVYokeSkirtFront()
				DecoInvertedVYokeSkirtBack()
			Case "Side Inset Panel"
				DecoSideInsertSkirtFront()
				DecoSideInsertSkirtBack()
			Case "Stained Glass One"
				' Stained Glass One has only a front routine here.
				DecoStainedGlassOneSkirtFront()
			Case "Stained Glass Two"
				DecoStainedGlassTwoSkirtFront()
				Select Case udtStyle.LWaist
					Case 4
						StraightSkirtElasticBack()
					Case Else
						StraightDartedSkirtBack()
				End Select
			Case "Steeple"
				DecoSteepleSkirtFront()
				Select Case udtStyle.LWaist
					Case 4
						StraightSkirtElasticBack()
					Case Else
						StraightDartedSkirtBack()
				End Select
			Case "Stepped Panel"
				DecoSteppedPanelSkirtFront()
				DecoSteppedPanelSkirtBack()
			Case "Stepped Yoke"
				DecoSteppedSkirtYokeFront()
				DecoSteppedSkirtYokeBack()
			Case "Sunburst"
				DecoSunburstSkirtFront()
				Select Case udtStyle.LWaist
					Case 4
						StraightSkirtElasticBack()
					Case Else
						StraightDartedSkirtBack()
				End Select
			Case "U Yoke with Pleat"
				DecoUYokeSkirtFront()
				Select Case udtStyle.LWaist
					Case 4
						StraightSkirtElasticBack()
					Case Else
						StraightDartedSkirtBack()
				End Select
			Case "W Overlay"
				DecoWYokeSkirtFront()
				DecoWYokeSkirtBack()
			Case "Yoked Wrap Around"
				' Both calls here are front routines. No back routine is called.
				DartedSkirtYokeFront()
				DressDropWrapAroundSkirtFront()
			Case "Yoked Eight Panel"
				DecoGodetSkirtFront()
				DecoGodetSkirtBack()
			Case "Yoked with Side Pleats"
				DecoYokedSidePleatsSkirtFront()
				DecoYokedSidePleatsSkirtBack()
			Case "Yoked with Side Train"
				DecoYokedSideTrainSkirtFront()
				DecoYokedSideTrainSkirtBack()
			Case "X Yoke"
				DecoXYokeSkirtFront()
				Select Case udtStyle.LWaist
					Case 4
						FlaredElasticSkirtBack()
					Case Else
						FlaredDartedSkirtBack()
				End Select
			Case "Zig Zag Yoke"
				DecoDoubleYokeSkirtFront()
				DecoDoubleYokeSkirtBack()
		End Select

		' Closure pieces come after the skirt. LClosure 9 or 10 adds a fly front and 22 a side
		' gusset. Other codes add nothing.
		Select Case udtStyle.LClosure
			Case 9, 10
				FlyFront()
			Case 22
				DrawSideGusset()
		End Select

		' LWaist 1 or 8 adds a pant waistband, 4 an elastic band and 6 a contoured band. Code 2
		' draws SkirtFacing only for the listed styles, so any other style with LWaist 2 gets no
		' waist piece.
		Select Case udtStyle.LWaist
			Case 1, 8
				PantWaistband()
			Case 2 'Special Facing
				Select Case udtStyleText.LStyle
					Case "Double U Yoke", "Gathered Side", "Stained Glass One", "Stained Glass Two", "Steeple", "Stepped Panel", "Sunburst", "X Yoke", "Yoked with Side Pleats", "Yoked with Side Train"
						SkirtFacing()
				End Select
			Case 4
				ElasticWaistband()
			Case 6
				ContouredWaistband()
		End Select

		' This skirt pass shows the skirt sloper, not the bodice arm-drop sloper used by the top
		' collections.
		If udtGlobal.ShowSloper Then SkirtSloperFront()
		If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True	'<<15.05.2009
	End Sub

	''' <summary>
	''' Same sequence as DrawPMB05 without the drop skirt step. Many fronts here share SheathBack,
	''' or SheathDolmanBack when Silhouette is 2.
	''' </summary>
	Friend Sub DrawPMB07()	'Contemporary Abstracts
		Dim IPt1 As Point2d = New Point2d
		giFBodySide = 0
		giBBodySide = 0

		gbComboFacing = SetCombinationFacing()
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()
		Select Case udtStyleText.UStyle
			Case "Arcs 1"
				Arcs1StraightFront()
				Arcs1StraightBack()
			Case "Asymmetry 1"	 'contains Mondrian Color Block Back
				Asymmetry1Front()
				Asymmetry1Back()
			Case "Asymmetry 2"
				Asymmetry2Front()
				SheathBack()
			Case "Asymmetry 3"
				Asymmetry3Front()
				Asymmetry3Back()
			Case "Circles 1"
				Circles1Front()
				' Silhouette 2 gives the dolman back. Every other value gives the plain sheath
				' back, and the same split repeats for the styles below.
				Select Case udtStyle.Silhouette
					Case 2
						SheathDolmanBack()
					Case Else
						SheathBack()
				End Select
			Case "Crossover 1"	'Must accommodate back
				Crossover1Front()
				Select Case udtStyle.Silhouette
					Case 2
						SheathDolmanBack()
					Case Else
						SheathBack()
				End Select
			Case "Crossover 2"
				Crossover2Front()
				Select Case udtStyle.Silhouette
					Case 2
						SheathDolmanBack()
					Case Else
						SheathBack()
				End Select
			Case "Diamonds 1"
				Diamonds1Front()
				SheathBack()
			Case "Flower Power 1" 'contains Mondrian Color Block Back
				FlowerPower1Front()
				FlowerPower1Back()
			Case "Flower Power 2"
				FlowerPower2Front()
				Select Case udtStyle.Silhouette
					Case 2
						SheathDolmanBack()
					Case Else
						SheathBack()
				End Select
			Case "Flower Power 3"
				FlowerPower3Front()
				Select Case udtStyle.Silhouette
					Case 2
						SheathDolmanBack()
					Case Else
						SheathBack()
				End Select
			Case "Lightning"
				LightningFront()
				Select Case udtStyle.Silhouette
					Case 2
						SheathDolmanBack()
					Case Else
						SheathBack()
				End Select
			Case "Mondrian 1"
				' HemlineSweep 2 gives the flared pair and every other value the straight pair.
				' Mondrian 2 below reuses the Mondrian 1 backs with its own fronts.
				Select Case udtStyle.HemlineSweep
					Case 2
						Mondrian1FlaredFront()
						Mondrian1FlaredBack()
					Case Else
						Mondrian1StraightFront()
						Mondrian1StraightBack()
				End Select
			Case "Mondrian 2"
				Select Case udtStyle.HemlineSweep
					Case 2
						Mondrian2FlaredFront()
						Mondrian1FlaredBack()
					Case Else
						Mondrian2StraightFront()
						Mondrian1StraightBack()
				End Select
			Case "Rectangles 1"
				Rectangles1Front()
				Rectangles1Back()
			Case "Rectangles 2"
				Rectangles2Front()
				SheathBack()
			Case "Squared Away"
				SquaredAwayFront()
				SheathBack()
			Case "Stepped Inset Panel"
				' Left and right fronts are drawn separately, then the plain sheath back.
				SheathSteppedInsetPanelCoatFront()
				SheathSteppedInsetPanelCoatRightFront()
				SheathBack()
			Case "Triangles 1"
				Triangles1Front()
				SheathBack()
		End Select

		If udtStyle.HemlineTreatment > 0 Then CollectionsDrawHemlineTreatments()
		If udtGlobal.ShowSloper Then GetSloperArmDrop()
		' Here the surface is shown again only for interface style 1, whatever gbReleaseMode
		' holds.
		If udtGlobal.InterfaceStyle = 1 Then gActiveCAD.Visible = True	'<<15.05.2009
	End Sub

	''' <summary>
	''' Covers bodices, dresses with skirts, skirts and pants. gbAsymmetry is cleared first and set
	''' only by the Overlapped and Kaftan Asymmetrical styles, so it reflects the current style
	''' alone.
	''' </summary>
	Friend Sub DrawPMB08()
		giFBodySide = 0
		giBBodySide = 0
		gbAsymmetry = False

		gbComboFacing = SetCombinationFacing()	'Sets flag for combination facings
		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()

		Select Case udtStyleText.UStyle
			Case "Sari Blouse Classic"
				'This collection has a variety of closures.
				Select Case udtStyle.FDarts
					' Front and back use different codes for the same variants. FDarts 13, 8 and 9
					' mean panel, shoulder-princess and armscye-princess fronts, while BDarts 8, 5
					' and 6 mean the matching backs. FDarts 13 with BDarts 8 draws the two panel
					' pieces.
					Case 13
						DressPrincessPanelFront()
					Case 8
						SariShoulderPrincessFront()
					Case 9
						SariArmscyePrincessFront()
					Case Else
						SariFront()
				End Select
				Select Case udtStyle.BDarts
					Case 8
						DressPrincessPanelBack()
					Case 5
						SariShoulderPrincessBack()
					Case 6
						SariArmscyePrincessBack()
					Case Else
						SariBack()
				End Select
			Case "Sari Blouse Pinafore"
				SariPinaforeFront()
				SariPinaforeBack()
			Case "Sari Blouse Off Shoulder"
				Select Case udtStyle.FDarts
					Case 9
						SariOffShoulderArmscyePrincessFront()
					Case Else
						SariOffShoulderFront()
				End Select
				Select Case udtStyle.BDarts
					Case 6
						SariOffShoulderArmscyePrincessBack()
					Case Else
						SariOffShoulderBack()
				End Select
			Case "Sari Blouse Overlapped"
				gbAsymmetry = True
				SariOverlappedFront()
				SariOverlappedBack()
			Case "Sari Blouse Sundress"
				SariSundressFront()
				SariHalterArmscyePrincessBack()
				' StrapStyle is forced to 1 before the straps are drawn, and it stays 1 in
				' udtStyle afterwards.
				udtStyle.StrapStyle = 1
				StraightStraps()
			Case "Sari Blouse Halter"
				Select Case udtStyle.FDarts
					Case 9
						SariHalterArmscyePrincessFront()
					Case Else
						SariHalterFront()
				End Select
				' The halter back is always the armscye-princess back, whatever BDarts holds, and
				' a separate tie piece follows.
				SariHalterArmscyePrincessBack()
				HalterTie()
			Case "Sari Blouse One Shoulder"
				SariOneShoulderFront()
				SariOneShoulderBack()
			Case "Sari Blouse Strapless"
				'This collection has no interior rectangle facings.
				'The back is shaped slightly for design. No painter friendly offsetting
				SariStraplessFront()
				SariStraplessBack()
				udtStyle.StrapStyle = 1
				StraightStraps()
			Case "Katori Blouse Single"
				KatoriSingleFront()
				Select Case udtStyle.BDarts
					Case 5
						SariShoulderPrincessBack()
					Case 6
						SariArmscyePrincessBack()
					Case Else
						SariBack()
				End Select
			Case "Katori Blouse Double"
				Select Case udtStyle.FDarts
					Case 21
						KatoriDoubleCenterPrincessFront()
					Case Else
						KatoriDoubleFront()
				End Select
				Select Case udtStyle.BDarts
					Case 5
						SariShoulderPrincessBack()
					Case 6
						SariArmscyePrincessBack()
					Case Else
						SariBack()
				End Select

			Case "Katori Blouse Center"
				KatoriCenterFront()
				Select Case udtStyle.BDarts
					Case 5
						SariShoulderPrincessBack()
					Case 6
						SariArmscyePrincessBack()
					Case Else
						SariBack()
				End Select
			Case "Anarkali"
				' This write to the shared style stays after the routine returns, so later passes
				' see ULength 3 for Anarkali.
				udtStyle.ULength = 3	'sheath for the bodice

				Select Case udtStyle.FDarts
					Case 13
						DressPrincessPanelFront()
					Case 8
						DressShoulderPrincessFront()
					Case 9
						DressArmscyePrincessFront()
					Case Else
						DressFront()
				End Select
				Select Case udtStyle.BDarts
					Case 5
						DressShoulderPrincessBack()
					Case 6
						DressArmscyePrincessBack()
					Case 8
						DressPrincessPanelBack()
					Case Else
						DressBack()
				End Select

				' giComponentFlag is saved, set to 5 for the skirt routines only, and restored
				' once they return. Any new skirt call belongs between the save and the restore.
				giTempComponentFlag = giComponentFlag
				giComponentFlag = 5

				' Classic and Trumpet share one skirt routine. An LStyle not listed gives a bodice
				' with no skirt.
				Select Case udtStyleText.LStyle
					Case "Classic", "Trumpet"
						EmpireSheathSkirtFront()
					Case "Gathered"
						EmpireSkirtGatheredFront()
					Case "Circle"
						CircleSkirt()
					Case "Handkerchief"
						HandkerchiefSkirt()
					Case "Gored"
						EmpireSheathPrincessSkirtFront()
					Case "Panel"
						EmpirePanelSkirtFront()
				End Select

				giComponentFlag = giTempComponentFlag

			Case "Lehenga Skirt"
				Select Case udtStyleText.LStyle
					Case "Classic"
						' Lehenga Classic with sweep 2 draws the flared elastic pair. Any other
						' sweep draws the straight casing pair.
						Select Case udtStyle.HemlineSweep
							Case 2
								FlaredElasticSkirtFront()
								FlaredElasticSkirtBack()
							Case Else
								StraightCasingSkirtFront()
								StraightCasingSkirtBack()
						End Select
					Case "Circle"
						CircleSkirt()
					Case "Gathered"
						StraightGatheredSkirtFront()
						StraightGatheredSkirtBack()
					Case "Gored"
						Select Case udtStyle.HemlineSweep
							Case 2
								FlaredTenGoredElasticSkirtFront()
								FlaredTenGoredElasticSkirtBack()
							Case Else
								StraightTenGoredSkirtFront()
								StraightTenGoredSkirtBack()
						End Select
					Case "Handkerchief"
						HandkerchiefSkirt()
					Case "Panel"
						PanelSkirtFront()
				End Select

			Case "Kaftan 1"
				Kaftan1Front()
				Kaftan1Back()
			Case "Kaftan 2"
				Kaftan2Front()
				Kaftan2Back()
			Case "Kaftan Asymmetrical"
				gbAsymmetry = True
				KaftanAsymmetricalFront()
				KaftanAsymmetricalBack()
			Case "Kaftan One Shoulder"
				KaftanOneShoulderFront()
				KaftanOneShoulderBack()
			Case "Kameez Tunic"
				KameezFront()
				KameezBack()
				DrawGusset()
			Case "Kurti"
				' Both torso dart counts are forced to 0, and Checked is set on element 0 of each
				' button array so the controls show the forced value.
				udtStyle.NumFTorsoDarts = 0
				FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
				udtStyle.NumBTorsoDarts = 0
				BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
				Select Case udtStyle.FDarts
					Case 0
						SheathNoDartsFront()
					Case 16
						SheathSideWaistFront()
					Case 8
						SheathShoulderPrincessFront()
					Case 9
						SheathArmscyePrincessFront()
					Case 13
						SheathPrincessPanelFront()
					Case Else
						SheathFront()
				End Select
				' BDarts 0–4 and 9 give the plain sheath back, and 5, 6 and 8 give the princess
				' backs. Any other code, such as 7, draws no back.
				Select Case udtStyle.BDarts
					Case 0, 1, 2, 3, 4, 9
						SheathBack()
					Case 5
						SheathShoulderPrincessBack()
					Case 6
						SheathArmscyePrincessBack()
					Case 8
						SheathPrincessPanelBack()
				End Select
			Case "Afghan Pants"
				' Each pants case copies its own name into LStyle before drawing. None of those
				' names is Circle, Panel or Handkerchief, so the LWaist 3/12 waistband test below
				' never fires for pants.
				udtStyleText.LStyle = udtStyleText.UStyle
				AfghanPants()
			Case "Churidaar Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				ChuridaarPantFront()
				ChuridaarPantBack()
			Case "Dhoti Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				DhotiPants()
				' Dhoti and Salwaar add their waistband directly, whatever LWaist holds. The waist
				' pass below still runs afterwards.
				SalwaarWaistband()
			Case "Harem Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				HaremPants()
			Case "Leggings"
				udtStyleText.LStyle = udtStyleText.UStyle
				ChuridaarPantFront()
				ChuridaarPantBack()
			Case "Patiala Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				PatialaPants()
			Case "Pegged Harem Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				PeggedHaremPants()
			Case "Salwaar Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				SalwaarPantFront()
				SalwaarWaistband()
			Case "Slim Harem Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				SlimHaremPants()
			Case "Tulip Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				TulipPants()
				PantWaistband()
			Case "Wrap Over Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				WrapOverPants()
			Case "Yoked Harem Pants"
				udtStyleText.LStyle = udtStyleText.UStyle
				YokedHaremPants()
		End Select

		' LWaist 3 or 12 adds a pant waistband only for Circle, Panel or Handkerchief skirts, and
		' never for Anarkali. A Lehenga with LStyle Circle and LWaist 3 gets one, while an
		' Anarkali with the same choices does not. Code 15 adds a tie band and code 1 a pant band.
		Select Case udtStyle.LWaist
			Case 3, 12 'Circle, Door Knob - drape on Hip
				Select Case udtStyleText.LStyle
					Case "Circle", "Panel", "Handkerchief"
						If udtStyleText.UStyle <> "Anarkali" Then PantWaistband()
				End Select
			Case 15
				TieWaistband()
			Case 1
				PantWaistband()
		End Select

		' For pants, the hemline pass first resets both hemlines to half the pant hem
		' circumference.
		If udtStyle.HemlineTreatment > 0 Then CollectionsDrawHemlineTreatments()
		'------------------------------
		'Draw the sloper
		Select Case udtStyleText.UStyle
			' Pants names get the pants sloper and Lehenga gets the skirt sloper. Every other
			' style, dress-length Anarkali included, gets the bodice arm-drop sloper.
			Case "Afghan Pants", "Churidaar Pants", "Dhoti Pants", "Harem Pants", "Leggings", "Patiala Pants", "Pegged Harem Pants", "Salwaar Pants", "Slim Harem Pants", "Tulip Pants", "Wrap Over Pants", "Yoked Harem Pants"
				If udtGlobal.ShowSloper Then PantsSloperFront()
			Case "Lehenga Skirt"
				If udtGlobal.ShowSloper Then SkirtSloperFront()
			Case Else
				If udtGlobal.ShowSloper Then GetSloperArmDrop()
		End Select

		If udtGlobal.InterfaceStyle = 1 Then gActiveCAD.Visible = True	'<<15.05.2009
	End Sub

	''' <summary>
	''' Draws the collar or neckline facing on a cleared surface. The back neckline first decides
	''' whether an open-back collar variant is used, and the collar code then picks the pieces.
	''' Collar code 0 falls back to facings.
	''' </summary>
	Friend Sub CollectionsDrawCollar()
		Select Case udtStyleText.UStyle
			Case "Sari Blouse Pinafore", "Sari Blouse Sundress", "Sari Blouse Halter", "Afghan Pants", "Churidaar Pants", "Dhoti Pants", "Harem Pants", "Leggings", "Patiala Pants", "Patiyala Salwaar Pants", "Pegged Harem Pants", "Salwaar Pants", "Slim Harem Pants", "Tulip Pants", "Wrap Over Pants", "Yoked Harem Pants"
				' These styles leave without clearing or showing the surface, so the drawing
				' already there stays as it was.
				Exit Sub
			Case Else
				giFBodySide = 0
				giBBodySide = 0
				gActiveCAD.Visible = False
				gActiveCAD.ClearDrawing()
				'The way to draw a collar is to see if there is a facing
				'Draw Facing. Whenever you draw a collar, for the most part you draw the facing
				'Draw Facing only draws lining or shawl facings.
				' That should be a different procedure. You do not have to draw all lapels and shawls as collars
				' You treat them as necklines and call a collar style
				'Neckline Facings deal with necklines that are partially drawn on a facing procedure
				Select Case udtStyle.BNeckline
					' These back necklines take the open-back collar routines. Only collar codes
					' 4, 5, 6, 48 and 63 have one, and every other code draws the facing instead.
					Case 2, 3, 5, 6, 18, 28, 31, 33, 34, 37, 38, 41, 42, 43
						'Open backs only
						Select Case udtStyle.CollarStyle
							Case 5
								BandCollarOpenBack()
							Case 48 'We do not know the band width
								CutOnBandCollarOpenBack()
							Case 4
								MandarinCollarOpenBack()
							Case 6
								NehruCollarOpenBack()
							Case 63
								TieCollarOpenBack()
							Case Else	'DrawFacingCollars
								DrawFacing()
						End Select
					Case Else
						' Closed backs map each collar code to its routine. A code not listed
						' draws nothing, and the surface is still shown at the end.
						Select Case udtStyle.CollarStyle
							Case 62
								ShoulderTiesCollar()
							Case 58
								FlatJabotCollar()
							Case 59
								VeeJabotCollar()
							Case 52
								CapeCollar()
							Case 53
								BerthaCollar()
							Case 55
								ConvertibleCollar()
								WrappedTieEnd()
							Case 56
								VNeckCollar()
								WrappedTieEnd()
							Case 57
								FlatCollar()
								WrappedTieEnd()
							Case 60
								VeeTiesCollar()
							Case 61
								FlatTieCollar()
							Case 54
								SideDrapeCollar()
							Case 38
								BindingCollar()
							Case 1
								' Codes 1, 2, 7 and 10 add a stand only when CollarBand is True,
								' and then draw the collar itself.
								If udtStyle.CollarBand = True Then
									CollarStand()
								End If
								ConvertibleCollar()
							Case 2
								If udtStyle.CollarBand = True Then
									CollarStand()
								End If
								ShirtCollar()
							Case 3 'Standing Collar - drawn
								CollarStand()
								DressShirtCollar()
							Case 4
								MandarinCollar()  ' Band draws the collar and the CollarStand
							Case 5
								' With no upper closure (UClosure 0) the band is drawn as a
								' one-piece band collar. With any closure, only the stand is
								' drawn.
								If udtStyle.UClosure = 0 Then
									BandCollarForNoClosure()
								Else
									CollarStand()
								End If
							Case 6
								NehruCollar()
							Case 7
								If udtStyle.CollarBand = True Then
									CollarStand()
								End If
								WingCollar()
							Case 8
								KnitBand()
							Case 9 'TurtleNeck with Extended Collar Band
								TurtleNeckCollar()
							Case 43
								MockTurtleNeckCollar()
							Case 37 'Always has an extended collar band
								SportCollar()
							Case 10
								If udtStyle.CollarBand = True Then
									CollarStand()
								End If
								TieCollar()
							Case 11
								TabCollar()
								ShirtCollar()
							Case 42
								TabCollar()
								BindingCollar()
							Case 12
								RuffleCollar()
							Case 13
								FlatCollar()
							Case 14
								PeterPanCollar()
							Case 15
								SquareCollar()
							Case 16
								FittedHood()
							Case 17
								DrapedHood()
							Case 41
								SportHood()
							Case 18
								VNeckCollar()
							Case 19
								SailorCollar()
							Case 20
								SailorInsetCollar()
							Case 21
								ItalianCollar()
							Case 22
								FlounceCollar()
							Case 40
								CowlCollar()
							Case 24
								TurtleNeckCollar()
							Case 25
								SquareNeckCollar()
							Case 30
								DartedCollar()
							Case 39
								PleatedCollar()
							Case 32
								WrappedTieCollar()
							Case 33
								TriangleDrapeCollar()
							Case 31
								InsetCowlCollar()
							Case 34
								MockFlatCollar()
							Case 29
								RibbingCollar()
							Case 35
								GatheredCollar()
							Case 36
								StandFallCollar()
							Case 23
								CrossOverCollar()
							Case 48
								CutOnBandCollar()
							Case 44
								VeeNotchedCollar()
							Case 45
								VeeStarCollar()
							Case 46
								VeeWingCollar()
							Case 47
								VeeCloverCollar()
							Case 26
								' Tie Front, Classic Vest and Halter each draw their own front
								' facing, then the upper collar: LapelStyle 3 gives the squared
								' notched collar and anything else the notched one. Other styles
								' depend on Lining: 1 draws only the lapel neckline facing, 2
								' draws a lining front plus the upper collar, and other values
								' draw nothing.
								Select Case udtStyleText.UStyle 'To avoid adding new necklines, read the pattern name to changes the neckline
									Case "Tie Front"
										TieBlouseFrontFacing()
										Select Case udtStyle.LapelStyle
											Case 3
												SquaredNotchedCollar(0)
											Case Else
												NotchedUpperCollar(0)
										End Select
									Case "Classic Vest"
										ClassicVestLiningFront()
										Select Case udtStyle.LapelStyle
											Case 3
												SquaredNotchedCollar(0)
											Case Else
												NotchedUpperCollar(0)
										End Select
									Case "Halter"
										HalterSheathFacingFront()
										Select Case udtStyle.LapelStyle
											Case 3
												SquaredNotchedCollar(0)
											Case Else
												NotchedUpperCollar(0)
										End Select
									Case Else
										Select Case udtStyle.Lining
											Case 1
												LapelNecklineFacing()
											Case 2
												Select Case udtStyleText.UStyle
													Case "Panel"
														PanelJacketLiningFront()
													Case Else
														' FDarts 0 gives the no-dart lining, 1–7 the
														' standard lining, 8, 9, 10, 12 and 13 the
														' shoulder-princess lining, and 11 the gathered
														' lining. Codes above 13 draw no lining front.
														Select Case udtStyle.FDarts
															Case 0
																JacketLiningNoDartsFront()
															Case 1, 2, 3, 4, 5, 6, 7
																JacketLiningFront()
															Case 8, 9, 10, 12, 13
																JacketLiningShoulderPrincessFront()
															Case 11
																JacketLiningGathersFront()
														End Select
												End Select
												Select Case udtStyle.LapelStyle
													Case 3
														SquaredNotchedCollar(0)
													Case Else
														NotchedUpperCollar(0)
												End Select
										End Select
								End Select
							' Same named-style overrides as code 26, but no upper collar is drawn.
							' Lining 1 picks a shawl facing by ShawlType 1–4, and other ShawlType
							' values draw nothing.
							Case 27
								Select Case udtStyleText.UStyle
									Case "Tie Front"
										TieBlouseFrontFacing()
									Case "Classic Vest"
										ClassicVestLiningFront()
									Case "Halter"
										HalterSheathFacingFront()
									Case Else
										Select Case udtStyle.Lining
											Case 1
												Select Case udtStyle.ShawlType
													Case 1
														ShawlFacing()
													Case 2
														WingShawlFacing()
													Case 3
														NotchedShawlFacing()
													Case 4
														ScallopedShawlFacing()
												End Select
											Case 2
												Select Case udtStyleText.UStyle
													Case "Panel"
														PanelJacketLiningFront()
													Case Else
														Select Case udtStyle.FDarts
															Case 0
																JacketLiningNoDartsFront()
															Case 1, 2, 3, 4, 5, 6, 7
																JacketLiningFront()
															Case 8, 9, 10, 12, 13
																JacketLiningShoulderPrincessFront()
															Case 11
																JacketLiningGathersFront()
														End Select
												End Select
										End Select
								End Select
							' Lining 1 draws the revere facing. Lining 2 picks the lining front by
							' FDarts and has no Panel case, unlike codes 26 and 27.
							Case 28
								Select Case udtStyleText.UStyle
									Case "Tie Front"
										TieBlouseFrontFacing()
									Case "Classic Vest"
										ClassicVestLiningFront()
									Case "Halter"
										HalterSheathFacingFront()
									Case Else
										Select Case udtStyle.Lining
											Case 1
												RevereNecklineFacing()
											Case 2
												Select Case udtStyle.FDarts
													Case 0
														JacketLiningNoDartsFront()
													Case 1, 2, 3, 4, 5, 6, 7
														JacketLiningFront()
													Case 8, 9, 10, 12, 13
														JacketLiningShoulderPrincessFront()
													Case 11
														JacketLiningGathersFront()
												End Select
										End Select
								End Select
							' With no collar, FNeckline picks the facing: 14 the band neck facing,
							' 8 the back facings, 20/21 the back facings unless BNeckline is 8 or
							' 9, and 11/12 nothing. Every other code goes to
							' CollectionsDrawFacing, which clears the surface again before
							' drawing.
							Case 0 'Neckline that are round and slanted
								Select Case udtStyle.FNeckline
									Case 14
										BandNeckFacing()
									Case 8 'Both
										BackNecklineFacings()
									Case 20, 21 'Round and Slanted
										'Draw back facing
										If udtStyle.BNeckline <> 8 And udtStyle.BNeckline <> 9 Then BackNecklineFacings()
									Case 11, 12
									Case Else
										CollectionsDrawFacing()
								End Select
						End Select
				End Select
		End Select
		If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True	'<<15.05.2009
	End Sub

	''' <summary>
	''' Draws neckline facings by collection code in gsCollection. It does nothing at all for the
	''' listed styles and for collar codes 9, 11, 26–29, 38, 40 and 42. An unmatched collection
	''' still clears the surface and shows it empty. Unlike the other passes, it always shows the
	''' surface at the end.
	''' </summary>
	Friend Sub CollectionsDrawFacing()
		Select Case udtStyleText.UStyle
			Case "Sari Blouse Pinafore", "Sari Blouse Sundress", "Sari Blouse Off Shoulder", "Sari Blouse Overlapped", "Afghan Pants", "Churidaar Pants", "Dhoti Pants", "Harem Pants", "Leggings", "Patiala Pants", "Patiyala Salwaar Pants", "Pegged Harem Pants", "Salwaar Pants", "Slim Harem Pants", "Tulip Pants", "Wrap Over Pants", "Yoked Harem Pants"
			Case Else
				Select Case udtStyle.CollarStyle
					Case 9, 11, 26, 27, 28, 29, 38, 40, 42
					Case Else
						giFBodySide = 0
						giBBodySide = 0
						gActiveCAD.Visible = False
						gActiveCAD.ClearDrawing()
						Select Case gsCollection
							Case "PMB05-C"
								Select Case udtStyleText.UStyle	'To fix up Pleated Crossover
									' These four PMB05 styles get no facing here.
									Case "Scoop and Swoop", "Deep Plunge", "Camisole", "Princess Pleats"
									Case "Pleated Crossover"
										SheathPleatedCrossoverFacingFront()
										BackNecklineFacings()
									Case Else
										' UClosure 7 or 8 suppresses the standard sheath neckline
										' facings. The same test is repeated for PMB07.
										If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
								End Select
							Case "PMB07-C"
								Select Case udtStyleText.UStyle
									Case "Crossover 1"
										SheathCrossoverFacingFront()
										SheathCrossoverFacingRightFront()
										BackNecklineFacings()
									Case "Crossover 2" 'Back Crossover has a V neck
										BackNecklineFacings()
									Case Else
										If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
								End Select
							Case "PMB08-C"	'draw facing
								Select Case udtStyleText.UStyle
									Case "Sari Blouse Strapless"
										SariStraplessFrontFacing()
										SariStraplessBackFacing()
									Case "Sari Blouse One Shoulder"
										SheathOneShoulderFacingFront()
									Case "Kaftan One Shoulder"
										KaftanOneShoulderFacingFront()
									Case Else
										SheathNecklineFacings()
								End Select
						End Select
						gActiveCAD.Visible = True
				End Select
		End Select
	End Sub

	''' <summary>
	''' Draws the sleeve, gusset and sleeve sloper on a cleared surface, then runs the cuff pass.
	''' The listed styles exit before any of this, so they get no cuffs either.
	''' </summary>
	Friend Sub CollectionsDrawSleeve()
		Select Case udtStyleText.UStyle
			Case "Sari Blouse Pinafore", "Sari Blouse Sundress", "Sari Blouse Halter", "Sari Blouse Strapless", "Kaftan 1", "Kaftan 2", "Kaftan One Shoulder", "Afghan Pants", "Churidaar Pants", "Dhoti Pants", "Harem Pants", "Leggings", "Patiala Pants", "Patiyala Salwaar Pants", "Pegged Harem Pants", "Salwaar Pants", "Slim Harem Pants", "Tulip Pants", "Wrap Over Pants", "Yoked Harem Pants"
				Exit Sub
			Case Else
				giFBodySide = 0 'Unique collections
				giBBodySide = 0
				gActiveCAD.Visible = False
				gActiveCAD.ClearDrawing()
				Select Case udtStyleText.UStyle
					Case "Square Hemline Top"
						' Square Hemline Top redraws the whole PMB05 pattern, which clears the
						' surface again, and then leaves. No gusset, sloper or cuff is added for
						' it.
						DrawPMB05()
						Exit Sub
					Case Else
						Select Case udtStyle.SleeveStyle
							Case 51
								CapeletSleeve()
							Case 50
								CrescentSleeve()
							Case 45
								CapeSleeve()
							Case 44
								CenterPlacketSleeve()
							Case 52
								MondrianSleeve()
							Case 53
								ColorBlockSleeve()
							Case 46
								ShapedTwoPieceSleeve()
							Case 47
								MockTwoPcSleeve()
							Case 39	 'Translucent (Decolletage)
								BoundArmholeFacing()
							Case 2
								' Fitted sleeves with one of these three back-inset treatments use
								' the darted split sleeve instead.
								Select Case udtStyleText.SleeveTreatment
									Case "Back Flounce Inset", "Back Ruffle Inset", "Back Wing Inset"
										DartedSplitSleeve()
									Case Else
										FittedSleeve()
								End Select
							Case 3
								DartedCapSleeve()
							Case 4
								PetalSleeve()
							Case 5
								BellSleeve()
							Case 26
								BishopSleeve()
							Case 6
								SplitSleeve()
							Case 7
								CapSleeve()
							Case 43
								Call PuffedCapSleeve()
							' Code 27 draws no sleeve piece, and its sleeve sloper is also skipped
							' below.
							Case 27 'Raglan Cap
							Case 31
								ShortCapSleeve()
							Case 9
								DartedSplitSleeve()
							Case 28
								HalfCircleSleeve()
							Case 29
								FlangeSleeve()
							Case 30
								FitFlareSleeve()
							Case 32
								TwoPcCurvedSeamSleeve()
							Case 33
								ThreePcCurvedSleeve()
							Case 34
								FlaredGoredSleeve()
							Case 8
								PuffSleeve()
							Case 10
								CowlSleeve()
							Case 11
								PleatedSleeve()
							Case 12
								CircleSleeve()
							Case 13
								OffsetCircleSleeve()
							Case 14, 35
								JulietSleeve()
							Case 15
								ShirredSleeve()
							Case 16
								JacketUpperSleeve()
							Case 18
								LegOMuttonSleeve()
							Case 17
								CoatSleeve()
							Case 48
								CaftanSleeve()
							Case 20
								OversizedSleeve()
							Case 19
								LanternSleeve()
							Case 41
								RuchedSleeve()
							Case 38
								OffShoulderSleeve()
							Case 42
								OffShoulderSleeve()
								BoundArmholeFacing()
							Case 40
								DrapedSleeve()
							Case 21
								Select Case udtStyle.RaglanStyle
									Case 1
										RaglanOnePieceSleeve()
									Case 2
										RaglanTwoPieceSleeve()
									Case 3
										RaglanNoDartSleeve()
								End Select
							Case 22
								' Code 22 redraws the PMB05 pattern only when the collection is
								' PMB05-C. Unlike Square Hemline Top, it goes on to the gusset,
								' sloper and cuff steps.
								Select Case gsCollection
									Case "PMB05-C"
										DrawPMB05()
								End Select
							Case 23	'Strapless Sheath - no sleeve
							Case 25
								RuffleSleeve()
							Case 37
								ShortFlangeSleeve()
							Case 36
								SlitSleeve()
							Case 1
								' Code 1 draws only for garment types 16, 19 and 20. FNeckline 20
								' or BNeckline 8 gives a bound armhole facing. Otherwise
								' ArmholeType picks the halter, square or standard armhole facing,
								' unless gbComboFacing is True, in which case neckline facings are
								' drawn instead (not for UClosure 7 or 8).
								Select Case giGarmentType
									Case 16, 19, 20 'Princess Seams
										If udtStyle.FNeckline = 20 Or udtStyle.BNeckline = 8 Then
											BoundArmholeFacing()
										Else
											Select Case udtStyleText.UStyle
												Case "Scoop and Swoop", "Deep Plunge"
												Case Else
													Select Case udtStyle.ArmholeType
														Case 11
															If gbComboFacing = True Then
																Select Case udtStyle.FDarts
																	Case 0
																		If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
																	Case Else
																		If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
																End Select
															Else
																SheathHalterArmholeFacingFront()
															End If
														Case 10
															If gbComboFacing = True Then
																Select Case udtStyle.FDarts
																	Case 0
																		If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
																	Case Else
																		If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
																End Select
															Else
																SheathSquareArmholeFacingFront()
															End If
														Case Else
															If gbComboFacing = True Then
																Select Case udtStyle.FDarts
																	Case 0
																		If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then NoDartNecklineFacings()
																	Case Else
																		If udtStyle.UClosure <> 7 And udtStyle.UClosure <> 8 Then SheathNecklineFacings()
																End Select
															Else
																SheathArmholeFacingFront()
															End If
													End Select
											End Select
										End If
								End Select
						End Select
				End Select
				If udtStyle.SleeveGusset Then SleeveGusset()
				'--------------------------------
				'Sleeve Sloper
				If udtGlobal.ShowSloper Then
					' The sleeve sloper needs SleeveStyle above 1 and a code outside the listed
					' ones.
					If udtStyle.SleeveStyle > 1 Then
						Select udtStyle.SleeveStyle
							Case 12, 13, 22, 23, 24, 25, 27, 28, 37, 39, 50, 51 'Do not have a sleeve sloper
							Case Else
								SleeveSloper()
						End Select
					End If
				End If
				If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True	'<<15.05.2009
		End Select
		' Runs after the surface is shown. The cuff pass does not clear the surface, so cuffs are
		' added to the sleeve drawing.
		If udtStyle.SleeveCuff > 0 Then CollectionsDrawSleeveCuff()
	End Sub

	''' <summary>
	''' Adds the cuff and sleeve placket to the current drawing without clearing it, and always
	''' shows the surface at the end. Code 7 and codes outside 1–19 add no cuff piece.
	''' </summary>
	Friend Sub CollectionsDrawSleeveCuff()
		gActiveCAD.Visible = False
		Select Case udtStyle.SleeveCuff
			Case 1
				BarrelCuff()
			Case 2
				FrenchCuff()
				FacingPlacket()
			Case 3
				BandCuff()
			Case 4
				WesternCuff()
			Case 5
				FlounceCuff()
			Case 6
				OffsetFlounceCuff()
			Case 7	'No cuff, use a finished length to turn up the sleeve
			Case 8
				RibbingCuff()
			Case 9
				WingCuff()
			Case 10
				HandkerchiefCuff()
			Case 11
				StandOutCuff()
			Case 12
				AngledCuff()
			Case 13
				TabbedCuff()
			Case 14
				MockFrenchCuff()
			Case 15
				PetalCuff()
			Case 16
				RuffleCuff()
			Case 17
				TieCuff()
			Case 18
				PleatedCuff()
			Case 19
				ShirtCuff()
		End Select

		' The French cuff has already drawn its own placket, so SleevePlacket is ignored for cuff
		' 2. Placket codes other than 1 and 2 add nothing.
		If udtStyle.SleeveCuff <> 2 Then
			Select Case udtStyle.SleevePlacket
				Case 1
					TailoredPlacket()
				Case 2
					BiasPlacket()
			End Select
		End If
		gActiveCAD.Visible = True
	End Sub

	''' <summary>
	''' Slots 1–4 hold pockets and 5–8 hold flaps. For each slot in use, the size is read from that
	''' slot's combo boxes, divided by udtGlobal.dUnits and stored in udtSetting before the routine
	''' for that slot is called with the slot number. For example, a height of "6" with dUnits 2
	''' stores 3. CDbl raises an exception if the text is not numeric.
	''' </summary>
	Friend Sub CollectionsDrawPocket()
		Dim i As Integer = 0
		Dim sPocket As String = ""

		gActiveCAD.Visible = False
		gActiveCAD.ClearDrawing()
		For i = 1 To 4
			Select Case i
				Case 1
					sPocket = udtStyleText.Pocket1
				Case 2
					sPocket = udtStyleText.Pocket2
				Case 3
					sPocket = udtStyleText.Pocket3
				Case 4
					sPocket = udtStyleText.Pocket4
			End Select
			' "No Pocket" skips the slot, combo reads included. An unknown name still reads the
			' sizes but draws nothing.
			If sPocket <> "No Pocket" Then  'Invisible Pocket nothing drawn
				udtSetting.UPocketHeight = CDbl(cmbPocketHeight(i).Text) / udtGlobal.dUnits
				udtSetting.UPocketWidth = CDbl(cmbPocketWidth(i).Text) / udtGlobal.dUnits
				Select Case sPocket
					Case "Accordion"
						AccordionPocket(i)
					Case "Angled"
						AngledPocket(i)
					Case "Banded"
						BandedPocket(i)
					Case "Baseball"
						BaseballPocket(i)
					Case "Bellows"
						BellowsPocket(i)
					Case "Box"
						BoxPocket(i)
					Case "Cargo"
						UpperCargoPocket(i)
					Case "Chevron"
						ChevronPocket(i)
					Case "Diamond"
						DiamondPocket(i)
					Case "Gathered"
						GatheredBandPocket(i)
					Case "Gusset"
						GussetPatchPocket(i)
					Case "Hoodie"
						HoodiePocket(i)
					Case "Jeans"
						JeansPatchPocket(i)
					Case "Patch"
						PatchPocket(i)
					Case "Pleated Horizontal"
						PleatedHorizontalPocket(i)
					Case "Pleated Vertical"
						PleatedVerticalPocket(i)
					Case "Pointed"
						PointedPocket(i)
					Case "Round"
						RoundPocket(i)
					Case "Scalloped"
						ScallopedPocket(i)
					Case "Tab"
						TabPocket(i)
					Case "Tulip"
						TulipPocket(i)
					Case "Tucked"
						BandedTuckedPocket(i)
					Case "Vee Patch"
						VeePatchPocket(i)
					Case "Zip Patch"
						ZipPatchPocket(i)
				End Select
			End If
		Next i
		'--------------------------------------------
		'Pocket Flaps
		For i = 5 To 8
			Select Case i
				Case 5
					sPocket = udtStyleText.Pocket5
				Case 6
					sPocket = udtStyleText.Pocket6
				Case 7
					sPocket = udtStyleText.Pocket7
				Case 8
					sPocket = udtStyleText.Pocket8
			End Select
			' Flap slots use "No Flap" as the value that skips the slot.
			If sPocket <> "No Flap" Then
				udtSetting.UPocketHeight = CDbl(cmbPocketHeight(i).Text) / udtGlobal.dUnits
				udtSetting.UPocketWidth = CDbl(cmbPocketWidth(i).Text) / udtGlobal.dUnits
				Select Case sPocket
					Case "Rectangle"
						RectangleFlap(i)
					Case "Triangle"
						TriangleFlap(i)
					Case "Chevron"
						ChevronFlap(i)
					Case "Pleated"
						PleatedFlap(i)
					Case "Angled"
						SlantFlap(i)
					Case "Tucked"
						TuckedFlap(i)
					Case "Bellows"
						BellowsFlap(i)
					Case "Round"
						RoundFlap(i)
					Case "Tulip"
						TulipFlap(i)
					Case "Scalloped"
						ScallopedFlap(i)
					Case "Pointed"
						PointedFlap(i)
					Case "Diamond"
						DiamondFlap(i)
					Case "Tab"
						TabFlap(i)
				End Select
			End If
		Next i
		'----------------------------------------------------
		'Single Pockets
		Select Case udtStyle.LPocket
			Case 1 'Zip Trouser Pocket
				ZipPouchPocket()
			Case 2 'Flap
				WeltPocket()
			Case 8 'Slash
				SlashPocket()
			Case 11 ' Inset
				InsetPocket()
			Case 3 '--------INSEAM---------
				Select Case giGarmentType
					Case 2 'Pants
						' On pants, a finished length no more than one unit past the hip depth
						' takes the upper inseam pocket. FinLength 10 with HipDepth 9 gives 10 <=
						' 10, so the upper pocket is drawn.
						If udtSetting.FinLength <= udtSetting.HipDepth + 1 Then
							UpperInseamPocket()
						Else
							InseamPocket()
						End If
					Case Else
						InseamPocket()
				End Select
			Case 10 '--------- FRONT HIP ----------
				FrontHipPocket()
			Case 4 'Bag
				ControlPocketBag()
			Case 5, 6, 7, 9 'Bag
				PocketBag()
		End Select

		'Scale and Print is the default for the design gallery
		Dim dScale As Double = 1
		' Blocks are created first. Symbol spreading with scale 1 runs only when the drawing is
		' not empty.
		CreateBlocks(gActiveCAD)
		If Not gActiveCAD.IsDrawingEmpty() Then gActiveCAD.NonOverlapSymbols(dScale)

		gActiveCAD.Visible = True
	End Sub

	''' <summary>
	''' Draws the hemline treatment chosen for the collection style. The pants styles have their own
	''' hemlines and a shorter list of treatments.
	''' </summary>
	Friend Sub CollectionsDrawHemlineTreatments()
		'Call the correct hemline treatment for the bottom of the collection style
		'Because the pattern has changed, we calculate the ruffle length.
		gdRuffleLength = gdFHemline + gdBHemline
		Select Case udtStyleText.UStyle
			Case "Afghan Pants", "Churidaar Pants", "Dhoti Pants", "Harem Pants", "Leggings", "Patiala Pants", "Patiyala Salwaar Pants", "Pegged Harem Pants", "Salwaar Pants", "Slim Harem Pants", "Tulip Pants", "Wrap Over Pants", "Yoked Harem Pants"
				' Each pants hemline becomes half the hem circumference, so PantHemCir 40 gives 20
				' for front and back.
				gdFHemline = udtSetting.PantHemCir / 2
				gdBHemline = gdFHemline
				' Pants support only the hem band (10), circular ruffle (2) and straight ruffle
				' (1). Other treatment codes draw nothing for pants.
				Select Case udtStyle.HemlineTreatment
					Case 10
						DrawPantHemBand()
					Case 2
						CircularRuffles(udtSetting.RuffleWidth)
					Case 1
						StraightRuffles(udtSetting.RuffleWidth)
				End Select
			Case Else
				Select Case udtStyle.HemlineTreatment
					Case 10
						HemBand()
					Case 1 'Ruffle
						StraightRuffles(udtSetting.RuffleWidth)
					Case 2 'Circular Ruffle
						CircularRuffles(udtSetting.RuffleWidth)
					Case 3 'Offset Flounce
						OffsetFlounceHemline()
					Case 4 'Scallop
						ScallopedTemplate()
					Case 5 'Pointed
						PointedTemplate()
					Case 6 'Godet
						' Godet styles 1–3 give triangle, semicircle and circular godets. Any
						' other value draws no godet.
						Select Case udtStyle.GodetStyle
							Case 1
								TriangleGodet()
							Case 2
								SemiCircleGodet()
							Case 3
								CircularGodet()
						End Select
					Case 7 ' Handkerchief - draw a wide ruffle
						HandkerchiefFlounce(udtSetting.RuffleWidth)
					Case 8 'Ribbing
						RibbingHem()
					Case 9 'knife pleating
						KnifePleatedHem(udtSetting.RuffleWidth)
				End Select
		End Select
	End Sub

End Module
