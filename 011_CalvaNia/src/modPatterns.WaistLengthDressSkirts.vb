' Picks and draws the skirt pattern pieces for a waist-length dress from the shared style state in
' udtStyle and udtStyleText. The outer branch splits on whether WaistFit is 2 or any other value.
' Within each branch the LStyle text chooses the skirt style, and nested choices on HemlineSweep,
' NumGores, LYoke, InsetPleats, LWaist and the torso dart counts pick the drawing routines,
' usually a front piece followed by its back. The only shared state changed here is the pair of
' waist pleat flags, which are set around one call and then cleared. Values that no Case matches
' mostly draw nothing, except where a Case Else supplies a default.
Partial Module modPatterns
	
	
	''' <summary>
	''' Draws nothing itself and returns nothing; all output comes from the routines it calls, in
	''' the order written, so yoke pieces are always drawn before the skirt pieces that hang from
	''' them.
	''' </summary>
	Friend Sub DrawWaistLengthDressSkirts()
		
		' A WaistFit of 2 takes the first branch; every other value, including 0 or one never
		' assigned, falls to the Case Else branch further down, which has a different and larger
		' set of styles.
		Select Case udtStyle.WaistFit
			Case 2
                ' LStyle is matched against literal text; a style not listed here still draws
                ' something, because the Case Else at the end of this block falls back to the
                ' straight waist-length skirt.
                Select Case udtStyleText.LStyle
                    Case "Classic"
                        ' HemlineSweep 1 and 3 both give the straight skirt and 2 gives the flared
                        ' one; any other sweep value draws no skirt at all for Classic.
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                WaistLengthSkirtStraight()
                            Case 2
                                WaistLengthSkirtFlared()
                        End Select
                    ' Reuses the straight waist-length routine with both waist pleat flags forced
                    ' on for that one call. Afterwards the flags are set to False, not restored,
                    ' so a True value held before this branch is lost for any later drawing.
                    Case "Trouser Pleats", "Pleated"
                        udtStyle.FWaistPleats = True
                        udtStyle.BWaistPleats = True
                        WaistLengthSkirtStraight()
                        udtStyle.FWaistPleats = False
                        udtStyle.BWaistPleats = False
                    ' In this branch Box Pleats has no routine of its own and is drawn with the
                    ' flared waist-length skirt.
                    Case "Box Pleats"
                        WaistLengthSkirtFlared()
                    Case "Gathered"
                        ' Only a sweep of 2 draws the single flared gathered routine; every other
                        ' value, including unexpected ones, draws the straight gathered front and
                        ' back. The matching block in the other branch draws nothing for values
                        ' outside 1, 2 and 3.
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                FlaredGatheredSkirt()
                            Case Else
                                StraightGatheredSkirtFront()
                                StraightGatheredSkirtBack()
                        End Select
                    Case "Gored"
                        ' Only front routines are called for gored styles here. NumGores 1 gives
                        ' the plain or princess version and 2 the ten-gored one; any other gore
                        ' count draws nothing.
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                Select Case udtStyle.NumGores
                                    Case 1
                                        WaistLengthSkirtFlaredGoredFront()
                                    Case 2
                                        WaistLengthSkirtFlaredTenGoredFront()
                                End Select
                            Case Else
                                Select Case udtStyle.NumGores
                                    Case 1
                                        WaistLengthSkirtPrincessFront()
                                    Case 2
                                        WaistLengthSkirtTenGoredFront()
                                End Select
                        End Select
                    ' The elastic yoke is drawn first, and LYoke then chooses the skirt hung below
                    ' it. An LYoke value not listed leaves the yoke drawn with no skirt.
                    Case "Yoked"
                        FullElasticSkirtYoke()
                        Select Case udtStyleText.LYoke
                            Case "Straight"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        DropSkirtStraightFront()
                                        DropSkirtStraightBack()
                                    Case 2
                                        DropSkirtFlaredFront()
                                        DropSkirtFlaredBack()
                                End Select
                            Case "Gathered"
                                DropSkirtGatheredFront()
                                DropSkirtGatheredBack()
                            Case "Gored"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        ' Unlike the gored block above, this one treats a NumGores
                                        ' of 2 as ten-gored and every other value as plain gored,
                                        ' so an unexpected count still draws a skirt.
                                        Select Case udtStyle.NumGores
                                            Case 2
                                                DropSkirtTenGoredFront()
                                                DropSkirtTenGoredBack()
                                            Case Else
                                                DropSkirtGoredFront()
                                                DropSkirtGoredBack()
                                        End Select
                                    Case 2
                                        Select Case udtStyle.NumGores
                                            Case 2
                                                DropSkirtFlaredTenGoredFront()
                                                DropSkirtFlaredTenGoredBack()
                                            Case Else
                                                DropSkirtFlaredGoredFront()
                                                DropSkirtFlaredGoredBack()
                                        End Select
                                End Select
                            Case "Pleated"
                                NoDartKnifePleatedSkirt()
                            Case "Handkerchief"
                                HandkerchiefSkirt()
                            Case "Draped"
                                DropDrapedSkirtFront()
                                DropSkirtStraightBack()
                            Case "Circle"
                                CircleSkirt()
                        End Select
                    ' InsetPleats 1 draws the side-front and side-back elastic pieces and 2 draws
                    ' the full front and back; other values draw nothing.
                    Case "Inset Hem"
                        Select Case udtStyle.InsetPleats
                            Case 1
                                ElasticInsetPleatsSkirtSideFront()
                                ElasticInsetPleatsSkirtSideBack()
                            Case 2
                                InsetPleatsElasticSkirtFront()
                                InsetPleatsElasticSkirtBack()
                        End Select
                    ' Tiers are always drawn beneath an elastic yoke in this branch, with the yoke
                    ' drawn first.
                    Case "Tiered"
                        FullElasticSkirtYoke()
                        DropSkirtTieredFront()
                        DropSkirtTieredBack()
                    Case "Knife Pleats"
                        WaistLengthKnifePleatedSkirt()
                    Case "Handkerchief"
                        HandkerchiefSkirt()
                    Case "Circle"
                        CircleSkirt()
                    Case "Eight Panel"
                        PanelSkirtFront()
                    ' Draped styles pair the draped front with the plain straight back, here and
                    ' in the yoke and dress branches alike.
                    Case "Draped"
                        DropDrapedSkirtFront()
                        DropSkirtStraightBack()
                    ' Wrap has no routine of its own here and reuses the drop-skirt straight or
                    ' flared front and back, chosen by sweep in the same way as the Straight yoke
                    ' option.
                    Case "Wrap"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                DropSkirtStraightFront()
                                DropSkirtStraightBack()
                            Case 2
                                DropSkirtFlaredFront()
                                DropSkirtFlaredBack()
                        End Select
                    ' Any style text not matched above, such as Scarf Hem or A-Line, gets the
                    ' straight waist-length skirt in this branch.
                    Case Else
                        WaistLengthSkirtStraight()
                End Select
			' Branch for every WaistFit other than 2. It has no Case Else, so a style text not
			' listed below draws no skirt.
			Case Else
                Select Case udtStyleText.LStyle
                    Case "Classic", "Wrap"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                DressStraightDartedSkirtFront()
                                DressStraightDartedSkirtBack()
                            Case 2
                                ' The test is True when either torso dart count is zero. For
                                ' example, front 2 and back 0 gives True and draws the dartless
                                ' flared skirt; the darted front and back pieces are used only
                                ' when both counts are nonzero.
                                Select Case udtStyle.NumFTorsoDarts = 0 Or udtStyle.NumBTorsoDarts = 0
                                    Case True
                                        WaistLengthSkirtFlared()
                                    Case Else
                                        FlaredDartedSkirtFront()
                                        FlaredDartedSkirtBack()
                                End Select
                        End Select
                    ' Pleats go on the front piece only; the back reuses the straight darted back.
                    Case "Trouser Pleats", "Pleated"
                        StraightPleatedSkirtFront()
                        DressStraightDartedSkirtBack()
                    Case "Box Pleats"
                        FlaredPleatedSkirtFront()
                        FlaredPleatedSkirtBack()
                    Case "Scarf Hem"
                        ScarfHemSkirtFront()
                        ScarfHemSkirtBack()
                    Case "Circle"
                        CircleSkirt()
                    Case "Gathered"
                        ' Here only sweeps 1, 3 and 2 draw anything. The same style in the
                        ' WaistFit 2 branch sends every value other than 2 to the straight pieces.
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                StraightGatheredSkirtFront()
                                StraightGatheredSkirtBack()
                            Case 2
                                FlaredGatheredSkirt()
                        End Select
                    Case "Gored"
                        ' The same zero-dart test as above. With a dartless front or back, only
                        ' waist-length front routines are drawn, and any gore count other than 1
                        ' gives ten gores. With darts on both sides, matched front and back pairs
                        ' are drawn, and only counts 1 and 2 draw anything.
                        Select Case udtStyle.NumFTorsoDarts = 0 Or udtStyle.NumBTorsoDarts = 0
                            Case True
                                Select Case udtStyle.HemlineSweep
                                    Case 2
                                        Select Case udtStyle.NumGores
                                            Case 1
                                                WaistLengthSkirtFlaredGoredFront()
                                            Case Else
                                                WaistLengthSkirtFlaredTenGoredFront()
                                        End Select
                                    Case Else
                                        Select Case udtStyle.NumGores
                                            Case 1
                                                WaistLengthSkirtPrincessFront()
                                            Case Else
                                                WaistLengthSkirtTenGoredFront()
                                        End Select
                                End Select
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        Select Case udtStyle.NumGores
                                            Case 1
                                                StraightGoredSkirtFront()
                                                StraightGoredSkirtBack()
                                            Case 2
                                                StraightTenGoredSkirtFront()
                                                StraightTenGoredSkirtBack()
                                        End Select
                                    Case 2
                                        Select Case udtStyle.NumGores
                                            Case 1
                                                FlaredGoredSkirtFront()
                                                FlaredGoredSkirtBack()
                                            Case 2
                                                FlaredTenGoredSkirtFront()
                                                FlaredTenGoredSkirtBack()
                                        End Select
                                End Select
                        End Select
                    Case "Yoked"
                        ' An LWaist of 3 uses the elastic yoke; every other value uses the darted
                        ' yoke front.
                        Select Case udtStyle.LWaist
                            Case 3
                                FullElasticSkirtYoke()
                            Case Else
                                DressDartedSkirtYokeFront()
                        End Select
                        ' This LYoke dispatch repeats the one in the WaistFit 2 branch case for
                        ' case, so a change to one usually needs the same change in the other.
                        Select Case udtStyleText.LYoke
                            Case "Straight"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        DropSkirtStraightFront()
                                        DropSkirtStraightBack()
                                    Case 2
                                        DropSkirtFlaredFront()
                                        DropSkirtFlaredBack()
                                End Select
                            Case "Gathered"
                                DropSkirtGatheredFront()
                                DropSkirtGatheredBack()
                            Case "Gored"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        Select Case udtStyle.NumGores
                                            Case 2
                                                DropSkirtTenGoredFront()
                                                DropSkirtTenGoredBack()
                                            Case Else
                                                DropSkirtGoredFront()
                                                DropSkirtGoredBack()
                                        End Select
                                    Case 2
                                        Select Case udtStyle.NumGores
                                            Case 2
                                                DropSkirtFlaredTenGoredFront()
                                                DropSkirtFlaredTenGoredBack()
                                            Case Else
                                                DropSkirtFlaredGoredFront()
                                                DropSkirtFlaredGoredBack()
                                        End Select
                                End Select
                            Case "Pleated"
                                NoDartKnifePleatedSkirt()
                            Case "Handkerchief"
                                HandkerchiefSkirt()
                            Case "Draped"
                                DropDrapedSkirtFront()
                                DropSkirtStraightBack()
                            Case "Circle"
                                CircleSkirt()
                        End Select
                    Case "Knife Pleats"
                        ' A dartless front or back falls back to the waist-length knife-pleat
                        ' routine; only when both sides have darts is the darted version drawn.
                        Select Case udtStyle.NumFTorsoDarts = 0 Or udtStyle.NumBTorsoDarts = 0
                            Case True
                                WaistLengthKnifePleatedSkirt()
                            Case Else
                                KnifePleatedSkirt()
                        End Select
                    Case "Slinky"
                        SlinkySkirtFront()
                        SlinkySkirtBack()
                    Case "A-Line"
                        ALineSkirtFront()
                        ALineSkirtBack()
                    Case "Inset Hem"
                        ' These are the dress inset-pleat pieces, in place of the elastic versions
                        ' used when WaistFit is 2; InsetPleats values other than 1 and 2 draw
                        ' nothing.
                        Select Case udtStyle.InsetPleats
                            Case 1
                                DressInsetPleatsSkirtSideFront()
                                DressInsetPleatsSkirtSideBack()
                            Case 2
                                InsetPleatsSkirtFront()
                                InsetPleatsSkirtBack()
                        End Select
                    Case "Handkerchief"
                        HandkerchiefSkirt()
                    Case "Tiered"
                        ' LWaist 3 and 7 give the elastic yoke. Case 4 gives the same dartless
                        ' yoke as every other value, so removing it would not change the result.
                        Select Case udtStyle.LWaist
                            Case 3
                                FullElasticSkirtYoke()
                            Case 4
                                DartlessSkirtYokeFront()
                            Case 7
                                FullElasticSkirtYoke()
                            Case Else
                                DartlessSkirtYokeFront()
                        End Select
                        ' The tiered front and back are drawn after whichever yoke was chosen, for
                        ' every LWaist value.
                        DropSkirtTieredFront()
                        DropSkirtTieredBack()
                    Case "Chevron"
                        ' The chevron yoke is drawn before the chevron skirt front; no back
                        ' routine is called for this style.
                        ChevronSkirtYokeFront()
                        ChevronSkirtFront()
                    ' Asymmetrical, Eight Panel and Flounced each call a single front routine and
                    ' no back.
                    Case "Asymmetrical"
                        AsymmetricalSkirtFront()
                    Case "Eight Panel"
                        PanelSkirtFront()
                    Case "Flounced"
                        FlouncedSkirtFront()
                    ' Unlike the waist-length branch, this branch has no fallback after Draped, so
                    ' styles such as Box Pleats with no Case here still draw, but any unlisted
                    ' style text leaves the skirt undrawn.
                    Case "Draped"
                        DropDrapedSkirtFront()
                        DropSkirtStraightBack()
                End Select
		End Select
		
	End Sub
	
End Module
