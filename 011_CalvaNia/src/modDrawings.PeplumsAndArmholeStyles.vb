' Chooses which named drawing symbols to place for a peplum garment: its bodice and peplum skirt,
' its front fitting darts, and its armhole. The choice is driven by fields of udtStyle and
' udtStyleText and, for peplum length, by iLength. Every placement follows the same two steps: the
' shared SymbolName is set, then PlaceDrawingSymbolBP is called with it and dpP0, so each method
' places its symbols in the order the code reaches them. GetPeplumFrontDarts can also hand torso
' darts to GetFrontTorsoDartsDrawing. Where a Select Case has no Case Else, a value it doesn't
' list places nothing for that choice and raises no error.
Partial Module modDrawings

    ''' <summary>
    ''' Works in two independent stages: first the bodice symbols, chosen by BeltedFront and whether
    ''' FDarts is 11, then the peplum symbols, chosen by PeplumStyle and usually iLength. Example:
    ''' BeltedFront True, FDarts 5, MidriffStyle "Pleated", PeplumStyle "Gathered" and iLength 1
    ''' place EmpireFittedWaistline, FittedWaistline, FittedUpperSide, MidriffPleats and
    ''' StraightGatheredShort, in that order.
    ''' </summary>
    Private Sub GetPeplumDrawing()
        ' The belted branch places the empire pieces. The unbelted branch places only plain
        ' waistline or blouson pieces and never a midriff symbol.
        If udtStyle.BeltedFront = True Then
            ' With FDarts 11 the belted bodice gets two symbols, EmpireBlouson and
            ' FittedWaistline, and MidriffStyle is not consulted.
            If udtStyle.FDarts = 11 Then  ' Fitted side and fitted midriff
                SymbolName = "EmpireBlouson"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedWaistline"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Else
                SymbolName = "EmpireFittedWaistline"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedWaistline"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' MidriffStyle is matched as exact text. Any other value, including an empty one,
                ' adds no midriff symbol, while the three fitted pieces above are still placed.
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        SymbolName = "MidriffGathers"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Pleated"
                        SymbolName = "MidriffPleats"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Cummerbund"
                        SymbolName = "MidriffCummerbund"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        Else
            ' Unbelted with FDarts 11 places the single Blouson symbol instead of the fitted
            ' waistline and upper side.
            If udtStyle.FDarts = 11 Then  'fitted side
                SymbolName = "Blouson"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Else
                SymbolName = "FittedWaistline"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End If
        End If

        ' The peplum stage runs whatever the bodice stage did. A PeplumStyle outside these cases
        ' leaves the drawing with bodice symbols only.
        Select Case udtStyleText.PeplumStyle
            Case "Straight"
                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' iLength is read as 1, 2 or 3. Any other value still leaves FittedLowerSide
                ' placed but adds no length-specific pieces. Length 3 stacks the knee piece under
                ' the long piece and long hem.
                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' For Gathered, Flounce and Handkerchief, FittedLowerSide goes with lengths 2 and 3
            ' only. Length 1 places the short symbol alone.
            Case "Gathered"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightGatheredKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightGatheredShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Flounce"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CircleSkirtKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "CircleSkirtShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Graduated never places FittedLowerSide; each length maps to exactly one symbol.
            Case "Graduated"
                Select Case iLength
                    Case 3
                        SymbolName = "GraduatedLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "GraduatedKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "GraduatedShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Split ignores iLength and places one symbol.
            Case "Split"
                SymbolName = "SplitPeplum"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Unlike Gathered, Flounce and Handkerchief, Pleated places FittedLowerSide at every
            ' length, including 1.
            Case "Pleated"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "KnifePleatsPeplum"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Handkerchief"
                Select Case iLength
                    Case 3
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HandkerchiefKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "HandkerchiefShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Waistband ignores iLength. The base waistband symbol is always placed, then a
            ' closure-specific overlay chosen by UClosure.
            Case "Waistband"
                SymbolName = "PeplumWaistband"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.UClosure
                    Case 1
                        SymbolName = "SngPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "DblPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ZipPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8
                        SymbolName = "BpPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 7
                        SymbolName = "HidPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 15
                        SymbolName = "FOpenPeplumWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' UClosure 4, 5 and 6 are listed with empty bodies. These, like any unlisted
                    ' closure, add nothing beyond PeplumWaistband.
                    Case 4
                    Case 5
                    Case 6
                End Select


            ' Petal places FittedLowerSide first, then for each length the straight hem pieces
            ' plus one closure overlay. An iLength outside 1 to 3 ends with FittedLowerSide alone.
            Case "Petal"
                SymbolName = "FittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "StraightLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' UClosure 13 reuses the double-closure symbol of 2. Unlike the Waistband
                        ' case, an unlisted closure falls back to the zip symbol, so some petal
                        ' overlay is always placed at this length.
                        Select Case udtStyle.UClosure
                            Case 1
                                SymbolName = "PetalSngLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PetalDblLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PetalZipLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 7
                                SymbolName = "PetalHidLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 13
                                SymbolName = "PetalDblLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PetalZipLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select


                    ' At knee length, StraightKnee is placed after the closure overlay, whereas
                    ' the long length places StraightKnee before it. The short length places no
                    ' StraightKnee at all.
                    Case 2
                        SymbolName = "StraightKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case udtStyle.UClosure
                            Case 1
                                SymbolName = "PetalSngKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PetalDblKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PetalZipKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 7
                                SymbolName = "PetalHidKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 13
                                SymbolName = "PetalDblKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PetalZipKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case udtStyle.UClosure
                            Case 1
                                SymbolName = "PetalSngShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PetalDblShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PetalZipShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 7
                                SymbolName = "PetalHidShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 13
                                SymbolName = "PetalDblShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "PetalZipShort"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Places the front waist-fit dart symbols in two passes. The first pass is chosen by FDarts
    ''' and placed directly; the second, chosen by FWaistPleats and NumFTorsoDarts, places an empire
    ''' symbol or defers to GetFrontTorsoDartsDrawing(True, False). FDarts values not listed in the
    ''' first Select, such as 3, 10, 11, 14 or 15, skip the first pass but can still reach the
    ''' second.
    ''' </summary>
    Friend Sub GetPeplumFrontDarts() 'Peplum waist fit dart.
        ' bOpen is fixed at True and never reassigned, so each "= bOpen" test below is simply a
        ' check that the Boolean field is True.
        Dim bOpen As Boolean = True
        Select Case udtStyle.FDarts
            ' FDarts 1 and 16 share one drawing. It is suppressed entirely when FNeckline is 20 or
            ' 21, so those necklines get no side dart or gathers here.
            Case 1, 16   'Side dart or FU side dart
                If udtStyle.FNeckline <> 20 And udtStyle.FNeckline <> 21 Then  ' "Drawn", "Draped neck"
                    ' FDartShape 2 means gathers. Every other value, including 0, draws the
                    ' straight dart because of the Case Else.
                    Select Case udtStyle.FDartShape ' Shape
                        Case 2 'Dart with gathers
                            SymbolName = "SideGathers"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'Straight dart
                            SymbolName = "SideDart"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case 2 'Waist Darts
                ' Only WaistFit 1 and 2 draw a dart. Any other value leaves waist darts undrawn.
                Select Case udtStyle.WaistFit 'French or straight
                    Case 1
                        SymbolName = "FrenchDart"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FrenchDartStraight"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 4 'Shoulder Darts
                Select Case udtStyle.FDartShape ' Shape
                    Case 2 'Dart with gathers
                        SymbolName = "ShoulderGathers"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'Straight dart
                        SymbolName = "ShoulderDart"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 5 ' Armscye Darts
                SymbolName = "ArmscyeDart"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 6 'Neckline Dart
                ' FNeckline 24 and 25 replace the neckline dart with pleats or shirring; every
                ' other neckline gets the plain NecklineDart.
                If udtStyle.FNeckline = 24 Then  ' Pleated Neck
                    SymbolName = "PleatedNeck"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ElseIf udtStyle.FNeckline = 25 Then  ' Shirred Neck
                    SymbolName = "ShirredNeck"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "NecklineDart"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 7 'Center Darts
                Select Case udtStyle.FDartShape ' Shape
                    Case 2 'Dart with gathers
                        SymbolName = "CenterGathers"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'Straight dart
                        SymbolName = "CenterDart"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Both branches place the same princess seam. The empire piece is added only when
            ' BeltedFront is False, which is the reverse of GetPeplumDrawing, where the belted
            ' case adds the empire pieces.
            Case 8 'Shoulder Princess
                If udtStyle.BeltedFront = bOpen Then
                    SymbolName = "ShoulderPrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ShoulderPrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'draw empire piece
                    SymbolName = "EmpirePrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 9 'Armscye Princess
                If udtStyle.BeltedFront = bOpen Then
                    SymbolName = "ArmscyePrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ArmscyePrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'draw empire piece
                    SymbolName = "EmpirePrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 12 'Neckline Princess
                If udtStyle.BeltedFront = bOpen Then
                    SymbolName = "NecklinePrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "NecklinePrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'draw empire piece
                    SymbolName = "EmpirePrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' FDarts 13 adds a panel beside the seam and, when not belted, an empire panel beside
            ' the empire piece. The torso-dart calls further down are all skipped for 13.
            Case 13 'Shoulder Princess panel
                If udtStyle.BeltedFront = bOpen Then
                    SymbolName = "ShoulderPrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ShoulderPrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'draw empire piece
                    SymbolName = "EmpirePrincess"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "EmpirePrincessPanel"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select


        ' The second pass splits on waist pleats. NumFTorsoDarts 0 or above 4 matches no case
        ' here, so no torso darts are placed in either branch.
        If udtStyle.FWaistPleats = bOpen Then
            ' Example: FWaistPleats True, NumFTorsoDarts 1, BeltedFront True places
            ' EmpireUpperWaistPleats1 whatever FDarts is, even 13. With BeltedFront False and
            ' FDarts 13, nothing is added.
            Select Case udtStyle.NumFTorsoDarts
                Case 1
                    If udtStyle.BeltedFront = bOpen Then
                        SymbolName = "EmpireUpperWaistPleats1"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        ' The trailing underscore continues the If onto the next line, so the call
                        ' is the If's only statement.
                        If udtStyle.FDarts <> 13 Then _
                            GetFrontTorsoDartsDrawing(True, False)
                    End If
                ' With two to four torso darts, BeltedFront is not consulted; only FDarts 13
                ' blocks the call.
                Case 2, 3, 4
                    If udtStyle.FDarts <> 13 Then _
                        GetFrontTorsoDartsDrawing(True, False)
            End Select
        Else
            ' Without waist pleats, a single torso dart is drawn only for the FDarts values listed
            ' below. Princess styles 8, 9, 12 and 13 get none, though two to four darts still
            ' reach GetFrontTorsoDartsDrawing unless FDarts is 13.
            Select Case udtStyle.NumFTorsoDarts
                Case 1
                    If udtStyle.BeltedFront = bOpen Then
                        ' Belted with one dart places the fixed EmpireBodiceDart symbol rather
                        ' than calling the torso-dart drawer.
                        Select Case udtStyle.FDarts
                            Case 1, 2, 4, 5, 6, 7, 16
                                SymbolName = "EmpireBodiceDart"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        Select Case udtStyle.FDarts
                            Case 1, 2, 4, 5, 6, 7, 16
                                Call GetFrontTorsoDartsDrawing(True, False)
                        End Select
                    End If
                Case 2, 3, 4
                    If udtStyle.FDarts <> 13 Then _
                        Call GetFrontTorsoDartsDrawing(True, False)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Places the armhole outline for sleeved styles. It runs as layered filters: an early exit on
    ''' SleeveStyle 27, then a list of UStyle names that get no armhole symbol, then sleeve-style
    ''' overrides, then neckline overrides, and finally ArmholeType. The first filter that matches
    ''' decides the result.
    ''' </summary>
    Friend Sub GetArmholeStyleDrawing()
        ' SleeveStyle 27 leaves the method before anything is placed, regardless of UStyle.
        If udtStyle.SleeveStyle = 27 Then Exit Sub

        ' UStyle is compared as exact text. The listed styles fall into an empty case and get no
        ' armhole symbol, while any other text, including an empty one, goes on to the checks in
        ' Case Else.
        Select Case udtStyleText.UStyle 'Used for sleeveless styles
            Case "Bias Cut Slip", "Chemise", "Kimono Robe", "Sundress",
                    "Strapped", "Strapless", "One Shoulder", "Off Shoulder",
                    "Asian", "Criss Cross", "Victorian", "Jeans", "Poncho",
                    "Tie Top", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                    "Corset 5", "Corset 6"
            Case Else
                ' SleeveStyle 31 or 7 always yields the single Classic outline, so FNeckline and
                ' ArmholeType are never read for them. The Or evaluates both comparisons, which is
                ' harmless here.
                If (udtStyle.SleeveStyle = 31) Or (udtStyle.SleeveStyle = 7) Then  'Pattern cutouts or set-in sleeve with gathers
                    SymbolName = "Classic"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    ' FNeckline 22 and 23 draw the armhole as separate upper and lower pieces
                    ' instead of one outline, overriding ArmholeType.
                    Select Case udtStyle.FNeckline
                        Case 23 'Neckline princess
                            SymbolName = "ClassicUpperArm"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ClassicLowerArm"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' With SleeveStyle 0 or negative, the upper piece is skipped and only the
                        ' lower piece can be placed. Example: SleeveStyle 0 with FNeckline 22
                        ' places ClassicLowerArm alone.
                        Case 22 'Armscye display
                            If udtStyle.SleeveStyle > 0 Then
                                SymbolName = "ClassicUpperArm"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' UStyle is compared as exact text here as well; any value other than
                            ' "Sundress" places the lower piece.
                            If udtStyleText.UStyle <> "Sundress" Then
                                SymbolName = "ClassicLowerArm" 'shows in Mod2-Upper wth royal blue color
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case Else
                            ' ArmholeType 2 and 3 share the Casual symbol. A value outside 1 to 5
                            ' places no armhole symbol.
                            Select Case udtStyle.ArmholeType 'Sleeve style
                                Case 1 'Classic armhole
                                    SymbolName = "Classic"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2 'Casual armhole
                                    SymbolName = "Casual"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3 'Bust line sleeves
                                    SymbolName = "Casual"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' The "Jumper" style skips the sleeveless outline entirely, so
                                ' nothing is placed for it under ArmholeType 4.
                                Case 4 'Sleeveless
                                    If udtStyleText.UStyle <> "Jumper" Then
                                        ' CollarStyle 19 and 20 swap in the sailor variant of the
                                        ' sleeveless outline; every other collar, including 0,
                                        ' gets the plain Sleeveless symbol.
                                        Select Case udtStyle.CollarStyle 'If Sailor
                                            Case 19, 20 'Sailor Portion of Hidden Sailor collar for area restriction so it would not go under belted shirt for when belted.
                                                SymbolName = "SleevelessSailor"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "Sleeveless"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    End If

                                Case 5 'Straight armhole
                                    SymbolName = "StraightArm"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                    End Select

                End If
        End Select
    End Sub

End Module
