' Picks the left-sleeve drawing symbols for the current style and places each one at the shared
' point dpP0 by calling PlaceDrawingSymbolBP. It reads its inputs from the shared udtStyle record
' (sleeve style, length option, seam, armhole type, hem shape, gusset flag and kimono style), and
' for styles 31 and 32 also from udtStyleText. It takes no arguments and returns nothing. Its only
' effects are the placements and the values it leaves in iLength and SymbolName, both declared
' outside this procedure. Each placement follows an assignment to SymbolName, and symbols are
' placed in source order, so a base sleeve shape is placed before any detail layered on it.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Forms
Imports PLUSManaged
Imports AltaTia.modStructures
Imports AltaTia.modVeer
Imports AltaTia.modFunctionCalls

Partial Module modDrawings

#Region "Sleeve_Drawings"

    ' LEFT SLEEVE
    Friend Sub GetSleeveLeftDrawing()

        ' The sleeve length is read once so every branch below agrees on it. Lengths 1 to 4 map to
        ' the Short, Elbow, Med and Long symbol variants. Any other value places no
        ' length-dependent symbol, because none of the length selects has a Case Else.
        iLength = udtStyle.SleeveLenOption

        ' gusset
        If udtStyle.SleeveGusset = True Or udtStyle.KimonoStyle = 2 Then
            ' The gusset test uses Or, so both conditions are evaluated and either one is enough.
            ' A style with SleeveGusset False but KimonoStyle 2 still gets the gusset.
            SymbolName = "SleeveGussetL"
            ' Because this placement comes before the sleeve-style Select Case, the gusset is
            ' always the first symbol placed, ahead of any base sleeve or detail below.
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' Styles not listed here add no symbol beyond the gusset, and neither do the listed styles
        ' with an empty branch. Many branches reuse the SetIn symbols as the base sleeve shape and
        ' add a detail symbol on top.
        Select Case udtStyle.SleeveStyle

            ' Styles 15 and 1 place no sleeve symbol. Case Is = 15 matches exactly as Case 15
            ' would.
            Case Is = 15
                'do nothing

            Case Is = 1
                'do nothing

            Case Is = 100
                ' Style 100 places its single symbol without reading the length, seam or armhole
                ' values, so every length draws the same shape.
                SymbolName = "ShapedTwoPcL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Ruched sleeves ignore the seam value and draw one symbol per length.
            Case Is = 23

                ' For example, length 3 places RuchedMedL and nothing else. A length of 0 or 5
                ' leaves this style with no symbol beyond a possible gusset.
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
                    ' Unlike styles 2, 30 and 35, no set-in or flared base is placed under the
                    ' ruched symbol at any length.
                    Case 4
                        SymbolName = "RuchedLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Styles 2, 30 and 35 share one mapping: the length picks the variant and seam 6 picks
            ' flared over set-in.
            Case 2, 30, 35

                ' Each of these styles places exactly one sleeve-style symbol for lengths 1 to 4.
                ' For example, style 30 at length 2 with seam 6 places FlaredSleeveElbowL, and the
                ' same with seam 3 places SetInElbowL.
                Select Case iLength
                    Case 1
                        ' Seam 6 replaces the set-in base with the flared variant of the same
                        ' length. Every other seam value draws set-in.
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

                ' if flange
            Case 29

                ' Flange sleeves always draw the set-in base first and then the flange of the same
                ' length. The seam value is not checked here, so seam 6 does not switch the base
                ' to flared.
                Select Case iLength
                    ' Each flange length places two symbols in a fixed order. Style 29 at length 1
                    ' places SetInShortL and then FlangeShortL.
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Each call receives the name assigned just before it, so this
                        ' reassignment must stay between the two calls or the set-in name would be
                        ' placed twice.
                        SymbolName = "FlangeShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' The base and flange always share the same length suffix. Length 2 gives
                    ' SetInElbowL and FlangeElbowL, and lengths outside 1 to 4 place neither.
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


            ' The darted cap is placed for every length, including lengths outside 1 to 4, and
            ' before the length-specific base sleeve.
            Case 3
                ' So style 3 at length 4 with seam 6 places DartedCapL and then FlaredSleeveLongL,
                ' while length 0 places DartedCapL alone.
                SymbolName = "DartedCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' From here style 3 follows the same length and seam mapping as styles 2, 30 and
                ' 35. Only the cap placed before it differs.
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


            ' Style 4 places PetalL alone for every length, and reads no seam or armhole value.
            Case 4
                SymbolName = "PetalL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Style 5 maps lengths 1 to 4 straight to the four Bell symbols with no seam check, so
            ' seam 6 produces no flared variant here.
            Case 5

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

            ' Style 12 likewise maps each length to one Bishop symbol and ignores the seam. For
            ' example, length 1 places BishopShortL.
            Case 12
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

            ' Style 6 uses the same length and seam mapping as styles 2, 30 and 35.
            Case 6

                Select Case iLength
                    Case 1
                        Select Case udtStyle.SleeveSeam
                            ' As in the other seam checks, only the exact value 6 selects flared.
                            ' Every other seam value, including 0, falls to Case Else and draws
                            ' set-in.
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

            ' Styles 21, 7 and 34 each place one cap symbol and never read the length, so length 4
            ' still draws only the cap.
            Case Is = 21
                SymbolName = "ShortCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Is = 7
                SymbolName = "CapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Is = 34
                SymbolName = "PuffedCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Style 16 layers the cut-on cap over the plain cap that style 7 draws alone.
            Case Is = 16
                SymbolName = "CapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Style 20 ignores the length and always adds the short half-circle symbol after the
            ' cut-on cap.
            Case Is = 20
                ' Style 20 shares CutOnCapL with style 16 but places no CapL before it.
                SymbolName = "CutOnCapL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' HalfCircleShortL is also the length-1 symbol of style 28. Style 20 at length 4
                ' therefore draws the same half-circle as style 28 at length 1, plus the cut-on
                ' cap.
                SymbolName = "HalfCircleShortL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Style 8 draws one Puff symbol per length with no base sleeve under it, and reads no
            ' seam or armhole value.
            Case 8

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

            ' Style 10 places one Cowl symbol at lengths 1 to 3, and the seam value is read only
            ' at length 4.
            Case 10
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
                        ' Only the long cowl honours seam 6. Shorter cowl lengths draw the cowl
                        ' symbol whatever the seam is.
                        Select Case udtStyle.SleeveSeam
                            ' At long length seam 6 replaces the cowl with FlaredSleeveLongL
                            ' rather than adding to it. Style 10 at length 4 with seam 6 therefore
                            ' places no cowl symbol at all.
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select


                End Select

            Case 9

                ' Style 9 draws only the set-in base and never checks the seam value, unlike
                ' styles 2, 30 and 35.
                Select Case iLength
                    ' For example, style 9 at length 1 with seam 6 still places SetInShortL.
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


            ' Sleeve Style = 11
            Case Is = 11

                ' Armhole type 1 uses the classic pleat symbols and types 2 and 3 use the casual
                ' ones. Any other armhole type draws nothing for this style, not even the base
                ' sleeve.
                Select Case udtStyle.ArmholeType
                    ' Within each armhole branch the length picks a base and pleat pair. Every
                    ' armhole type from 1 to 3 with a length from 1 to 4 places exactly two
                    ' symbols: one base, then one pleat detail.
                    Case Is = 1
                        ' classic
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

                                ' The pleat detail is placed after the base sleeve, so it goes
                                ' with whichever of the flared or set-in symbols the seam value
                                ' chose.
                                SymbolName = "ClassicPleatedShortL"
                                ' For instance, style 11 with armhole 1, length 1 and seam 6
                                ' places FlaredSleeveShortL and then ClassicPleatedShortL.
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
                                        SymbolName = "FlaredSleeveMedL"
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

                    ' Casual armholes repeat the classic base-sleeve selection exactly and differ
                    ' only in the pleat symbol placed afterwards. Style 11 with armhole 3, length
                    ' 3 and seam 2 places SetInMedL and then CasualPleatedMedL.
                    Case 2, 3
                        ' casual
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
                                        SymbolName = "FlaredSleeveMedL"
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

            ' Style 22 places one Slit symbol per length with no base sleeve and no seam check.
            ' Lengths outside 1 to 4 place nothing.
            Case 22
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

                ' Sleeve Style = 28
            Case 28
                ' Style 28 uses the same half-circle symbol family as style 20, but here the
                ' length variant comes from iLength instead of being fixed at short.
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

            ' Style 13 maps each length to its OffsetSlv symbol only. Length 2 places
            ' OffsetSlvElbowL.
            Case 13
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

            ' Styles 14 and 44 each place one fixed symbol and never read the length. Style 44
            ' does not place JulietL under JulietPointedL.
            Case 14
                SymbolName = "JulietL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 44
                SymbolName = "JulietPointedL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Styles 45 and 40 draw the same set-in base for each length and ignore the seam
            ' value.
            Case 45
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

            ' This branch has the same effect as style 45. Length 4 places SetInLongL for either
            ' style, with or without seam 6.
            Case 40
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

            ' Style 17 places one OverarmSeam symbol per length and no set-in base under it.
            Case 17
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

            ' Style 18 places LegOMuttonL for any length, including lengths outside 1 to 4.
            Case 18
                SymbolName = "LegOMuttonL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Style 19 maps lengths to Lantern symbols only. For example, length 3 places
            ' LanternMedL.
            Case 19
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

            ' Styles 25 and 27 each place one fixed symbol whatever the length, seam or armhole
            ' type.
            Case 25
                SymbolName = "RuffleL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 27
                SymbolName = "ShortFlangeL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' At lengths 1 to 3 style 41 always draws set-in, so seam 6 with length 2 still places
            ' SetInElbowL.
            Case 41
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
                        ' Like the shrug branch, style 41 honours seam 6 only at long length.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' Styles 31 and 32 are told apart only through udtStyleText.UStyle, not through the
            ' number. Both numbers reach the same text test, so style 32 with the text Shrug draws
            ' the shrug symbols.
            Case 31, 32
                'Shrug and Kimono

                ' Shrug
                Select Case udtStyleText.UStyle
                    ' The style text is compared to the exact literal "Shrug". Any other text,
                    ' under either style 31 or 32, draws the kimono symbols, and those never check
                    ' the seam value.
                    Case Is = "Shrug"

                        ' The shrug mapping matches style 41 exactly: set-in for lengths 1 to 3,
                        ' and at length 4 flared when the seam is 6.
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

                    ' For example, any text other than Shrug with length 2 places KimonoElbowL,
                    ' and length 0 places nothing.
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

            ' Style 33 places one Peasant symbol per length, with no base sleeve and no seam
            ' check.
            Case 33

                Select Case iLength

                    Case 1
                        SymbolName = "PeasantShortL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "PeasantElbowL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "PeasantMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "PeasantLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                End Select

            ' Style 24 never reads the seam value. The flared base is chosen by length alone, so
            ' seam 6 and any other seam give the same result.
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
                        ' Medium and long lengths add a fit-and-flare detail over the flared base.
                        ' Shorter lengths have no such symbol.
                        SymbolName = "FitFlareMedL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Hem shape 3 adds gathers only at medium and long length. Short and elbow
                        ' lengths draw the flared sleeve alone and never read the hem shape.
                        If udtStyle.SleeveHemShape = 3 Then
                            ' Worked case: length 3 with hem shape 3 places FlaredSleeveMedL,
                            ' FitFlareMedL and FitGathersMedL in that order. Any other hem shape
                            ' stops after the first two.
                            SymbolName = "FitGathersMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End If

                    ' Long length repeats the medium sequence with Long symbols. With hem shape 3
                    ' it again yields three placements: FlaredSleeveLongL, FitFlareLongL and
                    ' FitGathersLongL.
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

            ' Style 42 ignores the length and is always drawn as a long set-in sleeve with the
            ' two-piece front detail.
            Case Is = 42


                ' The base is placed before the front detail, so the detail comes later in the
                ' layering. No seam or armhole value is read for this style.
                SymbolName = "SetInLongL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "TwoPcFrontLongL"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Is = 43

                ' Three-piece sleeves are always drawn long whatever the length value. Armhole
                ' types outside 1 to 3 draw nothing for this style.
                Select Case udtStyle.ArmholeType
                    ' Both armhole branches place SetInLongL first and differ only in the
                    ' three-piece detail that follows. Style 43 with armhole 1 and length 2 places
                    ' SetInLongL and then ClassicThreePcLongL.
                    Case Is = 1
                        'classic
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "ClassicThreePcLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Armhole types 2 and 3 give identical results here. Style 43 with armhole 3
                    ' places SetInLongL and then CasualThreePcLongL.
                    Case 2, 3
                        'casual
                        SymbolName = "SetInLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "CasualThreePcLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case 26

                ' Gored sleeves choose classic or casual by armhole type, the same way style 11
                ' does. No separate base-sleeve symbol is placed under them.
                Select Case udtStyle.ArmholeType
                    ' Style 26 does not read the seam, so seam 6 switches no gored symbol. A
                    ' classic armhole with length 4 places ClassicFlaredGoredLongL alone.
                    Case Is = 1
                        'classic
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

                    ' The casual gored branch mirrors the classic one symbol for symbol. Armhole 2
                    ' or 3 with length 1 places CasualFlaredGoredShortL, and lengths outside 1 to
                    ' 4 place nothing in either branch.
                    Case 2, 3
                        'casual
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


            ' Styles 36 to 39 are listed but place nothing, so for them only the gusset is drawn,
            ' and only if it is selected.
            Case Is = 36

            ' An empty Case body has the same effect as an unlisted value, because this Select
            ' Case has no Case Else that could otherwise act on these numbers.
            Case Is = 37

            Case Is = 38

            Case Is = 39

        End Select

    End Sub

#End Region

End Module
