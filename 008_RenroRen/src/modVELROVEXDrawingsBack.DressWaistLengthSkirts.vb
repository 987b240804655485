' Builds the back view of a dress whose skirt starts at the waist by placing a series of named
' drawing symbols, each through PlaceBackDrawingSymbolBP at the shared point dpP0. The length code
' from VELROVEXGetDrawingLength is stored in the shared iLength and steers nearly every choice: 2
' picks the knee symbols and 3 the long ones. A positive TrainStyle hands the skirt to
' VELROVEXGetSkirtTrainBackDrawing. Otherwise the style text in udtStyleText.LStyle picks the
' symbols, refined by udtStyle fields such as WaistFit, HemlineSweep, LYoke, NumTiers and
' NumGores. After that, gored princess seams, side box pleats, a kick pleat and, for some styles,
' the hem shape drawing are added in that fixed order. All inputs and the symbol name pass through
' module-level state, not parameters.
Partial Module modVELROVEXDrawingsBack
    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is the symbols it places. Callers
    ''' must fill udtStyle and udtStyleText and set dpP0 first, because every branch reads them
    ''' directly. SymbolName is overwritten before each placement, so after the call it holds the
    ''' last symbol placed. iLength keeps the length code for any later code that reads it.
    ''' </summary>
    Friend Sub VELROVEXGetDressWaistLengthSkirtBackDrawing()
        ' The length code is fetched once and reused by every later branch, including the train
        ' call. Only 1, 2 and 3 are tested anywhere. In the main style switch most branches act on
        ' 2 and 3 alone, so a code of 1 yields only the lower side or the fixed symbols. The few
        ' branches with Case Else treat 1 like 2 and draw the knee version.
        iLength = VELROVEXGetDrawingLength()
        ' Any train style above zero replaces the whole style switch with the train drawing, which
        ' receives the length code. The later steps still run, but the gored princess lines and
        ' every hem shape call also require TrainStyle = 0. With a train, only the side box pleats
        ' and the kick pleat are added on top.
        If udtStyle.TrainStyle > 0 Then
            VELROVEXGetSkirtTrainBackDrawing(iLength)
        Else
            ' The style text chooses the family of symbols. Text that matches none of the cases
            ' draws nothing here, though the side pleat, kick pleat and hem steps further down
            ' still run. For example, "Straight Gored", which is tested only in the side box pleat
            ' step, passes through this switch without placing anything.
            Select Case udtStyleText.LStyle
                Case "Draped"
                    ' Most styles open with this same pair of choices. WaistFit 1 gives the fitted
                    ' lower side, and any other value, not only 2, gives the unfitted one, so an
                    ' unexpected fit code still draws a lower side.
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        ' Every placement sets SymbolName and then passes it with dpP0, so all
                        ' symbols share one anchor point and only the name changes what is drawn.
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' The drape symbol depends only on length, so a short draped skirt (length 1)
                    ' shows just the lower side.
                    Select Case iLength
                        Case 2
                            SymbolName = "SideDrapeBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SideDrapeBackLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Eight Panel"
                    ' Here the waist fit decides both whether a lower side is drawn and which
                    ' panel symbols follow. WaistFit 1 draws panel lines with no lower side at
                    ' all. WaistFit 2 draws the unfitted lower side and straight panel lines. Any
                    ' other fit value draws nothing for this style.
                    Select Case udtStyle.WaistFit
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "PanelKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PanelLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "UnfittedLowerSide"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PanelStraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PanelStraightLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "A-Line"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' A-line always adds both back waist darts after the lower side, whatever the
                    ' fit or length.
                    SymbolName = "WaistDart1R"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart1L"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' The flare symbols stack. Length 2 places FlaredKnee alone, and length 3
                    ' places FlaredKnee again followed by FlaredLong, so a long A-line skirt shows
                    ' both symbols.
                    Select Case iLength
                        Case 2
                            SymbolName = "FlaredKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "FlaredKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Classic and Wrap share one branch, so their back views are identical at this
                ' stage. The hem sweep picks straight, flared or tapered outlines, and a sweep
                ' outside 1 to 3 leaves only the lower side.
                Case "Classic", "Wrap"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    Select Case udtStyle.HemlineSweep
                        Case 1  ' Straight
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' For a long straight skirt the long symbol is placed before the
                                ' knee symbol. The flared and tapered cases below place the knee
                                ' symbol first.
                                Case 3
                                    SymbolName = "StraightLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2  ' Flared
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Example: WaistFit 1, sweep 2, length 3 places FittedLowerSide,
                                ' FlaredKnee and FlaredLong, in that order.
                                Case 3
                                    SymbolName = "FlaredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3  ' Tapered
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' A tapered long skirt pairs StraightKnee with TaperedLong rather
                                ' than using TaperedKnee. Example: WaistFit 2, sweep 3, length 3
                                ' places UnfittedLowerSide, StraightKnee and TaperedLong.
                                Case 3
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Pleated"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' Only sweep 3 counts as tapered. Every other value, including the flared code
                    ' 2, falls to Case Else and draws the straight symbols. The hem shape step at
                    ' the end leaves out Pleated skirts whose sweep is 2.
                    Select Case udtStyle.HemlineSweep
                        Case 3  ' Tapered
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else  ' Straight
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Box pleats place no lower side symbol. Only length 2 or 3 draws anything, so a
                ' short box-pleated skirt adds nothing in this switch.
                Case "Box Pleats"
                    Select Case iLength
                        Case 2
                            SymbolName = "BoxPleatsKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BoxPleatsLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Circle"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' WaistFit is read twice: first for the lower side, then to choose between
                    ' circle skirt and circle straight symbols. WaistFit 1 gives FittedLowerSide
                    ' plus CircleSkirt symbols, and 2 gives UnfittedLowerSide plus CircleStraight
                    ' symbols. Any other value gives UnfittedLowerSide alone.
                    Select Case udtStyle.WaistFit
                        Case 1      ' Circle skirt
                            Select Case iLength
                                Case 2
                                    SymbolName = "CircleSkirtKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "CircleSkirtLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2      ' Circle straight
                            Select Case iLength
                                Case 2
                                    SymbolName = "CircleStraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "CircleStaightLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Gathered"
                    ' The sweep decides whether a lower side is drawn. Sweeps 1 and 3 share the
                    ' straight gathered symbols and get a lower side. Sweep 2 draws no lower side
                    ' and lets WaistFit pick fitted or unfitted flared gathered symbols. Any other
                    ' sweep draws nothing, and so does sweep 2 with a fit other than 1 or 2.
                    Select Case udtStyle.HemlineSweep
                        Case 1, 3
                            If udtStyle.WaistFit = 1 Then
                                SymbolName = "FittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "UnfittedLowerSide"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' Straight gathered symbols depend only on length; the fit affects
                            ' only the lower side chosen above.
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightGatheredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightGatheredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.WaistFit
                                Case 1
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredGatheredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredGatheredLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 2
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredGatheredUnfittedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredGatheredUnfittedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                Case "Gored"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' This branch draws only the lower side and the sweep outline, with the same
                    ' symbols and order as Classic. The princess seam lines for gored skirts are
                    ' added separately after the style switch, and only when there is no train.
                    Select Case udtStyle.HemlineSweep
                        Case 1  ' Straight
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2  ' Flared
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3  ' Tapered
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Yoked"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' Every yoked skirt gets the lower side plus StraightShortHem whatever the
                    ' yoke shape. LYoke then picks one of seven shapes, and values outside 1 to 7
                    ' stop after these two symbols.
                    SymbolName = "StraightShortHem"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyle.LYoke
                        Case 1      '*** YOKE POINTED ***
                            ' The pointed yoke repeats the three sweep choices, but its tapered
                            ' long case places TaperedKnee with TaperedLong. Classic instead pairs
                            ' StraightKnee with TaperedLong.
                            Select Case udtStyle.HemlineSweep
                                Case 1      ' Straight
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2      ' Flared
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3      ' Tapered
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 2      '*** YOKE STRAIGHT ***
                            ' The straight yoke, and the pointed-up yoke below, ignore the sweep
                            ' and choose the drop gathered or drop pleated symbols by length
                            ' alone.
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropGatheredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropGatheredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 3      '*** YOKE CURVED ***
                            ' The curved yoke adds princess seam lines over the sweep outline for
                            ' straight and tapered sweeps, plus panel lines when NumGores is 2.
                            ' The flared sweep uses the DropFlaredPrincess symbols instead and
                            ' ignores NumGores. Example: sweep 1, length 3, NumGores 2 places
                            ' StraightLong, StraightKnee, PrincessKnee, PrincessLong,
                            ' PrincessPanelKnee and PrincessPanelLong, after the lower side and
                            ' short hem.
                            Select Case udtStyle.HemlineSweep
                                Case 1  ' Straight
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' Draw "Single Curve Yoke Back"
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' No PrincessShort or PrincessPanelShort symbol is placed in
                                    ' this yoke branch, unlike the Gored step after the switch.
                                    ' NumGores values other than 2 add no panel lines.
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessPanelKnee"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessPanelKnee"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                                Case 2  ' Flared
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' The flared curved yoke takes its princess lines from this
                                    ' second length switch, so a long skirt gets
                                    ' DropFlaredPrincessLong alone, without the knee version.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "DropFlaredPrincessKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DropFlaredPrincessLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3  ' Tapered
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' Draw "Single Curve Yoke Back"
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessPanelKnee"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessPanelKnee"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong"
                                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select

                        Case 4      '*** YOKE POINTED UP ***
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropPleatedKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropPleatedLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 5      '*** YOKE HANDKERCHIEF ***
                            Select Case iLength
                                Case 2
                                    SymbolName = "HandkerchiefKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' With BClosure 0 a zip extension is added. The knee extension is
                            ' placed even when the length is 1, and the long extension is added on
                            ' top for length 3. The base SkirtZipExtension symbol used by the
                            ' plain Handkerchief style is not placed in this branch.
                            If udtStyle.BClosure = 0 Then
                                SymbolName = "SkirtZipExtensionKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If iLength = 3 Then
                                    SymbolName = "SkirtZipExtensionLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If

                        Case 6      '*** YOKE DRAPED ***
                            ' The draped yoke draws only its side drape symbol below the shared
                            ' lower side and short hem, and length 1 adds nothing further.
                            Select Case iLength
                                Case 2
                                    SymbolName = "SideDrapeBack"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SideDrapeBackLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 7      '*** YOKE CIRCLE SKIRT ***
                            ' Case Else means any length except 3, including 1, draws the knee
                            ' circle skirt; only 3 draws the long one.
                            Select Case iLength
                                Case 3
                                    SymbolName = "CircleSkirtLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "CircleSkirtKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Knife Pleats"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' The lower side follows the usual rule, then WaistFit picks fitted or
                    ' unfitted pleat symbols. A fit value other than 1 or 2 keeps the unfitted
                    ' lower side but adds no pleats.
                    Select Case udtStyle.WaistFit
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "KnifePleatsKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KnifePleatsLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "KnifePleatsUnfittedKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KnifePleatsUnfittedLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Slinky"
                    ' Slinky always uses the fitted lower side, whatever WaistFit holds.
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "SlinkyKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SlinkyLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Inset Hem"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' Inset hem starts from the straight outline, placing StraightLong before
                    ' StraightKnee for length 3, as the straight sweep does elsewhere.
                    Select Case iLength
                        Case 2
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' InsetPleats 1 adds the inset pleat symbols. InsetPleats 2 adds side pleats
                    ' plus princess seams, with PrincessShort placed at every length and the knee
                    ' and long seams stacked for length 3. Other values add nothing more.
                    Select Case udtStyle.InsetPleats
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "InsetPleatsKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "InsetPleatsLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "SidePleatsKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SidePleatsLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            SymbolName = "PrincessShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Handkerchief"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    Select Case iLength
                        Case 2
                            SymbolName = "HandkerchiefKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "HandkerchiefLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' BClosure 0 adds the base zip extension and its knee part at any length, with
                    ' the long part only for length 3. Example: length 1 with BClosure 0 places
                    ' the lower side, SkirtZipExtension and SkirtZipExtensionKnee. No handkerchief
                    ' hem symbol is placed, because the hem switch above handles only 2 and 3.
                    If udtStyle.BClosure = 0 Then
                        SymbolName = "SkirtZipExtension"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If iLength = 3 Then
                            SymbolName = "SkirtZipExtensionLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If

                Case "Tiered"
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' The tier count maps one step up in the symbol names: NumTiers 1 picks the
                    ' Three symbols, 2 the Four and 3 the Five. Only lengths 2 and 3 add tiers,
                    ' and tier counts outside 1 to 3 leave just the lower side.
                    Select Case iLength
                        Case 2
                            Select Case udtStyle.NumTiers
                                Case 1
                                    SymbolName = "ThreeTieredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FourTieredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FiveTieredKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.NumTiers
                                Case 1
                                    SymbolName = "ThreeTieredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FourTieredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FiveTieredLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Chevron"
                    ' Chevron draws no separate lower side. Fit, length and tier count together
                    ' pick exactly one symbol, so a fit other than 1 or 2, a length of 1, or a
                    ' tier count outside 1 to 3 draws no chevron body. Example: WaistFit 2, length
                    ' 3, NumTiers 2 selects Chevron4UnFittedLong.
                    Select Case udtStyle.WaistFit
                        Case 1
                            Select Case iLength
                                Case 2
                                    Select Case udtStyle.NumTiers
                                        Case 1
                                            SymbolName = "Chevron3FittedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "Chevron4FittedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "Chevron5FittedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case udtStyle.NumTiers
                                        Case 1
                                            SymbolName = "Chevron3FittedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "Chevron4FittedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "Chevron5FittedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 2
                            Select Case iLength
                                Case 2
                                    Select Case udtStyle.NumTiers
                                        Case 1
                                            SymbolName = "Chevron3UnFittedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "Chevron4UnFittedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "Chevron5UnFittedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case udtStyle.NumTiers
                                        Case 1
                                            SymbolName = "Chevron3UnFittedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "Chevron4UnFittedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "Chevron5UnFittedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                    ' The back zip is drawn when BClosure is 1, whereas the Handkerchief styles
                    ' add their zip extension when BClosure is 0. ZipShort is placed at any
                    ' length, and the knee or long chevron zip is added for lengths 2 and 3.
                    Select Case udtStyle.BClosure
                        Case 1
                            SymbolName = "ZipShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "DressChevronBackZipKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DressChevronBackZipLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Flounced"
                    ' Flounced always uses the fitted lower side whatever the fit. When BClosure
                    ' is 1 the short zip is added before any flounce.
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyle.BClosure
                        Case 1
                            SymbolName = "ZipShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' The flounce family is chosen by text, then by NumTiers 1, 2 or 3, which map
                    ' to the Three, Four and Five symbols. Within a family, length 3 picks the
                    ' long symbol and every other length, including 1, the knee one. An unmatched
                    ' flounce text or tier count leaves only the lower side and the optional zip.
                    Select Case udtStyleText.SkirtFlounce
                        Case "Circular"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierFlounceLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierFlounceKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierFlounceLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierFlounceKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierFlounceLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierFlounceKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Gathered"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierGatheredLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierGatheredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierGatheredLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierGatheredKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' The five-tier gathered symbols are named FiveTierLong and
                                ' FiveTierKnee, without the Gathered part the other gathered names
                                ' carry, so a search by the Gathered pattern will not find them.
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Pleated"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierPleatedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierPleatedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierPleatedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierPleatedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierPleatedLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierPleatedKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Handkerchief"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierHandkerchiefLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierHandkerchiefKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierHandkerchiefLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierHandkerchiefKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierHandkerchiefLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierHandkerchiefKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Petal"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierPetalLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierPetalKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierPetalLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierPetalKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierPetalLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierPetalKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                Case "Asymmetrical"
                    ' Only a fitted waist gets a lower side here, with no unfitted fallback, so a
                    ' WaistFit other than 1 starts directly with StraightShortHem. The straight
                    ' outline follows, and the hem shape step at the end also applies to this
                    ' style.
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "FittedLowerSide"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    SymbolName = "StraightShortHem"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Scarf Hem"
                    ' Scarf hem has no lower side. The fit picks fitted or unfitted scarf symbols,
                    ' with length 3 giving the long form and any other length the knee form. A fit
                    ' other than 1 or 2 draws nothing.
                    Select Case udtStyle.WaistFit
                        Case 1
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScarfHemLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ScarfHemKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScarfHemUnfittedLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ScarfHemUnfittedKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

            End Select
        End If

        ' Gored princess seams are added here, after the main switch, and only without a train,
        ' because the Gored case above drew only the outline. Straight and tapered sweeps share
        ' the PrincessShort base plus the knee and long extensions.
        Select Case udtStyleText.LStyle
            Case "Gored"
                If udtStyle.TrainStyle = 0 Then
                    Select Case udtStyle.HemlineSweep
                        Case 1, 3
                            SymbolName = "PrincessShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Only NumGores 2 adds panel lines. The short panel symbol is placed
                            ' at every length, and the knee and long extensions follow for lengths
                            ' 2 and 3.
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "PrincessPanelShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessPanelKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessPanelKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessPanelLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case 2  '*** FLARED
                            ' The flared sweep picks its princess symbols by length, with
                            ' PrincessShort used only for length 1 and the knee and long flared
                            ' seams stacked for length 3.
                            Select Case iLength
                                Case 1
                                    SymbolName = "PrincessShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredPrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' With NumGores 2 the flared panel knee symbol is placed at every
                            ' length, and the long one is added for length 3. Example: length 2
                            ' with NumGores 2 places FlaredPrincessKnee and then
                            ' FlaredPrincessPanelKnee.
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "FlaredPrincessPanelKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FlaredPrincessPanelLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
        End Select

        ' Side box pleats do not depend on the main style branch or the train, so they are added
        ' whenever SsBoxPleat is True. Each length 1, 2 or 3 places a single side pleat symbol of
        ' that length, not a stacked knee and long pair. The style text "Straight Gored" adds
        ' princess pleat symbols of the same length, plus panel pleat symbols when NumGores is 2.
        If udtStyle.SsBoxPleat = True Then
            Select Case iLength
                Case 3
                    SymbolName = "SidePleatLong"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.LStyle
                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "SidePleatPanelLong"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case 2
                    SymbolName = "SidePleatKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.LStyle
                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "SidePleatPanelKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case 1
                    SymbolName = "SidePleatShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.LStyle
                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "SidePleatPanelShort"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End If

        '*** Kick Pleat ***
        If udtStyle.BKickPleat = True Then
            ' The kick pleat also ignores style and train and places the one symbol that matches
            ' length 1, 2 or 3; any other length code adds none.
            Select Case iLength
                Case 3
                    SymbolName = "KickPleatLong"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "KickPleatKnee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 1
                    SymbolName = "KickPleatShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        Select Case udtStyleText.LStyle
            Case "A-Line", "Pleated", "Classic", "Inset Hem", "Yoked", "Scarf Hem", "Flounced", "Wrap"
        End Select

        ' The hem shape drawing runs last, after every symbol above, and only for the listed
        ' styles with no train. Classic, Gored, A-Line, Inset Hem, Asymmetrical and Wrap also need
        ' a HemlineTreatment text other than "Godets".
        Select Case udtStyleText.LStyle
            Case "Classic", "Gored", "A-Line", "Inset Hem", "Asymmetrical", "Wrap"
                If (udtStyleText.HemlineTreatment <> "Godets") And (udtStyle.TrainStyle = 0) Then
                    Call VELROVEXGetHemShapeBackDrawing()
                End If
            Case "Pleated"
                ' Pleated skirts need a sweep other than 2. Code 2 is the value the Pleated branch
                ' above already drew with straight symbols.
                If (udtStyle.HemlineSweep <> 2) And (udtStyle.TrainStyle = 0) Then
                    Call VELROVEXGetHemShapeBackDrawing()
                End If
            Case "Yoked"
                ' Yoked skirts reach the hem shape only for yoke codes 1 and 3. This test reads
                ' the numeric HemlineTreatment on udtStyle, not the text field checked for the
                ' other styles, so the excluded treatment here is code 6.
                Select Case udtStyle.LYoke
                    Case 1, 3
                        If (udtStyle.HemlineTreatment <> 6) And (udtStyle.TrainStyle = 0) Then
                            Call VELROVEXGetHemShapeBackDrawing()
                        End If
                End Select
        End Select
    End Sub

End Module
