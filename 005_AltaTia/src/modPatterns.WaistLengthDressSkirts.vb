' Picks and runs the drafting routines for a waist-length skirt from the shared style records,
' udtStyle and udtStyleText. The waist fit code splits the work into two tables, and the style
' name, hemline sweep, gore count, yoke type and torso dart counts choose routines within each
' table. Skirts are drawn as a front and back pair, as one front routine, or as a yoke followed by
' a skirt body, and the calls run in the order written. The Pleated case turns the waist pleat
' flags on only for the length of its drawing call.
Partial Module modPatterns
    ''' <summary>
    ''' Runs only routines for a style combination listed below; it returns nothing and changes no
    ''' style field for good, since the pleat flags it sets are cleared again before it leaves.
    ''' </summary>
    Friend Sub DrawWaistLengthDressSkirts()

        ' Waist fit code 3 uses its own table, which ends with a straight-skirt fallback, and
        ' every other fit code uses the second table.
        Select Case udtStyle.WaistFit
            Case 3
                Select Case udtStyleText.LStyle
                    Case "Classic"
                        ' Sweeps 1 and 3 both draw the straight skirt and sweep 2 the flared one;
                        ' any other sweep value calls nothing here.
                        Select Case udtStyle.HemlineSweep 'Straight or scarf hem
                            Case 1, 3
                                WaistLengthSkirtStraight()

                            Case 2 'Flare 
                                WaistLengthSkirtFlared()
                        End Select
                    Case "Pleated"
                        ' Both pleat flags must be True while WaistLengthSkirtStraight runs and
                        ' are forced back to False afterwards, whatever they were before, so
                        ' routines drawn later see them off.
                        udtStyle.FWaistPleats = True
                        udtStyle.BWaistPleats = True
                        WaistLengthSkirtStraight()
                        udtStyle.FWaistPleats = False
                        udtStyle.BWaistPleats = False
                    Case "Box Pleats"
                        WaistLengthSkirtFlared()
                    Case "Gathered"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3 'straight
                                StraightGatheredSkirtFront()
                                StraightGatheredSkirtBack()
                            Case 2 'flared
                                FlaredGatheredSkirt()
                        End Select
                    Case "Gored"
                        Select Case udtStyle.HemlineSweep
                            Case 2 'Flared
                                ' Gore count 1 and 2 pick the two flared gored fronts; any other
                                ' count draws nothing.
                                Select Case udtStyle.NumGores
                                    Case 1
                                        WaistLengthSkirtFlaredGoredFront()
                                    Case 2
                                        WaistLengthSkirtFlaredTenGoredFront()
                                End Select
                            ' Every sweep except 2 lands here, so a value such as 4 also takes the
                            ' straight gored routes, unlike the Classic case, where it draws
                            ' nothing.
                            Case Else
                                Select Case udtStyle.NumGores
                                    Case 1
                                        WaistLengthSkirtPrincessFront()
                                    Case 2
                                        WaistLengthSkirtTenGoredFront()
                                End Select
                        End Select
                    Case "Yoked"
                        ' The yoke is drawn before the LYoke test, so it appears even when LYoke
                        ' matches none of the cases and no skirt body follows.
                        FullElasticSkirtYoke()
                        Select Case udtStyleText.LYoke
                            Case "Straight"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3 'Straight or front panel
                                        DropSkirtStraightFront()

                                    Case 2
                                        DropSkirtFlared()
                                End Select
                            Case "Gathered"
                                DropSkirtGathered()
                            Case "Gored"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3 'Straight or front panel
                                        DropSkirtGoredFront()

                                    Case 2
                                        DropSkirtFlaredGoredFront()
                                End Select
                            Case "Pleated"
                                NoDartKnifePleatedSkirt()
                            Case "Handkerchief"
                                HandkerchiefSkirt()
                            Case "Draped"
                                DropDrapedSkirt()
                            Case "Circle"
                                CircleSkirt()
                        End Select
                    Case "Tiered"
                        ' Tiered uses the same yoke as Yoked, followed by the tiered front.
                        FullElasticSkirtYoke()
                        DropSkirtTieredFront()

                    Case "Knife Pleats"
                        WaistLengthKnifePleatedSkirt()
                    Case "Handkerchief"
                        HandkerchiefSkirt()
                    Case "Circle"
                        CircleSkirt()
                    Case "Eight Panel"
                        PanelSkirtFront()
                    Case "Draped"
                        DropDrapedSkirt()
                    Case "Wrap"
                        DropSkirtStraightFront()
                    ' Any style name not matched above, for example "Scarf Hem" or "A-Line" under
                    ' this fit code, falls back to the plain straight skirt.
                    Case Else
                        WaistLengthSkirtStraight()

                End Select

            ' This table has no Case Else, so a style name missing from it draws no skirt at all.
            Case Else
                Select Case udtStyleText.LStyle
                    ' Classic and Wrap share one route here, while under fit code 3 Wrap gets a
                    ' different routine.
                    Case "Classic", "Wrap"
                        Select Case udtStyle.HemlineSweep  'flare or straight
                            Case 1, 3
                                DressStraightDartedSkirtFront()
                                DressStraightDartedSkirtBack()
                            Case 2
                                ' The Or test takes the dartless flared route when either dart
                                ' count is zero; with 2 front darts and 0 back darts,
                                ' WaistLengthSkirtFlared is used rather than the darted pair.
                                If (udtStyle.NumFTorsoDarts = 0) Or (udtStyle.NumBTorsoDarts = 0) Then
                                    WaistLengthSkirtFlared()
                                Else
                                    FlaredDartedSkirtFront()
                                    FlaredDartedSkirtBack()
                                End If
                        End Select
                    Case "Pleated"
                        ' The pleated front is paired with the straight darted back, not with a
                        ' pleated back.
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
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3 'straight
                                StraightGatheredSkirtFront()
                                StraightGatheredSkirtBack()
                            Case 2
                                FlaredGatheredSkirt()
                        End Select
                    Case "Gored"
                        ' With either torso dart count at zero, the same dartless gored routines
                        ' as under fit code 3 are used; only when both counts are nonzero are
                        ' darted front and back pairs drawn.
                        If (udtStyle.NumFTorsoDarts = 0) Or (udtStyle.NumBTorsoDarts = 0) Then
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
                        Else
                            ' Unlike the dartless branch above, a sweep value other than 1, 2 or 3
                            ' draws nothing here.
                            Select Case udtStyle.HemlineSweep
                                Case 1, 3 'Straight or front panel
                                    ' Gore count 1 draws the princess-style pair and 2 the
                                    ' ten-gore pair, each front then back.
                                    Select Case udtStyle.NumGores 'princess or tengore 
                                        Case 1
                                            StraightDartedGoredSkirtFront()
                                            StraightDartedGoredSkirtBack()
                                        Case 2
                                            StraightDartedTenGoredSkirtFront()
                                            StraightDartedTenGoredSkirtBack()
                                    End Select
                                Case 2
                                    Select Case udtStyle.NumGores 'princess or tengore 
                                        Case 1
                                            FlaredGoredSkirtFront()
                                            FlaredGoredSkirtBack()
                                        Case 2
                                            FlaredTenGoredSkirtFront()
                                            FlaredTenGoredSkirtBack()
                                    End Select
                            End Select
                        End If
                    Case "Yoked"
                        ' A darted yoke front replaces the elastic yoke used under fit code 3; the
                        ' LYoke choices after it match that table.
                        DressDartedSkirtYokeFront()
                        Select Case udtStyleText.LYoke
                            Case "Straight"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        DropSkirtStraightFront()

                                    Case 2
                                        DropSkirtFlared()
                                End Select
                            Case "Gathered"
                                DropSkirtGathered()
                            Case "Gored"
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        DropSkirtGoredFront()

                                    Case 2
                                        DropSkirtFlaredGoredFront()
                                End Select
                            Case "Pleated"
                                NoDartKnifePleatedSkirt()
                            Case "Handkerchief"
                                HandkerchiefSkirt()
                            Case "Draped"
                                DropDrapedSkirt()
                            Case "Circle"
                                CircleSkirt()
                        End Select
                    Case "Knife Pleats"
                        ' The same either-count-zero test chooses the dartless knife pleat routine
                        ' over the darted one.
                        If (udtStyle.NumFTorsoDarts = 0) Or (udtStyle.NumBTorsoDarts = 0) Then
                            WaistLengthKnifePleatedSkirt()
                        Else
                            KnifePleatedSkirt()
                        End If
                    Case "Slinky"
                        SlinkySkirtFront()
                        SlinkySkirtBack()
                    Case "A-Line"
                        ALineSkirtFront()
                        ALineSkirtBack()
                    Case "Inset Hem"
                        ' InsetPleats 1 draws side front and side back pieces and 2 draws front
                        ' and back; any other value draws nothing.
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
                        ' Tiered uses a dartless yoke under this fit code before the tiered front,
                        ' where fit code 3 uses the elastic yoke.
                        DartlessSkirtYokeFront()
                        DropSkirtTieredFront()
                    Case "Chevron"
                        ' The chevron yoke front is drawn before the chevron skirt front.
                        ChevronSkirtYokeFront()
                        ChevronSkirtFront()
                    Case "Asymmetrical"
                        AsymmetricalSkirtFront()
                    Case "Eight Panel"
                        PanelSkirtFront()
                    Case "Flounced"
                        FlouncedSkirtFront()
                    Case "Draped"
                        DropDrapedSkirt()
                End Select
        End Select
    End Sub

End Module
