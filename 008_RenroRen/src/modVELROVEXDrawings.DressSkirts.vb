' Builds the skirt part of a dress sketch by passing a series of symbol names, one at a time
' through SymbolName, to PlaceDrawingSymbolBP at the single point dpP0. The one Friend Sub takes
' its choices from the udtStyle and udtStyleText records and a length from
' VELROVEXGetDrawingLength, and writes defaults back into both records before it branches. Control
' runs in a fixed order: the ULength branch (3 keyed on the style text, 4 on the numeric style),
' then the wrap step for numeric style 18, then the side pleat, then the kick pleat. Each step
' only adds to the pieces the earlier steps placed, and no step undoes them.
Partial Module modVELROVEXDrawings

    ''' <summary>
    ''' Adds the skirt pieces of a dress sketch from the shared style state, placing every piece
    ''' at the same point dpP0. It only adds pieces and removes none. SymbolName is left holding
    ''' the name of the last piece placed.
    ''' </summary>
    Friend Sub VELROVEXGetDressSkirtDrawing()

        ' iLength picks the Short, Knee or Long variant of a piece: 1, 2 or 3. Many branches
        ' below handle only 2 and 3, so they place nothing at length 1. Branches with Case
        ' Else give length 1, and any other value, the Knee piece instead.
        iLength = modVELROVEXDrawingsBack.VELROVEXGetDrawingLength()

        ' For a numeric field, comparing with Nothing compares with 0, so this catches an
        ' unset style. The default of 1 is written back into the shared style and stays after
        ' this call. Under ULength 4 it selects the Case 1, 18 group of straight, flared and
        ' tapered hems.
        If udtStyle.LStyle = Nothing Then
            udtStyle.LStyle = 1
        End If
        ' The style text is defaulted separately from the numeric style above. An empty text
        ' becomes "Classic" and is written back into the shared style text. Under ULength 3 it
        ' then takes the Classic hem pieces, and the "Straight Gored" side-pleat extras
        ' further down can never apply to it.
        If udtStyleText.LStyle = "" Then udtStyleText.LStyle = "Classic"

        ' Only ULength 3 and 4 place skirt pieces here. ULength 3 chooses by the style text
        ' and ULength 4 by the numeric style, so a new style needs a case under each key it
        ' can arrive with. Any other ULength skips straight to the wrap, side-pleat and
        ' kick-pleat steps at the end.
        Select Case udtStyle.ULength
            ' Under ULength 3 the style text alone picks the branch, and the numeric LStyle is not
            ' read here, though it still drives the wrap step near the end. A text that no case
            ' below names, "Straight Gored" among them, places no skirt pieces in this branch, and
            ' control falls through to the later steps.
            Case 3
                ' Each case compares the whole text, so "Knife Pleats", "Scarf Hem" and "Eight
                ' Panel" only match with their spaces as written here; a text with extra or
                ' missing spaces falls through with no piece placed.
                Select Case udtStyleText.LStyle

                    ' These three texts share one branch and so get identical lower-side and hem
                    ' pieces. Any difference between them in the finished sketch has to come from
                    ' the later steps, which read other fields instead of this text.
                    Case "Classic", "Pleated", "Wrap"
                        ' WaistFit 1 places the fitted lower side and 2 the unfitted one. Any
                        ' other value places no lower-side piece, but the hem pieces below are
                        ' still placed.
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' HemlineSweep 1 takes the straight pieces, 2 the flared and 3 the
                        ' tapered. Any other sweep places no hem piece.
                        Select Case udtStyle.HemlineSweep
                            ' With the straight sweep a length of 1 matches neither inner case, so
                            ' a short straight skirt gets the lower side only. StraightShortHem is
                            ' placed only by the Yoked style, not here.
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Length 3 places the knee piece together with the long
                                    ' one. Length 2 places the knee piece alone.
                                    Case 3
                                        ' Straight places the long piece before the knee piece,
                                        ' while the flared branch below places knee before long.
                                        ' The names reach PlaceDrawingSymbolBP in exactly the
                                        ' order written, so swapping these lines changes the order
                                        ' of calls.
                                        SymbolName = "StraightLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Worked case: WaistFit 2, HemlineSweep 2 and length 3 give three
                            ' calls in this order: UnfittedLowerSide, FlaredKnee, FlaredLong.
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' With the tapered sweep, length 2 places TaperedKnee alone; the
                            ' straight knee piece comes in only at length 3.
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' At length 3 the tapered hem pairs StraightKnee with
                                    ' TaperedLong, not TaperedKnee. The Gored hem step, the
                                    ' ULength 4 style 1 and 18 branch and the ULength 4 style
                                    ' 5 branch use the same pairing. The straight and gored
                                    ' yoke branches pair TaperedKnee instead.
                                    Case 3
                                        SymbolName = "StraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' This "Gathered" is a skirt style text. The flounce Select further down has
                    ' its own "Gathered" case on SkirtFlounce, and the two do not affect each
                    ' other.
                    Case "Gathered"
                        ' Gathered places no separate lower-side piece. The Empire gathered
                        ' piece is chosen by fit, then length, then FWaistStyle. A WaistFit
                        ' other than 1 or 2, or length 1, places nothing for this style.
                        Select Case udtStyle.WaistFit
                            ' The Empire gathered names are built from optional Unfitted for
                            ' WaistFit 2, then Down, Up or nothing from FWaistStyle, then Knee or
                            ' Long from the length. Example: WaistFit 2, length 3 and FWaistStyle
                            ' 2 give EmpireGatheredUnfittedUpLong as the single piece of this
                            ' style.
                            Case 1
                                Select Case iLength
                                    Case 2
                                        ' FWaistStyle 3 takes the Down piece and 2 the Up
                                        ' piece. Every other value, including 0 and 1, takes
                                        ' the plain piece.
                                        Select Case udtStyle.FWaistStyle
                                            Case 3
                                                SymbolName = "EmpireGatheredDownKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "EmpireGatheredUpKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' Length 3 gets only the Long piece here, with no Knee piece
                                    ' beside it, unlike the straight and flared hems of the
                                    ' Classic branch.
                                    Case 3
                                        Select Case udtStyle.FWaistStyle
                                            Case 3
                                                SymbolName = "EmpireGatheredDownLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "EmpireGatheredUpLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 2
                                        Select Case udtStyle.FWaistStyle
                                            Case 3
                                                SymbolName = "EmpireGatheredUnfittedDownKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "EmpireGatheredUnfittedUpKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredUnfittedKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case udtStyle.FWaistStyle
                                            Case 3
                                                SymbolName = "EmpireGatheredUnfittedDownLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "EmpireGatheredUnfittedUpLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "EmpireGatheredUnfittedLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select

                    ' Worked case for Gored: WaistFit 1, HemlineSweep 1 and length 3 give six
                    ' calls in this order: FittedLowerSide, PrincessShort, PrincessKnee,
                    ' PrincessLong, StraightLong, StraightKnee.
                    Case "Gored"

                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' Sweeps 1 and 3 place PrincessShort at every length, including 1, and
                        ' add the knee and long princess pieces on top. Sweep 2 uses the
                        ' flared princess pieces and places only the one for its length, so
                        ' length 3 gets FlaredPrincessLong without a knee piece.
                        Select Case udtStyle.HemlineSweep
                            ' Sweeps 1 and 3 share the same princess pieces; the tapered
                            ' difference only shows up in the hem Select that follows.
                            Case 1, 3

                                SymbolName = "PrincessShort"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2

                                Select Case iLength
                                    ' With the flared sweep at length 1 this is the only piece
                                    ' added after the lower side, because the hem Select below has
                                    ' no case for length 1.
                                    Case 1
                                        SymbolName = "PrincessShort"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "FlaredPrincessKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredPrincessLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                        ' This second Select on the same sweep adds the hem pieces after the
                        ' princess pieces above, so a gored sketch carries both sets. A sweep
                        ' outside 1 to 3 gets neither set.
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Same long-then-knee order as the straight hem of the Classic
                                    ' branch.
                                    Case 3
                                        SymbolName = "StraightLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        ' The gored flared hem places FlaredLong before
                                        ' FlaredKnee, the reverse of the order used by the Classic
                                        ' branch, the yoke branches and ULength 4.
                                        SymbolName = "FlaredLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        ' Tapered length 3 places TaperedLong first and
                                        ' StraightKnee second, the reverse of the Classic tapered
                                        ' order; the same two names are still placed.
                                        SymbolName = "TaperedLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Circle reads only WaistFit and length. HemlineSweep, FWaistStyle and
                    ' NumGores play no part in which circle pieces are placed.
                    Case "Circle"
                        ' Unlike the Select Case checks on WaistFit elsewhere, this If sends
                        ' every value other than 2 to the fitted lower side, including 0 or an
                        ' unset fit. A Select with only Case 1 and Case 2 would leave those
                        ' values with no lower-side piece.
                        If udtStyle.WaistFit = 2 Then
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FittedLowerSide"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                        ' Worked case: WaistFit 0 and length 2 give FittedLowerSide then
                        ' CircleSkirtKnee; at length 1 the branch stops after FittedLowerSide.
                        Select Case iLength
                            Case 2
                                SymbolName = "CircleSkirtKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Length 3 gives CircleSkirtLong alone; no knee circle piece is paired
                            ' with it here.
                            Case 3
                                SymbolName = "CircleSkirtLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Knife Pleats"
                        ' Knife Pleats places no separate lower-side piece. WaistFit chooses
                        ' the fitted or unfitted knife-pleat piece. Length 1, or a fit other
                        ' than 1 or 2, places nothing.
                        Select Case udtStyle.WaistFit
                            ' The fitted name is EmpireKnifePleats followed by Knee or Long, and
                            ' the unfitted one inserts Unfitted after Empire. A fit of 0 matches
                            ' neither case, so the branch adds nothing at all.
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "EmpireKnifePleatsKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "EmpireKnifePleatsLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "EmpireUnfittedKnifePleatsKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        ' Worked case: WaistFit 2 and length 3 give one call,
                                        ' EmpireUnfittedKnifePleatsLong; with FKickPleat True the
                                        ' kick pleat step later adds KickPleatLong as a second.
                                        SymbolName = "EmpireUnfittedKnifePleatsLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Handkerchief, like Circle, sends every WaistFit other than 2 to the fitted
                    ' lower side, and it does not read HemlineSweep.
                    Case "Handkerchief"
                        If udtStyle.WaistFit = 2 Then
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FittedLowerSide"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                        ' Length 1 places no handkerchief piece, but the closure step below can
                        ' still add its back and extension pieces.
                        Select Case iLength
                            Case 2
                                SymbolName = "HandkerchiefKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "HandkerchiefLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' Closure 0 or 5 adds the back and zip extension pieces. BackEmpire,
                        ' SkirtZipExtension and SkirtZipExtensionKnee are placed at every
                        ' length, including 1. The long extension is added only at length 3.
                        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                            ' Worked case: WaistFit 1, length 1 and UClosure 5 give
                            ' FittedLowerSide, BackEmpire, SkirtZipExtension,
                            ' SkirtZipExtensionKnee. At length 3 HandkerchiefLong follows the
                            ' lower side and SkirtZipExtensionLong ends the list, six calls in
                            ' all.
                            SymbolName = "BackEmpire"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtZipExtension"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtZipExtensionKnee"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Only 3 adds the long extension, so a knee handkerchief with closure
                            ' 0 or 5 gets four pieces after the lower side: HandkerchiefKnee,
                            ' BackEmpire, SkirtZipExtension and SkirtZipExtensionKnee.
                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If

                    ' Yoked is the text style whose lower skirt is chosen by LYoke. HemlineSweep
                    ' is read only for yokes 1 and 3, and NumGores only for yoke 3 under sweeps 1
                    ' and 3.
                    Case "Yoked"
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' StraightShortHem is placed for every yoke, including an LYoke value
                        ' that no case below matches.
                        SymbolName = "StraightShortHem"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Each yoke type places its own lower skirt. An LYoke outside 1 to 7
                        ' leaves only the lower side and the short hem.
                        Select Case udtStyle.LYoke
                            ' Worked case: WaistFit 2, LYoke 1, HemlineSweep 3 and length 3 give
                            ' UnfittedLowerSide, StraightShortHem, TaperedKnee, TaperedLong.
                            Case 1 'Straight Yoke
                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "StraightKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "StraightLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "FlaredKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "FlaredKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "TaperedKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "TaperedKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' The gathered yoke reads neither HemlineSweep nor FWaistStyle and
                            ' uses only the plain DropGathered names; ULength 4 style 4 is where
                            ' the Down and Up variants of these names are chosen.
                            Case 2 'Gathered Yoke
                                Select Case iLength
                                    Case 2
                                        SymbolName = "DropGatheredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        ' Length 3 gives DropGatheredLong alone; the gathered yoke
                                        ' does not pair it with the knee piece.
                                        SymbolName = "DropGatheredLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 3 'Gored Yoke
                                ' A sweep outside 1 to 3 leaves the gored yoke with only the lower
                                ' side and StraightShortHem placed before this Select.
                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "StraightKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "StraightLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                        ' The gored yoke puts princess pieces on top of the
                                        ' hem pieces just placed. With NumGores 2 it adds
                                        ' panel pieces as well.
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            Case 3
                                                SymbolName = "PrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' Only NumGores 2 adds the panel pieces. At length 3
                                        ' both the knee and the long panel piece go in.
                                        Select Case udtStyle.NumGores
                                            Case 2

                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "PrincessPanelKnee"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "PrincessPanelKnee"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "PrincessPanelLong"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                        End Select

                                    ' With the flared sweep the hem order is knee then long, as in
                                    ' the straight yoke.
                                    Case 2
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "FlaredKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "FlaredKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                        ' With the flared sweep the gored yoke uses the drop
                                        ' flared princess pieces. It adds no panel pieces,
                                        ' whatever NumGores is.
                                        Select Case iLength
                                            Case 2
                                                ' Worked case: LYoke 3, HemlineSweep 2, NumGores 2
                                                ' and length 2 give the lower side,
                                                ' StraightShortHem, FlaredKnee,
                                                ' DropFlaredPrincessKnee. NumGores is not read on
                                                ' this path.
                                                SymbolName = "DropFlaredPrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "DropFlaredPrincessLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                    ' The tapered gored yoke repeats the princess and panel steps
                                    ' of sweep 1 line for line, so a change made to one copy does
                                    ' not reach the other.
                                    Case 3
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "TaperedKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "TaperedKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' Worked case: WaistFit 1, LYoke 3, HemlineSweep 3,
                                        ' NumGores 2 and length 3 give FittedLowerSide,
                                        ' StraightShortHem, TaperedKnee, TaperedLong,
                                        ' PrincessKnee, PrincessLong, PrincessPanelKnee,
                                        ' PrincessPanelLong.
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        Select Case udtStyle.NumGores
                                            Case 2

                                                Select Case iLength
                                                    Case 2
                                                        SymbolName = "PrincessPanelKnee"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    Case 3
                                                        SymbolName = "PrincessPanelKnee"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                        SymbolName = "PrincessPanelLong"
                                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                End Select
                                        End Select
                                End Select

                            ' The pleated yoke uses the same DropPleated names as ULength 4 style
                            ' 7, and like it places nothing at length 1 beyond the pieces already
                            ' placed.
                            Case 4 'Pleated Yoke
                                Select Case iLength
                                    Case 2
                                        SymbolName = "DropPleatedKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "DropPleatedLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' The handkerchief yoke reuses the Handkerchief hem names, but its
                            ' lower side comes from the Select on WaistFit at the top of Yoked. A
                            ' WaistFit other than 1 or 2 therefore gets no lower side here,
                            ' whereas the Handkerchief style's If gives it the fitted one.
                            Case 5 'Handkerchief Yoke
                                Select Case iLength
                                    Case 2
                                        SymbolName = "HandkerchiefKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "HandkerchiefLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' As with the ULength 4 handkerchief, only the knee and long
                                ' zip extensions are added. The knee one is placed at every
                                ' length.
                                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                                    SymbolName = "SkirtZipExtensionKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If iLength = 3 Then
                                        SymbolName = "SkirtZipExtensionLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                End If

                            Case 6 'A-Line Yoke

                                ' The A-line yoke uses the same SideDrapeFront pieces as the
                                ' Draped style and ULength 4 style 17.
                                Select Case iLength
                                    ' Length 1 places nothing here, whereas the Draped style's
                                    ' Case Else gives length 1 the SideDrapeFront piece.
                                    Case 2
                                        SymbolName = "SideDrapeFront"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SideDrapeFrontLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Case Else gives every length other than 3, including 1, the knee
                            ' circle piece. The Circle style above places no circle piece at
                            ' length 1.
                            Case 7 'Circle Yoke
                                ' Worked case: LYoke 7 and length 1 give the lower side,
                                ' StraightShortHem and CircleSkirtKnee.
                                Select Case iLength
                                    Case 3
                                        SymbolName = "CircleSkirtLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "CircleSkirtKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' Flounced chooses its pieces by SkirtFlounce and NumTiers and does not read
                    ' HemlineSweep. Its lower-side Select is the same as in the Classic branch.
                    Case "Flounced"

                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' The flounce is matched on its exact text. Any other text, or a
                        ' NumTiers outside 1 to 3, leaves only the lower-side piece. The tier
                        ' count in each name is NumTiers plus 2: NumTiers 1 gives ThreeTier, 2
                        ' gives FourTier and 3 gives FiveTier. Length 3 takes the Long piece
                        ' and every other length the Knee piece.
                        Select Case udtStyleText.SkirtFlounce
                            ' Worked case: SkirtFlounce "Circular", NumTiers 2 and length 1 give
                            ' FourTierFlounceKnee after the lower side, because Case Else catches
                            ' length 1.
                            Case "Circular"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierFlounceLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierFlounceKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierFlounceLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierFlounceKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierFlounceLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierFlounceKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' This "Gathered" is a SkirtFlounce text, separate from the "Gathered"
                            ' style text handled earlier in the outer Select.
                            Case "Gathered"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                ' Worked case: NumTiers 1 and length 3 give
                                                ' ThreeTierGatheredLong after the lower side; length
                                                ' 2 gives ThreeTierGatheredKnee.
                                                SymbolName = "ThreeTierGatheredLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierGatheredKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierGatheredLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierGatheredKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                ' The five-tier gathered pieces are named
                                                ' FiveTierLong and FiveTierKnee, without the word
                                                ' Gathered that the three- and four-tier names
                                                ' carry. A rename done by pattern has to allow for
                                                ' them.
                                                SymbolName = "FiveTierLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Pleated flounces follow the same NumTiers and length rule as the
                            ' circular ones, with Pleated in each name. Example: NumTiers 3 and
                            ' length 3 give FiveTierPleatedLong.
                            Case "Pleated"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierPleatedLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierPleatedKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierPleatedLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierPleatedKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierPleatedLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierPleatedKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Unlike the Handkerchief style, a handkerchief flounce adds no back
                            ' or zip extension pieces, whatever UClosure holds.
                            Case "Handkerchief"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierHandkerchiefLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierHandkerchiefKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierHandkerchiefLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierHandkerchiefKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierHandkerchiefLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierHandkerchiefKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Petal here is a SkirtFlounce text. The wrap step near the end
                            ' compares SkirtWrapShape, a different field, with "Petal".
                            Case "Petal"
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "ThreeTierPetalLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "ThreeTierPetalKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FourTierPetalLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FourTierPetalKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "FiveTierPetalLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FiveTierPetalKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                        End Select

                    Case "Scarf Hem"

                        ' Scarf Hem places no separate lower-side piece. WaistFit chooses the
                        ' fitted or unfitted scarf hem piece, with length 3 taking Long and
                        ' any other length Knee. A fit other than 1 or 2 places nothing.
                        Select Case udtStyle.WaistFit
                            ' Worked case: WaistFit 2 and length 1 give ScarfHemUnfittedKnee as
                            ' the only piece from this branch.
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ScarfHemLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ScarfHemKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "ScarfHemUnfittedLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "ScarfHemUnfittedKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Draped reads WaistFit for the lower side and the length for the drape piece,
                    ' and does not read HemlineSweep.
                    Case "Draped"

                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' Case Else sends lengths 1 and 2, and any other value, to SideDrapeFront.
                        ' The A-line yoke and ULength 4 style 17 place nothing at length 1.
                        Select Case iLength
                            Case 3
                                SymbolName = "SideDrapeFrontLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SideDrapeFront"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' EmpireEightPanel is placed for every fit. A fitted skirt gets the panel
                    ' pieces with no lower-side piece. An unfitted one adds UnfittedLowerSide
                    ' and the straight panel pieces. Length 1, or a fit other than 1 or 2,
                    ' adds nothing beyond EmpireEightPanel.
                    Case "Eight Panel"
                        ' EmpireEightPanel is placed before any WaistFit test, so the unfitted
                        ' lower side comes after it instead of first as in the other styles.
                        SymbolName = "EmpireEightPanel"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case udtStyle.WaistFit
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PanelKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PanelLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Worked case: WaistFit 2 and length 3 give EmpireEightPanel,
                            ' UnfittedLowerSide, PanelStraightLong.
                            Case 2
                                SymbolName = "UnfittedLowerSide"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PanelStraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PanelStraightLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

            ' ULength 4 places the lower side once, before the style Select, so every numeric
            ' style shares it, including those whose case below has no statements.
            Case 4

                ' FDarts 11 suppresses the lower-side piece for every ULength 4 style.
                ' Otherwise WaistFit 1 or 2 picks it as under ULength 3, and any other fit
                ' places none.
                If udtStyle.FDarts <> 11 Then
                    Select Case udtStyle.WaistFit
                        Case 1
                            SymbolName = "FittedLowerSide"
                            ' These are the same lower-side names the ULength 3 branches pass, so
                            ' for a given WaistFit both ULength branches send the same first
                            ' piece, unless FDarts is 11.
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' ULength 4 keys on the numeric style, not the text. Styles 1 and 18 share the
                ' hem pieces, and 18 also draws the wrap shape.
                Select Case udtStyle.LStyle
                    ' Styles 1 and 18 repeat the Classic hem choices of ULength 3 in the same
                    ' order of calls. A change made to one copy does not reach the other.
                    Case 1, 18
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Select Case iLength
                                    Case 2
                                        SymbolName = "StraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "StraightLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        ' The tapered length 3 pair is StraightKnee then
                                        ' TaperedLong, the same order as in the Classic branch.
                                        SymbolName = "StraightKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                        ' The wrap shape drawing runs after the hem pieces. The closing wrap step
                        ' skips its own call when ULength is 4, so under ULength 4 the drawing
                        ' runs exactly once per call of this Sub.
                        If udtStyle.LStyle = 18 Then
                            modVELROVEXDrawingsNecklines.VELROVEXGetSkirtWrapShapeDrawing()
                        End If

                    ' Style 4 uses the drop gathered pieces under the same FWaistStyle rule: 3
                    ' takes Down, 2 takes Up and any other value the plain piece. Length 1
                    ' places nothing.
                    Case 4
                        ' Worked case: length 2 with FWaistStyle 0 gives DropGatheredKnee; length
                        ' 3 with FWaistStyle 3 gives DropGatheredDownLong. Length 1 adds nothing
                        ' beyond the lower side.
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.FWaistStyle
                                    Case 3
                                        SymbolName = "DropGatheredDownKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "DropGatheredUpKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.FWaistStyle
                                    Case 3
                                        SymbolName = "DropGatheredDownLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "DropGatheredUpLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DropGatheredLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Worked case: WaistFit 1, FDarts not 11, HemlineSweep 1, FWaistStyle 2,
                    ' NumGores 2 and length 3 give eight calls: FittedLowerSide, StraightLong,
                    ' StraightKnee, DropPrincessPointedUp, PrincessKnee, PrincessLong,
                    ' PrincessPanelKnee, PrincessPanelLong.
                    Case 5
                        Select Case udtStyle.HemlineSweep
                            ' Sweeps 1 and 3 share the princess and panel steps below. The
                            ' inner Select on the same sweep only chooses between the straight
                            ' and tapered hem pieces.
                            Case 1, 3

                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "StraightKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "StraightLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "StraightKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "TaperedKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "StraightKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "TaperedLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                                ' Length 1 matches no case here, so a short style 5 sketch gets no
                                ' princess piece; the panel step below has no case for length 1
                                ' either.
                                Select Case iLength
                                    Case 2
                                        ' With FWaistStyle 3 only the pointed-down piece is
                                        ' placed and PrincessKnee is left out. With 2 the
                                        ' pointed-up piece goes in together with PrincessKnee.
                                        ' Any other value places PrincessKnee alone.
                                        Select Case udtStyle.FWaistStyle
                                            Case 3
                                                SymbolName = "DropPrincessPointedDown"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "DropPrincessPointedUp"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "PrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 3
                                        Select Case udtStyle.FWaistStyle
                                            Case 3
                                                SymbolName = "DropPrincessPointedDown"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "DropPrincessPointedUp"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "PrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        ' PrincessLong is added at length 3 whatever
                                        ' FWaistStyle chose above.
                                        SymbolName = "PrincessLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' The panel pieces follow the princess pieces only when NumGores
                                ' is 2; any other count adds nothing in this step.
                                Select Case udtStyle.NumGores
                                    Case 2

                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessPanelKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessPanelKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Worked case: HemlineSweep 2, FWaistStyle 3 and length 2 give
                            ' FlaredKnee then DropFlaredPrincessPointedDown, with no
                            ' DropFlaredPrincessKnee.
                            Case 2
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' FWaistStyle 3 or 2 places the pointed-down or pointed-up
                                ' piece instead of DropFlaredPrincessKnee. Here neither
                                ' pointed variant adds a knee piece. Length 3 always adds
                                ' DropFlaredPrincessLong after the waist-style piece.
                                Select Case iLength
                                    Case 2
                                        Select Case udtStyle.FWaistStyle
                                            Case 3
                                                SymbolName = "DropFlaredPrincessPointedDown"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "DropFlaredPrincessPointedUp"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "DropFlaredPrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' Worked case: FWaistStyle 0, NumGores 2 and length 3 give
                                    ' FlaredKnee, FlaredLong, DropFlaredPrincessKnee,
                                    ' DropFlaredPrincessLong, DropFlaredPrinPanelKnee,
                                    ' DropFlaredPrinPanelLong after the lower side.
                                    Case 3
                                        Select Case udtStyle.FWaistStyle
                                            Case 3
                                                SymbolName = "DropFlaredPrincessPointedDown"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "DropFlaredPrincessPointedUp"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "DropFlaredPrincessKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select

                                        SymbolName = "DropFlaredPrincessLong"
                                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                ' Only NumGores 2 adds panel pieces. Here they are the
                                ' DropFlaredPrinPanel ones, not the PrincessPanel pieces used
                                ' for sweeps 1 and 3.
                                Select Case udtStyle.NumGores
                                    Case 2

                                        Select Case iLength
                                            Case 2
                                                SymbolName = "DropFlaredPrinPanelKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "DropFlaredPrinPanelKnee"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "DropFlaredPrinPanelLong"
                                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select


                    ' Style 7 reads neither HemlineSweep nor FWaistStyle; at length 1 it adds
                    ' nothing beyond the lower side.
                    Case 7
                        Select Case iLength
                            Case 2
                                SymbolName = "DropPleatedKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "DropPleatedLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Style 3 uses the circle names; unlike the circle yoke's Case Else, length 1
                    ' places no circle piece here.
                    Case 3
                        Select Case iLength
                            Case 2
                                SymbolName = "CircleSkirtKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CircleSkirtLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Style 11 reuses the handkerchief names. Its lower side comes from the shared
                    ' FDarts and WaistFit step above, not from the Handkerchief style's If, so a
                    ' WaistFit of 0 gets none.
                    Case 11
                        Select Case iLength
                            Case 2
                                SymbolName = "HandkerchiefKnee"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' Closure 0 or 5 adds only the knee and long zip extensions here,
                        ' without BackEmpire or SkirtZipExtension as in the ULength 3
                        ' handkerchief. The knee extension goes in at every length, including
                        ' 1.
                        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                            SymbolName = "SkirtZipExtensionKnee"
                            ' Worked case: style 11, UClosure 0 and length 1 give the lower side
                            ' and then SkirtZipExtensionKnee alone, with no handkerchief piece.
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        End If

                    ' Worked case: style 17 and length 3 give SideDrapeFrontLong after the lower
                    ' side; length 1 adds nothing more.
                    Case 17
                        Select Case iLength
                            Case 2
                                SymbolName = "SideDrapeFront"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SideDrapeFrontLong"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Styles 2, 6, 8, 9 and 10 match a case with no statements, so under ULength 4
                    ' they get only the lower-side piece from the FDarts step. The result is the
                    ' same as for a style that no case lists.
                    Case 2

                    Case 6

                    Case 8

                    Case 9

                    Case 10

                End Select

        End Select

        ' This runs after the ULength branches whenever the numeric style is 18, whatever
        ' ULength is. Under ULength 4 the Case 1, 18 branch above has already called
        ' VELROVEXGetSkirtWrapShapeDrawing once before this step.
        If udtStyle.LStyle = 18 Then 'Wrap
            ' EmpireWrapExt goes in only for ULength 3 with a wrap shape other than "Petal".
            ' The wrap shape drawing below is placed for every wrap not already drawn under ULength 4.
            If udtStyle.ULength = 3 And udtStyleText.SkirtWrapShape <> "Petal" Then
                SymbolName = "EmpireWrapExt"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End If
            ' Worked case: ULength 1 with numeric style 18 places no skirt pieces in the ULength
            ' branches, yet this line still calls the wrap shape drawing.
            If udtStyle.ULength <> 4 Then Call modVELROVEXDrawingsNecklines.VELROVEXGetSkirtWrapShapeDrawing()
        End If

        ' The side pleat is placed at every length, including 1, after the style branches for
        ' any ULength. The princess extras need the style text to be exactly "Straight Gored",
        ' and the panel piece also needs NumGores 2. A length outside 1 to 3 adds nothing.
        If udtStyle.SsBoxPleat = True Then
            ' Each length matches one case only, so the order 3, 2, 1 of the cases does not change
            ' which one runs.
            Select Case iLength
                'Side Pleat
                Case 3
                    ' Worked case: length 3, style text "Straight Gored" and NumGores 2 give
                    ' SidePleatLong, SidePleatPrincessLong, SidePleatPanelLong; any other text
                    ' stops after SidePleatLong.
                    SymbolName = "SidePleatLong"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.LStyle
                        'Princess Gored
                        Case "Straight Gored"
                            ' Under ULength 3 the text "Straight Gored" matches no case of the
                            ' style Select above, so for that text these side-pleat pieces, the
                            ' wrap step and the kick pleat are the only pieces this Sub adds.
                            SymbolName = "SidePleatPrincessLong"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.NumGores
                                'Panel Gored
                                Case 2
                                    SymbolName = "SidePleatPanelLong"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Length 2 follows the same three-level pattern with the Knee names; NumGores is
                ' read only after the text has matched.
                Case 2
                    SymbolName = "SidePleatKnee"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.LStyle
                        'Princess Gored
                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessKnee"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.NumGores
                                'Panel Gored
                                Case 2
                                    SymbolName = "SidePleatPanelKnee"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' A short sketch can end up with SidePleatShort even when the style branches above
                ' placed only a lower-side piece or nothing at length 1.
                Case 1
                    SymbolName = "SidePleatShort"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.LStyle
                        'Princess Gored
                        Case "Straight Gored"
                            SymbolName = "SidePleatPrincessShort"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.NumGores
                                'Panel Gored
                                Case 2
                                    SymbolName = "SidePleatPanelShort"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        End If

        ' The kick pleat goes on for lengths 1 to 3, whatever style or ULength was chosen. Any
        ' other length adds nothing.
        If udtStyle.FKickPleat = True Then
            ' The kick pleat is the last step. When FKickPleat is True and the length is 1 to 3,
            ' its piece is the final name passed, and SymbolName is left holding it.
            Select Case iLength
                Case 3
                    'Kick Pleat
                    SymbolName = "KickPleatLong"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "KickPleatKnee"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 1
                    ' Worked case: FKickPleat True and length 1 add KickPleatShort, so this step,
                    ' unlike many style branches, places a piece for short sketches.
                    SymbolName = "KickPleatShort"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub
End Module
