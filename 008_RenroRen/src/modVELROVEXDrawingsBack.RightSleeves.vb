' Turns the right-sleeve settings held in udtStyle and udtStyleText into an ordered run of named
' back-view symbols, each handed to PlaceBackDrawingSymbolBP together with the point dpP0. Control
' enters through one Friend sub. It copies SleeveLenOption into iLength, may add a gusset, and
' then dispatches once on SleeveStyle into nested Selects on length, SleeveSeam, ArmholeType,
' UStyle, SleeveHemShape and ShoulderPlacket. Every chosen name is written to SymbolName just
' before the call that uses it, so SymbolName, iLength, udtStyle, udtStyleText and dpP0 are state
' shared from outside the sub. Within a branch the calls run in written order, so reordering them
' changes the sequence PlaceBackDrawingSymbolBP receives.
Partial Module modVELROVEXDrawingsBack

    ''' <summary>
    ''' Chooses the right-sleeve symbols for the back view from udtStyle and udtStyleText and places
    ''' each one at dpP0. Callers must fill udtStyle, udtStyleText and dpP0 first. One style can
    ''' place several symbols, such as a base sleeve plus overlays, and they are placed in the order
    ''' written here. SymbolName and iLength are not declared in this sub, so every call overwrites
    ''' them. After it returns, SymbolName holds the last name placed, or its earlier value if
    ''' nothing was placed.
    ''' </summary>
    Friend Sub VELROVEXGetSleeveRightBackDrawing()

        ' iLength picks the length variant throughout: 1 is Short, 2 Elbow, 3 Med and 4 Long, as
        ' the symbol suffixes show. Any other value falls through every length Select. In that
        ' case only the length-independent symbols are placed, such as the gusset, darted cap, cap
        ' or back petal.
        iLength = udtStyle.SleeveLenOption

        ' The gusset is checked before the sleeve style and apart from it. It is placed for any
        ' SleeveStyle whenever either condition holds, including KimonoStyle 2 with the gusset
        ' flag off, and it always comes before the style's own symbols. VB's Or evaluates both
        ' sides.
        If (udtStyle.SleeveGusset = True Or udtStyle.KimonoStyle = 2) Then
            ' The name is stored in SymbolName first because the call receives SymbolName, not a
            ' literal, and the same variable carries every later name in this sub too.
            SymbolName = "SleeveGussetR"
            ' Example: SleeveGusset False, KimonoStyle 2 and SleeveStyle 22 with an empty UStyle
            ' and iLength 1 hands over SleeveGussetR and then KimonoShortR, leaving SymbolName as
            ' KimonoShortR.
            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
        ' Each style number is matched once. A SleeveStyle not listed below places nothing beyond
        ' the gusset.
        Select Case udtStyle.SleeveStyle
            Case 46  'One PC
                ' Style 46 places one symbol whatever iLength, SleeveSeam or ArmholeType hold, so
                ' a style-46 sleeve at length 1 and at length 4 makes the same single ShapedTwoPcR
                ' call.
                SymbolName = "ShapedTwoPcR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Styles 39 and 1 carry no statements of their own, so either one hands over only the
            ' gusset when its condition holds, and otherwise calls PlaceBackDrawingSymbolBP zero
            ' times.
            Case 39  'Circular

            ' Case Is = 1 matches exactly what Case 1 would.
            Case Is = 1 'Set Circular
            Case 40  'Draped
                ' UStyle is compared as a string. Only an exact "Off Shoulder" selects the
                ' off-shoulder draped symbol, and every other value, including empty, gets the
                ' general draped sleeve.
                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        ' Style 40 hands over exactly one symbol and never reads iLength or
                        ' SleeveSeam, so every length draws the same draped shape.
                        SymbolName = "OffShoulderDrapedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' Case Else catches every UStyle text other than the exact one above, so
                        ' any other text lands on DrapedSleeveR without a change here.
                        SymbolName = "DrapedSleeveR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Styles 38 and 42 share the length-based off-shoulder block below. Style 42 also
            ' places a gathers symbol first, so it ends with two symbols where 38 ends with one.
            Case 38, 42  'Off Shoulder with gathers   Off the shoulder  can't be flared?
                ' The inner test narrows the shared 38/42 case back to 42. Without it, style 38
                ' would also receive a gathers symbol. Example: style 42 with UStyle "Off
                ' Shoulder", SleeveSeam 6 and iLength 3 hands over OffShoulderGathersR and then
                ' OffShoulderFlaredKnitMedR.
                If udtStyle.SleeveStyle = 42 Then
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            SymbolName = "OffShoulderGathersR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            ' Any UStyle other than the exact "Off Shoulder" text, empty included,
                            ' ends here for style 42. The second block then also takes its Case
                            ' Else path, pairing FullOffShoulderR with the plain off-shoulder
                            ' family.
                            SymbolName = "FullOffShoulderR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' This block runs for both 38 and 42. Seam 6 selects the flared variants. An "Off
                ' Shoulder" UStyle selects the Knit family, and any other UStyle selects the plain
                ' off-shoulder family.
                Select Case udtStyleText.UStyle
                    ' Both UStyle Selects read the same field, so for style 42 the gathers symbol
                    ' and the body family always agree. OffShoulderGathersR is followed by a Knit
                    ' name or nothing, and FullOffShoulderR by a plain name or nothing.
                    Case "Off Shoulder"
                        If udtStyle.SleeveSeam = 6 Then
                            ' When iLength is outside 1 to 4 this Select matches nothing. Style 38
                            ' then places no symbol, while style 42 keeps only its gathers symbol.
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredKnitShortR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderFlaredKnitElbowR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderFlaredKnitMedR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderFlaredKnitLongR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            ' Without seam 6 the Knit family is chosen by length alone. Example:
                            ' style 38, UStyle "Off Shoulder", SleeveSeam 0 and iLength 4 give the
                            ' single symbol OffShoulderKnitLongR.
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderKnitShortR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderKnitElbowR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderKnitMedR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderKnitLongR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' Example for this path: style 38 with an empty UStyle, SleeveSeam 0 and
                    ' iLength 2 gives the single symbol OffShoulderElbowR.
                    Case Else
                        ' Example: style 42 with an empty UStyle, SleeveSeam 6 and iLength 1 hands
                        ' over FullOffShoulderR and then OffShoulderFlaredShortR.
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredShortR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderFlaredElbowR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderFlaredMedR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderFlaredLongR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderShortR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderElbowR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderMedR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderLongR"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
            ' Seam 6 swaps the set-in base for the flared sleeve at the same length, and every
            ' other seam value uses set-in. This length-by-seam block is repeated in styles 3,
            ' 6/9/16/47 and the pleated styles, so a change to it has to be made in each copy.
            Case 2
                ' Example: style 2 with iLength 3 and SleeveSeam 6 hands over FlaredSleeveMedR,
                ' and with SleeveSeam 5 or 0 it hands over SetInMedR. Exactly one symbol is placed
                ' for each valid length.
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' Any SleeveSeam other than 6, including 0 or a negative value,
                                ' reaches this Case Else and gets the set-in symbol.
                                SymbolName = "SetInShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The darted cap symbol does not depend on length and is placed before the sleeve
            ' body. The body otherwise matches style 2.
            Case 3  'Darted Cap
                ' DartedCapR is handed over even when iLength is outside 1 to 4. A style-3 sleeve
                ' with an unknown length then still shows the cap, with no body symbol after it.
                SymbolName = "DartedCapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Only the length and seam choose the body here. ArmholeType is not read, unlike
                ' in the matching block under styles 6, 9, 16 and 47.
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 41 'Ruching removed from Sleeve Style selection
                ' Style 41 reads only iLength. SleeveSeam 6 does not switch it to a flared symbol,
                ' unlike the set-in styles.
                Select Case iLength
                    Case 1
                        SymbolName = "RuchedShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuchedElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuchedLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 4  'Back Petal
                ' Back petal is one fixed symbol for every length, seam and armhole value.
                SymbolName = "BackPetalR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 5 'Bell
                ' Bell and the other one-symbol-per-length styles below follow the same pattern:
                ' iLength 1 to 4 picks the Short, Elbow, Med or Long name, and any other length
                ' places nothing for the style.
                Select Case iLength
                    Case 1
                        SymbolName = "BellShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Style 26 has no seam or armhole test, so iLength alone decides the single symbol.
            Case 26  'Bishop
                Select Case iLength
                    Case 1
                        SymbolName = "BishopShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' After the base sleeve, ArmholeType 1 adds a classic split and 2 a casual split at
            ' the same length. Other armhole values add no split symbol but keep the base.
            Case 6, 9, 16, 47  'Set in  Double Cap?   Set-In (Sport)
                ' These four style numbers share one branch, so a change here changes all four.
                ' For each length the base symbol goes first and the split overlay second.
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Example: style 9 with iLength 1, SleeveSeam 0 and ArmholeType 1 hands
                        ' over SetInShortR and then ClassicSplitShortR. With ArmholeType 3, only
                        ' SetInShortR is handed over.
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Styles 31, 7 and 43 each place one fixed cap symbol and read no other field, so
            ' length and seam make no difference to them.
            Case 31  'Short Cap (Sport)
                SymbolName = "ShortCapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 7  'Cap
                SymbolName = "CapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 43  'Puffed Cap
                SymbolName = "PuffedCapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Cut-on reuses the plain cap symbol and layers CutOnCapR after it, so both symbols
            ' are placed.
            Case 27  'Cut on
                ' Example: style 27 with the gusset condition false calls PlaceBackDrawingSymbolBP
                ' twice, first with CapR and then with CutOnCapR, and leaves SymbolName holding
                ' CutOnCapR.
                SymbolName = "CapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Style 8 places one Puff name per valid length. Unlike the cowl branch, its long
            ' length ignores SleeveSeam.
            Case 8  'Puff
                Select Case iLength
                    Case 1
                        SymbolName = "PuffShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PuffElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PuffMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PuffLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 10  'Cowl
                ' Example: style 10 with iLength 4 and SleeveSeam 6 hands over FlaredSleeveLongR
                ' alone, so no cowl symbol appears. iLength 3 with the same seam still gives
                ' CowlMedR.
                Select Case iLength
                    Case 1
                        SymbolName = "CowlShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CowlElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CowlMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Only the long cowl checks the seam. With seam 6 the flared long sleeve
                    ' replaces the cowl symbol rather than adding to it. Short, elbow and medium
                    ' cowls ignore SleeveSeam.
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Styles 11 and 44 share every branch below, so they always place identical symbols
            ' for identical settings.
            Case 11, 44  'Pleated
                ' pleats only cause the front piece to be smaller
                ' back piece is same as back
                Select Case udtStyle.ArmholeType
                    ' Armhole 1 takes the Classic pleat overlay, and 2 and 3 share the Casual one.
                    ' Any other armhole value places nothing at all for this style, not even the
                    ' base sleeve. Styles 6, 9, 16 and 47 differ here: they place the base sleeve
                    ' whatever the armhole.
                    Case 1
                        ' Each pleated length repeats the base choice made for style 2 and then
                        ' adds the classic pleat overlay, giving exactly two symbols. Example:
                        ' iLength 2 with SleeveSeam 6 hands over FlaredSleeveElbowR and then
                        ' ClassicPleatedElbowR.
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Armhole types 2 and 3 place the same symbols here.
                    Case 2, 3
                        ' Example: style 44 with ArmholeType 3, iLength 4 and SleeveSeam 0 hands
                        ' over SetInLongR and then CasualPleatedLongR, the same pair ArmholeType 2
                        ' would give.
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongR"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Example: style 36 with iLength 3 hands over SlitMedR only, whatever SleeveSeam or
            ' ArmholeType hold.
            Case 36  'Slit
                Select Case iLength
                    Case 1
                        SymbolName = "SlitShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SlitElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlitMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SlitLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 12 reads iLength only. SleeveSeam and ArmholeType have no effect on which
            ' Circle symbol is chosen.
            Case 12 'Wide Set In
                Select Case iLength
                    Case 1
                        SymbolName = "CircleShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CircleElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CircleLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 28 maps the four lengths to the HalfCircle names and, like style 12, never
            ' reads SleeveSeam.
            Case 28  'Half Circle
                Select Case iLength
                    Case 1
                        SymbolName = "HalfCircleShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HalfCircleElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HalfCircleMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "HalfCircleLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 13 places one OffsetSlv name per valid length and nothing for any other
            ' length.
            Case 13 'Offset
                Select Case iLength
                    Case 1
                        SymbolName = "OffsetSlvShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OffsetSlvElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OffsetSlvMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OffsetSlvLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Styles 14 and 35 each place a single fixed Juliet symbol whatever the length, so a
            ' length change never alters the back view for them.
            Case 14  'Juliet
                SymbolName = "JulietR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 35  'Juliet Pointed
                SymbolName = "JulietPointedR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' The set-in base is placed at every length. Shirring is added only for medium and
            ' long, so short and elbow show a plain set-in sleeve.
            Case 15  'Set-In w/Shirring All Lengths
                ' Example: iLength 3 gives SetInMedR followed by ShirredMedR, while iLength 1
                ' gives SetInShortR alone. SleeveSeam is not read, so seam 6 never makes this base
                ' flared.
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' This second Select runs after the first on the same iLength, which is what puts
                ' the shirring symbol after the base. It has no Case 1 or 2.
                Select Case iLength
                    Case 3
                        SymbolName = "ShirredMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirredLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 17 follows the plain length pattern and never reads SleeveSeam.
            Case 17 'Overarm Seam
                Select Case iLength
                    Case 1
                        SymbolName = "OverarmSeamShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OverarmSeamElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OverarmSeamMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OverarmSeamLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 18 places LegOMuttonR once and reads no other field.
            Case 18  'Leg O Mutton
                SymbolName = "LegOMuttonR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Style 19 follows the same single-symbol length pattern, with no seam or armhole
            ' test.
            Case 19  'Lantern
                Select Case iLength
                    Case 1
                        SymbolName = "LanternShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LanternElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LanternMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LanternLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Styles 25 and 37 each place one fixed name. Style 37 uses ShortFlangeR even when
            ' iLength is 4, while the length-based Flange names are used only by style 29.
            Case 25 'Ruffle
                SymbolName = "RuffleR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 37  'Flange
                SymbolName = "ShortFlangeR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 20  'Set-In w/Shirring
                ' Example: style 20 with iLength 4 and SleeveSeam 6 hands over FlaredSleeveLongR
                ' only, and with iLength 3 and the same seam it hands over SetInMedR. No shirring
                ' symbol is placed for style 20, unlike style 15.
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Only the long length looks at the seam. Short, elbow and medium always place
                    ' set-in whatever SleeveSeam holds. Style 21 below follows the same rule.
                    Case 4
                        ' This is the only seam test in style 20's branch. Moving it out of Case 4
                        ' would let seam 6 flare the shorter lengths too.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Style 21 places the same symbols as style 20 for every length and seam.
            Case 21  'Set-In w/o Shirring
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Styles 22 and 23 split on UStyle alone. "Shrug" uses the set-in symbols and every
            ' other UStyle uses the kimono symbols, whichever of the two style numbers was chosen.
            Case 22, 23  'Kimono     'Shrug
                ' Example: style 23 with UStyle "Shrug", iLength 2 and ShoulderPlacket True hands
                ' over SetInElbowR and then SpElbowR. Style 22 with an empty UStyle and the same
                ' other settings hands over KimonoElbowR and then SpElbowR.
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        Select Case iLength
                            Case 1
                                SymbolName = "SetInShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SetInElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SetInMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SetInLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        ' When iLength is outside 1 to 4 no kimono symbol is placed. The placket
                        ' Select below reads the same value, so it places nothing either.
                        Select Case iLength
                            Case 1
                                SymbolName = "KimonoShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KimonoLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' The placket is added after the sleeve symbol, for both kimono and shrug. It
                ' reads SleeveLenOption directly, which holds the same value as iLength from the
                ' top of the sub. The two stay in step only as long as that assignment does.
                If udtStyle.ShoulderPlacket = True Then
                    ' The cases run from 4 down to 1, but each value matches exactly one case, so
                    ' their order has no effect on which symbol is chosen.
                    Select Case udtStyle.SleeveLenOption
                        Case 4
                            SymbolName = "SpLongR"      ' Shoulder Placket
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SpMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SpElbowR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "SpShortR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Style 24 follows the single-symbol length pattern and ignores SleeveSeam and
            ' ArmholeType.
            Case 24 'Peasant
                Select Case iLength
                    Case 1
                        SymbolName = "PeasantShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PeasantElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PeasantMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PeasantLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Each length places the set-in base first and then the flange overlay of the same
            ' length.
            Case 29  ' 'Flange Cirular'
                ' Example: style 29 with iLength 2 hands over SetInElbowR and then FlangeElbowR.
                ' SleeveSeam is not read, so the base here is never the flared sleeve.
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 30  '"Fitted Flared Sleeve"'
                ' Example: iLength 4 with SleeveHemShape 3 hands over FlaredSleeveLongR,
                ' FitFlareLongR and FitGathersLongR in that order. With any other hem shape the
                ' last one is left out.
                Select Case iLength
                    Case 1
                        SymbolName = "FlaredSleeveShortR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' The fit flare goes after the flared base and before any gathers, so the
                        ' three medium symbols reach PlaceBackDrawingSymbolBP as base, flare, then
                        ' gathers.
                        SymbolName = "FitFlareMedR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' The fit flare overlay exists only for medium and long. SleeveHemShape 3
                        ' adds gathers on top of it at those two lengths only. Short and elbow
                        ' place just the flared base and ignore the hem shape.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 4
                        SymbolName = "FlaredSleeveLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongR"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' The two-piece styles always use the long symbols and never read iLength, so a
            ' shorter length still draws a long sleeve. ArmholeType 1 or 2 picks the classic or
            ' casual two-piece overlay. Any other value leaves only the set-in base.
            Case 32 '2 pc Circular ADDED
                ' Example: style 32 with iLength 1 and ArmholeType 2 hands over SetInLongR and
                ' then CasualTwoPcLongR. ArmholeType 3, which the pleated and gored styles treat
                ' as casual, gets no overlay here.
                SymbolName = "SetInLongR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The overlay Select runs after the fixed base call, so the base always comes
                ' before the two-piece overlay.
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' This places the same symbols as style 32, with the same fixed long length.
            Case 33 '2 pc Straight ADDED
                ' A change to the two-piece symbols has to be made both here and under style 32,
                ' because the two branches are written separately.
                SymbolName = "SetInLongR"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongR"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' No base sleeve is placed here, so the gored symbol alone draws the sleeve. Armhole
            ' types 2 and 3 share the casual symbols. Any other armhole value places nothing for
            ' this style.
            Case 34 'Flared Full Length ADDED
                ' Flared front legs attach here
                Select Case udtStyle.ArmholeType
                    ' Example: style 34 with ArmholeType 1 and iLength 2 hands over only
                    ' ClassicFlaredGoredElbowR. SleeveSeam is not read, so seam 6 adds no flared
                    ' base.
                    Case 1
                        Select Case iLength
                            Case 1
                                SymbolName = "ClassicFlaredGoredShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ClassicFlaredGoredMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ClassicFlaredGoredLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' ArmholeType 3 is grouped with 2 here, as in the pleated styles, while the
                    ' split and two-piece styles give ArmholeType 3 no overlay.
                    Case 2, 3
                        Select Case iLength
                            Case 1
                                SymbolName = "CasualFlaredGoredShortR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualFlaredGoredElbowR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CasualFlaredGoredMedR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CasualFlaredGoredLongR"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

    End Sub

End Module
