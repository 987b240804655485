' Chooses which named sleeve, hem, placket and cuff symbols go on the back drawing, and places
' each one by name at the point dpP0 through PlaceBackDrawingSymbolBP. GetSleeveCuffBackDrawing
' reads numeric codes from udtStyle and text values from udtStyleText, and stores the length
' option in iLength. It runs the left sleeve first, then repeats the same decisions for the right
' sleeve with R-suffixed names. Every decision writes SymbolName and passes it straight to the
' placement call, so after the method SymbolName holds the last name placed, or its earlier value
' if nothing matched. The left pass always runs, while the right pass depends on the style text
' and the detachable flag.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from udtStyle and udtStyleText, so
    ''' both must be filled before the call, and all output is the side effect of
    ''' PlaceBackDrawingSymbolBP. Within each sleeve the symbols go out in a fixed order: seam dart,
    ''' placket, hem shape, and then, only when the hem shape is not 6, 7 or 8, the straight hem and
    ''' no-cuff marks, the gather or pleat mark and finally the cuff. A style that matches no case
    ''' at a step just places fewer symbols; no branch stops the method early.
    ''' </summary>
    Private Sub GetSleeveCuffBackDrawing()

        ' The length option picks the variant of most symbols: 1 short, 2 elbow, 3 medium, 4 long.
        ' Any other value places none of the length-dependent symbols and raises no error. Only
        ' the wing tip hem and the mittens are placed whatever the length.
        iLength = udtStyle.SleeveLenOption

        ' Only seam codes 4 and 5 place anything here, and every other seam code goes straight on
        ' to the placket step. Seam code 6 has no case in this Select, but it is tested again
        ' further down, where it blocks the straight hem and no-cuff symbols for this sleeve.
        Select Case udtStyle.SleeveSeam
            Case 4 ' wrist dart
                ' Wrist darts have variants only for lengths 3 and 4. A short or elbow sleeve with
                ' seam code 4 gets no dart at all: for example iLength 2 matches neither case and
                ' nothing is placed here.
                Select Case iLength
                    Case 3 ' three quarter
                        ' SymbolName is assigned just before each placement and passed at once. No
                        ' later line reads it except through the next assignment, so each
                        ' assignment serves only the call that follows it.
                        SymbolName = "WristDartThreeQtrL"
                        ' Every call in this method passes the same point dpP0, so the only thing
                        ' that differs from one placement to the next is the symbol name.
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' long
                        SymbolName = "WristDartLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 5 ' elbow dart
                ' For long elbow darts, style 100 swaps in the off-shoulder symbol; every other
                ' style gets the long elbow dart.
                Select Case iLength
                    ' The three-quarter elbow dart does not check SleeveStyle. Style 100 with seam
                    ' 5 and iLength 3 still gets ElbowDartThreeQtrL rather than the off-shoulder
                    ' symbol, because the style swap exists only under the long case.
                    Case 3 ' three quarter
                        SymbolName = "ElbowDartThreeQtrL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' long
                        ' The seam code, the length and the style must all agree before
                        ' OffShoulderElbowDartL is placed: seam 5, iLength 4 and style 100. Any
                        ' other style with seam 5 and iLength 4 falls to Case Else and gets
                        ' ElbowDartLongL, so exactly one elbow dart symbol is placed for a long
                        ' sleeve.
                        Select Case udtStyle.SleeveStyle
                            Case 100 ' Wrist & elbow dart for off shoulder otherwise elbow dart
                                SymbolName = "OffShoulderElbowDartL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ElbowDartLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
        ' The placket step is keyed on the text value in udtStyleText rather than a numeric code,
        ' and only the two texts below place anything. It runs whatever seam code was handled
        ' above, so one sleeve can carry both a dart symbol and a placket symbol.
        Select Case udtStyleText.SleevePlacket
            ' Tailored plackets have a variant for all four lengths, unlike the darts above. For
            ' example, Tailored with iLength 1 places PlacketShortL, and a length outside 1 to 4
            ' places no placket.
            Case "Tailored"
                Select Case iLength
                    Case 1 ' short
                        SymbolName = "PlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' elbow
                        SymbolName = "PlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' medium
                        SymbolName = "PlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' long
                        SymbolName = "PlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Bias Bound uses the same four-way length split with the Bias prefix. The two texts
            ' are separate cases of one Select, so at most one placket symbol is placed per
            ' sleeve.
            Case "Bias Bound"
                Select Case iLength
                    Case 1 ' short
                        SymbolName = "BiasPlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' elbow
                        SymbolName = "BiasPlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' medium
                        SymbolName = "BiasPlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' long
                        SymbolName = "BiasPlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select
        ' The numeric hem shape code decides between three self-contained hem symbols and
        ' everything else. Codes 8, 6 and 7 place only their own hem symbol and finish this
        ' sleeve. The straight hem, gather, pleat and every cuff symbol, mittens included, sit
        ' inside Case Else and are never reached for those three codes.
        Select Case udtStyle.SleeveHemShape
            ' Wing tips ignore iLength and always place the single WingTipHemBackL symbol. Because
            ' this branch does not include the cuff step, a wing-tip sleeve shows no cuff symbol
            ' on the back drawing even when SleeveCuff is set.
            Case 8 ' wing tips 
                SymbolName = "WingTipHemBackL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' A pointed hem uses the four length variants. For example, hem code 6 with iLength 3
            ' places PointedHemMedL and then leaves the Select, so no straight hem, gathers or
            ' cuff follow for this sleeve.
            Case 6 ' pointed 
                Select Case iLength
                    Case 1 ' pointed short
                        SymbolName = "PointedHemShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' elbow
                        SymbolName = "PointedHemElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' medium
                        SymbolName = "PointedHemMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' long
                        SymbolName = "PointedHemLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Godet hems follow the same length pattern with the SleeveGodet prefix. Like the
            ' pointed hem, this case shuts out every later step for this sleeve, so a godet sleeve
            ' with a cuff code still gets no cuff symbol.
            Case 7 ' godet 
                Select Case iLength
                    Case 1 ' godet short
                        SymbolName = "SleeveGodetShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' elbow
                        SymbolName = "SleeveGodetElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' medium
                        SymbolName = "SleeveGodetMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' long
                        SymbolName = "SleeveGodetLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Every hem code other than 6, 7 and 8 lands here and runs three independent steps in
            ' turn: the straight hem with an optional no-cuff mark, the gather or pleat mark from
            ' the text field, and the cuff. Each step tests its own fields, so one sleeve can
            ' collect a symbol from all three.
            Case Else
                ' Only the straight hem and no-cuff marks depend on this style exclusion. The
                ' gather, pleat and cuff steps that follow this Select run for excluded styles as
                ' well.
                Select Case udtStyle.SleeveStyle
                    ' The eighteen style codes listed get neither a straight hem nor a no-cuff
                    ' mark. Their Case body is empty, so a listed code simply leaves the Select
                    ' and goes on to the gather and pleat test.
                    Case 1, 4, 5, 7, 12, 13, 15, 16, 20, 21, 24, 25, 26, 27, 28, 33, 34, 100
                    ' Any style code not in the list, for example 2 or 3, reaches the seam and
                    ' cuff test below.
                    Case Else
                        ' All three comparisons must hold. Seam code 6, or cuff code 11 or 7, each
                        ' block the straight hem. Cuff codes 11 and 7 still place their own cuff
                        ' symbols later, so cuff 7 with iLength 4 and style 2 gives
                        ' RollUpCuffLongL without StraightHemLongL.
                        If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 11 And udtStyle.SleeveCuff <> 7 Then
                            ' Straight hem variant by length. A length outside 1 to 4 places
                            ' nothing here but does not stop the no-cuff test that follows.
                            Select Case iLength
                                Case 1 ' straight short
                                    SymbolName = "StraightHemShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "StraightHemElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "StraightHemMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "StraightHemLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Cuff code 0 adds a no-cuff mark right after the straight hem, and
                            ' only when the test above passed. Cuff 0 on an excluded style or with
                            ' seam 6 places neither symbol. Worked case: style 2, seam 1, cuff 0
                            ' and iLength 2 place StraightHemElbowL and then NoCuffElbowL, and the
                            ' cuff Select below has no case for 0.
                            If udtStyle.SleeveCuff = 0 Then
                                Select Case iLength
                                    Case 1 ' short
                                        SymbolName = "NoCuffShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 ' elbow
                                        SymbolName = "NoCuffElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 ' medium
                                        SymbolName = "NoCuffMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 ' long
                                        SymbolName = "NoCuffLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select

                ' This step reads the text form of the hem shape, not the numeric code the outer
                ' Select tested, and only the texts Gathered and Pleated place a mark. It runs
                ' after the straight hem step, so a gathered sleeve of a style not in the
                ' exclusion list can carry both a straight hem and gathers.
                Select Case udtStyleText.SleeveHemShape
                    Case "Gathered"
                        ' Style 24 skips the gathers but still reaches the cuff step. Style 24 is
                        ' also in the straight hem exclusion list, so a gathered style 24 sleeve
                        ' shows neither a straight hem nor gathers, only its cuff if one is set.
                        If udtStyle.SleeveStyle <> 24 Then
                            Select Case iLength
                                Case 1 ' short
                                    SymbolName = "GathersShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "GathersElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "GathersMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "GathersLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' Pleated hems have no style exception, so every style, including those
                    ' excluded from the straight hem, gets the length variant. For example,
                    ' iLength 1 places PleatedHemShortL.
                    Case "Pleated"
                        Select Case iLength
                            Case 1 ' short
                                SymbolName = "PleatedHemShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "PleatedHemElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "PleatedHemMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "PleatedHemLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' The cuff code picks the cuff family and iLength picks its variant. Codes 1 to 20
                ' each have a case here. Code 0 and any code outside that range place no cuff.
                ' Every case except 20 places exactly one symbol for lengths 1 to 4 and none for
                ' other lengths.
                Select Case udtStyle.SleeveCuff
                    ' Mittens ignore the length and place both the right and the left symbol
                    ' during this left pass. The right-sleeve block has no mittens case, so
                    ' MittensLongR is placed even when that block is skipped for one-shoulder or
                    ' detachable styles, and it is never placed twice.
                    Case 20 ' mittens 
                        SymbolName = "MittensLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "MittensLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Codes 1 and 15 both carry the barrel comment but choose different families:
                    ' code 1 uses the BarrelCuffBack names and code 15 the BarrelCuff names. For
                    ' iLength 4, code 1 gives BarrelCuffBackLongL and code 15 gives
                    ' BarrelCuffLongL.
                    Case 1 ' barrel 
                        Select Case iLength
                            Case 1 ' barrel short
                                SymbolName = "BarrelCuffBackShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "BarrelCuffBackElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "BarrelCuffBackMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "BarrelCuffBackLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Shirt cuffs, like code 1, use names containing Back. iLength 3 maps to the
                    ' Med variant here and in every other cuff family; only the dart symbols use
                    ' ThreeQtr for that length.
                    Case 19 ' shirt 
                        Select Case iLength
                            Case 1 ' shirt short
                                SymbolName = "ShirtCuffBackShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "ShirtCuffBackElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "ShirtCuffBackMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "ShirtCuffBackLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Angled cuffs have a variant for each of the four lengths, so iLength 2 gives
                    ' AngledCuffElbowL.
                    Case 12 ' angled cuff 
                        Select Case iLength
                            Case 1 ' angled short
                                SymbolName = "AngledCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "AngledCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "AngledCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "AngledCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Tab cuffs follow the same mapping every cuff family in this Select uses: 1
                    ' Short, 2 Elbow, 3 Med, 4 Long.
                    Case 13 ' tab 
                        Select Case iLength
                            Case 1 ' tab short
                                SymbolName = "TabCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "TabCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "TabCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "TabCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' French (code 2) and mock french (code 14) are separate codes with separate
                    ' symbol families, so choosing one never places the other.
                    Case 2 ' french 
                        Select Case iLength
                            Case 1 ' french short
                                SymbolName = "FrenchCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "FrenchCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "FrenchCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "FrenchCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 14 ' mock french
                        Select Case iLength
                            Case 1 ' short
                                SymbolName = "MockFrenchCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "MockFrenchCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "MockFrenchCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "MockFrenchCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Knit (code 3) and ribbing (code 8) are likewise distinct codes with their
                    ' own KnitCuff and RibCuff symbols.
                    Case 3 ' knit 
                        Select Case iLength
                            Case 1 ' short
                                SymbolName = "KnitCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "KnitCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "KnitCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "KnitCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4 ' western 
                        Select Case iLength
                            Case 1 ' western short
                                SymbolName = "WesternCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "WesternCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "WesternCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "WesternCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Flounce cuffs place only their own cuff symbol. A gathers mark on the same
                    ' sleeve comes only from the text test above, not from this case.
                    Case 5 ' flounce 
                        Select Case iLength
                            Case 1 ' flounce short
                                SymbolName = "FlounceCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "FlounceCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "FlounceCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "FlounceCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 6 ' offset 
                        Select Case iLength
                            Case 1 ' offset short
                                SymbolName = "OffsetCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "OffsetCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "OffsetCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "OffsetCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Roll-up is one of the two cuff codes that blocked the straight hem earlier.
                    ' For code 7 the hem area therefore gets this cuff symbol and at most a gather
                    ' or pleat mark.
                    Case 7 ' roll up 
                        Select Case iLength
                            Case 1 ' roll up short
                                SymbolName = "RollUpCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "RollUpCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "RollUpCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "RollUpCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 9 ' wing 
                        Select Case iLength
                            Case 1 ' wing short
                                SymbolName = "WingCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "WingCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "WingCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "WingCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 10 ' handkerchief 
                        Select Case iLength
                            Case 1 ' handkerchief short
                                SymbolName = "HandkerchiefCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "HandkerchiefCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "HandkerchiefCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "HandkerchiefCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Standout, code 11, is the other cuff code that blocked the straight hem. Its
                    ' StandOutCuff variant is still placed here by length.
                    Case 11 ' standout 
                        Select Case iLength
                            Case 1 ' standout short
                                SymbolName = "StandOutCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "StandOutCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "StandOutCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "StandOutCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 15 ' barrel 
                        Select Case iLength
                            Case 1 ' barrel short
                                SymbolName = "BarrelCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "BarrelCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "BarrelCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "BarrelCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 8 ' ribbing
                        Select Case iLength
                            Case 1 ' rib short
                                SymbolName = "RibCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "RibCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "RibCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "RibCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Ruffle cuffs use the RuffleCuff prefix with the usual length words. As with
                    ' every cuff here, an out-of-range length places nothing and raises no error.
                    Case 16 ' ruffle 
                        Select Case iLength
                            Case 1 ' Ruffle short
                                SymbolName = "RuffleCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "RuffleCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "RuffleCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "RuffleCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 18 ' pleated 
                        Select Case iLength
                            Case 1 ' pleated short
                                SymbolName = "PleatedCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "PleatedCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "PleatedCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "PleatedCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Last cuff case of the left pass. After it the left sleeve is finished, and
                    ' control goes to the right-sleeve test with iLength unchanged, so both
                    ' sleeves use the same length variant.
                    Case 17 ' tie 
                        Select Case iLength
                            Case 1 ' Tie short
                                SymbolName = "TieCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' elbow
                                SymbolName = "TieCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' medium
                                SymbolName = "TieCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' long
                                SymbolName = "TieCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' Right-sleeve block, skipped when the style text is "One Shoulder" or the sleeve is
        ' detachable. It follows the same order and exclusions as the left sleeve, apart from the
        ' missing mittens case.
        If udtStyleText.UStyle <> "One Shoulder" And udtStyle.SleeveDetachable = False Then
            ' Same seam dart logic as the left sleeve with R names. Seam codes other than 4 and 5
            ' place nothing, and lengths 1 and 2 get no dart.
            Select Case udtStyle.SleeveSeam
                Case 4 ' wrist dart
                    Select Case iLength
                        Case 3 ' three quarter
                            SymbolName = "WristDartThreeQtrR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' long
                            SymbolName = "WristDartLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The off-shoulder swap for style 100 applies on this side too, still only at
                ' iLength 4. At iLength 3 every style gets ElbowDartThreeQtrR.
                Case 5 ' elbow dart
                    Select Case iLength
                        Case 3 ' three quarter
                            SymbolName = "ElbowDartThreeQtrR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' long
                            Select Case udtStyle.SleeveStyle
                                Case 100 ' Wrist & elbow dart for off shoulder otherwise elbow dart
                                    SymbolName = "OffShoulderElbowDartR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElbowDartLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
            ' The placket text test is repeated for the right side. Both sides read the same
            ' udtStyleText value and the same iLength within one call, so the two sleeves get
            ' matching placket variants.
            Select Case udtStyleText.SleevePlacket
                Case "Tailored"
                    Select Case iLength
                        Case 1 ' short
                            SymbolName = "PlacketShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' elbow
                            SymbolName = "PlacketElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' medium
                            SymbolName = "PlacketMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' long
                            SymbolName = "PlacketLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Bias Bound"
                    Select Case iLength
                        Case 1 ' short
                            SymbolName = "BiasPlacketShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' elbow
                            SymbolName = "BiasPlacketElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' medium
                            SymbolName = "BiasPlacketMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' long
                            SymbolName = "BiasPlacketLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' Hem shape for the right side. Codes 7 and 6 appear in the opposite order from the
            ' left pass, but each value matches only one case, so the symbols chosen mirror the
            ' left side.
            Select Case udtStyle.SleeveHemShape
                ' Wing tips again ignore the length and, as on the left, leave out the cuff step
                ' for this sleeve.
                Case 8 ' wing tips 
                    SymbolName = "WingTipHemBackR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 7 ' godet 
                    Select Case iLength
                        Case 1 ' godet short
                            SymbolName = "SleeveGodetShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' elbow
                            SymbolName = "SleeveGodetElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' medium
                            SymbolName = "SleeveGodetMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' long
                            SymbolName = "SleeveGodetLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 6 ' pointed 
                    Select Case iLength
                        Case 1 ' pointed short
                            SymbolName = "PointedHemShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 ' elbow
                            SymbolName = "PointedHemElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' medium
                            SymbolName = "PointedHemMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 ' long
                            SymbolName = "PointedHemLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' As on the left, the straight hem, gather, pleat and cuff steps run only for hem
                ' codes other than 6, 7 and 8.
                Case Else
                    Select Case udtStyle.SleeveStyle
                        ' Same eighteen excluded styles as the left pass. This is a separate copy
                        ' of the list, so a change to one list has to be made to the other or the
                        ' two sleeves will get different symbols.
                        Case 1, 4, 5, 7, 12, 13, 15, 16, 20, 21, 24, 25, 26, 27, 28, 33, 34, 100
                        Case Else
                            ' Same seam and cuff test as the left side, also a separate copy: seam
                            ' 6, cuff 11 or cuff 7 block the straight hem and the no-cuff mark.
                            If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 11 And udtStyle.SleeveCuff <> 7 Then
                                Select Case iLength
                                    Case 1 ' straight short
                                        SymbolName = "StraightHemShortR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 ' elbow
                                        SymbolName = "StraightHemElbowR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 ' medium
                                        SymbolName = "StraightHemMedR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 ' long
                                        SymbolName = "StraightHemLongR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' The no-cuff mark for cuff code 0 is placed only after a straight
                                ' hem has passed the test above, exactly as on the left side.
                                If udtStyle.SleeveCuff = 0 Then
                                    Select Case iLength
                                        Case 1 ' short
                                            SymbolName = "NoCuffShortR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2 ' elbow
                                            SymbolName = "NoCuffElbowR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' medium
                                            SymbolName = "NoCuffMedR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 ' long
                                            SymbolName = "NoCuffLongR"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                End If

                            End If
                    End Select

                    ' Gather or pleat marks for the right sleeve come again from the text field,
                    ' with style 24 excluded from the gathers only.
                    Select Case udtStyleText.SleeveHemShape
                        Case "Gathered"
                            If udtStyle.SleeveStyle <> 24 Then
                                Select Case iLength
                                    Case 1 ' short
                                        SymbolName = "GathersShortR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 ' elbow
                                        SymbolName = "GathersElbowR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 ' medium
                                        SymbolName = "GathersMedR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 ' long
                                        SymbolName = "GathersLongR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        Case "Pleated"
                            Select Case iLength
                                Case 1 ' short
                                    SymbolName = "PleatedHemShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "PleatedHemElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "PleatedHemMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "PleatedHemLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    ' Right cuff Select. It lists codes 1 to 19 but has no case for 20, so mittens
                    ' place nothing here; both mitten symbols came from the left pass.
                    Select Case udtStyle.SleeveCuff
                        ' Code 1 uses the BarrelCuffBack R names and code 15 the BarrelCuff R
                        ' names, as on the left.
                        Case 1 ' barrel 
                            Select Case iLength
                                Case 1 ' barrel short
                                    SymbolName = "BarrelCuffBackShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "BarrelCuffBackElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "BarrelCuffBackMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "BarrelCuffBackLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 19 ' shirt 
                            Select Case iLength
                                Case 1 ' shirt short
                                    SymbolName = "ShirtCuffBackShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "ShirtCuffBackElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "ShirtCuffBackMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "ShirtCuffBackLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 12 ' angled cuff 
                            Select Case iLength
                                Case 1 ' angled short
                                    SymbolName = "AngledCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "AngledCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "AngledCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "AngledCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 13 ' tab 
                            Select Case iLength
                                Case 1 ' tab short
                                    SymbolName = "TabCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "TabCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "TabCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "TabCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 ' french 
                            Select Case iLength
                                Case 1 ' french short
                                    SymbolName = "FrenchCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "FrenchCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "FrenchCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "FrenchCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 14 ' mock french
                            Select Case iLength
                                Case 1 ' short
                                    SymbolName = "MockFrenchCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "MockFrenchCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "MockFrenchCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "MockFrenchCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3 ' knit 
                            Select Case iLength
                                Case 1 ' short
                                    SymbolName = "KnitCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "KnitCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "KnitCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "KnitCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4 ' western 
                            Select Case iLength
                                Case 1 ' western short
                                    SymbolName = "WesternCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "WesternCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "WesternCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "WesternCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5 ' flounce 
                            Select Case iLength
                                Case 1 ' flounce short
                                    SymbolName = "FlounceCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "FlounceCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "FlounceCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "FlounceCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6 ' offset 
                            Select Case iLength
                                Case 1 ' offset short
                                    SymbolName = "OffsetCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "OffsetCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "OffsetCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "OffsetCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Code 7 again places its roll-up variant here even though it blocked the
                        ' straight hem above.
                        Case 7 ' roll up 
                            Select Case iLength
                                Case 1 ' roll up short
                                    SymbolName = "RollUpCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "RollUpCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "RollUpCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "RollUpCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 9 ' wing 
                            Select Case iLength
                                Case 1 ' wing short
                                    SymbolName = "WingCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "WingCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "WingCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "WingCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 10 ' handkerchief 
                            Select Case iLength
                                Case 1 ' handkerchief short
                                    SymbolName = "HandkerchiefCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "HandkerchiefCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "HandkerchiefCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "HandkerchiefCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Code 11 places its StandOutCuff R variant although, like code 7, it
                        ' suppressed the straight hem on this side.
                        Case 11 ' standout 
                            Select Case iLength
                                Case 1 ' standout short
                                    SymbolName = "StandOutCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "StandOutCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "StandOutCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "StandOutCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 15 ' barrel 
                            Select Case iLength
                                Case 1 ' barrel short
                                    SymbolName = "BarrelCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "BarrelCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "BarrelCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "BarrelCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8 ' ribbing
                            Select Case iLength
                                Case 1 ' rib short
                                    SymbolName = "RibCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "RibCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "RibCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "RibCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 16 ' ruffle 
                            Select Case iLength
                                Case 1 ' Ruffle short
                                    SymbolName = "RuffleCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "RuffleCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "RuffleCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "RuffleCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 18 ' pleated 
                            Select Case iLength
                                Case 1 ' pleated short
                                    SymbolName = "PleatedCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "PleatedCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "PleatedCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "PleatedCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Final cuff case. After the right pass the method returns with SymbolName
                        ' holding the last name placed.
                        Case 17 ' tie 
                            Select Case iLength
                                Case 1 ' Tie short
                                    SymbolName = "TieCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' elbow
                                    SymbolName = "TieCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' medium
                                    SymbolName = "TieCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 ' long
                                    SymbolName = "TieCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

        End If

    End Sub


End Module
