' Builds the back-view sleeve drawing for the current style by turning the sleeve settings in
' udtStyle and the style name in udtStyleText into named symbols, all placed at the same point
' dpP0 through PlaceBackDrawingSymbolBP. The work runs in three stages: an optional gusset symbol,
' then one large Select on SleeveStyle that picks a base sleeve symbol and any overlays, then the
' right-side and cuff routines. Most branches choose a symbol by SleeveLenOption values 1 to 4,
' which map to the Short, Elbow, Med and Long name variants. SleeveSeam, ArmholeType,
' SleeveDetachable, ShoulderPlacket and SleeveHemShape then add or swap symbols. The shared
' SymbolName variable is overwritten before every placement, so each name must be set right before
' its call.
Imports CADEngineCameo.NET

Partial Module modVELSANIADrawingsBack
#Region "Sleeve Drawings"
    ''' <summary>
    ''' Expects udtStyle, udtStyleText and dpP0 to be filled in before it is called, since every
    ''' decision reads them and every placement uses dpP0. Symbols are placed in the order they
    ''' appear, so a base sleeve is always placed before any overlay in the same branch. The
    ''' right-side routine runs only when the style is not "Peasant" and the sleeve is not
    ''' detachable. The cuff routine runs on every call, including when no sleeve symbol was placed.
    ''' </summary>
    Friend Sub VELSANIAGetSleeveBackDrawing()
        Dim iCurveOp As Integer
        Dim iRailOp As Integer

        ' Copies the length option into iLength, a variable not declared in this routine, before
        ' any placement and before the right-side and cuff routines run. This routine itself reads
        ' udtStyle.SleeveLenOption directly and never reads iLength again.
        iLength = udtStyle.SleeveLenOption
        'Gusset
        If udtStyle.SleeveGusset Or udtStyle.KimonoStyle = 2 Then
            SymbolName = "SleeveGussetL"
            ' Every placement in this routine passes the same point dpP0, so symbols differ only
            ' by name. SymbolName is a shared variable that each branch overwrites immediately
            ' before its call.
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' There is no Case Else. A SleeveStyle value not listed here places no sleeve symbol at
        ' all, yet control still reaches the right-side and cuff calls at the end.
        Select Case udtStyle.SleeveStyle
            Case 100 'ShapedTwoPc(Comfort ELbow)
                ' Uses a single symbol whatever SleeveLenOption, SleeveSeam or ArmholeType are.
                SymbolName = "ShapedTwoPcL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Style 15 places nothing here. Only the gusset, right-side and cuff stages can draw
            ' anything for it.
            Case 15 'flutter

            ' Style 1 likewise places no symbol in this Select.
            Case 1 'plain
            Case 2, 3, 30, 41 'lantern, Plain, KimonoStyle, ComfortElbow
                ' Style 3 shares every other step of this branch, but it first gets a darted cap
                ' symbol that styles 2, 30 and 41 do not get.
                If udtStyle.SleeveStyle = 3 Then
                    SymbolName = "DartedCapL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                'Kimono Detachable
                If udtStyle.SleeveDetachable Then
                    ' Only lengths 3 and 4 have convertible symbols. A detachable sleeve with
                    ' length 1 or 2 places no sleeve symbol here, and because it is detachable the
                    ' right-side call at the end is skipped as well.
                    Select Case udtStyle.SleeveLenOption
                        Case 3
                            SymbolName = "SetInConvertibleMedBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Else
                    ' Non-detachable sleeves use the set-in table. SleeveSeam 6 swaps in the
                    ' flared variant of the same length. For example, length 2 with seam 6 places
                    ' FlaredSleeveElbowL, and length 2 with any other seam places SetInElbowL. A
                    ' length outside 1 to 4 places nothing.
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
            Case 23 'ruched
                ' Ruched sleeves pick one symbol per length and ignore SleeveSeam. A length
                ' outside 1 to 4 gives no symbol.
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
            Case 4 'petal
                ' Petal uses one symbol for every length.
                SymbolName = "BackPetalL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 5 'bell
                ' Bell sleeves map lengths 1 to 4 straight to their own symbols, with no seam or
                ' armhole variant.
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
            Case 12    'bishop
                ' Bishop sleeves follow the same one-symbol-per-length pattern as bell sleeves.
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
            Case 6, 9, 40 'angel, cathederal, tapered
                ' Styles 6, 9 and 40 place two symbols per length. The first is a base chosen
                ' exactly as in the set-in table (flared when SleeveSeam is 6), and the second is
                ' a split overlay of the same length.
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
                        ' ArmholeType 1 adds the classic split and 2 adds the casual split. Any
                        ' other armhole type leaves only the base symbol. For example, length 1,
                        ' seam 0 and armhole 3 places SetInShortL alone.
                        Select Case udtStyle.ArmholeType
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
                            ' Same armhole rule as the short length, with elbow-length split
                            ' symbols.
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
                            ' Same armhole rule, with medium-length split symbols.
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
                        Select Case udtStyle.ArmholeType
                            ' Same armhole rule, with long split symbols.
                            Case 1
                                SymbolName = "ClassicSplitLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 21    'capped short
                ' Capped styles 21, 7 and 34 each place one fixed symbol and ignore
                ' SleeveLenOption.
                SymbolName = "ShortCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 7    'capped
                SymbolName = "CapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 34    'puffed capped
                SymbolName = "PuffedCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 16    'cut-on
                ' Cut-on places two symbols in order, the plain cap first and then the cut-on cap.
                ' Style 7 uses the same CapL name.
                SymbolName = "CapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 20    'cut-on - balloon Funny Girl sleeve
                ' The balloon variant always pairs the cut-on cap with the short half-circle
                ' symbol, even when SleeveLenOption is 2, 3 or 4.
                SymbolName = "CutOnCapL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "HalfCircleShortL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 8    'puff
                ' Puff sleeves map each of the four lengths to one symbol.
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
            Case 10    'cowl
                ' Cowl uses its own symbols for lengths 1 to 3. SleeveSeam is consulted only at
                ' length 4.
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
                        ' Only the long cowl switches to the flared long symbol when SleeveSeam is
                        ' 6. Otherwise it uses CowlLongL.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case 11, 35    'classic pleated
                ' Pleated styles split on ArmholeType before length. An armhole type other than 1,
                ' 2 or 3 places neither a base nor a pleat symbol.
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                ' The base follows the set-in table, and the pleat overlay is
                                ' placed after it. For example, armhole 1, length 2 and seam 6
                                ' places FlaredSleeveElbowL and then ClassicPleatedElbowL.
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The classic pleat overlay is placed whatever base was chosen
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
                                        SymbolName = "FlaredSleeveMedL"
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
                    ' Armhole types 2 and 3 share the casual pleat symbols. Their base-sleeve
                    ' logic is identical to the classic branch.
                    Case 2, 3
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                ' Casual short base, again flared only when SleeveSeam is 6,
                                ' followed by the casual pleat overlay.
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
                                        SymbolName = "FlaredSleeveMedL"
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
            Case 22    'slit capped
                ' Slit capped sleeves take one symbol per length.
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
            Case 17    'overarm
                ' Overarm-seam sleeves take one symbol per length and no seam or armhole variant.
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
            Case 28    'half circle
                ' Half-circle sleeves take one symbol per length. The short one is also reused by
                ' style 20.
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
            Case 13    'off-shoulder
                ' Off-shoulder sleeves map lengths 1 to 4 to their own symbol set.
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
            Case 14    'juliet back
                ' Juliet styles 14 and 44 each place one fixed symbol whatever the length.
                SymbolName = "JulietL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 44
                SymbolName = "JulietPointedL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 45     'shirred
                ' Shirred sleeves first place a set-in base for any of the four lengths, without
                ' the SleeveSeam check used elsewhere.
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
                ' Shirring is drawn only for lengths 3 and 4. For example, length 2 places only
                ' SetInElbowL, while length 4 places SetInLongL and then ShirredLongL.
                Select Case udtStyle.SleeveLenOption
                    Case 3
                        SymbolName = "ShirredMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirredLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 18    'leg-o-mutton
                ' Leg-o-mutton uses one symbol for every length.
                SymbolName = "LegOMuttonL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 19    'lantern
                ' This lantern style has its own per-length symbols, separate from the set-in
                ' table of style 2.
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
            Case 25    'ruffle
                ' Ruffle and short flounce each place one fixed symbol and ignore length.
                SymbolName = "RuffleL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 27    'short flounce
                SymbolName = "ShortFlangeL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 31, 32
                ' Styles 31 and 32 branch on the style name string, not on a numeric field. Only
                ' the exact text "Shrug" takes the set-in path, and every other name falls to the
                ' kimono symbols.
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        ' A detachable shrug uses the single convertible back symbol for every
                        ' length, unlike the detachable branch of styles 2, 3, 30 and 41, which
                        ' places nothing for lengths 1 and 2.
                        If udtStyle.SleeveDetachable Then
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' A non-detachable shrug uses plain set-in symbols by length, with no
                            ' SleeveSeam check.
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
                        ' Detachable kimono sleeves, like the detachable set-in ones, have symbols
                        ' only for lengths 3 and 4. Lengths 1 and 2 place nothing.
                        If udtStyle.SleeveDetachable Then
                            Select Case udtStyle.SleeveLenOption
                                Case 3
                                    SymbolName = "KimonoConvertibleMedBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' The shoulder placket overlay is added only after its
                                    ' convertible base, so each placket symbol is paired with the
                                    ' base of the same length.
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
                            ' Non-detachable kimono sleeves place one base per length. The
                            ' shoulder placket overlay is decided afterwards in a separate Select
                            ' on the same length.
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
                            ' The cases are listed from long to short, but exactly one can match,
                            ' so the order has no effect. For example, length 2 with a placket
                            ' places KimonoElbowL and then SpElbowL.
                            If udtStyle.ShoulderPlacket Then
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
            Case 33
                ' Style 33 uses its own per-length names. Unlike most symbols in this routine,
                ' they have no trailing "L".
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "PeasantShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PeasantElbow"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PeasantMed"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PeasantLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 29 'Flange
                ' Flange sleeves place a set-in base and then the flange overlay of the same
                ' length. SleeveSeam is not consulted.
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
            Case 24 'fitted
                ' Fitted sleeves always start from the flared symbol. Lengths 1 and 2 stop there,
                ' while lengths 3 and 4 add a fit-flare overlay.
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "FlaredSleeveShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FitFlareMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Gathers are added only when SleeveHemShape is 3, and only for the medium
                        ' and long lengths. For example, length 3 with hem shape 3 places three
                        ' symbols: FlaredSleeveMedL, FitFlareMedL and FitGathersMedL.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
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
            Case 42
                ' Style 42 always draws the long set-in base whatever SleeveLenOption holds. It
                ' then adds a two-piece overlay for armhole types 1 or 2 only.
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
            Case 43
                ' Style 43 places exactly the same symbols as style 42.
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
            Case 26    'flared gored
                ' Flared gored sleeves split on ArmholeType first: 1 selects the classic set, and
                ' 2 or 3 select the casual set. Any other armhole type places nothing.
                Select Case udtStyle.ArmholeType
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
                        ' Casual gored symbols by length. A length outside 1 to 4 places nothing.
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
            ' Styles 36 to 39 are listed but place nothing, so only the gusset, right-side and
            ' cuff stages can draw for them.
            Case 36 'plain Top
            Case 37 'lantern Top
            Case 38 'Comfort elbow Top
            Case 39 'Kimono Top
        End Select

        ' The right-side drawing is skipped for the "Peasant" style name and for detachable
        ' sleeves. VB's And evaluates both conditions even when the first is already false. For
        ' example, style 2 that is detachable at length 3 places SetInConvertibleMedBack, skips
        ' this call and still reaches the cuff.
        If udtStyleText.UStyle <> "Peasant" And Not udtStyle.SleeveDetachable Then
            VELSANIAGetSleeveRightBackDrawing()
        End If

        ' The cuff routine runs on every call, after all sleeve and right-side symbols have been
        ' placed, including for styles that placed no sleeve symbol.
        VELSANIAGetSleeveCuffBackDrawing()

    End Sub
#End Region

End Module
