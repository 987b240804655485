' Picks and places the drawing symbols whose names end in "L" for the sleeve, using only fields of
' the shared records udtStyle and udtStyleText. The single routine reads the sleeve length option
' once and places an optional gusset symbol. It then branches on SleeveStyle and, inside most
' styles, on the length, where 1 to 4 select the Short, Elbow, Med and Long names, and on the
' sleeve seam, the armhole type, the hem shape or the style text. Every placement goes through
' PlaceDrawingSymbolBP with the same anchor dpP0, so the symbols share one origin and are placed
' in the order written. iLength and SymbolName are not declared here, so they are shared with the
' rest of the module, and this routine overwrites them.
Partial Module modDrawings
    ''' <summary>
    ''' Takes no arguments and returns nothing. Its input is read from udtStyle (SleeveLenOption,
    ''' SleeveGusset, KimonoStyle, SleeveStyle, SleeveSeam, ArmholeType, SleeveHemShape) and from
    ''' udtStyleText.UStyle, and its output is the sequence of PlaceDrawingSymbolBP calls. A style
    ''' value with no matching Case places no sleeve symbol. So does a length outside 1 to 4 inside
    ''' a length-driven style. The gusset can still be placed in both of these cases.
    ''' </summary>
    Friend Sub GetSleeveLeftDrawing()
        ' The length is read once so that every nested length switch sees the same value. The
        ' values 1, 2, 3 and 4 map to the Short, Elbow, Med and Long symbol names. Any other
        ' value, such as 0 or 5, matches no inner Case, so that part of the drawing is skipped
        ' without any error.
        iLength = udtStyle.SleeveLenOption
        ' VB's Or does not short-circuit, so both conditions are always evaluated. The comparison
        ' binds tighter than Or, so the test reads as SleeveGusset, or KimonoStyle equal to 2. The
        ' gusset does not depend on SleeveStyle and is placed before any sleeve symbol. Example:
        ' SleeveGusset false, KimonoStyle 2 and SleeveStyle 36 place only SleeveGussetL.
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then
            ' SymbolName is set just before each placement call and is never cleared. After the
            ' routine ends, it holds the last name assigned here, which is the gusset name when no
            ' sleeve symbol follows.
            SymbolName = "SleeveGussetL"
            ' dpP0 is only read in this routine, never assigned. Every symbol is therefore
            ' anchored at whatever point the caller left in it before the call.
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If
        ' This is the main dispatch on the numeric sleeve style. The codes are unordered and have
        ' no arithmetic meaning, so each new style needs its own Case. There is no Case Else, so
        ' an unknown code places nothing for the sleeve.
        Select Case udtStyle.SleeveStyle
            ' Style 1 has an empty body, so for it this routine can place at most the gusset
            ' symbol above.
            Case 1 'Offshoulder added to these constructions
            Case 23 'Ruched Only
                ' The ruched symbols ignore SleeveSeam. There is one symbol per length and no
                ' flared alternative.
                Select Case iLength
                    Case 1
                        SymbolName = "RuchedShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuchedElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "RuchedLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Styles 17 and 100 share one body. Style 100 differs only in placing FullOffShoulderL
            ' first, ahead of the length-specific off-shoulder symbol that both styles place.
            Case 17, 100 'Off shoulder
                ' SleeveStyle is tested again inside the shared Case, because the Case line alone
                ' cannot tell 17 from 100.
                If udtStyle.SleeveStyle = 100 Then
                    SymbolName = "FullOffShoulderL"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' Wherever this routine checks SleeveSeam, the value 6 selects the flared names.
                ' Here it picks the names containing "Flared", and every other seam value takes
                ' the plain branch below.
                If udtStyle.SleeveSeam = 6 Then
                    ' UStyle is matched as a whole string against the exact text "Off Shoulder".
                    ' Only that text picks the names containing "Slv". Any other text falls to
                    ' Case Else.
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            ' Example: SleeveStyle 100, SleeveSeam 6, UStyle "Off Shoulder" and
                            ' iLength 2 place FullOffShoulderL, then OffShoulderSlvFlaredElbowL.
                            ' If a gusset was requested, three symbols result in total.
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderSlvFlaredShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderSlvFlaredElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderSlvFlaredMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderSlvFlaredLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Any style text other than "Off Shoulder" draws the flared off-shoulder
                        ' names without "Slv".
                        Case Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderFlaredElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderFlaredMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderFlaredLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Else

                    ' This makes the same split on the style text as the flared branch, but yields
                    ' the non-flared names. Example: SleeveStyle 17, SleeveSeam 2, UStyle "Off
                    ' Shoulder" and iLength 4 place only OffShoulderSlvLongL.
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderSlvShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderSlvElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderSlvMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderSlvLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Any other style text gets the plain off-shoulder names without "Slv" or
                        ' "Flared".
                        Case Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffShoulderElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffShoulderMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffShoulderLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' The shaped ruffle is a single fixed symbol and does not depend on length, seam or
            ' armhole type.
            Case 41 ' Shaped Ruffle
                SymbolName = "ShapedTwoPcL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Styles 2, 32 and 40 use the base-sleeve pattern that several later styles repeat.
            ' For each length, SleeveSeam 6 picks FlaredSleeve...L and any other seam picks
            ' SetIn...L, with exactly one symbol placed. Example: iLength 3 with SleeveSeam 1
            ' places SetInMedL.
            Case 2, 32, 40 'Set In
                ' The length is the outer switch and the seam the inner one. A length outside 1 to
                ' 4 therefore never reaches the seam check, and nothing is drawn.
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' For the flange style, the plain set-in sleeve for the chosen length is placed first,
            ' then the flange symbol for the same length. SleeveSeam is not consulted here, so
            ' seam 6 still gets the SetIn base rather than the flared one.
            Case 15 'flange bottom
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For the tailored style, DartedCapL is placed before the length switch. It therefore
            ' appears for every length value, including ones outside 1 to 4 that draw no sleeve
            ' body.
            Case 3 'tailored 
                SymbolName = "DartedCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' After the darted cap, the same seam-dependent set-in or flared base is chosen as
                ' for styles 2, 32 and 40. Example: iLength 4 with SleeveSeam 6 gives DartedCapL,
                ' then FlaredSleeveLongL.
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The petal style is one symbol regardless of length.
            Case 4 'petal wings
                SymbolName = "PetalL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The bell style has one symbol per length, and SleeveSeam does not affect it.
            Case 5 'Bell 
                Select Case iLength
                    Case 1
                        SymbolName = "BellShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The bishop style has one symbol per length, and SleeveSeam does not affect it.
            Case 12 'Bishop
                Select Case iLength
                    Case 1
                        SymbolName = "BishopShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The blouson style places exactly the same symbols as the set-in styles. No symbol
            ' specific to the blouson is added at any length.
            Case 6 'blouson
                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The short cap, cap and puffed cap styles each draw one fixed symbol, whatever the
            ' length or seam.
            Case 21 'ShortCap
                SymbolName = "ShortCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 7 'cap
                SymbolName = "CapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 42 'Puffed cap
                SymbolName = "PuffedCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' For the cut-on style, CapL is placed first and CutOnCapL after it. The result is the
            ' plain cap plus a second symbol, regardless of length.
            Case 16 'cut-on
                SymbolName = "CapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' HalfCap reuses CutOnCapL and adds HalfCircleShortL. The Short half circle is used
            ' for every iLength, including values outside 1 to 4.
            Case 20 'HalfCap
                SymbolName = "CutOnCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "HalfCircleShortL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The puff style has one symbol per length, and SleeveSeam is ignored.
            Case 8 'puff
                Select Case iLength
                    Case 1
                        SymbolName = "PuffShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PuffElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PuffMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PuffLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For the cowl style, only the long length consults SleeveSeam. With seam 6,
            ' FlaredSleeveLongL replaces CowlLongL rather than being added to it. The short, elbow
            ' and medium lengths draw the cowl symbol for every seam.
            Case 10 'cowl
                Select Case iLength
                    Case 1
                        SymbolName = "CowlShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CowlElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CowlMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The drop shoulder style reuses the plain set-in symbols and ignores SleeveSeam. Seam
            ' 6 therefore does not switch to the flared names here, unlike styles 2, 32 and 40.
            Case 9 'drop shoulder
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For the pleated style, ArmholeType selects the pleat symbol family: 1 gives the
            ' classic names, and 2 or 3 give the casual names. Any other armhole type places no
            ' sleeve symbol. Within each family, a length places a seam-dependent base sleeve and
            ' then the matching pleat symbol.
            Case 11 'pleated
                Select Case udtStyle.ArmholeType
                    Case 1 'classic pleated
                        ' For each length, the base sleeve is chosen by SleeveSeam exactly as in
                        ' the set-in styles, then the classic pleat symbol for that length is
                        ' placed after it. The result is two symbols per valid length.
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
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
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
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
                        End Select
                    ' ArmholeType 2 and 3 produce identical output. Example: ArmholeType 3,
                    ' iLength 2 and SleeveSeam 4 place SetInElbowL, then CasualPleatedElbowL.
                    Case 2, 3 'casual pleated or office pleated
                        Select Case iLength
                            Case 1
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
                            Case 2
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
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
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
                        End Select
                End Select
            ' The slit style has one symbol per length, and SleeveSeam is ignored.
            Case 22 'slit
                Select Case iLength
                    Case 1
                        SymbolName = "SlitShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SlitElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlitMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SlitLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The circle style has one symbol per length, and SleeveSeam is ignored.
            Case 13 'circle
                Select Case iLength
                    Case 1
                        SymbolName = "CircleShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CircleElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CircleMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CircleLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The half-circle style has one symbol per length. Unlike HalfCap, it follows the
            ' chosen length instead of always using the Short symbol.
            Case 28 ' half circle
                Select Case iLength
                    Case 1
                        SymbolName = "HalfCircleShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HalfCircleElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HalfCircleMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "HalfCircleLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The offset style has one symbol per length, using the names containing "Slv".
            ' SleeveSeam is ignored.
            Case 35 'Offset
                Select Case iLength
                    Case 1
                        SymbolName = "OffsetSlvShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OffsetSlvElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OffsetSlvMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OffsetSlvLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The Juliet style and its pointed variant below are each a single symbol, independent
            ' of length.
            Case 14 'Juliet
                SymbolName = "JulietL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 38 'Juliet Pointed
                SymbolName = "JulietPointedL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Style 37 draws the plain set-in sleeve for the chosen length and never consults
            ' SleeveSeam or the style text. Styles 33 and 34, by contrast, depend on the text.
            Case 37 ' kimono and shrug
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Style 39 maps each length to an OverarmSeam symbol and ignores SleeveSeam.
            Case 39
                Select Case iLength
                    Case 1
                        SymbolName = "OverarmSeamShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "OverarmSeamElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OverarmSeamMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "OverarmSeamLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            ' The leg-o-mutton style is one symbol, independent of length.
            Case 18 ' Leg-O-mutton
                SymbolName = "LegOMuttonL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The lantern style has one symbol per length.
            Case 19 ' Lanterns
                Select Case iLength
                    Case 1
                        SymbolName = "LanternShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "LanternElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "LanternMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "LanternLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The ruffle and short flange styles each draw one fixed symbol, whatever the length.
            Case 25 ' Ruffles
                SymbolName = "RuffleL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 27 ' Short Flange
                SymbolName = "ShortFlangeL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' For the tiered style, only the long length checks SleeveSeam, where 6 swaps
            ' SetInLongL for FlaredSleeveLongL. The shorter lengths draw the set-in sleeve for
            ' every seam.
            Case 29 ' Tiered
                Select Case iLength
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Styles 33 and 34 split on the style text. Exactly "Shrug" draws set-in sleeves, with
            ' the flared option only at the long length. Any other text draws the Kimono symbol
            ' for the length and never consults SleeveSeam.
            Case 33, 34
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        Select Case iLength
                            Case 1
                                SymbolName = "SetInShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "SetInElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SetInMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Example: SleeveStyle 34, UStyle other than "Shrug" and iLength 3 place
                    ' KimonoMedL. With KimonoStyle 2, SleeveGussetL is placed before it.
                    Case Else
                        Select Case iLength
                            Case 1
                                SymbolName = "KimonoShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KimonoElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KimonoMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KimonoLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Style 24 always uses the flared base for each valid length. The medium and long
            ' lengths add a FitFlare symbol, and SleeveHemShape 3 then adds a FitGathers symbol.
            ' Example: iLength 3 with hem shape 3 places FlaredSleeveMedL, FitFlareMedL and
            ' FitGathersMedL. The short and elbow lengths place only the base and never read
            ' SleeveHemShape.
            Case 24
                Select Case iLength
                    Case 1
                        SymbolName = "FlaredSleeveShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 4
                        SymbolName = "FlaredSleeveLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' The front two-piece style does not read iLength. It draws the long set-in sleeve
            ' followed by TwoPcFrontLongL, so a short length still yields long symbols.
            Case 30 ' front two piece
                SymbolName = "SetInLongL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "TwoPcFrontLongL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' The three-piece style is also long-only and ignores iLength. ArmholeType 1 adds the
            ' classic three-piece symbol, and 2 or 3 add the casual one. Any other armhole type
            ' places nothing, not even the SetInLongL base, because the base is inside each Case.
            Case 31 ' 3 piece
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ClassicThreePcLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2, 3
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CasualThreePcLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For the flared gored style, ArmholeType is checked first and the length second, and
            ' each branch places one symbol with no separate base sleeve. An armhole type other
            ' than 1, 2 or 3 places nothing.
            Case 26 ' Flared Gored
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case iLength
                            Case 1
                                SymbolName = "ClassicFlaredGoredShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ClassicFlaredGoredMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ClassicFlaredGoredLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3
                        ' ArmholeType 2 and 3 share the casual gored names. Example: ArmholeType 2
                        ' with iLength 4 places CasualFlaredGoredLongL.
                        Select Case iLength
                            Case 1
                                SymbolName = "CasualFlaredGoredShortL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualFlaredGoredElbowL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CasualFlaredGoredMedL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CasualFlaredGoredLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
            ' The belled cap style has an empty body, like style 1. For style 36, only the gusset
            ' placed at the start, if requested, ends up drawn.
            Case 36 ' Belled Cap
        End Select

    End Sub


End Module
