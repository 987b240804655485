' Adds to the partial module modDrawingsBack a routine that turns the stored skirt choices into
' named outline symbols for the back view. Data flows one way. GetDrawingLength supplies iLength,
' and the udtStyle numbers and udtStyleText strings pick the names. Each name is written to the
' shared SymbolName and passed to PlaceBackDrawingSymbolBP with the shared point dpP0. The routine
' writes defaults back into udtStyle.LStyle and udtStyleText.LStyle, so later readers of those
' fields see the defaults. The style records and dpP0 must be set before the call, and nothing in
' the routine removes pieces placed earlier.
Imports System.Math
Imports DevExpress.XtraRichEdit.Model
Imports CADEngineCameo.NET

Partial Module modDrawingsBack

    ''' <summary>
    ''' Builds the back view of the skirt by placing named outline pieces, each at the same point
    ''' dpP0, so the drawing is the overlay of every piece placed in one call. Body pieces are
    ''' chosen from udtStyle.ULength and the style text. Side box pleats and the kick pleat are then
    ''' added for any ULength. No branch removes a piece; each one only adds. SymbolName is assigned
    ''' just before every call and still holds the last name placed when the method returns.
    ''' </summary>
    Friend Sub GetDressSkirtBackDrawing()
        ' Every branch below reads iLength. Length 2 places the Knee pieces and length 3 the Long
        ' pieces. Length 1 places the Short pieces only in Gored, the side pleats and the kick
        ' pleat. Many branches have no case for 1 and place no hemline for it, while the Case Else
        ' branches place the Knee piece. The value stays in iLength after the call.
        iLength = GetDrawingLength()
        ' For a numeric field, comparing with Nothing is true when the value is 0, so an unset
        ' style becomes 1 before any branch reads it. The branches below select on
        ' udtStyleText.LStyle, not on this field.
        If udtStyle.LStyle = Nothing Then udtStyle.LStyle = 1
        ' In Visual Basic a string that is Nothing also compares equal to "", so unset style text
        ' falls back to "Classic" as well. Under ULength 3 that reaches the Classic/Pleated/Wrap
        ' branch, and under ULength 4 the Classic branch.
        If udtStyleText.LStyle = "" Then udtStyleText.LStyle = "Classic"

        ' Only ULength 3 and 4 are handled. Under 3 the gathered and knife-pleated styles place
        ' pieces named Empire, and under 4 pieces named Drop. Any other value places no body
        ' pieces and goes straight on to the box pleats and kick pleat.
        Select Case udtStyle.ULength
            ' ULength 3 dispatches on the style text through exact string cases. Text that matches
            ' none of them, such as "Straight Gored", which the box pleat code tests for, places
            ' no body piece here, so such a skirt gets at most pleats from the later blocks.
            Case 3
                ' The style cases below are all different strings, so at most one style branch
                ' runs per call.
                Select Case udtStyleText.LStyle
                    ' Pleated and Wrap fall into this case, so under ULength 3 they read the sweep
                    ' text and place the same lower-side and hemline pieces as Classic.
                    Case "Classic", "Pleated", "Wrap"

                        ' Only WaistFit 1 and 3 place a lower-side piece here, and the same holds
                        ' in Gored, Yoked, Flounced, Draped and under ULength 4. Circle,
                        ' Handkerchief and Eight Panel instead fall back to the semi-fitted piece
                        ' for every value other than 3.
                        Select Case udtStyle.WaistFit
                            ' As an example, WaistFit 1 places SemiFittedLowerSide first, so
                            ' Classic with sweep "Flared" at length 3 places SemiFittedLowerSide,
                            ' FlaredKnee and FlaredLong in that order. WaistFit 2 or 0 goes
                            ' straight to the hemline pieces.
                            Case 1
                                SymbolName = "SemiFittedLowerSide"
                                ' Every placement in this routine passes the same dpP0, so pieces
                                ' are told apart only by name, and none of them is offset here.
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' WaistFit 3 is the only other value that adds a lower side in this
                            ' branch, and it uses the unfitted piece.
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' This branch reads the text form of the sweep. "Straight", "Flared" and
                        ' "Tapered" place the same hemline pieces that the numeric
                        ' udtStyle.HemlineSweep values 1, 2 and 3 place in Gored, Yoked and under
                        ' ULength 4.
                        Select Case udtStyleText.HemlineSweep
                            ' The sweep text must equal one of three exact strings. Any other
                            ' text, including an empty one, places no hemline, so such a skirt
                            ' shows only its lower side plus any pleats added later.
                            Case "Straight"
                                ' The long length is drawn as the knee piece plus a long piece.
                                ' Length 3 places both, length 2 only the knee piece, and length 1
                                ' neither.
                                Select Case iLength
                                    ' Length 2 ends at the knee piece alone.
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    ' At length 3 StraightLong is placed before StraightKnee,
                                    ' while the flared case below places its knee piece first.
                                    ' Both place the same pair of names, and only the call order
                                    ' differs.
                                    Case 3
                                        SymbolName = "StraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' The flared sweep follows the same length rule as the straight one,
                            ' using Flared names.
                            Case "Flared"
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    ' Here the knee piece comes first and FlaredLong second.
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "FlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' The tapered sweep is the only text sweep whose length 3 case draws
                            ' its knee section from a different sweep's piece.
                            Case "Tapered"
                                Select Case iLength
                                    ' Length 2 uses the tapered knee piece itself.
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        ' At length 3 the knee section comes from StraightKnee,
                                        ' and TaperedKnee is placed only at length 2. ULength 4
                                        ' uses the same pairing, while the tapered yoke branches
                                        ' place TaperedKnee together with TaperedLong.
                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "TaperedLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select

                    ' No separate lower-side piece is placed for gathered skirts. WaistFit 1
                    ' selects the Empire pieces and 3 the EmpireUnfitted pieces, while any other
                    ' fit, or length 1, places nothing.
                    Case "Gathered"
                        ' Gathered under ULength 3 chooses one of twelve Empire names from three
                        ' keys in turn: WaistFit (1 or 3), iLength (2 or 3) and BWaistStyle (3, 2
                        ' or other). Any other WaistFit places nothing for this style.
                        Select Case udtStyle.WaistFit
                            Case 1
                                ' Any length other than 2 or 3, including 1, falls through with
                                ' nothing placed.
                                Select Case iLength
                                    Case 2
                                        ' BWaistStyle 3 picks the Down piece, 2 the Up piece, and
                                        ' any other value, including 0, the plain piece. For
                                        ' example, WaistFit 3 at length 2 with BWaistStyle 2
                                        ' places EmpireGatheredUnfittedUpKnee.
                                        Select Case udtStyle.BWaistStyle
                                            ' BWaistStyle 3 is tested before 2, but the cases do
                                            ' not overlap, so their order has no effect on which
                                            ' piece is placed.
                                            Case 3
                                                SymbolName = "EmpireGatheredDownKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "EmpireGatheredUpKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' The long branch mirrors the knee branch with Long names. It
                                    ' places no knee piece beneath, unlike the straight and flared
                                    ' hemlines.
                                    Case 3
                                        Select Case udtStyle.BWaistStyle
                                            Case 3
                                                SymbolName = "EmpireGatheredDownLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "EmpireGatheredUpLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' WaistFit 3 repeats the same length and waist-style grid with names
                            ' that carry Unfitted.
                            Case 3
                                Select Case iLength
                                    Case 2
                                        Select Case udtStyle.BWaistStyle
                                            Case 3
                                                SymbolName = "EmpireGatheredUnfittedDownKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "EmpireGatheredUnfittedUpKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredUnfittedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' For example, length 3 with BWaistStyle 0 reaches Case Else
                                    ' and places EmpireGatheredUnfittedLong.
                                    Case 3
                                        Select Case udtStyle.BWaistStyle
                                            Case 3
                                                SymbolName = "EmpireGatheredUnfittedDownLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "EmpireGatheredUnfittedUpLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredUnfittedLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select

                    ' Gored reads the numeric udtStyle.HemlineSweep twice. The first select places
                    ' the princess seam pieces and the second places the hemline outline.
                    Case "Gored"
                        ' The Gored lower side follows the Classic rule, where only WaistFit 1 and
                        ' 3 add one.
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' A sweep value outside 1 to 3 matches neither this select nor the hemline
                        ' select after it, so a gored skirt with such a sweep shows at most its
                        ' lower side.
                        Select Case udtStyle.HemlineSweep
                            ' Straight (1) and tapered (3) sweeps share the princess seams.
                            ' PrincessShort is placed for every length, PrincessKnee is added from
                            ' length 2, and PrincessLong is added at length 3.
                            Case 1, 3

                                ' PrincessShort is placed before the length is checked, which is
                                ' why it also sits under the knee and long seams.
                                SymbolName = "PrincessShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                ' Only lengths 2 and 3 add to the short seam. Length 1 stops here.
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' Length 3 places three seam pieces in this order:
                                    ' PrincessShort, PrincessKnee and PrincessLong.
                                    Case 3
                                        SymbolName = "PrincessKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "PrincessLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' The flared sweep places one seam piece per length instead:
                            ' PrincessShort at 1, FlaredPrincessKnee at 2, and FlaredPrincessLong
                            ' alone at 3, with no knee piece beneath it.
                            Case 2
                                ' For the flared sweep the seam piece is chosen by length alone,
                                ' with exactly one piece for each of lengths 1 to 3.
                                Select Case iLength
                                    ' Length 1 is the only length at which the flared sweep uses
                                    ' the plain PrincessShort seam.
                                    Case 1

                                        SymbolName = "PrincessShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    ' FlaredPrincessKnee is placed only by this case.
                                    Case 2
                                        SymbolName = "FlaredPrincessKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' As an example, Gored with WaistFit 3, sweep 2 and length 3
                                    ' places UnfittedLowerSide, FlaredPrincessLong, and then
                                    ' FlaredLong and FlaredKnee from the hemline select below.
                                    Case 3
                                        SymbolName = "FlaredPrincessLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select

                        ' There is no hemline outline at length 1, so a short gored skirt shows
                        ' only the lower side and PrincessShort.
                        Select Case udtStyle.HemlineSweep
                            ' Sweep 1 places the same straight hemline as the Classic text branch,
                            ' with StraightLong before StraightKnee at length 3.
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' At length 3 the flared hemline here places FlaredLong before
                            ' FlaredKnee, the reverse of the Classic branch.
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' At length 3 the tapered hemline places TaperedLong first and
                            ' StraightKnee second, while the Classic text branch places
                            ' StraightKnee first.
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TaperedLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Yoked places a lower side, then the short hem, then the pieces chosen by
                    ' udtStyle.LYoke, in that order. Here LYoke decides more than the sweep does.
                    Case "Yoked"
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' The short hem is placed for every yoke and length, before the
                        ' yoke-specific pieces.
                        SymbolName = "StraightShortHem"
                        ' This call runs even when LYoke matches no case below, so every yoked
                        ' skirt under ULength 3 gets at least the short hem.
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' LYoke picks the pieces placed after the short hem. Values outside 1 to 7
                        ' add nothing more.
                        Select Case udtStyle.LYoke
                            ' LYoke 1 adds only a hemline outline after the short hem, chosen by
                            ' the numeric sweep.
                            Case 1
                                Select Case udtStyle.HemlineSweep
                                    ' Sweep values outside 1 to 3 add nothing after the short hem.
                                    Case 1
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "StraightKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "StraightLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    ' The yoke's flared hemline places FlaredKnee before
                                    ' FlaredLong. This is the Classic order, not the Gored order.
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "FlaredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "FlaredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    ' For example, LYoke 1 with sweep 3, length 3 and WaistFit 1
                                    ' places SemiFittedLowerSide, StraightShortHem, TaperedKnee
                                    ' and TaperedLong.
                                    Case 3
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "TaperedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "TaperedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                SymbolName = "TaperedLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Yoke 2 ignores the sweep and places one gathered piece per length.
                            ' Length 1 places nothing.
                            Case 2
                                Select Case iLength
                                    Case 2
                                        ' These are the same names that ULength 4 Gathered places
                                        ' when BWaistStyle is neither 2 nor 3.
                                        SymbolName = "DropGatheredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "DropGatheredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' For straight and tapered sweeps, yoke 3 adds princess seams, and
                            ' adds princess panels only when NumGores is 2. For the flared sweep
                            ' it adds the DropFlaredPrincess pieces and no panel.
                            Case 3
                                ' Each sweep case below runs up to three separate selects in turn:
                                ' hemline, seams, then panels. Each is keyed on iLength again, so
                                ' at length 1 all of them place nothing, and only the lower side
                                ' and short hem remain.
                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "StraightKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "StraightLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' The seams follow the Gored length rule but without
                                        ' PrincessShort, since this select has no case for length
                                        ' 1.
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' NumGores 2 is the only count that adds panel pieces. Any
                                        ' other count leaves just the princess seams.
                                        Select Case udtStyle.NumGores
                                            ' For example, LYoke 3 with sweep 1, NumGores 2,
                                            ' length 2 and WaistFit 1 places SemiFittedLowerSide,
                                            ' StraightShortHem, StraightKnee, PrincessKnee and
                                            ' PrincessPanelKnee.
                                            Case 2
                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "PrincessPanelKnee"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "PrincessPanelKnee"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "PrincessPanelLong"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                        End Select

                                    ' At length 3 the seam select places only
                                    ' DropFlaredPrincessLong, with no knee seam beneath it, unlike
                                    ' the straight and tapered cases.
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "FlaredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "FlaredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        Select Case iLength
                                            Case 2
                                                SymbolName = "DropFlaredPrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "DropFlaredPrincessLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    ' The tapered yoke keeps the straight seam and panel rules and
                                    ' changes only the hemline pieces, which include TaperedKnee
                                    ' at both lengths.
                                    Case 3
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "TaperedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "TaperedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                                SymbolName = "TaperedLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        Select Case udtStyle.NumGores
                                            Case 2
                                                ' The panel select is keyed on iLength a third time,
                                                ' so at length 1 no panel is added even when
                                                ' NumGores is 2.
                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "PrincessPanelKnee"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "PrincessPanelKnee"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "PrincessPanelLong"
                                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                        End Select
                                End Select

                            ' LYoke 4 uses the same DropPleated names that ULength 4 places for
                            ' Knife Pleats.
                            Case 4
                                Select Case iLength
                                    Case 2
                                        SymbolName = "DropPleatedKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "DropPleatedLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' LYoke 5 places the handkerchief hem by length, and then the zip
                            ' extension, which depends on the closure.
                            Case 5
                                Select Case iLength
                                    Case 2
                                        SymbolName = "HandkerchiefKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "HandkerchiefLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' The zip extension is placed only when BClosure is 0. The knee
                                ' part is placed for every length, including 1, and the long part
                                ' is added on top of it at length 3.
                                If udtStyle.BClosure = 0 Then
                                    SymbolName = "SkirtZipExtensionKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If iLength = 3 Then ' Long
                                        SymbolName = "SkirtZipExtensionLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                End If

                            ' LYoke 6 reuses the drape names of the Draped style, and length 1
                            ' adds nothing more.
                            Case 6
                                Select Case iLength
                                    Case 2
                                        SymbolName = "SideDrapeBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SideDrapeBackLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Every length other than 3, including 1, gets the knee circle piece.
                            Case 7
                                ' The Circle style branch has no case for length 1 and places no
                                ' circle piece there, whereas this case covers every length.
                                Select Case iLength
                                    Case 3
                                        SymbolName = "CircleSkirtLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "CircleSkirtKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Circle picks its lower side with If/Else rather than a select, so unlike
                    ' Classic it places a lower-side piece for every fit value.
                    Case "Circle"
                        ' Every WaistFit other than 3, including 0, takes the semi-fitted lower
                        ' side.
                        If udtStyle.WaistFit = 3 Then
                            SymbolName = "UnfittedLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "SemiFittedLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' Length 1 adds no circle piece, so a short circle skirt shows only its
                        ' lower side.
                        Select Case iLength
                            Case 2
                                SymbolName = "CircleSkirtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CircleSkirtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Knife-pleated skirts place no lower-side piece. Only WaistFit 1 and 3 place
                    ' anything, and length 1 places nothing.
                    Case "Knife Pleats"
                        ' Knife Pleats uses the same fit and length grid as Gathered but has no
                        ' waist-style choice, so each fit and length gives one name.
                        Select Case udtStyle.WaistFit
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "EmpireKnifePleatsKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "EmpireKnifePleatsLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' WaistFit 3 uses names with Unfitted placed before KnifePleats.
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "EmpireUnfittedKnifePleatsKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "EmpireUnfittedKnifePleatsLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                        End Select

                    ' Like Circle, Handkerchief places a lower side for every fit, using the
                    ' unfitted piece only when WaistFit is 3.
                    Case "Handkerchief"
                        If udtStyle.WaistFit = 3 Then
                            SymbolName = "UnfittedLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "SemiFittedLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        ' The hem piece is placed before the closure pieces, so the zip extension
                        ' follows it in call order.
                        Select Case iLength
                            Case 2
                                SymbolName = "HandkerchiefKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "HandkerchiefLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                        ' This follows the same closure rule as the yoked handkerchief, but
                        ' BackEmpire and SkirtZipExtension are also placed ahead of the knee and
                        ' long extension pieces.
                        If udtStyle.BClosure = 0 Then
                            ' BackEmpire and SkirtZipExtension are placed only by this branch. As
                            ' an example, length 3 with WaistFit 1 and BClosure 0 places
                            ' SemiFittedLowerSide, HandkerchiefLong, BackEmpire,
                            ' SkirtZipExtension, SkirtZipExtensionKnee and SkirtZipExtensionLong.
                            SymbolName = "BackEmpire"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtZipExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtZipExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If

                    ' Flounced places a lower side by the usual WaistFit 1 or 3 rule, then one
                    ' flounce piece chosen by the flounce text, the tier count and the length.
                    Case "Flounced"
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' NumTiers selects a tier count two higher than itself: 1 places the
                        ' ThreeTier pieces, 2 the FourTier pieces and 3 the FiveTier pieces. Any
                        ' other value places no flounce. Length 3 takes the Long piece, and every
                        ' other length, including 1, takes the Knee piece. For example, flounce
                        ' "Petal" with NumTiers 2 and iLength 2 places FourTierPetalKnee.
                        Select Case udtStyleText.SkirtFlounce
                            ' Each flounce case uses the same grid of three tier counts by two
                            ' length groups. The cases differ only in the part of the name that
                            ' follows the tier count.
                            Case "Circular"


                                ' NumTiers 0, or any value above 3, leaves this branch with only
                                ' its lower side.
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierFlounceLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierFlounceKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierFlounceLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierFlounceKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierFlounceLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierFlounceKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            Case "Gathered"

                                ' For example, NumTiers 1 at length 1 places
                                ' ThreeTierGatheredKnee, since Case Else covers every length
                                ' except 3.
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierGatheredLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierGatheredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierGatheredLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierGatheredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' At three tiers the gathered piece names have no Gathered
                                    ' part; they are FiveTierLong and FiveTierKnee.
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            Case "Pleated"

                                ' For example, NumTiers 3 at length 3 places FiveTierPleatedLong.
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierPleatedLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierPleatedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierPleatedLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierPleatedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierPleatedLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierPleatedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            Case "Handkerchief"

                                ' Nothing in the flounce branches reads BClosure, so a
                                ' handkerchief flounce gets no zip extension, unlike the
                                ' Handkerchief style.
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierHandkerchiefLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierHandkerchiefKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierHandkerchiefLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierHandkerchiefKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierHandkerchiefLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierHandkerchiefKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Petal uses the same tier and length grid as the other flounce kinds.
                            Case "Petal"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierPetalLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierPetalKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierPetalLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierPetalKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierPetalLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierPetalKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select

                    ' Scarf hem places no lower-side piece. Only WaistFit 1 and 3 place anything,
                    ' and every length other than 3 gets the Knee piece.
                    Case "Scarf Hem"
                        ' Scarf Hem picks one name from the fit and the length. Other fits add
                        ' nothing at all for this style.
                        Select Case udtStyle.WaistFit
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ScarfHemBackLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ScarfHemBackKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Unfitted scarf hem names place Unfitted after ScarfHem.
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ScarfHemUnfittedBackLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ScarfHemUnfittedBackKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Draped places a lower side by the WaistFit 1 or 3 rule, then a drape piece
                    ' chosen by length regardless of fit.
                    Case "Draped"
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' Length 1 adds no drape, leaving only the lower side.
                        Select Case iLength
                            Case 2
                                SymbolName = "SideDrapeBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SideDrapeBackLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' EmpireEightPanel is placed for every fit and length, before the fit-specific
                    ' pieces.
                    Case "Eight Panel"

                        ' Because EmpireEightPanel is placed before the fit select, it comes
                        ' before the lower side in call order. In the other styles the lower side
                        ' comes first.
                        SymbolName = "EmpireEightPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' WaistFit 3 pairs the unfitted lower side with straight panels. Every
                        ' other value, including 0, takes the semi-fitted side and panels.
                        Select Case udtStyle.WaistFit
                            Case 3
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Select Case iLength
                                    Case 2
                                        SymbolName = "PanelStraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PanelStraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Select Case iLength
                                    Case 2
                                        SymbolName = "PanelSemiFittedKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PanelSemiFittedLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                End Select


            ' Under ULength 4 the lower-side piece is placed once, before the style is read, so
            ' every style gets it. That includes styles with no case below, such as Pleated,
            ' Yoked, Flounced, Scarf Hem and Eight Panel, which place nothing else.
            Case 4
                ' WaistFit 2 or 0 places no lower side under ULength 4, for any style.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Unlike ULength 3, no branch here reads udtStyleText.HemlineSweep. Every sweep
                ' choice under ULength 4 comes from the numeric field or is fixed.
                Select Case udtStyleText.LStyle

                    ' Classic here reads the numeric sweep, not the text form read under ULength
                    ' 3.
                    Case "Classic"
                        ' Sweep values outside 1 to 3 place no hemline, so a Classic skirt with
                        ' such a value shows only its lower side and any pleats.
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' At length 3 the flared sweep places FlaredKnee and then FlaredLong,
                            ' the same order as the ULength 3 Classic branch.
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' For example, WaistFit 3 with sweep 3 at length 3 places
                            ' UnfittedLowerSide, StraightKnee and TaperedLong.
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' The Drop pieces are chosen by length first and waist style second.
                    ' BWaistStyle 3 gives Down, 2 gives Up, and any other value gives the plain
                    ' piece. Length 1 places nothing.
                    Case "Gathered"
                        ' Unlike the ULength 3 gathered branch, WaistFit plays no part here beyond
                        ' the lower side placed above.
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.BWaistStyle
                                    Case 3
                                        SymbolName = "DropGatheredDownKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "DropGatheredUpKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' For example, length 3 with BWaistStyle 2 places DropGatheredUpLong
                            ' and no knee piece.
                            Case 3
                                Select Case udtStyle.BWaistStyle
                                    Case 3
                                        SymbolName = "DropGatheredDownLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "DropGatheredUpLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Gored under ULength 4 layers a hemline, princess seams and panels, each from
                    ' its own select, all under the numeric sweep chosen by the outer select.
                    Case "Gored"
                        ' A sweep outside 1 to 3 places none of the gored pieces, leaving only the
                        ' lower side.
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3

                                ' This inner select splits the shared 1 and 3 case again, for the
                                ' hemline only. The princess and panel pieces that follow are the
                                ' same for both sweeps.
                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "StraightKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "StraightLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "TaperedKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "StraightKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                                ' Lengths other than 2 and 3 skip the seams, so length 1 places no
                                ' princess piece under ULength 4. ULength 3 instead places
                                ' PrincessShort.
                                Select Case iLength
                                    Case 2
                                        ' BWaistStyle 3 places DropPrincessPointedDown with no
                                        ' PrincessKnee. Style 2 places the pointed-up piece plus
                                        ' PrincessKnee, and any other value places PrincessKnee
                                        ' alone. At length 3 PrincessLong is added after whichever
                                        ' piece was chosen.
                                        Select Case udtStyle.BWaistStyle
                                            Case 3
                                                SymbolName = "DropPrincessPointedDown"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "DropPrincessPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "PrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' For example, BWaistStyle 2 at length 3 places
                                    ' DropPrincessPointedUp, PrincessKnee and then PrincessLong,
                                    ' while BWaistStyle 3 places only DropPrincessPointedDown and
                                    ' PrincessLong.
                                    Case 3
                                        Select Case udtStyle.BWaistStyle
                                            Case 3
                                                SymbolName = "DropPrincessPointedDown"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "DropPrincessPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "PrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                        SymbolName = "PrincessLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' NumGores 2 adds the straight princess panels after the seams,
                                ' and the same panels serve both sweep 1 and sweep 3.
                                Select Case udtStyle.NumGores
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessPanelKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Flared places its hemline first, then the seams, then the panels.
                            ' This is the same layering as sweeps 1 and 3, but with DropFlared
                            ' names.
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' This makes the same waist-style choice for the flared princess
                                ' pieces. At length 3 DropFlaredPrincessLong is added after it.
                                Select Case iLength
                                    Case 2
                                        Select Case udtStyle.BWaistStyle
                                            Case 3
                                                SymbolName = "DropFlaredPrincessPointedDown"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "DropFlaredPrincessPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "DropFlaredPrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case udtStyle.BWaistStyle
                                            Case 3
                                                SymbolName = "DropFlaredPrincessPointedDown"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "DropFlaredPrincessPointedUp"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "DropFlaredPrincessKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                        SymbolName = "DropFlaredPrincessLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' NumGores 2 adds the flared princess panels: the knee piece at
                                ' length 2, and knee plus long at length 3.
                                Select Case udtStyle.NumGores
                                    ' For example, sweep 2 with BWaistStyle 3, NumGores 2, length
                                    ' 3 and WaistFit 1 places SemiFittedLowerSide, FlaredKnee,
                                    ' FlaredLong, DropFlaredPrincessPointedDown,
                                    ' DropFlaredPrincessLong, DropFlaredPrinPanelKnee and
                                    ' DropFlaredPrinPanelLong.
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "DropFlaredPrinPanelKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "DropFlaredPrinPanelKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "DropFlaredPrinPanelLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                        End Select

                    ' Knife Pleats under ULength 4 makes no fit or waist-style choice, so length
                    ' alone picks the Drop pleated name.
                    Case "Knife Pleats"
                        Select Case iLength
                            Case 2
                                SymbolName = "DropPleatedKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DropPleatedLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Circle under ULength 4 gets its lower side only from the shared WaistFit
                    ' select above, so WaistFit 2 or 0 gives a circle piece with no lower side.
                    Case "Circle"
                        Select Case iLength
                            Case 2
                                SymbolName = "CircleSkirtKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CircleSkirtLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Handkerchief here places the hem by length and then the zip extension by
                    ' length. It places no BackEmpire or SkirtZipExtension piece, unlike under
                    ' ULength 3.
                    Case "Handkerchief"
                        Select Case iLength
                            Case 2
                                SymbolName = "HandkerchiefKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "HandkerchiefLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' Under ULength 4 the zip extension depends on length alone, with no
                        ' BClosure check. Length 1 places no extension.
                        Select Case iLength
                            ' Length 2 places only the knee extension, and length 3 places knee
                            ' then long, the same order as the ULength 3 handkerchief when
                            ' BClosure is 0.
                            Case 2
                                SymbolName = "SkirtZipExtensionKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SkirtZipExtensionKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "SkirtZipExtensionLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Draped uses the same drape names as under ULength 3, with its lower side
                    ' coming from the shared select above.
                    Case "Draped"
                        Select Case iLength
                            Case 2
                                SymbolName = "SideDrapeBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SideDrapeBackLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Wrap always takes the straight hemline pieces and reads neither sweep field.
                    Case "Wrap"
                        ' At length 3 StraightLong is placed before StraightKnee, matching the
                        ' straight order in the Classic branch.
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
        End Select

        ' Box pleats are added after the body pieces for every ULength, including values that
        ' place no body pieces. Lengths 1, 2 and 3 each have their own set, and any other length
        ' places nothing.
        If udtStyle.SsBoxPleat = True Then
            ' No statement in this routine reassigns iLength after the top, so the pleats use the
            ' same length as the body pieces.
            Select Case iLength
                Case 3

                    SymbolName = "SidePleatLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' The princess and panel pleat pieces are added only when the style text is
                    ' exactly "Straight Gored". The text "Gored" used in the style branches above
                    ' does not match, so those skirts get only the plain side pleat piece. The
                    ' same rule holds for the knee and short cases below.
                    Select Case udtStyleText.LStyle
                        ' "Straight Gored" has no body branch under ULength 3 or 4. At ULength 3
                        ' these pleats are therefore its only pieces apart from a kick pleat, and
                        ' at ULength 4 they follow only the lower side.
                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' NumGores 2 adds the panel pleat on top of the princess pleat.
                            Select Case udtStyle.NumGores
                                ' Any NumGores other than 2 stops after the princess pleat.
                                Case 2
                                    SymbolName = "SidePleatPanelLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' For example, "Straight Gored" with NumGores 2 at length 2 places SidePleatKnee,
                ' SidePleatPrincessKnee and SidePleatPanelKnee.
                Case 2
                    SymbolName = "SidePleatKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyleText.LStyle
                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "SidePleatPanelKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Length 1 has its own Short pleat names, so short skirts that received no hemline
                ' outline above can still get a side pleat.
                Case 1
                    SymbolName = "SidePleatShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyleText.LStyle
                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "SidePleatPanelShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

        End If

        ' The kick pleat is the last piece placed, for any style and ULength, and depends on
        ' length alone. Lengths other than 1 to 3 place nothing.
        If udtStyle.BKickPleat = True Then

            ' Exactly one kick pleat name is placed for each of lengths 1 to 3.
            Select Case iLength
                Case 3
                    SymbolName = "KickPleatLong"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "KickPleatKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 1
                    SymbolName = "KickPleatShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

    End Sub

End Module
