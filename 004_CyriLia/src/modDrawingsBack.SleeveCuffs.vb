' Builds the sleeve ends of the back view. It reads numeric codes from udtStyle and display texts
' from udtStyleText, turns them into symbol names and hands each name to PlaceBackDrawingSymbolBP.
' Each sleeve runs the same steps in a fixed order: a dart chosen by the seam code, then a placket
' chosen by the placket text, then a branch on the numeric hem shape. That branch either places
' one special hem or goes on to the straight hem and no-cuff mark, gathers or pleats, and the
' cuff. The left sleeve always runs, and the right sleeve repeats every step with R names inside a
' single guard. The length code is copied into iLength once at the start, so every later step, on
' both sleeves, reads iLength rather than the style record.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Places the back-view detail symbols for the left sleeve, then for the right sleeve unless
    ''' the bodice is one-shoulder or the sleeve is detachable. The position passed is always dpP0,
    ''' so sleeve side and length are told apart only by the symbol name: an L or R suffix, and a
    ''' Short, Elbow, Med or Long part. SymbolName is shared state and still holds the last name
    ''' placed when this returns.
    ''' </summary>
    Private Sub GetSleeveCuffBackDrawing()

        'sleeve cuff placement
        '************************************************************************************************************************
        'SimFloutCuffBack
        iLength = udtStyle.SleeveLenOption
        ' iLength is read once and used for both sleeves. Values 1 to 4 pick the Short, Elbow, Med
        ' and Long variants. Any other value places none of the length-dependent symbols, but the
        ' wingtip hem is still placed. Example: SleeveLenOption 2 with a
        ' Tailored placket places PlacketElbowL and, on the right, PlacketElbowR.
        Select Case udtStyle.SleeveSeam
            ' On both sleeves, seam 4 places a wrist dart only for lengths 3 and 4.
            Case 4
                ' No Case Else follows, so lengths 1 and 2 place nothing here. The dart symbols
                ' name length 3 ThreeQtr, while the placket, hem and cuff sets call the same
                ' length Med, so a search for Med symbols does not find these darts.
                Select Case iLength
                    Case 3
                        ' Example: SleeveLenOption 3 with SleeveSeam 4 places WristDartThreeQtrL
                        ' here, and WristDartThreeQtrR in the right-sleeve part when the guard
                        ' lets it run.
                        SymbolName = "WristDartThreeQtrL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' The long wrist dart does not check the sleeve style, unlike the long
                        ' elbow dart placed for seam 5.
                        SymbolName = "WristDartLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Seam 5 places nothing for lengths 1 and 2 and the three-quarter elbow dart for
            ' length 3. Only at length 4 does the sleeve style choose between the off-shoulder
            ' dart and the regular long elbow dart. Seam codes other than 4 and 5 place no dart.
            Case 5
                Select Case iLength
                    Case 3
                        SymbolName = "ElbowDartThreeQtrL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' The style test sits only inside length 4. Example: style 17 at length 4
                        ' places OffShoulderElbowDartL, while style 3 at the same length places
                        ' ElbowDartLongL.
                        Select Case udtStyle.SleeveStyle
                            ' Styles 17 and 100 take the off-shoulder elbow dart. Style 100 is also in the
                            ' list further down that holds back the straight hem.
                            Case 17, 100
                                SymbolName = "OffShoulderElbowDartL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ElbowDartLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' The placket is chosen by its text, not by a code, so only an exact "Tailored" or "Bias
        ' Bound" places one. Any other text places no placket. Plackets are placed whatever the
        ' hem shape or cuff is.
        Select Case udtStyleText.SleevePlacket
            ' A Tailored placket with iLength outside 1 to 4 places nothing here. The right sleeve
            ' then also places nothing, because both sleeves read the same iLength.
            Case "Tailored"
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
            ' Bias Bound uses the BiasPlacket set. It has the same four lengths as the Tailored
            ' set, but each length has its own symbol name.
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

        'sleeve hemshape
        Select Case udtStyle.SleeveHemShape
            ' Hem shapes 8, 6 and 7 each draw their own hem and end the hem selection there. With
            ' any of them, the straight hem, the no-cuff mark, gathers, pleats and every cuff
            ' symbol are skipped, even when SleeveCuff is set.
            Case 8   'wingtip
                ' The wingtip hem has one symbol per sleeve and is placed for any iLength, even
                ' one outside 1 to 4.
                SymbolName = "WingTipHemBackL"
                ' Because hem shape 8 ends this selection, no other left-sleeve symbol follows
                ' this call. The next placement, if there is one, comes from the right-sleeve
                ' steps.
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Unlike the wingtip hem, the pointed hem needs iLength 1 to 4. With any other length,
            ' hem shape 6 places no hem symbol, and the cuff is still skipped.
            Case 6 'VentPoint
                Select Case iLength
                    Case 1
                        SymbolName = "PointedHemShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PointedHemElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PointedHemMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PointedHemLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Example: SleeveLenOption 2 with hem shape 7 places SleeveGodetElbowL and no cuff,
            ' even when SleeveCuff is 2.
            Case 7 'godet
                Select Case iLength
                    Case 1
                        SymbolName = "SleeveGodetShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SleeveGodetElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SleeveGodetMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleeveGodetLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Every other hem-shape code, including 0, lands here. Cuffs, gathers and pleats are
            ' drawn only on this path, so a new numbered hem shape added above would also drop
            ' them.
            Case Else
                ' This is the first of three selections on this path: sleeve style, then hem-shape
                ' text, then cuff code. They are not nested, so each one is decided only by its
                ' own inputs, and a style in the skip list below still reaches the other two.
                Select Case udtStyle.SleeveStyle

                    ' These sleeve styles get no straight hem and no no-cuff mark. Gathers, pleats
                    ' and cuffs are still placed for them, because those selections sit after this
                    ' one rather than inside it.
                    Case 1, 4, 5, 7, 12, 13, 16, 20, 21, 24, 25, 26, 27, 28, 35, 42, 100
                        'do nothing
                    Case Else
                        ' Not binds after =, so each test reads Not (x = n). The straight hem is
                        ' drawn only when the seam is not 6 and the cuff is neither 11 (stand out)
                        ' nor 7 (roll up). Those two cuffs are still placed by the cuff selection
                        ' further down.
                        If Not udtStyle.SleeveSeam = 6 And Not udtStyle.SleeveCuff = 11 And Not udtStyle.SleeveCuff = 7 Then
                            ' Example: SleeveLenOption 1, style 3, seam 0 and cuff 2 pass the test
                            ' above, so StraightHemShortL is placed. The no-cuff mark is skipped
                            ' because the cuff is not 0.
                            Select Case iLength
                                Case 1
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
                            ' SleeveCuff 0 is the no-cuff case. Its mark is added on top of the
                            ' straight hem, and only where the straight hem was allowed. Example:
                            ' SleeveLenOption 4, style 3, seam 0, cuff 0 places StraightHemLongL
                            ' and then NoCuffLongL.
                            If udtStyle.SleeveCuff = 0 Then

                                ' With iLength outside 1 to 4, neither the straight hem nor this
                                ' mark is placed, even though every test above passed.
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

                ' Gathers and pleats are looked up by hem-shape text. This is reached only when
                ' the numeric hem shape is not 6, 7 or 8. Text other than "Gathered" or "Pleated"
                ' adds nothing here.
                Select Case udtStyleText.SleeveHemShape
                    ' The numeric hem shape and this text are separate fields, and nothing here
                    ' checks that they agree. Any numeric code that reached Case Else, paired with
                    ' the text "Gathered", gets gathers.
                    Case "Gathered"
                        ' Sleeve style 24 gets no gathers symbol. Pleats below have no style
                        ' exception, so style 24 with "Pleated" still gets pleats.
                        If Not udtStyle.SleeveStyle = 24 Then
                            ' Example: SleeveLenOption 4, hem shape 0, hem text "Gathered" and
                            ' style 3 place GathersLongL here. Style 24 with the same inputs
                            ' places no gathers.
                            Select Case iLength
                                Case 1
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
                            End Select    ''*****************************************************************

                        End If
                    ' Pleats have no style check. This text is also read apart from pleated cuff
                    ' code 18 below, so one sleeve can get both PleatedHem and PleatedCuff
                    ' symbols.
                    Case "Pleated"
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedHemShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedHemElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedHemMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedHemLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' Each cuff code has its own four length variants. Codes not listed, including 0,
                ' place no cuff. Example: SleeveLenOption 3, hem shape 0, style 3, seam 0, cuff 2,
                ' and no gathered or pleated text, places StraightHemMedL and FrenchCuffMedL, then
                ' the R pair.
                Select Case udtStyle.SleeveCuff
                    ' Code 1 uses the BarrelCuffBack symbols. Code 15 uses BarrelCuff symbols
                    ' without "Back". These are two separate symbol sets.
                    Case 1 'barrel
                        ' Example: SleeveLenOption 2 with cuff 1 places BarrelCuffBackElbowL,
                        ' while cuff 15 at the same length places BarrelCuffElbowL.
                        Select Case iLength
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
                    ' The shirt cuff also uses a Back-named set, like code 1.
                    Case 19 'shirt
                        ' Code 19 is listed second, out of numeric order. The order of these Case
                        ' lines changes nothing, because each code appears only once.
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
                    ' Only cuffs 7 and 11 hold back the straight hem. With cuff 12 and a style
                    ' outside the skip list, one sleeve gets both a StraightHem and an AngledCuff
                    ' symbol for the same length.
                    Case 12 'angled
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
                    ' None of the cuff cases has a Case Else on iLength, so any cuff code with a
                    ' length outside 1 to 4 places nothing.
                    Case 13 'tab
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
                    Case 2 ' french 'cuff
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
                    ' Mock French cuff 14 has its own MockFrenchCuff set and does not reuse the
                    ' FrenchCuff symbols of code 2.
                    Case 14 'mock french 'cuff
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
                    ' Knit cuff 3 and rib cuff 8 further down are separate codes, and each draws
                    ' its own set of names.
                    Case 3 'knit cuff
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
                    ' Cuff code 4 has nothing to do with seam code 4 above. The two fields are
                    ' read separately, so a sleeve can have both the wrist dart and the western
                    ' cuff.
                    Case 4 'western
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
                    ' Code 5 carries no label either. Only the FlounceCuff names show what it
                    ' draws.
                    Case 5
                        Select Case iLength
                            Case 1
                                SymbolName = "FlounceCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlounceCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlounceCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FlounceCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 6 is a different field from hem shape 6, the vent point. A sleeve with
                    ' hem shape 6 never reaches this cuff selection at all.
                    Case 6 'Offset
                        Select Case iLength
                            Case 1
                                SymbolName = "OffsetCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffsetCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffsetCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffsetCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Roll-up (7) here and stand-out (11) further down are placed even though the
                    ' straight hem above was held back for them. These cuffs stand in place of the
                    ' hem line.
                    Case 7 'Rollup
                        Select Case iLength
                            Case 1
                                ' Example: SleeveLenOption 1, style 3 and cuff 7 place
                                ' RollUpCuffShortL, with no StraightHemShortL and no NoCuffShortL
                                ' before it.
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
                    ' Wing cuff 9 is separate from the wingtip hem shape 8. A sleeve with hem
                    ' shape 8 gets WingTipHemBackL and can never get a WingCuff symbol.
                    Case 9 ' Wing Cuff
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
                    Case 10 'Handkerchief
                        Select Case iLength
                            Case 1
                                SymbolName = "HandkerchiefCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HandkerchiefCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HandkerchiefCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Example: SleeveLenOption 4, style 3 and cuff 11, with hem text that is
                    ' neither Gathered nor Pleated, place StandOutCuffLongL as the only hem or
                    ' cuff symbol on this sleeve.
                    Case 11 '"Stand Out Cuff"
                        Select Case iLength
                            Case 1
                                SymbolName = "StandOutCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StandOutCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StandOutCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StandOutCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 15 'Button Barrel Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Codes 8, 16, 18 and 17 have no label. Only the symbol names show which cuff
                    ' each code draws.
                    Case 8
                        ' Together the cuff cases cover every code from 1 to 19, each once. Only 0
                        ' and codes above 19 place no cuff.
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
                    Case 16
                        Select Case iLength
                            Case 1
                                SymbolName = "RuffleCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RuffleCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RuffleCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RuffleCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 18
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Tie cuff 17 is the last case. After it the cuff selection and the hem-shape
                    ' Case Else both end, which finishes the left sleeve.
                    Case 17
                        Select Case iLength
                            Case 1
                                SymbolName = "TieCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TieCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TieCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TieCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        '*************************************************************************************************************************************
        'R sleeve
        'sleeve cuff Placement
        '************************************************************************************************************************

        If udtStyleText.BodiceStyle <> "One Shoulder" And Not udtStyle.SleeveDetachable Then
            'SimFloutCuffBack
            Select Case udtStyle.SleeveSeam
                ' This part is reached only when BodiceStyle is not exactly "One Shoulder" and
                ' SleeveDetachable is false. On the right, seam 4 places a dart only for lengths 3
                ' and 4, and length 3 uses a three-quarter dart, as on the left.
                Case 4
                    ' This dart uses the iLength read once at the top, so the left and right darts
                    ' always have the same length.
                    Select Case iLength
                        Case 3
                            SymbolName = "WristDartThreeQtrR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WristDartLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' On the right, seam 5 places nothing for lengths 1 and 2. Length 3 always gives
                ' the three-quarter elbow dart, whatever the style. Only length 4 checks for
                ' styles 17 and 100.
                Case 5
                    Select Case iLength
                        Case 3
                            SymbolName = "ElbowDartThreeQtrR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            ' Example: style 100 at length 4 places OffShoulderElbowDartR,
                            ' matching the OffShoulderElbowDartL placed on the left.
                            Select Case udtStyle.SleeveStyle
                                Case 17, 100
                                    SymbolName = "OffShoulderElbowDartR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElbowDartLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            ' Same placket rule as the left sleeve: exact text only, placed for any hem shape or
            ' cuff.
            Select Case udtStyleText.SleevePlacket
                ' Example: SleeveLenOption 1 with a Tailored placket places PlacketShortR here,
                ' after PlacketShortL was placed for the left sleeve.
                Case "Tailored"
                    Select Case iLength
                        Case 1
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


            'sleeve hemshape
            Select Case udtStyle.SleeveHemShape
                ' As on the left, codes 8, 7 and 6 skip the straight hem, gathers, pleats and
                ' cuffs. Listing 7 before 6 changes nothing, because the codes are distinct and
                ' Select Case runs only the first match.
                Case 8 'wingtip
                    ' Like the left wingtip hem, this one ignores iLength, and it ends the right
                    ' sleeve with no cuff.
                    SymbolName = "WingTipHemBackR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Example: hem shape 7 at length 3 places SleeveGodetMedR and ends the right
                ' sleeve, so neither sleeve gets a cuff.
                Case 7 'godet
                    Select Case iLength
                        Case 1
                            SymbolName = "SleeveGodetShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SleeveGodetElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SleeveGodetMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SleeveGodetLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 6 'Vent Point
                    Select Case iLength
                        Case 1
                            SymbolName = "PointedHemShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PointedHemElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PointedHemMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PointedHemLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' As on the left, cuffs, gathers and pleats are reached only when the hem-shape
                ' code is not 6, 7 or 8.
                Case Else
                    ' For a style in the skip list below, the flow goes straight on to the gathers
                    ' and pleats selection and then the cuff selection.
                    Select Case udtStyle.SleeveStyle

                        ' This style list is kept the same as the left one. If the two lists
                        ' differ, one garment gets a straight hem on one sleeve only.
                        Case 1, 4, 5, 7, 12, 13, 16, 20, 21, 24, 25, 26, 27, 28, 35, 42, 100
                            'do nothing
                        Case Else
                            ' Same exclusions as the left straight hem: seam 6, stand-out cuff 11
                            ' and roll-up cuff 7.
                            If Not udtStyle.SleeveSeam = 6 And Not udtStyle.SleeveCuff = 11 And Not udtStyle.SleeveCuff = 7 Then

                                ' Example: SleeveLenOption 2, style 3, seam 6 and cuff 0 fail the
                                ' test above, so neither StraightHemElbowR nor NoCuffElbowR is
                                ' placed, even though the cuff is 0.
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
                                ' The no-cuff mark again needs SleeveCuff 0 and the straight hem
                                ' conditions above.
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

                    ' Style 24 again gets no gathers, matching the left sleeve.
                    Select Case udtStyleText.SleeveHemShape
                        Case "Gathered"
                            If Not udtStyle.SleeveStyle = 24 Then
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
                                    SymbolName = "PleatedHemShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PleatedHemElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PleatedHemMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "PleatedHemLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    ' The cuff codes mirror the left selection, with R in place of L. A code added
                    ' on one side only gives a cuff on one sleeve.
                    Select Case udtStyle.SleeveCuff
                        ' Code 1 again uses the BarrelCuffBack set, and code 15 uses the
                        ' BarrelCuff set.
                        Case 1 'barrel
                            Select Case iLength
                                Case 1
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
                        Case 19 'shirt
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
                        Case 12 'angled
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
                        Case 13 'tab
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
                        Case 2 ' french 'cuff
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
                        Case 14 'mock french 'cuff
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
                        Case 3 'knit cuff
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
                        Case 4 'western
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
                        Case 5
                            Select Case iLength
                                Case 1
                                    SymbolName = "FlounceCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlounceCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlounceCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "FlounceCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 6 'Offset
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffsetCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffsetCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffsetCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffsetCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Roll-up is placed here even though the same cuff code 7 held back
                        ' StraightHemR in the straight-hem test above.
                        Case 7 'Rollup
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
                        Case 9 ' Wing Cuff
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
                        Case 10 'Handkerchief
                            Select Case iLength
                                Case 1
                                    SymbolName = "HandkerchiefCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HandkerchiefCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "HandkerchiefCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 11 '"Stand Out Cuff"
                            Select Case iLength
                                Case 1
                                    SymbolName = "StandOutCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StandOutCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StandOutCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StandOutCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 15 'Button Barrel Cuff
                            Select Case iLength
                                Case 1
                                    SymbolName = "BarrelCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BarrelCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "BarrelCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "BarrelCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8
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
                        Case 16
                            Select Case iLength
                                Case 1
                                    SymbolName = "RuffleCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "RuffleCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "RuffleCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "RuffleCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 18
                            Select Case iLength
                                Case 1
                                    SymbolName = "PleatedCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PleatedCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PleatedCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "PleatedCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' This is the last placement in the routine, because nothing runs after
                        ' the closing End If.
                        Case 17
                            Select Case iLength
                                Case 1
                                    SymbolName = "TieCuffShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TieCuffElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TieCuffMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "TieCuffLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End If
    End Sub

End Module
