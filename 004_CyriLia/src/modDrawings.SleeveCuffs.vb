' Chooses named sleeve-hem and cuff drawing symbols from the numeric and text fields of udtStyle
' and udtStyleText, and places each one through PlaceDrawingSymbolBP at the single point dpP0. The
' length option is copied into iLength and selects the short, elbow, medium or long variant. The
' hem shape, sleeve style, seam and cuff codes decide which layers are drawn. The right sleeve,
' with R names, is always processed; the mirrored left pass, with L names, runs only for bodices
' whose style text is not One Shoulder and for sleeves that are not detachable. The routine takes
' no arguments and returns nothing, so udtStyle, udtStyleText and dpP0 must already hold the
' current garment when it is called.
Partial Module modDrawings

    ''' <summary>
    ''' Works in two passes of nearly identical shape. In each pass, hem shapes 5, 6, 7 and 8 have
    ''' their own symbol sets and stop there. Every other hem shape goes through a layered path: a
    ''' straight hem with an optional no-cuff piece, then gathers, then one cuff symbol. Each
    ''' placement assigns SymbolName and then calls PlaceDrawingSymbolBP(SymbolName, dpP0). Because
    ''' every call uses the same point, any offset between layers or between the two sleeves has to
    ''' come from the symbols themselves and not from this routine.
    ''' </summary>
    Private Sub GetSleeveCuffDrawing()

        ' Only the values 1 to 4 match the length-keyed Select Case blocks below, and none of
        ' those blocks has a Case Else, so any other value places no length-based symbol. The only
        ' placements that ignore the length are the wing tip pair and the fixed NoCuffLongL case
        ' in the left pass. iLength is not declared in this routine, so this assignment also
        ' changes it for any other code that reads it.
        iLength = udtStyle.SleeveLenOption

        ' The hem shape picks the path for the right sleeve. Shapes 8, 5, 7 and 6 each draw only
        ' their own symbols and skip the straight hem, no-cuff, gathers and cuff layers, so a cuff
        ' code set together with one of these shapes is never drawn. Every other value, including
        ' 3, which the gathers step tests for later, falls into Case Else.
        Select Case udtStyle.SleeveHemShape

            ' The wing tip places two symbols whatever iLength holds: the wing tip piece and the
            ' long straight hem. For example, with SleeveLenOption = 1 it still places WingTipHemR
            ' and then StraightHemLongR, never a short hem.
            Case 8  'wing tip
                SymbolName = "WingTipHemR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "StraightHemLongR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' The notched, godet and pointed hems all follow one pattern: a single symbol chosen
            ' by iLength, with no straight hem underneath and no cuff.
            Case 5  'notched hem
                Select Case iLength
                    Case 1  'short
                        SymbolName = "NotchedHemShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  'elbow
                        SymbolName = "NotchedHemElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  'medium
                        SymbolName = "NotchedHemMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  'long
                        SymbolName = "NotchedHemLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 7  'No Cuff, Godet
                Select Case iLength
                    Case 1  'short
                        SymbolName = "SleeveGodetShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  'elbow
                        SymbolName = "SleeveGodetElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  'medium
                        SymbolName = "SleeveGodetMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  'long
                        SymbolName = "SleeveGodetLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' As with the notched and godet cases, a length outside 1 to 4 leaves the right sleeve
            ' with nothing drawn at all, because no other layer runs for this shape.
            Case 6  'No Cuff, pointed
                Select Case iLength
                    Case 1  'short
                        SymbolName = "PointedHemShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2  'elbow
                        SymbolName = "PointedHemElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3  'medium
                        SymbolName = "PointedHemMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4  'long
                        SymbolName = "PointedHemLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' This is the layered path for every hem shape other than 5 to 8. Three independent
            ' steps run in order: the straight hem with an optional no-cuff piece, then the
            ' gathers, then the cuff. Each step has its own conditions, so a sleeve can end up
            ' with any combination, from all three layers down to none.
            Case Else
                Select Case udtStyle.SleeveStyle
                    ' Sleeve styles in this list hit an empty case. That suppresses only the
                    ' straight hem and no-cuff layers; the gathers and cuff steps after this
                    ' Select Case still run for them. Style 24 is also in this list, so combined
                    ' with the test before the gathers step it is left with the cuff layer alone.
                    Case 1, 4, 5, 7, 12, 13, 16, 20, 21, 24, 25, 26, 27, 28, 35, 42, 100
                    Case Else
                        ' The straight hem is skipped when the seam code is 6 or the cuff code is
                        ' 11 or 7; those two cuff codes select the stand out and roll up cuffs
                        ' below. SleeveCuff = 0 is tested only inside this block, so a sleeve with
                        ' no cuff and seam 6 also gets no no-cuff piece.
                        If udtStyle.SleeveSeam <> 6 And _
                           udtStyle.SleeveCuff <> 11 And _
                           udtStyle.SleeveCuff <> 7 Then

                            ' Worked example: hem shape 3, style 2, seam 1, cuff 0 and length 2
                            ' reach this point. They place StraightHemElbowR here, NoCuffElbowR
                            ' just below and GathersElbowR in the next step. The cuff step then
                            ' finds no case for 0 and places nothing more.
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "StraightHemShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "StraightHemElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "StraightHemMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4  'long
                                    SymbolName = "StraightHemLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' The no-cuff piece is drawn on top of the straight hem only when the
                            ' cuff code is 0. A nonzero cuff code leaves the end of the sleeve to
                            ' the cuff step below. A nonzero code with no matching case there
                            ' leaves the straight hem on its own.
                            If udtStyle.SleeveCuff = 0 Then
                                Select Case iLength
                                    Case 1  'short
                                        SymbolName = "NoCuffShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2  'elbow
                                        SymbolName = "NoCuffElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3  'medium
                                        SymbolName = "NoCuffMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4	'long
                                        SymbolName = "NoCuffLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select

                ' Gathers are considered for every sleeve style except 24, whether or not the
                ' style list above suppressed the straight hem.
                If udtStyle.SleeveStyle <> 24 Then
                    ' Inside Case Else the hem shape can no longer be 5, 6, 7 or 8, so this inner
                    ' test only singles out 3. The left pass tests the text field
                    ' udtStyleText.SleeveHemShape for "Gathered" instead. The two sleeves
                    ' therefore get gathers together only when that text and this number agree.
                    Select Case udtStyle.SleeveHemShape
                        Case 3  'gathers

                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "GathersShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "GathersElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "GathersMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4  'long
                                    SymbolName = "GathersLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If

                ' The cuff step runs for every sleeve that reached Case Else, with no check of
                ' sleeve style, seam or gathers, and it places at most one cuff symbol. Cuff code
                ' 0, and any code without a case below, places nothing here. Codes 7 and 11 are
                ' drawn here even though they suppressed the straight hem above.
                Select Case udtStyle.SleeveCuff
                    ' Four cuff codes share the barrel cuff symbols. The left pass repeats the
                    ' same list, so any change here has to be made there as well, or the two
                    ' sleeves will end in different cuffs.
                    Case 1, 12, 13, 19 'barrel cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "BarrelCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "BarrelCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "BarrelCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "BarrelCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Every cuff case picks one symbol from iLength and has no Case Else, so a
                    ' valid cuff code combined with a length outside 1 to 4 draws no cuff.
                    Case 2  'french cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "FrenchCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "FrenchCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "FrenchCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "FrenchCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 14  'mock french cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "MockFrenchCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "MockFrenchCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "MockFrenchCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "MockFrenchCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Example: cuff 3, length 3, hem shape 1, style 2 and seam 1 place
                    ' StraightHemMedR from the hem step and KnitCuffMedR here. No no-cuff piece is
                    ' placed because the cuff code is not 0, and no gathers because the hem shape
                    ' is not 3.
                    Case 3  'knit cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "KnitCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "KnitCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "KnitCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "KnitCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Example with the style exclusions: hem shape 3, style 24, cuff 4 and length
                    ' 2 skip the straight hem through the style list and the gathers through the
                    ' 24 test. That leaves WesternCuffElbowR as the only right-sleeve symbol.
                    Case 4  'Western cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "WesternCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "WesternCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "WesternCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "WesternCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Example with the seam test: hem shape 2, style 3, seam 6, cuff 5 and length
                    ' 4 place no straight hem because of seam 6. FlounceCuffLongR is then the only
                    ' symbol placed.
                    Case 5  'Flounce Cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "FlounceCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "FlounceCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "FlounceCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "FlounceCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' A length option of 0 with cuff 6 and a hem shape outside 5 to 8 passes every
                    ' code test yet places nothing. Each of the three layered steps is keyed on
                    ' iLength being 1 to 4.
                    Case 6  'Offset Cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "OffsetCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "OffsetCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "OffsetCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "OffsetCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select


                    ' Code 7 is also one of the two cuff codes that suppress the straight hem
                    ' above. A roll up cuff sleeve therefore places this symbol, plus gathers when
                    ' the hem shape is 3 and the style is not 24, but never a StraightHem or
                    ' NoCuff piece.
                    Case 7  'Roll up cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "RollUpCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "RollUpCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "RollUpCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "RollUpCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' The wing cuff is separate from the wing tip hem. Hem shape 8 is handled at
                    ' the top and never reaches this cuff step, so the two are never drawn on the
                    ' same sleeve.
                    Case 9  'wing cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "WingCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "WingCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "WingCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "WingCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 10  'Handkerchief cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "HandkerchiefCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "HandkerchiefCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "HandkerchiefCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "HandkerchiefCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Code 11 behaves like 7: no straight hem or no-cuff piece is ever placed with
                    ' it. The stand out cuff symbol, plus gathers for hem shape 3 when the style
                    ' is not 24, is all this sleeve end gets.
                    Case 11  'stand out cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "StandOutCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "StandOutCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "StandOutCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "StandOutCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Code 8 has no label of its own and selects the RibCuff symbols. The left
                    ' pass lists it after the petal cuff; that makes no difference, because the
                    ' case values are all distinct and only one of them can match.
                    Case 8
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "RibCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "RibCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "RibCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "RibCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Example with all three layers: hem shape 3, style 2, seam 1, cuff 16 and
                    ' length 3 place StraightHemMedR, GathersMedR and RuffleCuffMedR, in that
                    ' order.
                    Case 16 'Ruffle cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "RuffleCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "RuffleCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "RuffleCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "RuffleCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' The pleated and tie cuffs below use codes 18 and 17. The case order here
                    ' does not follow the numbers, which is harmless because each value appears
                    ' only once.
                    Case 18 'Pleated cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "PleatedCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "PleatedCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "PleatedCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "PleatedCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 17  'Tie cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "TieCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "TieCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "TieCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "TieCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Petal cuff closes the right-side cuff list. The left pass carries the same
                    ' nineteen cuff codes, so a code added here needs its L counterpart there.
                    Case 15 'Petal cuff
                        Select Case iLength
                            Case 1  'short
                                SymbolName = "PetalCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2  'elbow
                                SymbolName = "PetalCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3  'medium
                                SymbolName = "PetalCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4	'long
                                SymbolName = "PetalCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select


        ' The left sleeve is drawn only when the bodice style text is not One Shoulder and the
        ' sleeve is not detachable; otherwise the routine ends after the right sleeve. The bodice
        ' test reads the text field rather than a numeric code, so any other spelling in that
        ' field lets the left pass run.
        If udtStyleText.BodiceStyle <> "One Shoulder" And Not udtStyle.SleeveDetachable Then

            'left side, sleeve style first
            Select Case udtStyle.SleeveHemShape

                ' Same as the right pass: the wing tip ignores iLength and adds the long straight
                ' hem, here with L names.
                Case 8  'wing tip
                    SymbolName = "WingTipHemL"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightHemLongL"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' The notched, godet and pointed hems mirror the right pass case for case,
                ' swapping R for L in the symbol names.
                Case 5  'notched hem
                    Select Case iLength
                        Case 1  'short
                            SymbolName = "NotchedHemShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2  'elbow
                            SymbolName = "NotchedHemElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3  'medium
                            SymbolName = "NotchedHemMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4  'long
                            SymbolName = "NotchedHemLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 7  'No Cuff, Godet
                    Select Case iLength
                        Case 1  'short
                            SymbolName = "SleeveGodetShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2  'elbow
                            SymbolName = "SleeveGodetElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3  'medium
                            SymbolName = "SleeveGodetMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4  'long
                            SymbolName = "SleeveGodetLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 6  'No Cuff, pointed
                    Select Case iLength
                        Case 1  'short
                            SymbolName = "PointedHemShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2  'elbow
                            SymbolName = "PointedHemElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3  'medium
                            SymbolName = "PointedHemMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4  'long
                            SymbolName = "PointedHemLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' The left layered path differs from the right in several ways. It skips the hem
                ' layer when SleeveStyle is -1, it draws a fixed NoCuffLongL for one group of
                ' styles, and it tests for gathers through the text field. The cuff step at the
                ' end matches the right pass code for code.
                Case Else
                    ' A SleeveStyle of -1 skips only the straight hem, no-cuff and style-specific
                    ' pieces; gathers and cuff below are still checked. The right pass has no such
                    ' test, so -1 there goes through its straight hem path.
                    If udtStyle.SleeveStyle <> -1 Then
                        Select Case udtStyle.SleeveStyle
                            ' This is the same exclusion list as in the right pass, with the same
                            ' effect: only the hem layer is suppressed for these styles.
                            Case 1, 4, 5, 7, 12, 13, 16, 20, 21, 24, 25, 26, 27, 28, 35, 42, 100
                            Case Else
                                Select Case udtStyle.SleeveStyle
                                    Case 35
                                        Select Case iLength
                                            Case 3  'medium
                                                SymbolName = "NoCuffMedL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 4  'long
                                                SymbolName = "NoCuffLongL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' These six styles get NoCuffLongL on the left whatever the
                                    ' length, cuff and seam codes hold, and no straight hem. The
                                    ' right pass has no such case and draws the length-matched
                                    ' pieces for them instead. For example, style 10 with length
                                    ' 1, seam 1 and cuff 0 gives StraightHemShortR and
                                    ' NoCuffShortR on the right but only NoCuffLongL on the left.
                                    ' The cuff step below still runs, so a nonzero cuff code adds
                                    ' its cuff on top.
                                    Case 10, 14, 18, 30, 31, 37
                                        SymbolName = "NoCuffLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' The remaining styles follow the right pass exactly: a
                                        ' straight hem unless the seam is 6 or the cuff is 11 or
                                        ' 7, then the no-cuff piece only when the cuff code is 0.
                                        If udtStyle.SleeveSeam <> 6 And _
                                           udtStyle.SleeveCuff <> 11 And _
                                           udtStyle.SleeveCuff <> 7 Then

                                            Select Case iLength
                                                Case 1  'short
                                                    SymbolName = "StraightHemShortL"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2  'elbow
                                                    SymbolName = "StraightHemElbowL"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3  'medium
                                                    SymbolName = "StraightHemMedL"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 4  'long
                                                    SymbolName = "StraightHemLongL"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                            If udtStyle.SleeveCuff = 0 Then
                                                Select Case iLength
                                                    Case 1  'short
                                                        SymbolName = "NoCuffShortL"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 2  'elbow
                                                        SymbolName = "NoCuffElbowL"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3  'medium
                                                        SymbolName = "NoCuffMedL"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 4	'long
                                                        SymbolName = "NoCuffLongL"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            End If
                                        End If
                                End Select
                        End Select
                    End If

                    ' Style 24 again gets no gathers, matching the right pass.
                    If udtStyle.SleeveStyle <> 24 Then
                        ' This compares the text against "Gathered" rather than the numeric code
                        ' 3. The numeric hem shape still has to be outside 5 to 8 for this line to
                        ' be reached at all.
                        Select Case udtStyleText.SleeveHemShape
                            Case "Gathered"

                                Select Case iLength
                                    Case 1  'short
                                        SymbolName = "GathersShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2  'elbow
                                        SymbolName = "GathersElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3  'medium
                                        SymbolName = "GathersMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4  'long
                                        SymbolName = "GathersLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If

                    ' This left cuff step has the same codes and symbol families as the right
                    ' pass, with L names. It runs for every sleeve that reached this Case Else,
                    ' including style -1 and the fixed NoCuffLongL styles.
                    Select Case udtStyle.SleeveCuff
                        ' Keep this code list identical to the right pass's barrel case, so both
                        ' sleeves end in the same cuff.
                        Case 1, 12, 13, 19 'barrel cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "BarrelCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "BarrelCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "BarrelCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "BarrelCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Example with the left pass enabled: hem shape 3 with text "Gathered",
                        ' style 2, seam 1, cuff 2 and length 1 place StraightHemShortL,
                        ' GathersShortL and FrenchCuffShortL, mirroring the right side.
                        Case 2  'french cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "FrenchCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "FrenchCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "FrenchCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "FrenchCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 14  'mock french cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "MockFrenchCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "MockFrenchCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "MockFrenchCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "MockFrenchCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 3  'knit cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "KnitCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "KnitCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "KnitCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "KnitCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 4  'Western cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "WesternCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "WesternCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "WesternCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "WesternCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 5  'Flounce Cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "FlounceCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "FlounceCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "FlounceCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "FlounceCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 6  'Offset Cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "OffsetCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "OffsetCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "OffsetCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "OffsetCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' As on the right, code 7 has already removed the straight hem above, so
                        ' this symbol stands alone apart from gathers. The exception is the six
                        ' styles given NoCuffLongL, which place that piece whatever the cuff code.
                        Case 7  'Roll up cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "RollUpCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "RollUpCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "RollUpCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "RollUpCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 9  'wing cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "WingCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "WingCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "WingCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "WingCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 10  'Handkerchief cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "HandkerchiefCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "HandkerchiefCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "HandkerchiefCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "HandkerchiefCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' The same exception applies to code 11: there is no straight hem, but the
                        ' six fixed styles still receive NoCuffLongL before this cuff.
                        Case 11  'stand out cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "StandOutCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "StandOutCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "StandOutCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "StandOutCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The petal cuff sits earlier here than in the right pass. Because the
                        ' case values are distinct, the order does not change which case runs.
                        Case 15  'petal cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "PetalCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "PetalCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "PetalCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "PetalCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' This is rib cuff code 8, unlabelled here just as in the right pass.
                        Case 8
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "RibCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "RibCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "RibCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "RibCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 16 'Ruffle cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "RuffleCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "RuffleCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "RuffleCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "RuffleCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 18 'Pleated cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "PleatedCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "PleatedCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "PleatedCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "PleatedCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' The tie cuff is the last case, and the left pass ends after it.
                        ' SymbolName keeps the last name assigned, or its earlier value when
                        ' nothing was placed.
                        Case 17  'Tie cuff
                            Select Case iLength
                                Case 1  'short
                                    SymbolName = "TieCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'elbow
                                    SymbolName = "TieCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'medium
                                    SymbolName = "TieCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4	'long
                                    SymbolName = "TieCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End If

    End Sub

End Module
