' Builds the sleeve part of a back-view drawing: placket, hem, gathers or pleats, and cuff. It
' picks symbol names from the current style settings and hands each one to
' PlaceBackDrawingSymbolBP at the shared point dpP0. Numeric codes come from udtStyle and text
' choices from udtStyleText, while the shared variables iLength and SymbolName are overwritten as
' scratch state. Left-sleeve symbols, whose names end in L, are placed first. A matching pass with
' names ending in R follows only when the sleeve is not marked detachable. Within each pass the
' order is placket, straight hem and no-cuff mark, gathers or pleats, then the cuff.
Partial Module modCYVERADrawingsBack

#Region "Sleeves"

    ''' <summary>
    ''' Each group of choices is resolved on its own, so one call can place several symbols for the
    ''' same sleeve. For example, it can place a tailored placket, a straight hem and a barrel cuff
    ''' of the same length. The routine does no positioning itself: every call receives the same
    ''' point dpP0, and nothing is returned beyond the series of placements.
    ''' </summary>
    Private Sub CYVERAGetSleeveCuffBackDrawing()

        ' The length option selects the symbol variant in every group below: 1 gives the Short
        ' names, 2 Elbow, 3 Med and 4 Long. No inner Select has a Case Else. A value outside 1 to
        ' 4, such as 0, therefore falls through every group and nothing is placed, although
        ' iLength is still assigned.
        iLength = udtStyle.SleeveLenOption

        ' The placket is chosen by its text description, not a numeric code, and only the exact
        ' strings "Tailored" and "Bias Bound" are matched. Any other text, including an empty one,
        ' leaves the sleeve without a placket symbol while the later groups still run.
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                ' With SleevePlacket "Tailored" and a length option of 2, this branch sets
                ' SymbolName to "PlacketElbowL" and places it. SymbolName is overwritten before
                ' each placement, so after the routine it holds whichever name was placed last.
                Select Case iLength
                    Case 1
                        SymbolName = "PlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The bias-bound names mirror the tailored ones with a Bias prefix. Because
            ' SleevePlacket holds one text value, a sleeve gets at most one of the two placket
            ' kinds.
            Case "Bias Bound"
                Select Case iLength
                    Case 1
                        SymbolName = "BiasPlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BiasPlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BiasPlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BiasPlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' A straight hem is considered for every sleeve style except the six listed codes. For
        ' those six, neither the straight hem nor the no-cuff mark is placed, whatever the seam
        ' and cuff settings are.
        Select Case udtStyle.SleeveStyle
            Case 1, 5, 7, 26, 31, 39
                'Do nothing
            Case Else
                ' Both tests must pass, so a seam code of 6 or a cuff code of 7 suppresses the
                ' hem. For example, SleeveStyle 2, SleeveSeam 1 and SleeveCuff 7 skip this block.
                ' The cuff group below still places a RollUpCuff symbol, so that sleeve gets a
                ' cuff symbol but no straight hem.
                If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 7 Then
                    Select Case iLength
                        Case 1
                            ' Hem names use the same length words as every other group, so all
                            ' symbols placed in one call share a single length word. For option 4
                            ' this hem is "StraightHemLongL".
                            SymbolName = "StraightHemShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "StraightHemElbowL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightHemMedL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "StraightHemLongL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' The no-cuff mark is nested inside the hem test. It appears only when the
                    ' style is not an excluded code, the seam code is not 6 and the cuff code is
                    ' exactly 0. Code 0 has no case in the cuff group further down, so for a
                    ' cuffless sleeve this mark is the only cuff-related symbol.
                    If udtStyle.SleeveCuff = 0 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "NoCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "NoCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "NoCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "NoCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                End If
        End Select

        ' Hem shape is read independently of the cuff code, so gathers or pleats are added on top
        ' of any hem and cuff symbols. Text other than "Gathered" or "Pleated" adds nothing here.
        Select Case udtStyleText.SleeveHemShape
            Case "Gathered"
                ' Sleeve style 30 suppresses the gathers symbol even when the hem shape is
                ' Gathered. There is no matching exception for pleats, so style 30 with a Pleated
                ' hem still gets the pleat symbol.
                If udtStyle.SleeveStyle <> 30 Then
                    Select Case iLength
                        Case 1
                            ' For "Gathered" text, a style other than 30 and length option 1, this
                            ' places "GathersShortL". The six styles that skipped the straight hem
                            ' are not excluded here.
                            SymbolName = "GathersShortL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "GathersElbowL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "GathersMedL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "GathersLongL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case "Pleated"
                ' Pleats are placed for every sleeve style, including 30 and the six styles that
                ' skipped the straight hem, provided the length option is 1 to 4.
                Select Case iLength
                    Case 1
                        SymbolName = "PleatedShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PleatedElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PleatedMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PleatedLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Exactly one cuff case can match, and codes without a case place no cuff symbol. Two
        ' codes also tie back to the hem group above: 7 suppresses the straight hem, and 0
        ' produces the no-cuff mark instead of a cuff.
        Select Case udtStyle.SleeveCuff
            Case 1  'Barrel Cuff
                Select Case iLength
                    ' Worked case: SleeveCuff 1 with a length option of 3 falls to Case 3 here and
                    ' places "BarrelCuffBackMedL".
                    Case 1
                        SymbolName = "BarrelCuffBackShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BarrelCuffBackElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BarrelCuffBackMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BarrelCuffBackLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Like the barrel cuff names, the shirt cuff names contain Back, while the other cuff
            ' groups below do not. A renamed symbol has to be changed here and in the right-side
            ' group in the same way.
            Case 19 'Shirt Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "ShirtCuffBackShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ShirtCuffBackElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ShirtCuffBackMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirtCuffBackLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The case values are not in numeric order (1, 19, 12, 13, 2, 14, ...). Since Select
            ' Case runs only the branch whose value matches, reordering the cases would not change
            ' which symbol is placed.
            Case 12 'Angled Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "AngledCuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "AngledCuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "AngledCuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "AngledCuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 13 'Tab Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "TabCuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TabCuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TabCuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "TabCuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 2  'French Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "FrenchCuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FrenchCuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FrenchCuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "FrenchCuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 14 'Mock French Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "MockFrenchCuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "MockFrenchCuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "MockFrenchCuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "MockFrenchCuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 3  'Knit Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "KnitCuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "KnitCuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "KnitCuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "KnitCuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 4  'Western Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "WesternCuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WesternCuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WesternCuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WesternCuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Code 7 is the value the hem test above excludes, so a roll-up cuff is drawn without
            ' the straight hem line on the same sleeve.
            Case 7  'Roll Up Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "RollUpCuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RollUpCuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RollUpCuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RollUpCuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 9  'Wing Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "WingCuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WingCuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WingCuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WingCuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Rib cuff is the last case. Cuff codes such as 5, 6, 10, 11 and 15 to 18 have no
            ' case, so they leave this sleeve with no cuff symbol and no no-cuff mark.
            Case 8  'Rib Cuff
                Select Case iLength
                    Case 1
                        SymbolName = "RibCuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RibCuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RibCuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RibCuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        'if the style is not a detached cuff style, place the right sleeve symbol
        If Not udtStyle.SleeveDetachable Then
            ' The right-hand pass repeats all four left-hand groups with identical conditions and
            ' R in place of L. Any change to a left-hand rule needs the same change here, or the
            ' two sleeves will differ. When SleeveDetachable is True, only the left-side symbols
            ' are placed.
            Select Case udtStyleText.SleevePlacket
                Case "Tailored"
                    Select Case iLength
                        Case 1
                            ' With a tailored placket and length option 1, this places
                            ' "PlacketShortR" after its left twin "PlacketShortL" was placed
                            ' above.
                            SymbolName = "PlacketShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PlacketElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PlacketMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PlacketLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' As on the left, the bias-bound and tailored right plackets exclude each other
                ' because SleevePlacket holds a single text value.
                Case "Bias Bound"
                    Select Case iLength
                        Case 1
                            SymbolName = "BiasPlacketShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BiasPlacketElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BiasPlacketMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "BiasPlacketLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' This uses the same six excluded style codes as the left pass. The two lists have to
            ' stay equal for both sleeves to get the same hem treatment.
            Select Case udtStyle.SleeveStyle
                Case 1, 5, 7, 26, 31, 39
                    'Do nothing
                Case Else
                    ' This is the same seam and cuff test as the left side: seam 6 or cuff 7
                    ' leaves the right sleeve without a straight hem.
                    If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 7 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "StraightHemShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightHemElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightHemMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightHemLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' As on the left, cuff code 0 reaches this mark only after the style and
                        ' seam checks have passed.
                        If udtStyle.SleeveCuff = 0 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "NoCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "NoCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "NoCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "NoCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    End If
            End Select

            ' Hem shape text is matched exactly as in the left pass, so both sleeves get the same
            ' gathers or pleats.
            Select Case udtStyleText.SleeveHemShape
                Case "Gathered"
                    ' Style 30 again suppresses gathers on this side but not pleats.
                    If udtStyle.SleeveStyle <> 30 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "GathersShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "GathersElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "GathersMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "GathersLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                Case "Pleated"
                    Select Case iLength
                        Case 1
                            SymbolName = "PleatedShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PleatedElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PleatedMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PleatedLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' The right cuff uses the same code-to-symbol mapping as the left. Whenever this pass
            ' runs, the right sleeve gets the same cuff group as the left, and codes without a
            ' case again place nothing.
            Select Case udtStyle.SleeveCuff
                Case 1  'Barrel Cuff
                    Select Case iLength
                        Case 1
                            ' Worked case: SleeveCuff 1, length option 4 and a sleeve that is not
                            ' detachable place "BarrelCuffBackLongL" in the left pass and
                            ' "BarrelCuffBackLongR" here.
                            SymbolName = "BarrelCuffBackShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "BarrelCuffBackElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BarrelCuffBackMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "BarrelCuffBackLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 19 'Shirt Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "ShirtCuffBackShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "ShirtCuffBackElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ShirtCuffBackMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "ShirtCuffBackLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 12 'Angled Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "AngledCuffShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "AngledCuffElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "AngledCuffMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "AngledCuffLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 13 'Tab Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "TabCuffShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TabCuffElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "TabCuffMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "TabCuffLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2  'French Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "FrenchCuffShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FrenchCuffElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "FrenchCuffMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "FrenchCuffLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 14 'Mock French Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "MockFrenchCuffShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "MockFrenchCuffElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "MockFrenchCuffMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "MockFrenchCuffLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 3  'Knit Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "KnitCuffShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KnitCuffElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KnitCuffMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "KnitCuffLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 4  'Western Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "WesternCuffShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WesternCuffElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WesternCuffMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WesternCuffLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' For the right-side roll-up cuff, the hem test above has already skipped the
                ' straight hem for this code, as on the left.
                Case 7  'Roll Up Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "RollUpCuffShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RollUpCuffElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RollUpCuffMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "RollUpCuffLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 9  'Wing Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "WingCuffShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WingCuffElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WingCuffMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WingCuffLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' After this last case, any unmatched cuff code ends the routine with no
                ' right-side cuff symbol. The symbols already placed for both sleeves remain.
                Case 8  'Rib Cuff
                    Select Case iLength
                        Case 1
                            SymbolName = "RibCuffShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "RibCuffElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "RibCuffMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "RibCuffLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
        End If

    End Sub

#End Region

End Module
