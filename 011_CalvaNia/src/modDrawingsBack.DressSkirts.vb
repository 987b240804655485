' Builds a back drawing by choosing which named symbols to pass to PlaceBackDrawingSymbolBP,
' working only from the shared style records udtStyle and udtStyleText and the length code
' returned by GetDrawingLength. Control runs through one long decision tree: first the level the
' lower part starts at (ULength), then the lower style (LStyle), then waist fit, hemline sweep,
' length and other options, and each leaf sets the shared SymbolName and passes it with the shared
' point dpP0. Many leaves place two or more symbols, so the drawing is assembled from overlapping
' pieces in call order. After the tree, side box pleat and kick pleat symbols are added on their
' own, whatever style was chosen. The routine also writes defaults back into the shared style
' records when LStyle is unset.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Takes no arguments and returns nothing; everything it needs comes from module-level state
    ''' (udtStyle, udtStyleText, iLength, SymbolName, dpP0), so that state must be filled in before
    ''' the call. Every placement passes the same point dpP0, and the coordinate pairs in the
    ''' trailing comments below are not read by the code. The routine can be called with any
    ''' combination of style codes: combinations that match no Case simply place fewer symbols or
    ''' none, and no error is raised here.
    ''' </summary>
    Friend Sub GetDressSkirtBackDrawing()

        ' iLength is read once here and then tested all through the tree. The shown branches only
        ' ever match 1, 2 and 3, marked in comments as short, knee and long. Many branches have no
        ' Case for 1, so a short length there places no hem symbol at all, while branches that use
        ' Case Else treat every value other than 3, including 1, as knee length.
        iLength = GetDrawingLength()

        ' An unset lower style (0) is forced to 1 so that it falls into the straight group in both
        ' the waist and hipline trees. The assignment goes into the shared udtStyle record, so the
        ' caller and any later code see LStyle = 1 after this routine runs.
        If udtStyle.LStyle = 0 Then udtStyle.LStyle = 1

        ' The text form of the style is defaulted separately from the numeric one; the two fields
        ' are not kept in step here. The text is only read again in the side box pleat block at
        ' the end, where only the exact value "Straight Gored" adds extra symbols, so the
        ' "Classic" default adds none of them.
        If udtStyleText.LStyle = "" Then udtStyleText.LStyle = "Classic"

        ' ULength chooses between the waist tree (3) and the hipline tree (4). Any other value
        ' skips the whole tree, but the side box pleat and kick pleat blocks after End Select
        ' still run, so those symbols can appear on their own.
        Select Case udtStyle.ULength

            ' In the waist tree each LStyle branch decides for itself whether to place a waist
            ' lower-side symbol; some do (straight, princess, yoke, circular, handkerchief,
            ' flounce, side drape), others do not (empire, knife pleated, scarf hem), and
            ' eight-panel places one only when unfitted.
            Case 3 '--- WAIST

                ' LStyle values handled at waist level are 1, 18, 23, 4, 5, 6, 3, 7, 11, 16, 20,
                ' 17 and 15; any other value places nothing in this tree.
                Select Case udtStyle.LStyle

                    ' Three style codes share one path: a waistline piece chosen by fit, then a
                    ' hem piece chosen by sweep and length.
                    Case 1, 18, 23 '--- Straight Gored/ Straight Band (3B, 3C, 20, 21, 23, 26)

                        ' WaistFit 1 and 2 are the only values matched here; any other value skips
                        ' the waistline piece but the hem piece is still placed.
                        Select Case udtStyle.WaistFit

                            Case 1 '--- Fitted Waistline
                                SymbolName = "FittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 '--- Unfitted Waistline
                                SymbolName = "UnfittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' HemlineSweep 1, 2 and 3 select the straight, flared and tapered hem
                        ' symbols; iLength 1 matches no inner Case, so a short skirt in this group
                        ' gets only the waistline piece.
                        Select Case udtStyle.HemlineSweep

                            Case 1 '--- Straight Hemline
                                ' A long skirt places both a long piece and a knee piece, so the
                                ' long hem is drawn together with the knee-level outline. For
                                ' example, WaistFit 1, HemlineSweep 1, iLength 3 places
                                ' FittedLowerSide, then StraightLong, then StraightKnee, three
                                ' symbols in that order.
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "StraightKnee" '(0, 262.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "StraightLong" '(28.2, 225.9)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee" '(0, 262.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' For flared hems the knee piece is placed before the long piece, the
                            ' reverse of the straight order above.
                            Case 2 '-- Flared Hemline
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "FlaredKnee" '(0, 262.0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "FlaredKnee" '(0, 262.0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong" '(13.2, 217.2)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Tapered knee length uses TaperedKnee alone.
                            Case 3 '-- Tapered Hemline
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "TaperedKnee" '(0, 260.9)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    ' At long length this branch pairs StraightKnee, not
                                    ' TaperedKnee, with TaperedLong; the yoke branch further down
                                    ' uses TaperedKnee for the same case, so the two paths give
                                    ' different knee pieces.
                                    Case 3 '--- Long Skirt length
                                        SymbolName = "StraightKnee" '(0, 262.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong" '(21.4, 214.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select


                    ' Empire places no separate waistline piece; instead one combined symbol is
                    ' picked from fit, length and waist style, so each valid path places exactly
                    ' one symbol. iLength 1 matches nothing here and places nothing.
                    Case 4 '--- Empire (3D)

                        Select Case udtStyle.WaistFit

                            Case 1 '--- Fitted Waistline

                                Select Case iLength
                                    Case 2
                                        ' BWaistStyle 3 picks the gathered-down symbol, 2 the
                                        ' gathered-up one, and every other value, including 0 and
                                        ' 1, falls to the plain gathered symbol through Case Else.
                                        Select Case udtStyle.BWaistStyle
                                            Case 3      'Drop Gathered Down
                                                SymbolName = "EmpireGatheredDownKnee" '(0, 0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2 '--- Drop Gathered Up
                                                SymbolName = "EmpireGatheredUpKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredKnee" '(0, 0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        ' Same three-way waist style choice as at knee length,
                                        ' using the long symbols; no knee piece is added for long
                                        ' empire skirts.
                                        Select Case udtStyle.BWaistStyle
                                            Case 3       'Drop Gathered Down
                                                SymbolName = "EmpireGatheredDownLong" '(0, 0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2       'Drop Gathered Up
                                                SymbolName = "EmpireGatheredUpLong" '(0, 0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredLong" '(0, 0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' The unfitted empire path mirrors the fitted one exactly, swapping in
                            ' the symbols with "Unfitted" in their names.
                            Case 2 '--- Unfitted Waistline
                                Select Case iLength
                                    Case 2
                                        Select Case udtStyle.BWaistStyle
                                            Case 3    '--- Drop Gathered Down
                                                SymbolName = "EmpireGatheredUnfittedDownKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2      '--- Drop Gathered Up
                                                SymbolName = "EmpireGatheredUnfittedUpKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredUnfittedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' BWaistStyle is handled the same way as in the other empire
                                    ' leaves: 3, 2, then everything else.
                                    Case 3                '{Long Version}
                                        Select Case udtStyle.BWaistStyle
                                            Case 3      '--- Drop Gathered Down
                                                SymbolName = "EmpireGatheredUnfittedDownLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2    '--- Drop Gathered Up
                                                SymbolName = "EmpireGatheredUnfittedUpLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredUnfittedLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select

                    ' Princess places a waistline piece, then princess-specific hem pieces, then a
                    ' second set of generic hem pieces from the select that follows. For example,
                    ' WaistFit 1, HemlineSweep 1, iLength 3 places FittedLowerSide, PrincessShort,
                    ' PrincessKnee, PrincessLong, StraightLong and StraightKnee, six symbols in
                    ' that order.
                    Case 5 '--- Princess Styled (3A, 6)

                        ' As in the straight group, WaistFit values other than 1 and 2 place no
                        ' waistline piece.
                        Select Case udtStyle.WaistFit

                            Case 1 '--- Fitted Waistline
                                SymbolName = "FittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 '--- Unfitted Waistline
                                SymbolName = "UnfittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.HemlineSweep

                            ' For straight or tapered sweeps PrincessShort is placed first for
                            ' every length, including values outside 1 to 3, and knee and long
                            ' pieces are stacked on top of it.
                            Case 1, 3 ''-- Straight Or Tubular Hemline
                                SymbolName = "PrincessShort" '(9.7, 33.4)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "PrincessKnee" '(0.0, 262.5)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    ' Long length adds PrincessLong after the knee piece, so both
                                    ' outlines are drawn.
                                    Case 3 '--- Long Skirt length
                                        SymbolName = "PrincessKnee" ' (0.0, 262.5)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong" '(9.7, 219.3)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' For flared sweeps only iLength 1 places PrincessShort, and each
                            ' length places a single princess piece; the long case does not add
                            ' the knee one.
                            Case 2 '--- Flared Hemline
                                Select Case iLength
                                    Case 1 '--- short
                                        SymbolName = "PrincessShort" '(9.7, 33.4)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "FlaredPrincessKnee" '(0.0, 256.9)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "FlaredPrincessLong" '(23.0, 213.9)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                        ' This second pass over the same HemlineSweep adds the generic straight,
                        ' flared or tapered hem pieces on top of the princess ones just placed;
                        ' removing it would leave princess skirts without those outlines.
                        Select Case udtStyle.HemlineSweep
                            Case 1 '--- Straight Hemline
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "StraightKnee" '(0, 262.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "StraightLong" '(28.2, 225.9)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee" '(0, 262.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Long flared places FlaredLong before FlaredKnee here, the reverse of
                            ' the order used in the straight group above.
                            Case 2 '-- Flared Hemline

                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "FlaredKnee" '(0, 262.0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "FlaredLong" '(13.2, 217.2)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKnee" '(0, 262.0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Long tapered here places TaperedLong first and then StraightKnee.
                            Case 3 '-- Tapered Hemline

                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "TaperedKnee" '(0, 260.9)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "TaperedLong" '(21.4, 214.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee" '(0, 262.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' Yoke places a waistline piece, then StraightShortHem, then pieces chosen by
                    ' the yoke style LYoke, which runs from 1 to 7 in the shown cases.
                    Case 6 '--- Yoke

                        Select Case udtStyle.WaistFit

                            ' WaistFit picks the waistline piece; values other than 1 and 2 leave
                            ' it out.
                            Case 1 '--- Fitted Waistline In All Cases
                                SymbolName = "FittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 '--- Unfitted Waistline
                                SymbolName = "UnfittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' StraightShortHem is placed unconditionally for every yoke style and
                        ' length, so it appears under all LYoke choices, including values that
                        ' match nothing below.
                        SymbolName = "StraightShortHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' LYoke 1 uses the ordinary sweep-based hem, 2 drop gathered, 3 princess,
                        ' 4 drop pleated, 5 handkerchief, 6 side drape and 7 circular; any other
                        ' value leaves only the waistline piece and StraightShortHem.
                        Select Case udtStyle.LYoke

                            Case 1 '--- Yoke Style

                                ' Same sweep and length choices as the straight group, except the
                                ' tapered long case.
                                Select Case udtStyle.HemlineSweep

                                    Case 1 '--- Straight Hemline
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "StraightKnee" '(0, 262.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3 '--- Long Skirt length
                                                SymbolName = "StraightLong" '(28.2, 225.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee" '(0, 262.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    Case 2 '-- Flared Hemline
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "FlaredKnee" '(0, 262.0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FlaredKnee" '(0, 262.0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLong" '(13.2, 217.2)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    Case 3 '-- Tapered Hemline
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "TaperedKnee" '(0, 260.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            ' Unlike the straight group, yoke tapered long uses
                                            ' TaperedKnee with TaperedLong.
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "TaperedKnee" '(0, 260.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedLong" '(21.4, 214.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                End Select

                            ' Drop gathered places one symbol for knee or long and nothing for
                            ' short; it ignores HemlineSweep.
                            Case 2 ' Drop Gathered (3A)
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "DropGatheredKnee" '(0, 266.0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "DropGatheredLong" '(18.3, 218.4)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            ' Yoke princess is built in layers for each sweep: the generic hem
                            ' pieces, then princess pieces, then, for straight and tapered sweeps,
                            ' two-gore panel pieces.
                            Case 3 '--- Princess (3B)

                                Select Case udtStyle.HemlineSweep

                                    Case 1 '--- Straight Hemline
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "StraightKnee" '(0, 262.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3 '--- Long Skirt length
                                                SymbolName = "StraightLong" '(28.2, 225.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee" '(0, 262.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' Princess outline pieces are stacked after the generic
                                        ' straight hem; long adds PrincessLong after PrincessKnee.
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "PrincessKnee" '(0, 262.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3 '--- Long Skirt length
                                                SymbolName = "PrincessKnee" '(0, 262.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessLong" '(28.2, 222.8)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                        ' Only NumGores = 2 adds panel pieces; any other gore
                                        ' count places none, and long length again stacks the knee
                                        ' and long panel pieces.
                                        Select Case udtStyle.NumGores
                                            Case 2 '--- Two Gored Princess
                                                Select Case iLength
                                                    Case 2 '--- Knee Huglength
                                                        SymbolName = "PrincessPanelKnee"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 3 '--- Long Skirt length
                                                        SymbolName = "PrincessPanelKnee"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "PrincessPanelLong"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                End Select

                                        End Select


                                    ' Flared yoke princess places the generic flared pieces, then
                                    ' one drop flared princess piece per length.
                                    Case 2 '-- Flared Hemline
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "FlaredKnee" '(0, 262.0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FlaredKnee" '(0, 262.0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLong" '(13.2, 217.2)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' Unlike the straight and tapered paths, the flared path
                                        ' has no NumGores check, so no panel pieces are placed for
                                        ' it.
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "DropFlaredPrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3 '--- Long Skirt length
                                                SymbolName = "DropFlaredPrincessLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                    ' Tapered yoke princess places TaperedKnee, plus TaperedLong
                                    ' at long length, before the princess layers.
                                    Case 3 '-- Tapered Hemline
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "TaperedKnee" '(0, 260.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3 '--- Long Skirt length
                                                SymbolName = "TaperedKnee" '(0, 260.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedLong" '(21.4, 214.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select


                                        ' Same princess layering as the straight sweep:
                                        ' PrincessKnee, plus PrincessLong at long length.
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "PrincessKnee" ' (0, 257.8)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3 '--- Long Skirt length
                                                SymbolName = "PrincessKnee" ' (0, 257.8)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessLong" '(23.0, 213.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' Panel pieces again depend only on NumGores = 2.
                                        Select Case udtStyle.NumGores
                                            Case 2   '--- Two Gored Princess

                                                Select Case iLength
                                                    Case 2 '--- Knee Huglength
                                                        SymbolName = "PrincessPanelKnee" ' (0, 259.1)
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                    Case 3 '--- Long Skirt length
                                                        SymbolName = "PrincessPanelKnee" '(0, 259.1)
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "PrincessPanelLong" ' (23.2, 215.6)
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End Select

                                        End Select

                                End Select

                            ' Drop pleated places one symbol per length and nothing for short.
                            Case 4 '--- Drop Pleated (3F, 16C)
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "DropPleatedKnee" ' (10.7, 264.1)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 '--- Long Skirt length
                                        SymbolName = "DropPleatedLong" ' (35.9, 253.5)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Handkerchief yoke places the handkerchief piece, then zip extension
                            ' pieces when no back closure is set.
                            Case 5 '--- Handkerchief (3G, 14B, 14C, 14D)
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "HandkerchiefKnee" ' 265.8
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "HandkerchiefLong" ' (10.0, 255.2)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                ' BClosure = 0 adds SkirtZipExtensionKnee at every length,
                                ' including short; a long skirt then adds SkirtZipExtensionLong as
                                ' well, so iLength 3 gives two zip pieces.
                                If udtStyle.BClosure = 0 Then
                                    SymbolName = "SkirtZipExtensionKnee" ' (31.2, 237.4)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If iLength = 3 Then
                                        SymbolName = "SkirtZipExtensionLong" ' (35.2, 199.4)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                End If

                            ' Side drape places a single back drape symbol for knee or long,
                            ' nothing for short.
                            Case 6 ' Side drape
                                Select Case iLength
                                    Case 2     '--- Knee Huglength
                                        SymbolName = "SideDrapeBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SideDrapeBackLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Here Case Else catches every length other than 3, so short and knee
                            ' both get CircleSkirtKnee.
                            Case 7 '--- Circular Flounce (2E)
                                Select Case iLength
                                    Case 3 '--- Long Skirt length
                                        SymbolName = "CircleSkirtLong" ' (8.6, 257.8)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else '--- Knee Huglength, short
                                        SymbolName = "CircleSkirtKnee" ' (1.3, 246.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' Circular places a waistline piece, then one circle skirt piece by length.
                    Case 3 '--- Circular Flounce (2E)

                        ' Case Else makes fitted the default: any WaistFit other than 2, including
                        ' 0, places FittedLowerSide.
                        Select Case udtStyle.WaistFit

                            Case 2 '--- Unfitted Waistline
                                SymbolName = "UnfittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else '--- Fitted Waistline
                                SymbolName = "FittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' Unlike the circular option inside yoke, this one has no Case Else, so
                        ' iLength 1 places only the waistline piece.
                        Select Case iLength
                            Case 2 '--- Knee Huglength
                                SymbolName = "CircleSkirtKnee" ' (1.3, 246.6)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 '--- Long Skirt length
                                SymbolName = "CircleSkirtLong" ' (8.6, 257.8)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Knife pleated places no separate waistline piece; the fit is carried by the
                    ' choice between the fitted and unfitted knife pleat symbols, and WaistFit
                    ' values other than 1 and 2 place nothing.
                    Case 7 '--- Knife Pleated

                        Select Case udtStyle.WaistFit

                            Case 1 '--- Fitted Waistline

                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "EmpireKnifePleatsKnee" ' (5.5, 260.4)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "EmpireKnifePleatsLong" '(32.7, 236.7)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2 '--- Unfitted Waistline
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "EmpireUnfittedKnifePleatsKnee" ' (5.5, 260.4)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "EmpireUnfittedKnifePleatsLong" '(32.7, 236.7)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' Handkerchief places a waistline piece (fitted unless WaistFit is 2), one
                    ' handkerchief piece by length, and then up to four closure-related pieces.
                    Case 11 '--- Handkerchief


                        Select Case udtStyle.WaistFit

                            Case 2 '--- Unfitted Waistline
                                SymbolName = "UnfittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else '--- Fitted Waistline
                                SymbolName = "FittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        Select Case iLength
                            Case 2 '--- Knee Huglength
                                SymbolName = "HandkerchiefKnee" '265.7
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 '--- Long Skirt length
                                SymbolName = "HandkerchiefLong" ' from 255.2 'To 10.0
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' With BClosure = 0 this branch places BackEmpire, SkirtZipExtension and
                        ' SkirtZipExtensionKnee for every length, and SkirtZipExtensionLong only
                        ' when iLength is 3. The hipline handkerchief branch adds only the knee
                        ' and long zip pieces, not the first two.
                        If udtStyle.BClosure = 0 Then
                            SymbolName = "BackEmpire" ' (24.6, 235.9)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "SkirtZipExtension" ' (31.2, 237.4)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "SkirtZipExtensionKnee" ' (31.2, 237.4)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong" ' (35.2, 199.4)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        End If


                    ' Flounce places a waistline piece, then one tiered flounce symbol chosen from
                    ' the flounce type text, the tier count and the length.
                    Case 16 '--- Flounce (2B, 2C, 2D, 15A - 15D)

                        Select Case udtStyle.WaistFit

                            Case 1 '--- Fitted Waistline
                                SymbolName = "FittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 '--- Unfitted Waistline
                                SymbolName = "UnfittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' The flounce type comes from the text record, not a numeric code, and is
                        ' matched against the five listed strings; any other text, including
                        ' empty, places only the waistline piece.
                        Select Case udtStyleText.SkirtFlounce

                            Case "Circular" '--- Circular Flounce (2B)

                                ' NumTiers 1, 2 and 3 map to symbols whose names start with
                                ' ThreeTier, FourTier and FiveTier respectively; any other tier
                                ' count places no flounce piece. The same mapping is repeated in
                                ' every flounce type below.
                                Select Case udtStyle.NumTiers

                                    Case 1 '--- One Tier Only
                                        ' Every flounce leaf uses Case Else for knee, so any
                                        ' length other than 3, including short, gets the knee
                                        ' symbol.
                                        Select Case iLength
                                            Case 3 '--- Mid-Calf Long Length
                                                SymbolName = "ThreeTierFlounceLong" ' (3.9, 263.3)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "ThreeTierFlounceKnee" ' (3.9, 263.3)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                    Case 2 '--- Two Tier Only
                                        Select Case iLength
                                            Case 3 '--- Mid-Calf Long Length
                                                SymbolName = "FourTierFlounceLong" ' (3.9, 262.8)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FourTierFlounceKnee" ' (3.9, 262.8)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                    Case 3 '--- Three Tier Only
                                        Select Case iLength
                                            Case 3 '--- Mid-Calf Long Length
                                                SymbolName = "FiveTierFlounceLong" ' (3.9, 262.3)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FiveTierFlounceKnee" ' (3.9, 262.3)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                End Select

                            ' Gathered flounce follows the same tier and length mapping; the
                            ' three-tier symbols here are named FiveTierLong and FiveTierKnee
                            ' without the word Gathered.
                            Case "Gathered" '--- Gathered Flounce (2C)

                                Select Case udtStyle.NumTiers

                                    Case 1 '--- One Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "ThreeTierGatheredLong" ' (8.1, 254.7)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "ThreeTierGatheredKnee" ' (4.7, 264.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                    Case 2 '--- Two Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FourTierGatheredLong" ' (8.1, 254.2)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FourTierGatheredKnee" ' (4.7, 264.4)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                    Case 3 '--- Three Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FiveTierLong" ' (8.2, 253.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FiveTierKnee" ' (4.8, 263.8)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                End Select

                            ' Pleated flounce follows the same tier and length mapping.
                            Case "Pleated" '--- Knife Pleats Flounce (2D)

                                Select Case udtStyle.NumTiers

                                    Case 1 '--- One Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "ThreeTierPleatedLong" ' (11.7, 243.0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "ThreeTierPleatedKnee" ' (4.4, 264.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                    Case 2 '--- Two Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FourTierPleatedLong" ' (11.7, 242.7)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FourTierPleatedKnee" ' (4.4, 263.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                    Case 3 '--- Three Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FiveTierPleatedLong" ' (11.7, 242.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FiveTierPleatedKnee" ' (4.4, 263.3)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                End Select

                            ' Handkerchief flounce follows the same tier and length mapping.
                            Case "Handkerchief" '--- Handkerchief Flounce (2D)

                                Select Case udtStyle.NumTiers

                                    Case 1 '--- One Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "ThreeTierHandkerchiefLong" ' (15.5, 241.0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "ThreeTierHandkerchiefKnee" ' (3.2, 264.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select


                                    Case 2 '--- Two Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FourTierHandkerchiefLong" ' (15.5, 241.0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FourTierHandkerchiefKnee" ' (3.2, 265.4)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                    Case 3 '--- Three Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FiveTierHandkerchiefLong" ' (15.5, 241.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FiveTierHandkerchiefKnee" ' (3.3, 265.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                End Select

                            ' Petal flounce follows the same tier and length mapping.
                            Case "Petal" '--- Petal Flounce (2E)

                                Select Case udtStyle.NumTiers

                                    Case 1 '--- One Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "ThreeTierPetalLong" ' (7.8, 253.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "ThreeTierPetalKnee" ' (4.7, 264.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select


                                    Case 2 '--- Two Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FourTierPetalLong" ' (7.8, 253.2)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FourTierPetalKnee" ' (4.7, 264.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                    Case 3 '--- Three Tier Only
                                        Select Case iLength
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "FiveTierPetalLong" ' (7.8, 253.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else '--- Knee Huglength
                                                SymbolName = "FiveTierPetalKnee" ' (4.7, 264.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        End Select

                                End Select

                        End Select

                    ' Scarf hem places no separate waistline piece; fit and length choose one of
                    ' four combined symbols, and WaistFit values other than 1 and 2 place nothing.
                    Case 20 ' Scarf Hem Back (22C)

                        Select Case udtStyle.WaistFit

                            Case 1 '--- Fitted Waistline
                                ' Case Else makes every length other than 3 use the knee symbol.
                                Select Case iLength
                                    Case 3 '--- Long Skirt length
                                        SymbolName = "ScarfHemBackLong" ' 255.2
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else '--- Knee Huglength
                                        SymbolName = "ScarfHemBackKnee" ' 265.7
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2 '--- Unfitted Waistline
                                Select Case iLength
                                    Case 3 '--- Long Skirt length
                                        SymbolName = "ScarfHemUnfittedBackLong" ' 255.2
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else '--- Knee Huglength
                                        SymbolName = "ScarfHemUnfittedBackKnee" ' 265.7
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' Side drape at waist level places a waistline piece and one drape piece;
                    ' short length gets only the waistline piece.
                    Case 17 '--- Left Side Drape (22D) Back

                        Select Case udtStyle.WaistFit

                            Case 1 '--- Fitted Waistline
                                SymbolName = "FittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2 '--- Unfitted Waistline
                                SymbolName = "UnfittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case iLength
                            Case 2 '--- Knee Huglength
                                SymbolName = "SideDrapeBack" ' 270
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 '--- Long Skirt length
                                SymbolName = "SideDrapeBackLong" ' 270
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' EmpireEightPanel is placed first for every fit and length, before the
                    ' fit-dependent panel pieces.
                    Case 15 '--- Empire Eight-Panel (17C)
                        SymbolName = "EmpireEightPanel" ' (4.4, 260.5)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Select Case udtStyle.WaistFit
                            ' The fitted path places no waistline piece, only Panel pieces by
                            ' length.
                            Case 1 '--- Fitted Waistline
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "PanelKnee" ' (2.5, 262.4)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "PanelLong" ' (20.2, 229.1)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                            ' The unfitted path places UnfittedLowerSide and then the
                            ' PanelStraight pieces, so fitted and unfitted eight-panel differ in
                            ' both the waistline and the panel symbols.
                            Case 2 '--- Unfitted Waistline
                                SymbolName = "UnfittedLowerSide" '(0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "PanelStraightKnee" ' (2.5, 262.4)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "PanelStraightLong" ' (20.2, 229.1)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                        End Select
                End Select

            ' In the hipline tree the waistline piece is placed once for every style before the
            ' style select, instead of inside each style as in the waist tree.
            Case 4 '--- Hipline

                Select Case udtStyle.WaistFit

                    Case 1 '--- Fitted Waistline
                        ' FDarts = 11 suppresses the waistline piece for both fits; any other
                        ' FDarts value, and WaistFit 1 or 2, places it.
                        If udtStyle.FDarts <> 11 Then
                            SymbolName = "FittedLowerSide" ' (0, 0)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 2 '--- Unfitted Waistline
                        If udtStyle.FDarts <> 11 Then
                            SymbolName = "UnfittedLowerSide" '(0, 0)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

                ' LStyle values handled at hipline level are 1, 18, 4, 5, 7, 3, 11 and 17, with 2,
                ' 6, 8, 9 and 10 listed but empty; the meaning of some codes differs from the
                ' waist tree.
                Select Case udtStyle.LStyle

                    ' Code 23 is not in this group at hipline level, so LStyle 23 with ULength 4
                    ' places only the waistline piece. The hem choices below match the waist
                    ' straight group.
                    Case 1, 18 '--- Straight Gored/ Straight Band (3E, 3F, 3G, 21, 22A, 24, 27)

                        Select Case udtStyle.HemlineSweep

                            Case 1 '--- Straight Hemline
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "StraightKnee" '(0, 262.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "StraightLong" '(28.2, 225.9)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee" '(0, 262.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2 '--- Flared Hemline
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "FlaredKnee" '(0, 262.0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "FlaredKnee" '(0, 262.0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong" '(13.2, 217.2)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 3 '--- Tapered Hemline
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "TaperedKnee" '(0, 260.9)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "StraightKnee" '(0, 262.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong" '(21.4, 214.6)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select

                    ' Drop waistline empire picks one drop gathered symbol from length and waist
                    ' style and ignores WaistFit for the hem; short places nothing.
                    Case 4 '--- Drop Waistline Empire (4C)

                        Select Case iLength

                            Case 2 '--- Knee Huglength
                                ' BWaistStyle 3 gives the down variant, 2 the up variant, and any
                                ' other value the plain one.
                                Select Case udtStyle.BWaistStyle
                                    Case 3
                                        SymbolName = "DropGatheredDownKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "DropGatheredUpKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredKnee" '(0, 267)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 3 '--- Long Skirt length
                                Select Case udtStyle.BWaistStyle
                                    Case 3
                                        SymbolName = "DropGatheredDownLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "DropGatheredUpLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredLong" '(8.2, 253.3)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select

                    ' Hipline princess handles straight and tapered sweeps together and flared
                    ' separately; each path stacks generic hem, princess or drop pieces, and panel
                    ' pieces.
                    Case 5 '--- Princess Styled (4A, 4B, 6)

                        Select Case udtStyle.HemlineSweep

                            Case 1, 3 ''-- Straight Or Tubular Hemline

                                ' HemlineSweep is tested again to split the already-combined
                                ' straight and tapered case, so only the generic hem piece differs
                                ' between them.
                                Select Case udtStyle.HemlineSweep

                                    Case 1 '--- Straight Hemline
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "StraightKnee" '(0, 262.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3 '--- Long Skirt length
                                                SymbolName = "StraightLong" '(28.2, 225.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee" '(0, 262.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    Case 3 '-- Tapered Hemline
                                        Select Case iLength
                                            Case 2 '--- Knee Huglength
                                                SymbolName = "TaperedKnee" '(0, 260.9)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            ' Tapered long again pairs StraightKnee with
                                            ' TaperedLong, as in the straight group.
                                            Case 3 '--- Long Skirt length
                                                SymbolName = "StraightKnee" '(0, 262.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedLong" '(21.4, 214.6)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                End Select

                                ' The princess piece depends on the waist style: 3 places
                                ' DropPrincessPointedDown alone, 2 places DropPrincessPointedUp
                                ' followed by PrincessKnee, and any other value places
                                ' PrincessKnee alone.
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        Select Case udtStyle.BWaistStyle
                                            Case 3    '--- Drop Pointed Down
                                                SymbolName = "DropPrincessPointedDown" ' (0.0, 262.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2  '--- Drop Pointed Up
                                                SymbolName = "DropPrincessPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessKnee" ' (0.0, 262.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else  '--- Straight
                                                SymbolName = "PrincessKnee" ' (0.0, 262.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    ' Long length uses the same three-way waist style choice and
                                    ' then always adds PrincessLong.
                                    Case 3
                                        Select Case udtStyle.BWaistStyle
                                            Case 3                   '--- Drop Pointed Down
                                                SymbolName = "DropPrincessPointedDown" ' (0.0, 262.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2          '--- Drop Pointed Up
                                                SymbolName = "DropPrincessPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessKnee" ' (0.0, 262.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else                '--- Straight
                                                SymbolName = "PrincessKnee" ' (0.0, 262.5)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' PrincessLong is added after whichever waist style symbol
                                        ' was placed, so a long skirt with BWaistStyle 3 gets
                                        ' DropPrincessPointedDown and PrincessLong but no
                                        ' PrincessKnee.
                                        SymbolName = "PrincessLong" ' (9.7, 219.3)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                ' Only NumGores = 2 adds panel pieces; long stacks the knee and
                                ' long panels.
                                Select Case udtStyle.NumGores
                                    Case 2  '--- Two Gored Princess
                                        Select Case iLength
                                            Case 2   '--- Knee Huglength
                                                SymbolName = "PrincessPanelKnee" ' (0.1, 262.2)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3   '--- Long Skirt length
                                                SymbolName = "PrincessPanelKnee" ' (0.1, 262.2)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong" ' (21.6, 214.0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                End Select

                            ' Flared hipline princess places the generic flared pieces, then drop
                            ' flared princess pieces chosen by waist style, then two-gore panels.
                            Case 2 '-- Flared Hemline
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        SymbolName = "FlaredKnee" '(0, 262.0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 '--- Long Skirt length
                                        SymbolName = "FlaredKnee" '(0, 262.0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong" '(13.2, 217.2)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                ' BWaistStyle 3 and 2 pick the pointed down and up variants; any
                                ' other value uses DropFlaredPrincessKnee, and for short length
                                ' nothing is placed.
                                Select Case iLength
                                    Case 2 '--- Knee Huglength
                                        Select Case udtStyle.BWaistStyle
                                            Case 3   '--- Drop Pointed Down
                                                SymbolName = "DropFlaredPrincessPointedDown"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2  '--- Drop Pointed Up
                                                SymbolName = "DropFlaredPrincessPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else    '--- Straight
                                                SymbolName = "DropFlaredPrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    Case 3
                                        Select Case udtStyle.BWaistStyle
                                            Case 3 '--- Drop Pointed Down
                                                SymbolName = "DropFlaredPrincessPointedDown"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 2  '--- Drop Pointed Up
                                                SymbolName = "DropFlaredPrincessPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case Else    '--- Straight
                                                SymbolName = "DropFlaredPrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' Long length always adds DropFlaredPrincessLong after the
                                        ' waist style piece. For example, HemlineSweep 2,
                                        ' BWaistStyle 2, iLength 3 places FlaredKnee, FlaredLong,
                                        ' DropFlaredPrincessPointedUp and DropFlaredPrincessLong.
                                        SymbolName = "DropFlaredPrincessLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                ' Panel pieces here use the DropFlaredPrinPanel symbols and, as
                                ' elsewhere, only for NumGores = 2.
                                Select Case udtStyle.NumGores
                                    Case 2  '--- Two Gored Princess

                                        Select Case iLength
                                            Case 2   '--- Knee Huglength
                                                SymbolName = "DropFlaredPrinPanelKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3   '--- Long Skirt length
                                                SymbolName = "DropFlaredPrinPanelKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "DropFlaredPrinPanelLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                End Select

                        End Select

                    ' At hipline level code 7 means drop pleated, while in the waist tree the same
                    ' code selects knife pleated symbols.
                    Case 7 '--- Drop Pleated (4E)
                        Select Case iLength
                            Case 2 '--- Knee Huglength
                                SymbolName = "DropPleatedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 '--- Long Skirt length
                                SymbolName = "DropPleatedLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Hipline circular has no waist fit choice of its own because the waistline
                    ' piece was already placed above; short places nothing more.
                    Case 3 '--- Circular Flounce (4G)
                        Select Case iLength
                            Case 2 '--- Knee Huglength
                                SymbolName = "CircleSkirtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 '--- Long Skirt length
                                SymbolName = "CircleSkirtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Hipline handkerchief places one piece by length, then zip pieces when
                    ' BClosure is 0.
                    Case 11 '--- Handkerchief (4C)
                        Select Case iLength
                            Case 2 '--- Knee Huglength
                                SymbolName = "HandkerchiefKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 '--- Long Skirt length
                                SymbolName = "HandkerchiefLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' SkirtZipExtensionKnee is placed at every length once BClosure is 0, and
                        ' iLength 3 adds SkirtZipExtensionLong after it.
                        If udtStyle.BClosure = 0 Then
                            SymbolName = "SkirtZipExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        End If

                    ' Side drape at hipline places one drape symbol for knee or long and nothing
                    ' for short.
                    Case 17 '--- Right Side Drape (22E)
                        Select Case iLength
                            Case 2 '--- Knee Huglength
                                SymbolName = "SideDrapeBack" ' (0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3 '--- Long Skirt length
                                SymbolName = "SideDrapeBackLong" ' (0, -31)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' These codes are matched on purpose with an empty body, so they get only the
                    ' waistline piece placed above.
                    Case 2, 6, 8, 9, 10

                End Select

        End Select

        ' Side box pleat pieces are added after the whole tree for any ULength and LStyle, so they
        ' stack on whatever the tree placed. Each length places one side pleat piece, adds a
        ' princess side pleat piece when the text style is "Straight Gored", and adds a panel
        ' piece when NumGores is also 2.
        If udtStyle.SsBoxPleat = True Then

            Select Case iLength

                ' For example, iLength 3, text style "Straight Gored" and NumGores 2 place
                ' SidePleatLong, SidePleatPrincessLong and SidePleatPanelLong, three symbols in
                ' that order.
                Case 3              ' LongLength
                    SymbolName = "SidePleatLong" '(12.5, 222.1)
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' This test reads the text style, not the numeric LStyle, so it depends on
                    ' udtStyleText being set by the caller; after the default on entry an empty
                    ' text becomes "Classic" and adds nothing here.
                    Select Case udtStyleText.LStyle

                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessLong" '(12.5, 222.3)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "SidePleatPanelLong" '(12.5, 222.5)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                ' Knee length uses the same three-step rule with the knee symbols.
                Case 2              ' KneeLength
                    SymbolName = "SidePleatKnee" '(12.5, 262.7)
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyleText.LStyle

                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessKnee" '(12.5, 262.9)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "SidePleatPanelKnee" '(12.5, 262.8)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                ' Unlike most of the tree, short length has its own side pleat symbols here.
                Case 1                 'Short
                    SymbolName = "SidePleatShort" '(12.5, 262.1)
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyleText.LStyle

                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessShort" '(12.5, 262.1)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.NumGores
                                Case 2

                                    SymbolName = "SidePleatPanelShort" '(12.5, 262.3)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select
            End Select

        End If

        ' Kick pleat runs independently of the side box pleat block, so both sets are placed when
        ' both flags are set. It places one symbol per length, 1 to 3, and nothing for any other
        ' length.
        If udtStyle.BKickPleat = True Then

            Select Case iLength

                Case 3              ' LongLength
                    SymbolName = "KickPleatLong" '(12.5, 222.1)
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2              ' KneeLength
                    SymbolName = "KickPleatKnee" '(12.6, 262.8)
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 1                 'Short
                    SymbolName = "KickPleatShort" '(12.5, 262.2)
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        End If

    End Sub

End Module
