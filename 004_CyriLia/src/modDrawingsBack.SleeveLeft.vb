' Picks the back-view symbols for the left sleeve of the current garment by reading codes from
' udtStyle and text from udtStyleText. Each chosen name is put into SymbolName and passed to
' PlaceBackDrawingSymbolBP. GetSleeveBackDrawing works in a fixed order. It first places an
' optional gusset. It then runs one branch of a Select Case on SleeveStyle, which may place a base
' sleeve followed by overlays. Next it calls GetSleeveRightBackDrawing unless the bodice is
' one-shoulder or the sleeve is detachable, and last it calls GetSleeveCuffBackDrawing. Symbols
' are placed in call order, so reordering calls inside a branch changes the order in which they
' are stacked.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Draws the back view of the left sleeve from udtStyle and udtStyleText, then hands off to the
    ''' right sleeve and the cuff. Every symbol is placed at dpP0, and several branches stack more
    ''' than one symbol. Unmatched style or length codes draw nothing for that step and raise no
    ''' error.
    ''' </summary>
    Friend Sub GetSleeveBackDrawing()
        ' iLength gets the same value as SleeveLenOption. Only the style 17 branch reads it, so
        ' both must stay in step if one of them is changed.
        iLength = udtStyle.SleeveLenOption
        ' The gusset is drawn first, whatever the sleeve style, when either flag applies. For
        ' example, KimonoStyle 2 adds it even when SleeveGusset is False. `Or` evaluates both
        ' sides.
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then
            ' Comparison binds tighter than Or, so the test reads SleeveGusset Or (KimonoStyle =
            ' 2); with SleeveGusset True and KimonoStyle 0 the gusset is still placed. Because
            ' this test runs before the style Select, the gusset also appears for styles 1, 36 and
            ' 41, which place nothing further down.
            SymbolName = "SleeveGussetL"
            ' SymbolName is declared outside this method, so each assignment overwrites a value
            ' that other code can also read. Throughout the method it is set on the line just
            ' before the call that uses it.
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        'SYMBOL 1
        Select Case udtStyle.SleeveStyle
            ' Style 1 places no sleeve symbol here, but the right sleeve and cuff steps below
            ' still run for it.
            Case 1 'Suit Jacket
            ' A VB Select Case runs only the first Case that matches and never falls through. A
            ' style code added to a second Case list would leave that later entry unreachable, so
            ' each SleeveStyle code must appear in exactly one Case.
            Case 2, 3, 29, 32
                ' Style 3 shares the set-in handling with 2, 29 and 32, but first adds its darted
                ' cap so the cap sits under the sleeve body.
                If udtStyle.SleeveStyle = 3 Then
                    ' Worked case: style 3, not detachable, length 2, seam 0 places DartedCapL and
                    ' then SetInElbowL. Style 3 detachable at length 1 places only DartedCapL,
                    ' because the convertible choice below covers just lengths 3 and 4.
                    SymbolName = "DartedCapL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' SleeveDetachable chooses between convertible backs and fixed sleeves here. The
                ' same flag later suppresses the right-sleeve call, so a detachable set-in garment
                ' goes straight from this branch to the cuff step.
                If udtStyle.SleeveDetachable Then
                    ' A detachable set-in sleeve at length 1 or 2 places no body symbol.
                    ' SleeveSeam is not read in this branch, so seam 6 gets no flared variant
                    ' either.
                    Select Case udtStyle.SleeveLenOption
                        Case 3
                            ' The convertible names carry no L suffix, unlike the fixed set-in
                            ' names. The long convertible name is also the one used for every
                            ' detachable shrug in styles 33 and 34.
                            SymbolName = "SetInConvertibleMedBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' Lengths run 1 to 4, short to long, throughout this method. SleeveSeam 6
                    ' swaps the set-in body for the flared one at the same length.
                    Select Case udtStyle.SleeveLenOption
                        ' Each length case makes one seam check. Length 1 with seam 6 places
                        ' FlaredSleeveShortL, and any other seam code, including 0, places
                        ' SetInShortL, so each length case here places exactly one symbol.
                        Case 1
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Length 4 is the last case. A SleeveLenOption of 0, 5 or a negative value
                        ' matches none of the four cases, so a non-detachable set-in sleeve gets
                        ' no body symbol; a style 3 cap placed above stays.
                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Ruched, bell, bishop, puff, slit, circle, overarm, half-circle, offset and lantern
            ' sleeves each pick one symbol by length. A length outside 1 to 4 draws nothing.
            Case 23
                ' Unlike the set-in group, style 23 has no detachable check. With SleeveDetachable
                ' True it still places a ruched symbol here, while the same flag skips the right
                ' sleeve later.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "RuchedShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuchedElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuchedLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The petal back is a single symbol and does not vary with length.
            Case 4
                ' BackPetalL is placed even when SleeveLenOption is outside 1 to 4, because no
                ' length is checked for style 4.
                SymbolName = "BackPetalL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 5
                ' Bell sleeves do not read SleeveSeam, so seam 6 does not switch them to a flared
                ' symbol as it does for the set-in group. Length 4 places BellLongL alone.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "BellShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 12
                ' Bishop lengths map 1 to Short, 2 to Elbow, 3 to Med and 4 to Long. Every
                ' length-keyed table in this method uses the same suffix order.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "BishopShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Styles 6, 9 and 37 draw the same base sleeve as the set-in group and then add a
            ' split overlay chosen by armhole type.
            Case 6, 9, 37
                ' This base-plus-split logic repeats the non-detachable set-in table by hand, so a
                ' base name changed there keeps its old value here unless both places are edited.
                ' SleeveDetachable is not checked, so a detachable style 6 still gets a fixed base
                ' sleeve.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' The split overlay goes after the base sleeve of the same length. An
                        ' ArmholeType other than 1 or 2 keeps the base sleeve and adds no split.
                        Select Case udtStyle.ArmholeType
                            ' Worked case: style 9, length 1, seam 6, ArmholeType 2 places
                            ' FlaredSleeveShortL and then CasualSplitShortL. With ArmholeType 3
                            ' and the same inputs, only FlaredSleeveShortL is placed.
                            Case 1
                                SymbolName = "ClassicSplitShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' The armhole Select sits inside each length case rather than after the
                        ' length Select. A length outside 1 to 4 therefore places neither a base
                        ' sleeve nor a split overlay.
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The cap-style sleeves (21, 7 and 42) use one fixed symbol and ignore length and
            ' seam.
            Case 21
                SymbolName = "ShortCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 7
                ' CapL is also the first symbol of style 16, so a change to the plain cap name
                ' shows up under both styles.
                SymbolName = "CapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 42
                SymbolName = "PuffedCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Style 16 layers the cut-on overlay over the plain cap, so the order of these two
            ' calls is kept.
            Case 16
                SymbolName = "CapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' CutOnCapL also opens style 20. There it is followed by a half-circle, while here
                ' it follows the plain cap.
                SymbolName = "CutOnCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Style 20 always uses the short half-circle, whatever SleeveLenOption holds.
            Case 20
                SymbolName = "CutOnCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' HalfCircleShortL is the name style 28 places at length 1, so style 20 gives the
                ' style 28 short result with a cut-on cap placed first.
                SymbolName = "HalfCircleShortL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 8
                ' Puff sleeves read only SleeveLenOption. Style 8 at length 2 places PuffElbowL
                ' and nothing else, whatever the seam, armhole or detachable setting.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "PuffShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PuffElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PuffMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PuffLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 10
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "CowlShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CowlElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CowlMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' Only the long cowl responds to SleeveSeam 6, and there the flared sleeve
                        ' replaces the cowl symbol rather than adding to it. Short, elbow and
                        ' medium cowls ignore the seam.
                        Select Case udtStyle.SleeveSeam
                            ' With style 10, length 4 and seam 6, the result is FlaredSleeveLongL
                            ' alone. That is the same single symbol a flared long set-in sleeve
                            ' gets in the style 2 group.
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 11, 40
                ' ArmholeType 1 gives the classic pleat and 2 or 3 give the casual pleat. Any
                ' other armhole type draws nothing at all for styles 11 and 40, not even the base
                ' sleeve.
                Select Case udtStyle.ArmholeType
                    ' Under ArmholeType 1, each length places a base sleeve chosen by seam and
                    ' then a ClassicPleated overlay, so a valid length always yields two symbols.
                    ' Length 2 with seam 0 gives SetInElbowL and then ClassicPleatedElbowL.
                    Case 1
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The pleat overlay is always placed after the base sleeve chosen
                                ' just above.
                                SymbolName = "ClassicPleatedShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Here ArmholeType 3 is grouped with 2, whereas styles 6, 9, 37, 30 and 31 add
                    ' no overlay for 3. Style 40, length 4, ArmholeType 3, seam 6 places
                    ' FlaredSleeveLongL and then CasualPleatedLongL.
                    Case 2, 3
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 22
                ' The slit table has no detachable branch. For style 22, SleeveDetachable only
                ' matters through the later right-sleeve skip.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "SlitShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SlitElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlitMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SlitLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 13
                ' Circle sleeves at length 3 place CircleMedL. Seam 6 does not switch them to a
                ' flared symbol, unlike the set-in group.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "CircleShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CircleElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CircleLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 39
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "OverarmSeamShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OverarmSeamElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OverarmSeamMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OverarmSeamLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 28
                ' A style 28 length of 0 places nothing here, so only the gusset, right-sleeve and
                ' cuff steps can draw for it.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "HalfCircleShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HalfCircleElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HalfCircleMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "HalfCircleLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 35
                ' Style 35 is keyed on length alone. ArmholeType, which changes the result for
                ' styles 6, 9, 37 and 26, has no effect here.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "OffsetSlvShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OffsetSlvElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OffsetSlvMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OffsetSlvLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Juliet, pointed Juliet and leg-o'-mutton sleeves each use one fixed symbol whatever
            ' the length.
            Case 14
                ' Styles 14 and 38 are separate codes with separate fixed names. SleeveSeam,
                ' ArmholeType and SleeveDetachable are not read for either.
                SymbolName = "JulietL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 38
                SymbolName = "JulietPointedL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 18
                SymbolName = "LegOMuttonL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 19
                ' Lantern sleeves use the standard four-length table; length 3, for example,
                ' places LanternMedL alone.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "LanternShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LanternElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LanternMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LanternLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Ruffle and short flange sleeves likewise use one fixed symbol.
            Case 25
                SymbolName = "RuffleL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 27
                ' ShortFlangeL stands alone for style 27. Style 15 instead builds its flange from
                ' a set-in body plus a Flange overlay of the chosen length.
                SymbolName = "ShortFlangeL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 33, 34
                ' Only a UStyle of exactly "Shrug" uses set-in symbols. Every other value,
                ' including an empty one, takes the kimono branch.
                Select Case udtStyleText.UStyle
                    ' A Select Case on a String follows the Option Compare setting in effect.
                    ' Under the default Binary comparison, "shrug" or "Shrug " with a trailing
                    ' space falls to Case Else and draws kimono symbols.
                    Case "Shrug"
                        ' A detachable shrug always gets the long convertible back, whatever the
                        ' length, unlike the set-in detachable case, which checks for lengths 3
                        ' and 4.
                        If udtStyle.SleeveDetachable Then
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' A non-detachable shrug uses only plain set-in names, because
                            ' SleeveSeam is not read in this branch. Seam 6 at length 1 still
                            ' places SetInShortL.
                            Select Case udtStyle.SleeveLenOption
                                Case 1
                                    SymbolName = "SetInShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SetInElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SetInMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SetInLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case Else
                        ' Worked case: a detachable kimono at length 4 with ShoulderPlacket True
                        ' places KimonoConvertibleBack and then SpKimonoConvertibleBack. With
                        ' ShoulderPlacket False, only the first is placed.
                        If udtStyle.SleeveDetachable Then
                            ' A detachable kimono draws only for lengths 3 and 4. Its placket
                            ' overlay follows the convertible symbol of the same length.
                            Select Case udtStyle.SleeveLenOption
                                ' A detachable kimono at length 1 or 2 places nothing here. The
                                ' ShoulderPlacket flag is never reached for those lengths, because
                                ' the placket checks sit inside the length cases.
                                Case 3
                                    SymbolName = "KimonoConvertibleMedBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyle.ShoulderPlacket Then
                                        SymbolName = "SpKimonoConvertibleMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case 4
                                    SymbolName = "KimonoConvertibleBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyle.ShoulderPlacket Then
                                        SymbolName = "SpKimonoConvertibleBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                        Else
                            ' Non-detachable kimono sleeves ignore SleeveSeam, so seam 6 still
                            ' yields Kimono names rather than flared ones.
                            Select Case udtStyle.SleeveLenOption
                                Case 1
                                    SymbolName = "KimonoShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KimonoMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The placket overlay is added after the kimono body and must match
                            ' its length, so a length outside 1 to 4 gets neither body nor
                            ' placket.
                            If udtStyle.ShoulderPlacket Then
                                ' The placket Select lists lengths from 4 down to 1. Case order
                                ' has no effect here because the four values are distinct and only
                                ' one can match. Length 2 with ShoulderPlacket True gives
                                ' KimonoElbowL and then SpElbowL.
                                Select Case udtStyle.SleeveLenOption
                                    Case 4
                                        SymbolName = "SpLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SpMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SpElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SpShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select
            ' A flange sleeve is the set-in body plus a flange overlay of the same length, placed
            ' in that order.
            Case 15
                ' Worked case: length 4 places SetInLongL and then FlangeLongL. SleeveSeam is not
                ' read, so a flange is never placed on a flared body.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 24
                ' Style 24 is flared by its style code alone. SleeveSeam is not read, so seam 6
                ' and seam 0 give the same names.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "FlaredSleeveShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        ' Medium and long flared sleeves get an extra fit-flare overlay; short and
                        ' elbow lengths get only the base sleeve.
                        SymbolName = "FlaredSleeveMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Gathers are added only when SleeveHemShape is 3, and only for medium and
                        ' long lengths, on top of the flare symbols.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Length 4 with SleeveHemShape 3 places three symbols in turn:
                    ' FlaredSleeveLongL, FitFlareLongL, then FitGathersLongL. Any other hem shape
                    ' stops after the second.
                    Case 4
                        SymbolName = "FlaredSleeveLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            Case 30
                ' Styles 30 and 31 always draw the long set-in sleeve and ignore SleeveLenOption.
                ' The two-piece overlay is added only for ArmholeType 1 or 2.
                SymbolName = "SetInLongL"
                ' Because no length is read, style 30 with a SleeveLenOption of 1 still places
                ' SetInLongL.
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 31 repeats the style 30 steps line for line with the same symbol names. An
            ' edit to one of these Cases does not reach the other.
            Case 31
                SymbolName = "SetInLongL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 26
                ' ArmholeType 1 selects the classic gored sleeve and 2 or 3 the casual one. Other
                ' armhole types draw no sleeve for style 26.
                Select Case udtStyle.ArmholeType
                    ' Gored sleeves place no set-in base symbol. Each valid armhole and length
                    ' pair places one gored name; ArmholeType 3 with length 2 gives
                    ' CasualFlaredGoredElbowL.
                    Case 1
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "ClassicFlaredGoredShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ClassicFlaredGoredMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ClassicFlaredGoredLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                SymbolName = "CasualFlaredGoredShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualFlaredGoredElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CasualFlaredGoredMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CasualFlaredGoredLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Style 100 reaches the same Case as 17. After placing FullOffShoulderL it continues
            ' into the seam and UStyle selection below, exactly as style 17 does.
            Case 17, 100
                ' Worked case: style 100, seam 6, UStyle "Off Shoulder", length 2 places
                ' FullOffShoulderL and then OffShoulderSlvFlaredElbowL. Style 17 with the same
                ' inputs places only the second.
                If udtStyle.SleeveStyle = 100 Then
                    SymbolName = "FullOffShoulderL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' SleeveSeam 6 selects the flared off-shoulder symbols. Within each seam choice, a
                ' UStyle of exactly "Off Shoulder" uses the "Slv" symbol set and all other styles
                ' use the plain set.
                If udtStyle.SleeveSeam = 6 Then
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            'Offshoulder Flared
                            Select Case iLength
                                ' A length outside 1 to 4 leaves style 17 with no symbol at all
                                ' from this Case. Style 100 keeps only FullOffShoulderL.
                                Case 1
                                    SymbolName = "OffShoulderSlvFlaredShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderSlvFlaredElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderSlvFlaredMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderSlvFlaredLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderFlaredElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderFlaredMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderFlaredLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Else
                    ' The Else branch covers every seam code other than 6. With UStyle "Off
                    ' Shoulder" it uses the Slv names, and otherwise the plain ones; seam 0, an
                    ' empty UStyle and length 1 give OffShoulderShortL.
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            'Offshoulder Set In
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderSlvShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderSlvElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderSlvMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderSlvLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Vest and bustier place no sleeve symbol, but the later right-sleeve and cuff calls
            ' are not skipped for them.
            Case 36 'Vest

            ' There is no Case Else. A SleeveStyle not listed anywhere in this Select, such as 0
            ' or 43, places nothing, and flow continues to the right-sleeve and cuff steps as it
            ' does for a listed style.
            Case 41 'Bustier
        End Select

        ' The right sleeve is skipped for a one-shoulder bodice and for any detachable sleeve. The
        ' bodice text must match "One Shoulder" exactly for the skip to apply. `And` does not
        ' short-circuit, so both conditions are evaluated every time.
        If udtStyleText.BodiceStyle <> "One Shoulder" And udtStyle.SleeveDetachable = False Then
            ' GetSleeveRightBackDrawing takes no arguments. Whatever it draws depends on state
            ' held outside this call, such as the style data read above.
            Call GetSleeveRightBackDrawing()
        End If

        ' The cuff is always requested, including for styles that placed no sleeve symbol above
        ' (1, 100, 36 and 41) and for detachable or one-shoulder garments.
        Call GetSleeveCuffBackDrawing()
    End Sub

End Module
