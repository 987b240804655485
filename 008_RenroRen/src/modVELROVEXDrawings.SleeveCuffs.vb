' Places the right and then, when the style allows, the left sleeve hem and cuff drawing symbols
' for the current garment style. It picks each symbol name from the numeric codes in udtStyle and
' two text fields of udtStyleText. The single method reads the sleeve length option once into
' iLength. As 1 to 4, that value selects the Short, Elbow, Med or Long variant of every
' length-keyed symbol, with an R suffix on the first pass and an L suffix on the second. Every
' placement goes through PlaceDrawingSymbolBP at the same point dpP0, so the output depends only
' on which names are chosen. The left pass mirrors the right one but is skipped for a "One
' Shoulder" style or a detachable sleeve. It also differs in a few sleeve-style branches and in
' how it detects a gathered hem.
Partial Module modVELROVEXDrawings

    ''' <summary>
    ''' Works in a fixed order: the right hem chosen by hem shape; then, for ordinary hem shapes,
    ''' the base hem chosen by sleeve style, the gathers overlay and the cuff; then the same
    ''' sequence for the left side when allowed. Nothing is returned. The effect is the symbols
    ''' placed, plus the last values left in iLength and SymbolName. A length option outside 1 to 4
    ''' makes every length-keyed Select fall through. The only symbols still placed are then the
    ''' wing-tip pair and, on the left, the fixed NoCuffLongL of six sleeve styles.
    ''' </summary>
    Private Sub VELROVEXGetSleeveCuffDrawing()
        'all case for sleeve style
        'sleeve and cuff length should always be the same
        iLength = udtStyle.SleeveLenOption
        ' Hem shapes 8, 5, 7 and 6 are handled on their own: each draws only its hem symbols, so
        ' the base straight hem, gathers and every cuff symbol under Case Else are skipped. For
        ' example, hem shape 5 with cuff code 2 at length 2 places only NotchedHemElbowR on this
        ' side, with no FrenchCuffElbowR.
        Select Case udtStyle.SleeveHemShape
            Case 8 'Wing tip
                'Standard wrap around sleeve length
                SymbolName = "WingTipHemR"
                ' Neither placement in this case reads iLength, so the wing-tip pair is drawn even
                ' when the length option is outside 1 to 4.
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The straight hem under the wing tip is fixed at the Long variant, so a length 1
                ' sleeve still gets StraightHemLongR rather than StraightHemShortR.
                SymbolName = "StraightHemLongR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 5  'Notched
                ' A length outside 1 to 4 matches no case, and this hem shape then draws nothing
                ' on this side.
                Select Case iLength
                    Case 1
                        SymbolName = "NotchedHemShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "NotchedHemElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "NotchedHemMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "NotchedHemLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 7  'SleeveGodet
                ' Godet symbols follow the same length-to-name pattern; length 3 gives
                ' SleeveGodetMedR.
                Select Case iLength
                    Case 1
                        SymbolName = "SleeveGodetShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SleeveGodetElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SleeveGodetMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleeveGodetLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 6  '"Pointed"
                ' As with the notched and godet hems, the pointed hem stands alone, with no cuff
                ' drawn after it.
                Select Case iLength
                    Case 1
                        SymbolName = "PointedHemShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PointedHemElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PointedHemMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PointedHemLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Every other hem shape, including 3 and any unlisted code, runs three independent
            ' stages in order: a base hem chosen by sleeve style, the gathers overlay, then the
            ' cuff. A style that skips the base hem still reaches the gathers and cuff stages.
            Case Else
                ' Sleeve styles in the first two lists get no base hem; their empty cases exist
                ' only so that those codes bypass the Case Else below. Style 24 with cuff code 3
                ' at length 2 therefore places just KnitCuffElbowR on this side.
                Select Case udtStyle.SleeveStyle
                    Case 1, 4, 5, 7, 12, 13
                        '"Regular", "Straight Bell", "Tank Bell", "Gathered-Bell Regular"
                    Case 24, 25, 26, 27, 28, 30, 31, 34, 37, 40, 43, 45, 39
                        '"Puffed", "Double Puffed", "Triple Puffed", "Puffed Tank", "Butterfly", "Tank Puffed Gathered Hem", "Angel" 
                        'no need to include hem
                    Case Else
                        ' Seam code 6 and cuff codes 11 and 7 suppress both the straight hem and
                        ' the no-cuff symbol. Cuff codes 11 and 7 draw their own StandOut or
                        ' RollUp symbols in the cuff stage instead. With cuff 7 at length 4, the
                        ' only symbol from this whole branch is RollUpCuffLongR.
                        If (udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 11 And udtStyle.SleeveCuff <> 7) Then
                            'Standard wrap around sleeve length
                            Select Case iLength
                                Case 1
                                    SymbolName = "StraightHemShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightHemElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightHemMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHemLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The no-cuff symbol is layered on the straight hem only for cuff code
                            ' 0. Style 2, seam 1, cuff 0 and length 3 place StraightHemMedR, then
                            ' NoCuffMedR, and the cuff stage adds nothing. A cuff code outside 0
                            ' to 19, such as 20 or a negative value, leaves the straight hem with
                            ' neither a no-cuff nor a cuff symbol.
                            If udtStyle.SleeveCuff = 0 Then
                                Select Case iLength
                                    Case 1
                                        SymbolName = "NoCuffShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "NoCuffElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "NoCuffMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "NoCuffLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select

                ' Style 30 never gets gathers. It is also in the no-hem list above, so with hem
                ' shape 3 it keeps only its cuff symbol.
                If udtStyle.SleeveStyle <> 30 Then
                    ' This side keys the gathers on the numeric hem code 3, while the left pass
                    ' compares the text field udtStyleText.SleeveHemShape with "Gathered". The two
                    ' fields must agree for both sides to show gathers.
                    Select Case udtStyle.SleeveHemShape
                        Case 3  'Gathered
                            Select Case iLength
                                Case 1
                                    ' Gathers are placed after the base hem. An ordinary style
                                    ' with hem 3, cuff 0 and length 2 gets StraightHemElbowR,
                                    ' NoCuffElbowR and GathersElbowR, in that order.
                                    SymbolName = "GathersShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "GathersElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "GathersMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "GathersLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
                ' The cuff stage runs for every sleeve style that reaches this branch, including
                ' styles that drew no base hem and style 30. Code 0 and any code outside 1 to 19
                ' match no case and place no cuff.
                Select Case udtStyle.SleeveCuff
                    ' Four cuff codes share the one BarrelCuff family, so they produce the same
                    ' drawing.
                    Case 1, 12, 13, 19 'Barrel "Shimred Rolled ", "French Rolled ", "Bias Rolled "
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff code 2 uses the FrenchCuff family; length 2 gives FrenchCuffElbowR here
                    ' and FrenchCuffElbowL in the left pass.
                    Case 2 'Frenc
                        Select Case iLength
                            Case 1
                                SymbolName = "FrenchCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FrenchCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FrenchCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FrenchCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 14 has its own MockFrenchCuff names and does not reuse the French
                    ' symbols of code 2.
                    Case 14 'Mock Frenc
                        Select Case iLength
                            Case 1
                                SymbolName = "MockFrenchCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "MockFrenchCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "MockFrenchCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "MockFrenchCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Knit cuffs sit on the straight hem whenever the sleeve style draws one,
                    ' since only cuff codes 7 and 11 suppress that hem.
                    Case 3 'Knit
                        Select Case iLength
                            Case 1
                                SymbolName = "KnitCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KnitCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KnitCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KnitCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Western cuffs follow the same four length names; a length of 0 or 5 places
                    ' no cuff.
                    Case 4 'Western
                        Select Case iLength
                            Case 1
                                SymbolName = "WesternCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WesternCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WesternCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WesternCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' For a flounce cuff on a style in the no-hem lists, this symbol is the only
                    ' one the branch places.
                    Case 5 'Flounce
                        Select Case iLength
                            Case 1
                                SymbolName = "FlounceCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlounceCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlounceCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FlounceCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Offset cuffs are drawn over a straight hem, unlike the roll-up and stand-out
                    ' codes, which replace it.
                    Case 6 'Offset 

                        Select Case iLength
                            Case 1
                                SymbolName = "OffsetCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffsetCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffsetCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffsetCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff code 7 also failed the straight-hem test above, so this roll-up symbol
                    ' stands in for the hem on this side.
                    Case 7 'Roll Up
                        Select Case iLength
                            Case 1
                                SymbolName = "RollUpCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RollUpCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RollUpCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RollUpCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff code 9 draws WingCuff symbols. These are separate from the WingTipHem
                    ' pair of hem shape 8, which never reaches this switch.
                    Case 9 'Wrap Over
                        Select Case iLength
                            Case 1
                                SymbolName = "WingCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WingCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WingCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WingCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Handkerchief cuffs keep the straight hem beneath them, as does every cuff
                    ' code except 7 and 11.
                    Case 10 ' Handkerchief 
                        Select Case iLength
                            Case 1
                                SymbolName = "HandkerchiefCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HandkerchiefCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HandkerchiefCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Like code 7, cuff code 11 suppressed the straight hem above, so the StandOut
                    ' symbol is drawn alone.
                    Case 11 ' Stand Out 
                        Select Case iLength
                            Case 1
                                SymbolName = "StandOutCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StandOutCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StandOutCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StandOutCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The cases are not in numeric order; since each code appears once, their
                    ' order has no effect.
                    Case 8 '  Rib 
                        Select Case iLength
                            Case 1
                                SymbolName = "RibCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RibCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RibCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RibCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The ruffle cuff is placed after any gathers symbol, so with hem shape 3 both
                    ' appear on the same sleeve end.
                    Case 16 '  Ruffle
                        Select Case iLength
                            Case 1
                                SymbolName = "RuffleCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RuffleCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RuffleCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RuffleCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Seam code 6 removes only the straight hem and no-cuff symbol; it does not
                    ' stop this or any other cuff from being placed.
                    Case 18 '  Pleat
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' A tie cuff at a length outside 1 to 4 places nothing, which leaves
                    ' SymbolName at its previous value.
                    Case 17 '  Tie "Tie"
                        Select Case iLength
                            Case 1
                                SymbolName = "TieCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TieCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TieCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TieCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Petal is the last cuff code handled on this side; the left pass covers the
                    ' same set of codes in a different order.
                    Case 15 '  Petal 
                        Select Case iLength
                            Case 1
                                SymbolName = "PetalCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PetalCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PetalCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PetalCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
        End Select

        ' The left side is drawn only when the style text is not "One Shoulder" and the sleeve is
        ' not detachable; otherwise only the right-side symbols above are placed. Both comparisons
        ' are always evaluated, because And does not short-circuit.
        If udtStyleText.UStyle <> "One Shoulder" And udtStyle.SleeveDetachable = False Then

            ' Hem shapes 8, 5, 7 and 6 again exclude the base hem, gathers and cuff, matching the
            ' right pass.
            Select Case udtStyle.SleeveHemShape
                Case 8  'Wing Tip
                    'Standard wrap around sleeve length
                    SymbolName = "WingTipHemL"
                    ' As on the right side, the wing-tip pair ignores iLength and uses the Long
                    ' straight hem.
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightHemLongL"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 5  'Notched
                    ' This uses the same length mapping as the right pass, with the L suffix;
                    ' length 1 gives NotchedHemShortL.
                    Select Case iLength
                        Case 1
                            SymbolName = "NotchedHemShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "NotchedHemElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "NotchedHemMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "NotchedHemLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 7 'sleeve godet
                    ' The left godet hem, like the notched one, is not followed by any cuff
                    ' symbol.
                    Select Case iLength
                        Case 1
                            SymbolName = "SleeveGodetShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SleeveGodetElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SleeveGodetMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SleeveGodetLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 6 '"Pointed Hem"
                    ' A pointed hem at length 4 gives PointedHemLongL here, matching
                    ' PointedHemLongR from the right pass.
                    Select Case iLength
                        Case 1
                            SymbolName = "PointedHemShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PointedHemElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PointedHemMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PointedHemLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Unlike the right pass, the base hem here is also guarded by the sleeve style not
                ' being -1, and extra style cases appear below.
                Case Else
                    ' Sleeve style -1 skips the base hem and no-cuff symbol on this side only. The
                    ' right pass has no such check and can draw a StraightHem symbol for it.
                    ' Gathers and the cuff still run for -1.
                    If udtStyle.SleeveStyle <> -1 Then
                        Select Case udtStyle.SleeveStyle
                            Case 1, 4, 5, 7, 12, 13
                                '"Regular", "Straight Bell", "Tank Bell", "Gathered-Bell Regular"
                            Case 24, 25, 26, 27, 28, 30, 31, 34, 37, 40, 43, 45, 39
                                '"Puffed", "Double Puffed", "Triple Puffed", "Puffed Tank", "Butterfly" ,"Gathered Puffed Tank Hem", "Angel"
                            Case Else
                                ' Styles 15, 32, 33, 10, 18, 16 and 14 get special handling here,
                                ' although the right pass treats them like any other style.
                                Select Case udtStyle.SleeveStyle
                                    ' Style 15 places only the no-cuff symbol, with no straight
                                    ' hem and no check of the cuff code, and only for lengths 3
                                    ' and 4; lengths 1 and 2 place nothing here. Style 15 with
                                    ' seam 1, cuff 2 and length 4 gives NoCuffLongL, then
                                    ' FrenchCuffLongL. The right side gets StraightHemLongR and
                                    ' FrenchCuffLongR.
                                    Case 15 'Slash neck
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "NoCuffMedL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 4
                                                SymbolName = "NoCuffLongL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' These six styles place NoCuffLongL whatever the iLength,
                                    ' cuff code or seam, and never a straight hem. At length 1 the
                                    ' right side would use Short symbols while this side uses
                                    ' Long.
                                    Case 32, 33, 10, 18, 16, 14
                                        SymbolName = "NoCuffLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' The remaining styles follow the same rule as the right
                                        ' pass: seam 6 or cuff 7 or 11 removes the straight hem
                                        ' and the no-cuff symbol.
                                        If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 11 And udtStyle.SleeveCuff <> 7 Then
                                            'Standard wrap around sleeve length
                                            Select Case iLength
                                                Case 1
                                                    SymbolName = "StraightHemShortL"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "StraightHemElbowL"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "StraightHemMedL"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 4
                                                    SymbolName = "StraightHemLongL"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                            ' As on the right, the no-cuff symbol is added only
                                            ' for cuff code 0.
                                            If udtStyle.SleeveCuff = 0 Then
                                                Select Case iLength
                                                    Case 1
                                                        SymbolName = "NoCuffShortL"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 2
                                                        SymbolName = "NoCuffElbowL"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "NoCuffMedL"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 4
                                                        SymbolName = "NoCuffLongL"
                                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                            End If
                                        End If
                                End Select
                        End Select
                    End If

                    ' The gathers stage sits outside the -1 check, so it runs for every sleeve
                    ' style except 30.
                    If udtStyle.SleeveStyle <> 30 Then
                        'Specials
                        Select Case udtStyleText.SleeveHemShape
                            ' The match is against the text form of the hem shape, not the numeric
                            ' code 3 that the right pass uses; any other text places no gathers.
                            Case "Gathered"
                                Select Case iLength
                                    Case 1
                                        SymbolName = "GathersShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GathersElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "GathersMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "GathersLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                'nthg
                        End Select
                    End If
                    ' The left cuff stage uses the same codes and symbol families as the right,
                    ' with the L suffix. It runs even for sleeve style -1 and the special styles
                    ' 15, 32, 33, 10, 18, 16 and 14, so those styles can get both a NoCuff symbol
                    ' and a cuff.
                    Select Case udtStyle.SleeveCuff
                        ' Codes 1, 12, 13 and 19 share the BarrelCuff family on this side too.
                        Case 1, 12, 13, 19 'Barrel "Shimred Rolled ","French Rolled ","Bias Rolled "
                            Select Case iLength
                                Case 1
                                    SymbolName = "BarrelCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "BarrelCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "BarrelCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "BarrelCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' French cuff L names pair one-for-one with the R names of the right pass.
                        Case 2 'Frenc
                            Select Case iLength
                                Case 1
                                    SymbolName = "FrenchCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FrenchCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FrenchCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "FrenchCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Mock French stays a separate family from code 2 on the left as well.
                        Case 14 'Mock Frnch
                            Select Case iLength
                                Case 1
                                    SymbolName = "MockFrenchCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "MockFrenchCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "MockFrenchCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "MockFrenchCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Knit cuff at length 3 gives KnitCuffMedL.
                        Case 3 'Knit
                            Select Case iLength
                                Case 1
                                    SymbolName = "KnitCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KnitCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KnitCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KnitCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Western cuffs at a length outside 1 to 4 place nothing here, as on the
                        ' right.
                        Case 4 'Western
                            Select Case iLength
                                Case 1
                                    SymbolName = "WesternCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "WesternCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "WesternCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "WesternCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' For a no-hem style, the flounce symbol is again the only left sleeve-end
                        ' drawing.
                        Case 5 'Flounce
                            Select Case iLength
                                Case 1
                                    SymbolName = "FlounceCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlounceCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlounceCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "FlounceCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Offset on the left keeps the straight hem beneath it whenever the style
                        ' draws one.
                        Case 6 'Offset

                            Select Case iLength
                                Case 1
                                    SymbolName = "OffsetCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffsetCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffsetCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffsetCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Cuff code 7 also suppressed the left straight hem. Under style 15 and
                        ' the six fixed styles, however, the no-cuff symbol is placed regardless,
                        ' so the roll-up is drawn over NoCuff there.
                        Case 7 'Roll Up

                            Select Case iLength
                                Case 1
                                    SymbolName = "RollUpCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "RollUpCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "RollUpCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "RollUpCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Code 9 uses the WingCuff names on this side too.
                        Case 9 'Wrap Over
                            Select Case iLength
                                Case 1
                                    SymbolName = "WingCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "WingCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "WingCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "WingCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Handkerchief cuffs at length 2 give HandkerchiefCuffElbowL.
                        Case 10 ' Handkerchief 
                            Select Case iLength
                                Case 1
                                    SymbolName = "HandkerchiefCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HandkerchiefCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "HandkerchiefCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The stand-out cuff replaces the left straight hem, just as on the right.
                        Case 11 ' Stand Out 
                            Select Case iLength
                                Case 1
                                    SymbolName = "StandOutCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StandOutCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StandOutCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StandOutCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Petal comes before Rib here, the reverse of the right pass; the order
                        ' has no effect because each code is matched once.
                        Case 15 '  Petal
                            Select Case iLength
                                Case 1
                                    SymbolName = "PetalCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PetalCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PetalCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "PetalCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Rib cuffs keep the left straight hem when the sleeve style draws one.
                        Case 8 '  Rib 
                            Select Case iLength
                                Case 1
                                    SymbolName = "RibCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "RibCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "RibCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "RibCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' A ruffle cuff follows any left gathers symbol, since the gathers stage
                        ' runs first.
                        Case 16 '  Ruffle
                            Select Case iLength
                                Case 1
                                    SymbolName = "RuffleCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "RuffleCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "RuffleCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "RuffleCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Pleated cuffs are still placed under seam code 6, which only removes the
                        ' hem symbols.
                        Case 18 '  Pleat
                            Select Case iLength
                                Case 1
                                    SymbolName = "PleatedCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PleatedCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PleatedCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "PleatedCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Tie is the last cuff case on the left; a cuff code with no case, such as
                        ' 0, places nothing.
                        Case 17 '  Tie "Tie"
                            Select Case iLength
                                Case 1
                                    SymbolName = "TieCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TieCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TieCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "TieCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

        End If

    End Sub

End Module
