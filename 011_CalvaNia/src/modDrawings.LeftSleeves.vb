' Picks and places the left-sleeve drawing symbols for the current style, reading the shared style
' records udtStyle and udtStyleText and calling PlaceDrawingSymbolBP once for each symbol, always
' at the same point dpP0. A sleeve gusset symbol may be placed first. After that, one Select Case
' on SleeveStyle picks a branch. Most branches then narrow the choice by sleeve length (1 to 4),
' and some go on to test SleeveSeam, ArmholeType, SleeveHemShape or the style text. The shared
' SymbolName is overwritten before every placement, so afterwards it holds the last symbol placed,
' or keeps its earlier value when nothing was placed. Every symbol name used here ends in L, and
' the style records and dpP0 must be filled in before the call.
Partial Module modDrawings
    ''' <summary>
    ''' The sub takes no arguments and returns nothing. Its only effects are the
    ''' PlaceDrawingSymbolBP calls and new values in iLength and SymbolName, neither of which is
    ''' declared here. A SleeveStyle code that matches no Case below, such as an unknown number,
    ''' places no sleeve symbol at all, so only the gusset check can still draw something.
    ''' </summary>
    Friend Sub GetSleeveLeftDrawing()
        ' iLength is set once from SleeveLenOption and read by every length-dependent branch. As
        ' the case comments show, 1 is short, 2 elbow, 3 medium and 4 long. A value outside 1 to 4
        ' matches no inner Case, and none of those inner Selects has a Case Else. Length-dependent
        ' branches then place nothing, while fixed-shape styles such as Juliet or raglan still
        ' draw.
        iLength = udtStyle.SleeveLenOption

        'sleeve gusset
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then
            ' The gusset is placed before the sleeve-style Select and does not depend on it, so it
            ' is drawn even for styles 39 and 1, which otherwise draw nothing. Example:
            ' SleeveGusset set and SleeveStyle 4 places SleeveGussetL and then PetalL. KimonoStyle
            ' 2 alone also triggers it, whatever the sleeve style.
            SymbolName = "SleeveGussetL"
            ' Each placement first stores the name in SymbolName and then passes that variable on,
            ' a pattern every branch below repeats. All symbols share the insertion point dpP0, so
            ' only the order of the calls differs between them.
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If

        'sleeve selection
        Select Case udtStyle.SleeveStyle

            'add nothing
            Case 39, 1 'NoSleeve, NoPattern
                'nothing to draw

            'Two-pc Sleeve
            Case 46
                ' Style 46 ignores length, seam and armhole settings and always places the single
                ' shaped two-piece symbol.
                SymbolName = "ShapedTwoPcL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            'Ruched
            Case 41
                ' Ruched sleeves differ only by length. There is no seam or flared variant, so
                ' SleeveSeam 6 has no effect on this style.
                Select Case iLength
                    ' With no Case Else, an unset length of 0 places no ruched symbol.
                    Case 1
                        'Short
                        SymbolName = "RuchedShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        'Elbow
                        SymbolName = "RuchedElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        'Med
                        SymbolName = "RuchedMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        'Long
                        SymbolName = "RuchedLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Draped Sleeve
            Case 40
                ' The draped sleeve uses one symbol for the style text "Off Shoulder" and another
                ' for any other text, and it does not depend on length. An empty UStyle takes the
                ' Case Else branch and gives DrapedSleeveL.
                Select Case udtStyleText.UStyle
                    ' The text is compared as a whole string, so a different wording of off
                    ' shoulder is not caught here.
                    Case "Off Shoulder"
                        SymbolName = "OffShoulderDrapedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "DrapedSleeveL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Extended and Cape sleeve
            Case 38, 42

                ' Styles 38 and 42 share this branch, and only 42 adds this gathers or full
                ' off-shoulder symbol, placed before the length symbol chosen below. Example:
                ' style 42 with UStyle "Off Shoulder", SleeveSeam 6 and iLength 3 places
                ' OffShoulderGathersL and then OffShoulderFlaredKnitMedL. Style 38 with the same
                ' settings places only the second symbol.
                If udtStyle.SleeveStyle = 42 Then
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            SymbolName = "OffShoulderGathersL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FullOffShoulderL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' The length symbol comes from a two-by-two grid. The "Off Shoulder" text selects
                ' the Knit names and any other text the plain names, while SleeveSeam 6 selects
                ' the Flared form of either. UStyle is tested again here because the block above
                ' runs only for style 42, and both 38 and 42 reach this grid.
                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        ' SleeveSeam 6 is the flared test used throughout this routine. Any other
                        ' seam value, including 0, falls to the non-flared names.
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1 'shortsleeveLen
                                    SymbolName = "OffShoulderFlaredKnitShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'elbowsleeveLen
                                    SymbolName = "OffShoulderFlaredKnitElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'medsleeveLen
                                    SymbolName = "OffShoulderFlaredKnitMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'longsleeveLen
                                    SymbolName = "OffShoulderFlaredKnitLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Else
                            ' Off-shoulder text without seam 6 gives the plain Knit names.
                            ' Example: iLength 2 gives OffShoulderKnitElbowL.
                            Select Case iLength
                                Case 1 'shortsleeveLen
                                    SymbolName = "OffShoulderKnitShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'elbowsleeveLen
                                    SymbolName = "OffShoulderKnitElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'medsleeveLen
                                    SymbolName = "OffShoulderKnitMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'longsleeveLen
                                    SymbolName = "OffShoulderKnitLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        End If

                    ' Any other style text, including the empty string, uses the names without
                    ' Knit. Example: style 38 with UStyle "Shrug", SleeveSeam 2 and iLength 4
                    ' places OffShoulderLongL.
                    Case Else
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1 'shortsleeveLen
                                    SymbolName = "OffShoulderFlaredShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'elbowsleeveLen
                                    SymbolName = "OffShoulderFlaredElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'medsleeveLen
                                    SymbolName = "OffShoulderFlaredMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'longsleeveLen
                                    SymbolName = "OffShoulderFlaredLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Else
                            ' Without seam 6 and without off-shoulder text the names carry neither
                            ' Flared nor Knit, which makes this the default path for styles 38 and
                            ' 42.
                            Select Case iLength
                                Case 1 'shortsleeveLen
                                    SymbolName = "OffShoulderShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'elbowsleeveLen
                                    SymbolName = "OffShoulderElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'medsleeveLen
                                    SymbolName = "OffShoulderMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'longsleeveLen
                                    SymbolName = "OffShoulderLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        End If
                End Select

            'front plain sleeve
            'Front Trumpet
            'Straight Hem
            'Two-pc Front sleeve
            Case 2, 21, 44, 47
                ' Four styles share one set-in sleeve choice. Each length gives SetIn, or
                ' FlaredSleeve when SleeveSeam is 6, so there are eight possible names. Styles 3,
                ' 6 and 11 repeat the same mapping in their own code, so a change here is not
                ' picked up there. Example: style 21 with iLength 1 and SleeveSeam 6 places
                ' FlaredSleeveShortL.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'elbowsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 'medsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4 'longsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            'front plain sleeve and Cuff
            Case 29
                ' Style 29 always places the plain set-in symbol and then the flange symbol of the
                ' same length. Unlike style 2 it never checks SleeveSeam, so seam 6 still gives
                ' SetIn here. Example: iLength 3 places SetInMedL and then FlangeMedL.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            '2 pc sleeve
            Case 3
                ' DartedCapL is placed before the length check. It therefore appears even when
                ' iLength is outside 1 to 4 and no sleeve-body symbol follows it.
                SymbolName = "DartedCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The body symbol below uses the same SetIn or FlaredSleeve mapping as style 2, so
                ' style 3 draws exactly style 2's symbols plus the darted cap.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'elbowsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 'medsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4 'longsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            'raglan sleeve
            Case 4
                ' The raglan branch places one fixed symbol, whatever the length or seam.
                SymbolName = "PetalL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            'Bell sleeve
            Case 5
                ' Bell sleeves pick one symbol per length and read nothing else.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "BellShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "BellElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "BellMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "BellLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Bishop sleeve
            Case 26
                ' As with Bell, the choice rests on iLength alone. A length value of 0 or 5 places
                ' nothing for this style.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "BishopShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "BishopElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "BishopMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "BishopLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            '2 pc sleeve with Fullness / adds fullness into sleeve cap
            Case 6
                ' Style 6 uses the same set-in or flared choice as style 2 and, unlike style 3,
                ' places no cap symbol first. Its drawing therefore matches style 2's for the same
                ' length and seam.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'elbowsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 'medsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4 'longsleeveLen
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            'shortCap
            Case 31
                ' Short cap (31), plain (7) and vent (43) each place one fixed cap symbol, with no
                ' length or seam check.
                SymbolName = "ShortCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            'plain sleeve
            Case 7
                ' CapL is also the base symbol for the cut-on style 27 further down.
                SymbolName = "CapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 43 'Vent sleeve
                ' The vent style draws the puffed cap symbol and no other symbol.
                SymbolName = "PuffedCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            'CutOn sleeve
            Case 27
                ' The cut-on style layers CutOnCapL after the same CapL that style 7 draws, so two
                ' symbols are placed whatever the length.
                SymbolName = "CapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                'puff sleeve
            Case 8
                ' Puff sleeves choose only by length and have no flared variant.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "PuffShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "PuffElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "PuffMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "PuffLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Cowl sleeve
            Case 10
                ' Cowl uses its own names for short, elbow and medium, and only the long length
                ' checks SleeveSeam. Example: iLength 3 with SleeveSeam 6 still places CowlMedL.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "CowlShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "CowlElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "CowlMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        ' At long length, seam 6 replaces the cowl symbol with FlaredSleeveLongL
                        ' rather than adding to it, so no cowl-specific symbol is drawn in that
                        ' case.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            'Bodice sleeve
            Case 9
                ' Bodice sleeves always take the plain set-in symbol for the length, never the
                ' flared one.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'ClassicPleated sleeve 
            'CasualPleated
            Case 11
                ' Pleated sleeves branch first on ArmholeType. 1 gives the Classic overlay, 2 or 3
                ' the Casual one, and any other value places nothing for this style, not even the
                ' base sleeve.
                Select Case udtStyle.ArmholeType
                    Case 1 'Classic
                        ' For each length the base sleeve is placed first, as SetIn or as
                        ' FlaredSleeve when SleeveSeam is 6, and the pleat symbol of the same
                        ' length second. Each call therefore places two symbols.
                        Select Case iLength
                            Case 1 'shortsleeveLen
                                ' This inner seam Select is the same one used by style 2, nested
                                ' one level deeper.
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The pleat symbol is placed after the inner seam Select, so it is
                                ' drawn whichever base sleeve was chosen.
                                SymbolName = "ClassicPleatedShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'elbowsleeveLen
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'medsleeveLen
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'longsleeveLen
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select    'iLenth

                    ' Casual armholes repeat the Classic structure with Casual pleat names.
                    ' Example: ArmholeType 3, iLength 2 and SleeveSeam 6 place FlaredSleeveElbowL
                    ' and then CasualPleatedElbowL.
                    Case 2, 3 'Casual
                        Select Case iLength
                            Case 1 'shortsleeveLen
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'elbowsleeveLen
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'medsleeveLen
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'longsleeveLen
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select    'iLength
                End Select    'ArmholeType

            'Slit sleeve
            Case 36
                ' Slit sleeves choose one symbol per length only.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "SlitShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "SlitElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "SlitMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "SlitLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Circle sleeve
            Case 12
                ' Circle sleeves choose one symbol per length and ignore the seam setting.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "CircleShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "CircleElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "CircleMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "CircleLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Half Circle
            Case 28
                ' Half-circle sleeves follow the same per-length pattern under their own names.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "HalfCircleShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "HalfCircleElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "HalfCircleMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "HalfCircleLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'OffsetSeamBlock
            Case 13
                ' The offset-seam block uses its own OffsetSlv names for each length.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "OffsetSlvShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "OffsetSlvElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "OffsetSlvMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "OffsetSlvLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Juliet sleeve
            Case 14
                ' Juliet and pointed Juliet each place one fixed symbol, so SleeveLenOption has no
                ' effect on them.
                SymbolName = "JulietL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 35 ' Pointed Juliet
                SymbolName = "JulietPointedL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            'Set in with Dart Armscye sleeve
            Case 15
                ' Set-in with dart armscye draws the same symbols as the bodice style 9 for each
                ' length and ignores SleeveSeam.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Dropped sleeve
            Case 16
                ' The dropped sleeve also uses the plain set-in mapping per length.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Overarm Seam sleeve
            Case 17
                ' Overarm-seam sleeves pick one of their own symbols per length.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "OverarmSeamShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "OverarmSeamElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "OverarmSeamMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "OverarmSeamLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            'Leg-O-Mutton sleeve
            Case 18
                ' Leg-o-mutton places a single fixed symbol, whatever the length.
                SymbolName = "LegOMuttonL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            'Lantern sleeve
            Case 19
                ' Lantern sleeves choose one symbol per length only.
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "LanternShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "LanternElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "LanternMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "LanternLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Ruffle and short flange each place one fixed symbol.
            Case 25 'Ruffle
                SymbolName = "RuffleL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 37 'short flange
                SymbolName = "ShortFlangeL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Style 20 uses plain set-in names for the first three lengths, and only the long
            ' length checks SleeveSeam, the same pattern as Cowl and the Shrug branch of Kimono.
            Case 20 'shortcap with flare
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        ' Example: iLength 4 with SleeveSeam 6 places FlaredSleeveLongL, while
                        ' iLength 1 with SleeveSeam 6 still places SetInShortL.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            'Kimono Sleeve
            Case 22, 23
                ' Kimono styles 22 and 23 split on the style text. "Shrug" gives the set-in names
                ' used by style 20, and any other text gives the Kimono names, which ignore
                ' SleeveSeam. A kimono with KimonoStyle 2 has already had SleeveGussetL placed by
                ' the check at the top.
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        Select Case iLength
                            Case 1 'shortsleeveLen
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'elbowsleeveLen
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'medsleeveLen
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'longsleeveLen
                                ' Within the Shrug branch only the long length has a flared
                                ' variant. Example: iLength 4 with SleeveSeam 6 places
                                ' FlaredSleeveLongL, while iLength 2 with SleeveSeam 6 places
                                ' SetInElbowL.
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Case Else
                        ' Non-shrug kimono sleeves place one Kimono symbol per length, with no
                        ' seam check.
                        Select Case iLength
                            Case 1 'shortsleeveLen
                                SymbolName = "KimonoShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'elbowsleeveLen
                                SymbolName = "KimonoElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'medsleeveLen
                                SymbolName = "KimonoMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'longsleeveLen
                                SymbolName = "KimonoLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Peasant sleeves choose one symbol per length only.
            Case 24
                'Peasant sleeve
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "PeasantShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "PeasantElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "PeasantMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'longsleeveLen
                        SymbolName = "PeasantLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Flared sleeve style 30 always uses the FlaredSleeve names, without testing
            ' SleeveSeam. Short and elbow place one symbol, while medium and long add a fit-flare
            ' symbol and may add a third.
            Case 30 'Flared Sleeve
                Select Case iLength
                    Case 1 'shortsleeveLen
                        SymbolName = "FlaredSleeveShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'elbowsleeveLen
                        SymbolName = "FlaredSleeveElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'medsleeveLen
                        SymbolName = "FlaredSleeveMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' FitFlareMedL is layered on the medium flared sleeve. The hem check that
                        ' follows adds gathers only when SleeveHemShape is exactly 3.
                        SymbolName = "FitFlareMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Example: iLength 3 with SleeveHemShape 3 places FlaredSleeveMedL,
                        ' FitFlareMedL and FitGathersMedL in that order, and any other hem shape
                        ' stops after two symbols. Short and elbow lengths never read
                        ' SleeveHemShape.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 4 'longsleeveLen
                        SymbolName = "FlaredSleeveLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The long length applies the same hem-shape 3 rule with the Long names.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            'Front only Two pc sleeve.
            Case 32
                ' Style 32 ignores iLength and always draws the long set-in sleeve with the
                ' two-piece front overlay, so a short length option still gives long symbols.
                SymbolName = "SetInLongL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "TwoPcFrontLongL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                Exit Select
            ' Three-piece sleeves are also long-only. ArmholeType picks the Classic or Casual
            ' overlay placed after SetInLongL, and an ArmholeType outside 1 to 3 places neither
            ' symbol.
            Case 33 'Three-pc sleeve
                Select Case udtStyle.ArmholeType
                    Case 1 'Classic
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ClassicThreePcLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2, 3 'Casual
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CasualThreePcLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Flared gored sleeves take their names from armhole type and length, with no base
            ' set-in symbol. ArmholeType 1 gives Classic names and 2 or 3 give Casual names.
            ' Example: ArmholeType 2 with iLength 4 places CasualFlaredGoredLongL.
            Case 34 'Flared Gored Sleeve
                Select Case udtStyle.ArmholeType
                    Case 1 'Classic
                        Select Case iLength
                            Case 1 'shortsleeveLen
                                SymbolName = "ClassicFlaredGoredShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'elbowsleeveLen
                                SymbolName = "ClassicFlaredGoredElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'medsleeveLen
                                SymbolName = "ClassicFlaredGoredMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'longsleeveLen
                                SymbolName = "ClassicFlaredGoredLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' The Casual names mirror the Classic ones length for length. An armhole type
                    ' with no matching Case, or a length outside 1 to 4, leaves this style
                    ' undrawn.
                    Case 2, 3 'Casual
                        Select Case iLength
                            Case 1 'shortsleeveLen
                                SymbolName = "CasualFlaredGoredShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'elbowsleeveLen
                                SymbolName = "CasualFlaredGoredElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'medsleeveLen
                                SymbolName = "CasualFlaredGoredMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'longsleeveLen
                                SymbolName = "CasualFlaredGoredLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
        End Select
    End Sub

End Module
