' Chooses, from the current style settings, which named back-view symbols to place for the sleeve,
' and passes each name with the shared dpP0 value to PlaceBackDrawingSymbolBP. One procedure reads
' udtStyle fields and the udtStyleText.UStyle text. These fields are sleeve style, length option,
' seam, armhole type, hem shape, gusset, kimono style and shoulder placket. It then walks nested
' Select Case blocks that decide, one placement call at a time, which names go out. One call can
' place several symbols in a fixed order: a gusset symbol first, then the symbols of the selected
' sleeve style, base sleeve before any add-on. Nothing is returned; the only visible effects are
' the placement calls and the writes to the non-local iLength and SymbolName.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Places zero or more symbols and returns nothing. Most branches key on iLength, where 1 to 4
    ''' map to the Short, Elbow, Med and Long name suffixes; a length outside 1 to 4 makes those
    ''' branches place nothing. SleeveStyle values with no Case below, and the empty cases 1, 36 and
    ''' 41, produce only the gusset symbol, if any. Every name placed here ends in R, and every call
    ''' uses the same dpP0.
    ''' </summary>
    Friend Sub GetSleeveRightBackDrawing()

        ' iLength is not declared in this procedure, so this copy of SleeveLenOption goes to
        ' shared state and stays after return. Every length-keyed Select below reads it, except
        ' the shoulder placket block, which reads SleeveLenOption directly.
        iLength = udtStyle.SleeveLenOption

        ' Checked before the sleeve style, so when the gusset symbol is placed it is always the
        ' first call. VB's Or evaluates both operands. KimonoStyle = 2 alone is enough to place it
        ' even when SleeveGusset is off, and this holds for any SleeveStyle, including styles
        ' below that place nothing else.
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then

            ' SymbolName is not a local of this procedure; each assignment overwrites it just
            ' before it is passed with dpP0. The same assign-then-place pair repeats for every
            ' symbol below.
            SymbolName = "SleeveGussetR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End If

        ' Outer dispatch on SleeveStyle. With no Case Else, an unlisted value places nothing here.
        ' Many styles reuse one inner pattern: for each length, SleeveSeam 6 selects a
        ' FlaredSleeve name and any other seam value selects a SetIn name.
        Select Case udtStyle.SleeveStyle

            ' Set-in style places no symbol in this procedure; only the gusset check above can
            ' produce output for it.
            Case 1 'Set-In Sleeve

        ' Values 17 and 100 share all of the length logic, and 100 adds one extra symbol first.
        ' Example: SleeveStyle 100, SleeveSeam 6, UStyle "Off Shoulder" and SleeveLenOption 2
        ' place FullOffShoulderR, then OffShoulderSlvFlaredElbowR.
        Case 17, 100 'Off Shoulder Sleeve

            ' Only value 100 gets the full off-shoulder symbol, and it is placed before the length
            ' symbol.
            If udtStyle.SleeveStyle = 100 Then

                SymbolName = "FullOffShoulderR"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End If

            ' Seam 6 picks the Flared family of off-shoulder names; every other seam value takes
            ' the Else branch with the plain names.
            If udtStyle.SleeveSeam = 6 Then

                ' Select Case on a String matches the whole text under the project's Option
                ' Compare setting. Only "Off Shoulder" gets the Slv names; any other text gets the
                ' names without Slv.
                Select Case udtStyleText.UStyle

                    Case "Off Shoulder"

                        ' Lengths 1 to 4 map to Short, Elbow, Med and Long; any other length
                        ' places nothing in this branch.
                        Select Case iLength

                            Case 1

                                SymbolName = "OffShoulderSlvFlaredShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "OffShoulderSlvFlaredElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "OffShoulderSlvFlaredMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4

                                SymbolName = "OffShoulderSlvFlaredLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Any UStyle other than "Off Shoulder" lands here and gets the flared names
                    ' without Slv.
                    Case Else

                        Select Case iLength

                            Case 1

                                ' Example: UStyle "Blouse", SleeveSeam 6 and iLength 1 place
                                ' OffShoulderFlaredShortR.
                                SymbolName = "OffShoulderFlaredShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "OffShoulderFlaredElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "OffShoulderFlaredMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4

                                SymbolName = "OffShoulderFlaredLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            Else

                ' Non-flared seams make the same UStyle split as the flared branch, with Flared
                ' dropped from each name.
                Select Case udtStyleText.UStyle

                    Case "Off Shoulder"

                        Select Case iLength

                            Case 1

                                SymbolName = "OffShoulderSlvShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "OffShoulderSlvElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "OffShoulderSlvMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4

                                SymbolName = "OffShoulderSlvLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case Else

                        Select Case iLength

                            Case 1

                                SymbolName = "OffShoulderShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "OffShoulderElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "OffShoulderMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4

                                SymbolName = "OffShoulderLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select


            End If

        ' Each length places exactly one symbol, chosen by SleeveSeam: 6 gives FlaredSleeve plus
        ' the length suffix, anything else gives SetIn plus the suffix. Example: iLength 3 with
        ' SleeveSeam 2 places SetInMedR.
        Case 2  'Cap Sleeve

            Select Case iLength

                Case 1

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            ' Every seam value other than 6 reaches this branch, not only a set-in
                            ' seam.
                            SymbolName = "SetInShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 2

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 3

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 4

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        ' Uses the same length-by-seam choice as style 2, preceded by DartedCapR. A darted cap
        ' therefore places two symbols when iLength is 1 to 4, and only DartedCapR otherwise.
        Case 3 'Dartcap Sleeve

            SymbolName = "DartedCapR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Select Case iLength

                Case 1


                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 2

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 3

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 4

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        ' One symbol per length; SleeveSeam and UStyle are not read, so a ruched sleeve never gets
        ' a FlaredSleeve or SetIn base.
        Case 23 'Ruched Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "RuchedShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "RuchedElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "RuchedMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "RuchedLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        ' Petal places a single symbol whatever iLength or SleeveSeam holds.
        Case 4 'Petal Sleeve

            SymbolName = "BackPetalR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        ' One Bell symbol per length, with no seam or UStyle check; a length outside 1 to 4 places
        ' nothing.
        Case 5 'Bell Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "BellShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "BellElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "BellMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "BellLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        ' One Bishop symbol per length, with no seam check; compare style 29 below, which uses
        ' SetIn names instead.
        Case 12 'Bishop Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "BishopShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "BishopElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "BishopMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "BishopLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        ' Raglan, straight raglan and dolman share one branch. For each length, the seam-chosen
        ' base symbol comes first, then a split symbol chosen by ArmholeType. Example: iLength 4,
        ' SleeveSeam 6 and ArmholeType 2 place FlaredSleeveLongR, then CasualSplitLongR.
        Case 6, 9, 37  'Raglan, Straight Raglan Sleeve & Dolman

            Select Case iLength
                Case 1

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    ' ArmholeType 1 adds a Classic split and 2 a Casual split. Any other value,
                    ' including 3, adds no split here, unlike the pleated and gored branches,
                    ' where 3 shares the Casual names.
                    Select Case udtStyle.ArmholeType

                        Case 1

                            SymbolName = "ClassicSplitShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "CasualSplitShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 2

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    Select Case udtStyle.ArmholeType

                        Case 1

                            SymbolName = "ClassicSplitElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "CasualSplitElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 3

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    Select Case udtStyle.ArmholeType

                        Case 1

                            SymbolName = "ClassicSplitMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "CasualSplitMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 4

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    Select Case udtStyle.ArmholeType

                        Case 1

                            SymbolName = "ClassicSplitLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "CasualSplitLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        ' Short cap, cap and puffed cap each place one fixed symbol, independent of length and
        ' seam.
        Case 21 'Short Cap sleeve

            SymbolName = "ShortCapR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        Case 7 'Cap Sleeve

            SymbolName = "CapR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        Case 42 'Puffed Cap Sleeve

            SymbolName = "PuffedCapR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        ' Cut-on cap places CapR, the same symbol as style 7, and then CutOnCapR, in that order.
        Case 16 'Cut on Cap Sleeve

            SymbolName = "CapR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            SymbolName = "CutOnCapR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        ' Style 20 ignores iLength and always places the short half-circle symbol after CutOnCapR,
        ' unlike style 28 below, which follows the length.
        Case 20 'Half Circle Sleeve

            SymbolName = "CutOnCapR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            SymbolName = "HalfCircleShortR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        ' One Puff symbol per length; SleeveSeam is not read.
        Case 8 'Puff Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "PuffShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "PuffElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "PuffMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "PuffLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        ' Cowl lengths 1 to 3 ignore SleeveSeam. Only at length 4 does seam 6 replace CowlLongR
        ' with FlaredSleeveLongR.
        Case 10 'Cowl Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "CowlShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "CowlElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "CowlMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "CowlLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        ' Pleated and Romney styles branch first on ArmholeType: 1 uses the Classic pleat names,
        ' and 2 and 3 share the Casual names. Any other armhole value places nothing at all, not
        ' even the base sleeve. Inside, each length places the seam-chosen base symbol and then
        ' the pleat symbol.
        Case 11, 40 ' Pleated sleeve, Romney

            Select Case udtStyle.ArmholeType

                Case 1

                    Select Case iLength

                        Case 1

                            Select Case udtStyle.SleeveSeam

                                Case 6

                                    SymbolName = "FlaredSleeveShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else ' Set-in Sleeve
                                    SymbolName = "SetInShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            ' Placed after the seam choice, so in call order the pleat symbol
                            ' always follows the base sleeve for this length.
                            SymbolName = "ClassicPleatedShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            Select Case udtStyle.SleeveSeam

                                Case 6

                                    SymbolName = "FlaredSleeveElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else ' Set-in Sleeve
                                    SymbolName = "SetInElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            SymbolName = "ClassicPleatedElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3

                            Select Case udtStyle.SleeveSeam

                                Case 6

                                    SymbolName = "FlaredMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else ' Set-in Sleeve
                                    SymbolName = "SetInMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            SymbolName = "ClassicPleatedMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4

                            Select Case udtStyle.SleeveSeam

                                Case 6

                                    SymbolName = "FlaredSleeveLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else ' Set-in Sleeve
                                    SymbolName = "SetInLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            SymbolName = "ClassicPleatedLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' ArmholeType 3 is grouped with 2, so both give the Casual pleated names. Example:
                ' ArmholeType 3, iLength 1 and SleeveSeam 1 place SetInShortR, then
                ' CasualPleatedShortR.
                Case 2, 3


                    Select Case iLength

                        Case 1

                            Select Case udtStyle.SleeveSeam

                                Case 6

                                    SymbolName = "FlaredSleeveShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else ' Set-in Sleeve
                                    SymbolName = "SetInShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            SymbolName = "CasualPleatedShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            Select Case udtStyle.SleeveSeam

                                Case 6

                                    SymbolName = "FlaredSleeveElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else ' Set-in Sleeve
                                    SymbolName = "SetInElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            SymbolName = "CasualPleatedElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3

                            Select Case udtStyle.SleeveSeam

                                Case 6

                                    SymbolName = "FlaredMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else ' Set-in Sleeve
                                    SymbolName = "SetInMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            SymbolName = "CasualPleatedMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4

                            Select Case udtStyle.SleeveSeam

                                Case 6

                                    SymbolName = "FlaredSleeveLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else ' Set-in Sleeve
                                    SymbolName = "SetInLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            SymbolName = "CasualPleatedLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        ' One Slit symbol per length; no seam or armhole check.
        Case 22 'Slit Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "SlitShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "SlitElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "SlitMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "SlitLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select


        ' One Circle symbol per length, with no other condition.
        Case 13 'Circle Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "CircleShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "CircleElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "CircleMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "CircleLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select


        ' Half circle follows iLength here, unlike style 20, which always uses HalfCircleShortR.
        Case 28 'Half Circle Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "HalfCircleShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "HalfCircleElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "HalfCircleMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "HalfCircleLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        ' One OffsetSlv symbol per length; seam and armhole are not read.
        Case 35 'Offset Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "OffsetSlvShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "OffsetSlvElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "OffsetSlvMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "OffsetSlvLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select


        ' Juliet and pointed Juliet each place one fixed symbol, whatever the length.
        Case 14 'Juliet Sleeve

            SymbolName = "JulietR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        Case 38 'Pointed Juliet Sleeve

            SymbolName = "JulietPointedR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        ' One OverarmSeam symbol per length, with no seam check.
        Case 39 'Overarm Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "OverarmSeamShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "OverarmSeamElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "OverarmSeamMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "OverarmSeamLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select


        ' Leg-o'-mutton places a single fixed symbol regardless of length.
        Case 18 'Leg-o'-Mutton Sleeve 

            SymbolName = "LegOMuttonR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        ' One Lantern symbol per length; compare style 32, which uses SetIn names instead.
        Case 19 'Lantern Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "LanternShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "LanternElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "LanternMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "LanternLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        ' Ruffle and short flange each place one fixed symbol, independent of every other setting.
        Case 25 'Ruffle Sleeve

            SymbolName = "RuffleR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


        Case 27 'Short Flange Sleeve

            SymbolName = "ShortFlangeR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


        ' Bishop set-in uses the SetIn names for lengths 1 to 3 whatever the seam. SleeveSeam is
        ' checked only at length 4, where 6 gives FlaredSleeveLongR. Example: iLength 3 with
        ' SleeveSeam 6 still places SetInMedR.
        Case 29 'Bishop Set-in Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "SetInShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "SetInElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "SetInMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        ' Same rule as style 29: the seam matters only at length 4, and shorter lengths always
        ' place SetIn names.
        Case 32 'Lantern Set-in Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "SetInShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "SetInElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "SetInMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    Select Case udtStyle.SleeveSeam

                        Case 6

                            SymbolName = "FlaredSleeveLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else ' Set-in Sleeve
                            SymbolName = "SetInLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        ' For kimono values 33 and 34, UStyle "Shrug" uses the SetIn names and any other text uses
        ' the Kimono names, one symbol per length. When enabled, the shoulder placket symbol is
        ' added after that one.
        Case 33, 34 'Kimono Sleeve

            Select Case udtStyleText.UStyle

                Case "Shrug"

                    Select Case iLength

                        Case 1

                            SymbolName = "SetInShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "SetInElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3

                            SymbolName = "SetInMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4

                            SymbolName = "SetInLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case Else

                    Select Case iLength

                        Case 1

                            SymbolName = "KimonoShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "KimonoElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3

                            SymbolName = "KimonoMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4

                            SymbolName = "KimonoLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

            ' Keys on udtStyle.SleeveLenOption rather than iLength. Because iLength was copied
            ' from it at entry, both give the same suffix unless one changes in between. A length
            ' outside 1 to 4 places no placket symbol. Example: ShoulderPlacket True,
            ' SleeveLenOption 3 and UStyle "Shrug" place SetInMedR, then SpMedR.
            If udtStyle.ShoulderPlacket = True Then

                Select Case udtStyle.SleeveLenOption

                    Case 4

                        SymbolName = "SpLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "SpMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "SpElbowR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 1

                        SymbolName = "SpShortR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            End If

        ' Set-in flange places two symbols per length, the SetIn base first and then the matching
        ' Flange symbol. SleeveSeam is not consulted.
        Case 15 'Set-In Flange Sleeve

            Select Case iLength

                Case 1

                    SymbolName = "SetInShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FlangeShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "SetInElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FlangeElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "SetInMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FlangeMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4

                    SymbolName = "SetInLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FlangeLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select


        ' For the flared sleeve, short and elbow lengths place one symbol. Medium and long add a
        ' FitFlare symbol and, when SleeveHemShape is 3, a FitGathers symbol last. Example:
        ' iLength 4 with SleeveHemShape 3 places FlaredSleeveLongR, FitFlareLongR and
        ' FitGathersLongR.
        Case 24 'Flared Sleeve


            Select Case iLength

                Case 1

                    SymbolName = "FlaredSleeveShortR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "FlaredSleeveElbowR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3

                    SymbolName = "FlaredSleeveMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FitFlareMedR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    ' Only hem shape 3 adds gathers. The check exists only for lengths 3 and 4, so
                    ' a short or elbow flared sleeve never gets a gathers symbol.
                    If udtStyle.SleeveHemShape = 3 Then

                        SymbolName = "FitGathersMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End If


                Case 4

                    SymbolName = "FlaredSleeveLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FitFlareLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    If udtStyle.SleeveHemShape = 3 Then

                        SymbolName = "FitGathersLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End If

            End Select

        ' The two-piece sleeve ignores iLength and always places SetInLongR first. It then adds a
        ' two-piece symbol for ArmholeType 1 or 2; any other armhole value, including 3, adds
        ' nothing after the base.
        Case 30 'Two-pc sleeve

            SymbolName = "SetInLongR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Select Case udtStyle.ArmholeType

                Case 1

                    SymbolName = "ClassicTwoPcLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "CasualTwoPcLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        ' The two-piece lantern places exactly the same symbols as style 30 for every combination
        ' of inputs.
        Case 31 'Two-pc Lantern sleeve

            SymbolName = "SetInLongR"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Select Case udtStyle.ArmholeType

                Case 1

                    SymbolName = "ClassicTwoPcLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2

                    SymbolName = "CasualTwoPcLongR"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select


        ' Flared S & A places only a gored symbol, with no separate base sleeve. ArmholeType 1
        ' gives the Classic names, 2 and 3 give the Casual names, and other values place nothing.
        ' SleeveSeam is not read here.
        Case 26 'Flared S & A

            Select Case udtStyle.ArmholeType

                Case 1

                    Select Case iLength

                        Case 1

                            SymbolName = "ClassicFlaredGoredShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "ClassicFlaredGoredElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3

                            SymbolName = "ClassicFlaredGoredMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4

                            SymbolName = "ClassicFlaredGoredLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 2, 3

                    Select Case iLength

                        Case 1

                            SymbolName = "CasualFlaredGoredShortR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "CasualFlaredGoredElbowR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3

                            SymbolName = "CasualFlaredGoredMedR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4

                            SymbolName = "CasualFlaredGoredLongR"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select

        ' Styles 36 and 41 have empty cases, so only the gusset check above can produce output for
        ' them. Because they are listed, a Case Else added to this Select would not apply to them.
        Case 36 'French Cuffed Kimono Sleeve

        Case 41 ' capete

    End Select

End Sub

End Module
