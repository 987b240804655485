' Picks skirt, hem, wrap, kick pleat and side pleat symbol names from the current style and passes
' each one to PlaceDrawingSymbolBP at the shared point dpP0. Control runs in three stages. The
' first is the hem section, split by ULength and then by the text style name. The second is a wrap
' block keyed on the numeric LStyle value 18, which also hands off to
' VELSANIAGetSkirtWrapShapeDrawing. The last is a pair of flag-driven additions for kick pleats
' and side pleats. The length code in iLength is fetched once at the start and steers almost every
' branch, with 2 and 3 selecting the Knee and Long symbol names. Symbols are placed in call order,
' so moving a call changes the order in which symbols are placed.
Imports CADEngineCameo.NET
Imports CADEngineCameo.NET.Math

Partial Module modVELSANIADrawings
    ''' <summary>
    ''' Places every skirt and hem symbol for the current style at the single insertion point dpP0.
    ''' It reads module-level state (udtStyle, udtStyleText, iLength) and leaves SymbolName holding
    ''' the last name placed. The numeric fields and their text counterparts in udtStyleText are
    ''' read separately, and nothing here keeps them in step. Only ULength 3 and 4 draw the
    ''' style-specific hem. Any other ULength goes straight to the wrap, kick pleat and side pleat
    ''' section further down.
    ''' </summary>
    Friend Sub VELSANIAGetDressSkirtDrawing()
        'Purpose: Places the skirt and hemline symbols of the dress drawing

        iLength = VELSANIAGetDrawingLength()                                'Determines the hemline length

        ' iLength is assigned once, just before this block, and this method does not assign it
        ' again, so every length test below reads the same code. Inside the block a leading dot
        ' reads a field of udtStyle, while the string fields are always written out as
        ' udtStyleText. So .LStyle and .HemlineSweep are the numeric fields, and
        ' udtStyleText.LStyle and udtStyleText.HemlineSweep are the string ones, even where the
        ' two share a name.
        With udtStyle


            ' This writes back into the shared style record, so a zero LStyle stays 1 after the
            ' call. It is separate from the text default on the next line and does not affect the
            ' numeric LStyle = 18 check below unless the value was 18.
            If udtStyle.LStyle = 0 Then udtStyle.LStyle = 1

            ' A blank style name is matched as "Classic" in the Select Case below. The blank value
            ' is overwritten in udtStyleText for later callers too.
            If udtStyleText.LStyle = "" Then udtStyleText.LStyle = "Classic"

            ' Branch 3 uses the Empire-named waist symbols and branch 4 the Drop-named ones. Each
            ' branch matches its own set of style names.
            Select Case .ULength
                ' The text style is compared against exact string literals, spaces included. Names
                ' such as "Knife Pleats", "Scarf Hem" and "Eight Panel" must arrive spelled
                ' exactly as written here to reach their branch, otherwise the hem section places
                ' nothing for them.
                Case 3
                    ' Thirteen names are matched here in eleven cases. Classic, Pleated and Wrap
                    ' share one case, and Gathered, Gored, Circle, Knife Pleats, Handkerchief,
                    ' Yoked, Flounced, Scarf Hem, Draped and Eight Panel each have their own. A
                    ' name outside this list places nothing in the hem section, but the wrap, kick
                    ' pleat and side pleat stages after it still run.
                    Select Case udtStyleText.LStyle
                        ' The three names are drawn the same way here: a lower side, then a hem
                        ' chosen by sweep and length. For ULength 3 any wrap-specific symbol comes
                        ' only from the numeric LStyle 18 block after the hem section, not from
                        ' this case.
                        Case "Classic", "Pleated", "Wrap"
                            ' Only WaistFit 1 and 3 place a lower-side symbol here. Any other
                            ' value, including 2, places none.
                            Select Case .WaistFit
                                ' WaistFit 1 takes the semi-fitted lower side. Worked trace for
                                ' Classic with WaistFit 1, HemlineSweep 2 and iLength 3:
                                ' SemiFittedLowerSide, then FlaredKnee, then FlaredLong, which
                                ' leaves SymbolName holding FlaredLong.
                                Case 1
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' HemlineSweep 1, 2 and 3 select straight, flared and tapered hems. A
                            ' long hem is built from a knee symbol plus a long symbol, not from a
                            ' single long symbol.
                            Select Case .HemlineSweep

                                ' Straight long places StraightLong before StraightKnee, while the
                                ' flared case below places its knee symbol first. Either way, a
                                ' knee hem is one symbol and a long hem is two.
                                Case 1                                                  '0. Straight
                                    ' Length 1 matches no case here, so a short Classic, Pleated
                                    ' or Wrap skirt gets only the lower side from this branch. The
                                    ' same holds in the flared and tapered cases below, and for
                                    ' any HemlineSweep outside 1 to 3, which matches no case of
                                    ' the enclosing select.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 2                                                  '1. Flared
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' A tapered long hem pairs StraightKnee with TaperedLong. Only the
                                ' knee-length tapered hem uses TaperedKnee.
                                Case 3                                                  '2. Tapered
                                    ' Worked trace for HemlineSweep 3 at length 3: StraightKnee
                                    ' and then TaperedLong, so SymbolName ends as TaperedLong. At
                                    ' length 2 only TaperedKnee is placed and SymbolName ends as
                                    ' TaperedKnee.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select
                        ' No separate lower-side symbol is placed for gathered skirts; the waist
                        ' fit is built into the Empire gathered symbol names. WaistFit values
                        ' other than 1 and 3, and a length of 1, place nothing.
                        Case "Gathered"
                            ' Worked trace for WaistFit 3, iLength 2 and FWaistStyle 2: the
                            ' Unfitted case is taken, then the knee case, then the Up case.
                            ' EmpireGatheredUnfittedUpKnee is then the one and only symbol the hem
                            ' section places for this style.
                            Select Case .WaistFit                          'draw the waist symbol   
                                Case 1
                                    Select Case iLength
                                        Case 2
                                            ' FWaistStyle 3 selects the "Down" symbol and 2 the
                                            ' "Up" symbol. Every other value, including 0 and 1,
                                            ' falls to the plain gathered symbol.
                                            Select Case .FWaistStyle
                                                Case 3
                                                    SymbolName = "EmpireGatheredDownKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "EmpireGatheredUpKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "EmpireGatheredKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        ' The long case mirrors the knee case name for name, with
                                        ' Long in place of Knee. It places a single symbol, not
                                        ' the knee-plus-long pair that the Classic hem uses.
                                        Case 3
                                            Select Case .FWaistStyle
                                                Case 3
                                                    SymbolName = "EmpireGatheredDownLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "EmpireGatheredUpLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "EmpireGatheredLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                ' WaistFit 3 repeats the WaistFit 1 structure exactly, with
                                ' Unfitted inserted in each symbol name. A change to the
                                ' FWaistStyle rule therefore has to be made in all four inner
                                ' selects of this branch to stay consistent.
                                Case 3
                                    Select Case iLength
                                        Case 2
                                            Select Case .FWaistStyle
                                                Case 3
                                                    SymbolName = "EmpireGatheredUnfittedDownKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "EmpireGatheredUnfittedUpKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "EmpireGatheredUnfittedKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case 3
                                            Select Case .FWaistStyle
                                                Case 3
                                                    SymbolName = "EmpireGatheredUnfittedDownLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "EmpireGatheredUnfittedUpLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "EmpireGatheredUnfittedLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select

                        ' A gored skirt uses two passes over HemlineSweep. The first places the
                        ' princess seam lines and the second places the same outer hem lines as
                        ' the Classic branch.
                        Case "Gored"
                            ' Worked trace for a gored skirt with WaistFit 1, HemlineSweep 1 and
                            ' iLength 3. The first pass places SemiFittedLowerSide, PrincessShort,
                            ' PrincessKnee and PrincessLong. The second pass places StraightLong
                            ' and StraightKnee, six symbols in all.
                            Select Case .WaistFit
                                Case 1
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' A HemlineSweep outside 1 to 3 matches neither this pass nor the
                            ' second one, so the gored branch then places only the lower side, and
                            ' nothing at all for a WaistFit other than 1 or 3.
                            Select Case .HemlineSweep

                                ' For straight and tapered sweeps, PrincessShort is always placed
                                ' first, even at length 1. Knee and long lengths then extend it.
                                Case 1, 3
                                    ' PrincessShort is placed before the length test. That is why
                                    ' a short straight or tapered gored skirt still gets a
                                    ' princess line, while the Classic hem places nothing at
                                    ' length 1.
                                    SymbolName = "PrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' For a flared sweep the short princess line is placed only at
                                ' length 1. Long length places FlaredPrincessLong alone, without a
                                ' knee-length princess symbol.
                                Case 2
                                    ' Worked trace for a flared gored skirt at length 3:
                                    ' FlaredPrincessLong here, then FlaredLong and FlaredKnee in
                                    ' the second pass. At length 2 the sequence is
                                    ' FlaredPrincessKnee, then FlaredKnee.
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "PrincessShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "FlaredPrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredPrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select

                            ' This pass repeats the outer hem symbols of the Classic branch.
                            ' Flared long places the same two symbols, only in the opposite order.
                            Select Case .HemlineSweep

                                ' Length 1 matches nothing in this pass. A short gored skirt with
                                ' sweep 1, 2 or 3 therefore ends with PrincessShort as its last
                                ' placed symbol.
                                Case 1                                                  '0. Straight
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 2                                                  '1. Flared
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' Tapered long here places TaperedLong before StraightKnee. The
                                ' Classic branch passes the same two names with StraightKnee
                                ' first, so the two branches differ in call order for this case.
                                Case 3                                                  '2. Tapered
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select

                        ' A circle skirt ignores HemlineSweep. Any WaistFit other than 3,
                        ' including 2, gets the semi-fitted lower side here, whereas the Classic
                        ' branch places none for 2.
                        Case "Circle" 'circle

                            If .WaistFit = 3 Then
                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "SemiFittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            ' Length 1 places no circle symbol, so a short circle skirt gets only
                            ' the lower side chosen above. Lengths 2 and 3 each add exactly one
                            ' symbol.
                            Select Case iLength
                                Case 2
                                    SymbolName = "CircleSkirtKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "CircleSkirtLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' No lower-side symbol is placed for knife pleats. The waist fit is
                        ' carried by the Empire knife-pleat symbol itself, and only WaistFit 1 and
                        ' 3 are drawn.
                        Case "Knife Pleats"


                            'waist
                            Select Case .WaistFit
                                ' Worked trace: WaistFit 3 with iLength 3 places only
                                ' EmpireUnfittedKnifePleatsLong. WaistFit 2, or a length of 1
                                ' under either fit, leaves this branch without any symbol.
                                Case 1
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "EmpireKnifePleatsKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "EmpireKnifePleatsLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 3
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "EmpireUnfittedKnifePleatsKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "EmpireUnfittedKnifePleatsLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' As with the circle skirt, every WaistFit other than 3 gets the
                        ' semi-fitted lower side.
                        Case "Handkerchief"

                            ' The lower side is placed first here for every WaistFit, before the
                            ' handkerchief hem and any zip extension symbols.
                            If .WaistFit = 3 Then
                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "SemiFittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                            ' Length 1 places no handkerchief hem, but the closure test below is
                            ' independent of length and can still place its extension symbols at
                            ' that length.
                            Select Case iLength
                                Case 2
                                    SymbolName = "HandkerchiefKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' UClosure 0 or 5 adds the back Empire line and the zip extension.
                            ' This is the only handkerchief branch that also places BackEmpire and
                            ' SkirtZipExtension.
                            If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                                ' Worked trace for UClosure 5, WaistFit 1 and iLength 3:
                                ' SemiFittedLowerSide, HandkerchiefLong, BackEmpire,
                                ' SkirtZipExtension, SkirtZipExtensionKnee, SkirtZipExtensionLong,
                                ' six symbols placed in that order.
                                SymbolName = "BackEmpire"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "SkirtZipExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' The knee zip extension is placed at every length, including 1.
                                ' The long extension is added only for length 3.
                                SymbolName = "SkirtZipExtensionKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' At length 2 the extension sequence stops at
                                ' SkirtZipExtensionKnee. At length 1 the branch places the lower
                                ' side, BackEmpire, SkirtZipExtension and SkirtZipExtensionKnee,
                                ' with no hem symbol.
                                If iLength = 3 Then
                                    SymbolName = "SkirtZipExtensionLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If


                        ' The yoked style branches on LYoke values 1 to 7. Any other value leaves
                        ' only the lower side and the short hem.
                        Case "Yoked"
                            ' Unlike the circle and handkerchief branches, a yoked skirt with
                            ' WaistFit 2, or any value other than 1 and 3, gets no lower side.
                            Select Case .WaistFit
                                Case 1
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                            ' The short straight hem under the yoke is placed for every LYoke
                            ' value, before any yoke-specific symbol.
                            SymbolName = "StraightShortHem"
                            ' Because this comes before the LYoke select, StraightShortHem is the
                            ' second symbol placed when WaistFit is 1 or 3, and the first for any
                            ' other WaistFit.
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            'draw the yoke
                            Select Case .LYoke


                                ' This matches the Classic hem, except that tapered long pairs
                                ' TaperedKnee with TaperedLong rather than StraightKnee.
                                Case 1
                                    ' LYoke 1 chooses its hem from HemlineSweep. A sweep outside 1
                                    ' to 3, or length 1, adds nothing after StraightShortHem.
                                    Select Case .HemlineSweep

                                        Case 1                                                  '0. Straight
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "StraightKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "StraightLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "StraightKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            End Select

                                        Case 2                                                  '1. Flared
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "FlaredKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "FlaredKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "FlaredLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case 3                                                  '2. Tapered
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "TaperedKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "TaperedKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "TaperedLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                ' LYoke 2 ignores HemlineSweep and passes the Drop gathered names,
                                ' even though this is the ULength 3 branch. Length 1 adds nothing
                                ' after StraightShortHem.
                                Case 2                      'gathered
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "DropGatheredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DropGatheredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' LYoke 3 places the outer hem lines and then the princess seam
                                ' lines. Flared sweeps use the drop flared princess symbols
                                ' instead of PrincessKnee and PrincessLong.
                                Case 3
                                    ' Worked trace for LYoke 3, WaistFit 3, HemlineSweep 1,
                                    ' iLength 3 and NumGores 2: UnfittedLowerSide,
                                    ' StraightShortHem, StraightLong, StraightKnee, PrincessKnee,
                                    ' PrincessLong, PrincessPanelKnee, PrincessPanelLong, eight
                                    ' symbols.
                                    Select Case .HemlineSweep

                                        Case 1                                                  '0. Straight
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "StraightKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "StraightLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "StraightKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                            ' The princess seam lines come after the outer hem and
                                            ' need length 2 or 3. The PrincessShort symbol used by
                                            ' the Gored branch is not placed anywhere in the yoked
                                            ' branch.
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                            ' Only NumGores 2 adds the extra panel lines. Any
                                            ' other gore count leaves just the princess seams.
                                            Select Case .NumGores                   'number of panels in princess
                                                Case 2
                                                    Select Case iLength
                                                        Case 2
                                                            SymbolName = "PrincessPanelKnee"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                        Case 3
                                                            SymbolName = "PrincessPanelKnee"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            SymbolName = "PrincessPanelLong"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' The flared case has no NumGores test, so a flared LYoke
                                        ' 3 places no princess panel lines, whatever the gore
                                        ' count.
                                        Case 2                                                  '1. Flared
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "FlaredKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "FlaredKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "FlaredLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                            ' Worked trace for length 3: FlaredKnee, FlaredLong,
                                            ' then DropFlaredPrincessLong. Unlike the straight
                                            ' case, no separate knee princess symbol is added at
                                            ' long length.
                                            Select Case iLength                     'drop yoke drawing
                                                Case 2
                                                    SymbolName = "DropFlaredPrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "DropFlaredPrincessLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        ' The tapered case places TaperedKnee before TaperedLong,
                                        ' then runs the same princess and panel steps as the
                                        ' straight case. It differs from straight only in its
                                        ' outer hem names and their order.
                                        Case 3                                                  '2. Tapered
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "TaperedKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "TaperedKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "TaperedLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                            Select Case .NumGores                   'number of panels in princess
                                                Case 2
                                                    Select Case iLength
                                                        Case 2
                                                            SymbolName = "PrincessPanelKnee"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                        Case 3
                                                            SymbolName = "PrincessPanelKnee"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            SymbolName = "PrincessPanelLong"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select
                                    End Select

                                ' LYoke 4 places one Drop pleated symbol chosen by length. It
                                ' ignores HemlineSweep and NumGores, and length 1 adds nothing.
                                Case 4                      'Drop Pleated
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "DropPleatedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DropPleatedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' LYoke 5 ignores HemlineSweep. Its closure test below does not
                                ' depend on length, so at length 1 with UClosure 0 or 5 it places
                                ' SkirtZipExtensionKnee on its own.
                                Case 5                      'Handkerchief
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "HandkerchiefKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "HandkerchiefLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                    ' Unlike the Empire handkerchief branch, this places only the
                                    ' knee and long zip extensions, without BackEmpire or
                                    ' SkirtZipExtension.
                                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                                        SymbolName = "SkirtZipExtensionKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        If iLength = 3 Then
                                            SymbolName = "SkirtZipExtensionLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                    End If

                                ' LYoke 6 passes the same drape names as the Draped style. Here
                                ' length 1 places no drape, whereas the Draped branch falls back
                                ' to SideDrapeFront.
                                Case 6                      'Drape
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "SideDrapeFront"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "SideDrapeFrontLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' Any length other than 3, including 1, gets the knee-length
                                ' circle symbol.
                                Case 7 'circle
                                    ' Worked trace: LYoke 7 at length 1 places StraightShortHem
                                    ' and then CircleSkirtKnee. This is the only yoke case whose
                                    ' hem symbol is placed at length 1.
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "CircleSkirtLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "CircleSkirtKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select


                        ' A flounced skirt is selected by the text value SkirtFlounce. An
                        ' unmatched text value places only the lower side.
                        Case "Flounced"
                            'waist

                            Select Case .WaistFit
                                Case 1
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' Five SkirtFlounce texts are matched: Circular, Gathered, Pleated,
                            ' Handkerchief and Petal. Each applies the same NumTiers and length
                            ' rule. Any other text, including one that differs only in case or
                            ' spacing, adds nothing after the lower side.
                            Select Case udtStyleText.SkirtFlounce
                                ' Worked trace for WaistFit 3, SkirtFlounce Circular, NumTiers 1
                                ' and iLength 3: UnfittedLowerSide, then ThreeTierFlounceLong.
                                ' With iLength 1 or 2 the second symbol is ThreeTierFlounceKnee
                                ' instead.
                                Case "Circular"

                                    ' The tier count in the symbol name is NumTiers plus 2; for
                                    ' example, NumTiers 2 selects the FourTier symbols. NumTiers
                                    ' outside 1 to 3 places no flounce. Any length other than 3,
                                    ' including 1, gets the knee symbol.
                                    Select Case .NumTiers

                                        Case 1
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "ThreeTierFlounceLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ThreeTierFlounceKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 2
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FourTierFlounceLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FourTierFlounceKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 3
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FiveTierFlounceLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FiveTierFlounceKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select


                                ' The Gathered flounce follows the Circular rule for NumTiers and
                                ' length, with Gathered in place of Flounce in the names for one
                                ' and two tiers.
                                Case "Gathered"

                                    Select Case .NumTiers

                                        Case 1
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "ThreeTierGatheredLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ThreeTierGatheredKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 2
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FourTierGatheredLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FourTierGatheredKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        ' For three tiers the gathered flounce passes FiveTierLong
                                        ' and FiveTierKnee. These names do not follow the
                                        ' ThreeTierGathered and FourTierGathered pattern of the
                                        ' two cases above.
                                        Case 3
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FiveTierLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FiveTierKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                ' The Pleated flounce uses the same tier rule. NumTiers outside 1
                                ' to 3 places no flounce, leaving only the lower side when
                                ' WaistFit is 1 or 3.
                                Case "Pleated"
                                    Select Case .NumTiers

                                        Case 1
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "ThreeTierPleatedLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ThreeTierPleatedKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 2
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FourTierPleatedLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FourTierPleatedKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 3
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FiveTierPleatedLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FiveTierPleatedKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                ' The Handkerchief flounce has no closure test, so, unlike the
                                ' Handkerchief style branches, it never places zip extension
                                ' symbols.
                                Case "Handkerchief"
                                    Select Case .NumTiers

                                        Case 1
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "ThreeTierHandkerchiefLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ThreeTierHandkerchiefKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 2
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FourTierHandkerchiefLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FourTierHandkerchiefKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 3
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FiveTierHandkerchiefLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FiveTierHandkerchiefKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                ' This Petal case is chosen by SkirtFlounce. It is separate from
                                ' the Petal wrap shape that SkirtWrapShape selects in the LStyle
                                ' 18 block below.
                                Case "Petal"
                                    Select Case .NumTiers

                                        Case 1
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "ThreeTierPetalLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "ThreeTierPetalKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 2
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FourTierPetalLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FourTierPetalKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 3
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FiveTierPetalLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FiveTierPetalKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select

                        ' No lower-side symbol is placed for a scarf hem, and only WaistFit 1 and
                        ' 3 are drawn. Any length other than 3 gets the knee symbol.
                        Case "Scarf Hem"
                            'waist
                            Select Case .WaistFit
                                ' Worked trace: WaistFit 1 with iLength 2 places only
                                ' ScarfHemKnee, and WaistFit 3 with iLength 3 places only
                                ' ScarfHemUnfittedLong. WaistFit 2 places nothing for a scarf hem.
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ScarfHemLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ScarfHemKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ScarfHemUnfittedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ScarfHemUnfittedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select
                            End Select

                        Case "Draped"
                            'waist

                            Select Case .WaistFit
                                ' Draped uses the Select-based lower side, so WaistFit 2 gets none
                                ' here. The drape itself is placed at every length, because of the
                                ' Case Else below.
                                Case 1
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                            ' SideDrapeFront is the knee-length drape. It is also used for length
                            ' 1.
                            Select Case iLength
                                Case 3
                                    SymbolName = "SideDrapeFrontLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SideDrapeFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                        ' The Empire eight-panel line is placed regardless of fit or length.
                        ' WaistFit 3 selects the straight panel hems and every other value the
                        ' semi-fitted ones.
                        Case "Eight Panel"          'eight panel
                            ' Worked trace for WaistFit 2 and iLength 3: EmpireEightPanel,
                            ' SemiFittedLowerSide, PanelSemiFittedLong. At length 1 only the panel
                            ' line and the lower side are placed, since neither inner length
                            ' select has a case for 1.
                            SymbolName = "EmpireEightPanel"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case .WaistFit
                                Case 3
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PanelStraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PanelStraightLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PanelSemiFittedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PanelSemiFittedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                    End Select

                ' In branch 4 the lower side is placed once, before the style is matched, so every
                ' drop style gets it. This includes styles matched by no case below, such as
                ' "Pleated".
                Case 4

                    ' Because the lower side is placed here, none of the drop style cases below
                    ' places one of its own. WaistFit 2 therefore gets no lower side for any
                    ' ULength 4 style.
                    Select Case .WaistFit
                        Case 1
                            SymbolName = "SemiFittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "UnfittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' Only "Classic" is matched for the plain hem here. "Pleated" and any other
                    ' unmatched name place just the lower side.
                    Select Case udtStyleText.LStyle
                        ' Worked trace for Classic with HemlineSweep 3 and iLength 3: any lower
                        ' side, then StraightKnee, then TaperedLong. The drop Classic hem makes
                        ' the same calls, in the same order, as the Empire Classic hem for every
                        ' sweep.
                        Case "Classic"
                            Select Case .HemlineSweep

                                Case 1                                                  '0. Straight
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 2                                                  '1. Flared
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 3                                                  '2. Tapered
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Drop gathered symbols ignore WaistFit. FWaistStyle 3 selects "Down", 2
                        ' selects "Up", and every other value the plain symbol.
                        Case "Gathered"

                            ' Length 1 places nothing here. Worked trace: FWaistStyle 0 at length
                            ' 3 falls to Case Else and places DropGatheredLong.
                            Select Case iLength
                                Case 2                                  'gathered to from knee-to-toe
                                    Select Case .FWaistStyle
                                        Case 3
                                            SymbolName = "DropGatheredDownKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "DropGatheredUpKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "DropGatheredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                Case 3                                 'gathered to from knee-to-toe
                                    Select Case .FWaistStyle
                                        Case 3
                                            SymbolName = "DropGatheredDownLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "DropGatheredUpLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "DropGatheredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                            End Select

                        ' For a drop gored skirt, the outer case groups straight and tapered
                        ' sweeps so that both share the drop princess block after the inner hem
                        ' selection.
                        Case "Gored"

                            ' Straight and tapered share one outer case and then branch again on
                            ' the same field. A HemlineSweep outside 1 to 3 places nothing beyond
                            ' the shared lower side.
                            Select Case .HemlineSweep

                                Case 1, 3                                                  '0. Straight

                                    ' The outer case admits only 1 and 3, so this inner select
                                    ' takes exactly one of its two cases.
                                    Select Case .HemlineSweep

                                        Case 1                                                  '0. Straight
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "StraightKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "StraightLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "StraightKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                            End Select

                                        Case 3                                                  '2. Tapered
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "TaperedKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "StraightKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "TaperedLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                    'end princess, begin drop princess

                                    '0. Straight, 1. Flared, 2. Tapered

                                    Select Case iLength
                                        ' Length 1 matches neither case, so a short drop gored
                                        ' skirt gets no princess line. The Empire Gored branch, by
                                        ' contrast, places PrincessShort at that length.
                                        Case 2

                                            ' A pointed-down waist (FWaistStyle 3) replaces
                                            ' PrincessKnee. A pointed-up waist (FWaistStyle 2) is
                                            ' placed in addition to it.
                                            Select Case .FWaistStyle
                                                Case 3
                                                    SymbolName = "DropPrincessPointedDown"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "DropPrincessPointedUp"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "PrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        ' Worked trace for HemlineSweep 1, FWaistStyle 3, NumGores
                                        ' 2, WaistFit 1 and iLength 3: SemiFittedLowerSide,
                                        ' StraightLong, StraightKnee, DropPrincessPointedDown,
                                        ' PrincessLong, PrincessPanelKnee, PrincessPanelLong.
                                        Case 3
                                            Select Case .FWaistStyle
                                                Case 3
                                                    SymbolName = "DropPrincessPointedDown"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "DropPrincessPointedUp"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "PrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                            ' PrincessLong is placed at length 3 for every
                                            ' FWaistStyle, including pointed down, where no
                                            ' PrincessKnee was placed.
                                            SymbolName = "PrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                    ' NumGores 2 adds the princess panel lines. Any other count
                                    ' adds none.
                                    Select Case .NumGores                   'number of panels in princess
                                        ' The panel lines come after all princess lines and need
                                        ' length 2 or 3. At length 1 there is nothing for them to
                                        ' extend, and nothing is placed.
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                ' Sweep 2 uses the drop flared princess symbols. As with the
                                ' straight and tapered block, the pointed variants replace the
                                ' knee princess symbol rather than adding to it.
                                Case 2                                      'flared cases
                                    ' The flared outer hem places FlaredKnee before FlaredLong,
                                    ' the same call order as the drop Classic flared hem.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select


                                    'end princess, begin drop princess
                                    '0. Straight, 1. Flared, 2. Tapered

                                    Select Case iLength
                                        ' At length 2 exactly one drop flared princess symbol is
                                        ' placed, chosen by FWaistStyle.
                                        Case 2
                                            Select Case .FWaistStyle
                                                Case 3
                                                    SymbolName = "DropFlaredPrincessPointedDown"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "DropFlaredPrincessPointedUp"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DropFlaredPrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        ' Worked trace for FWaistStyle 2 at length 3: FlaredKnee,
                                        ' FlaredLong, DropFlaredPrincessPointedUp,
                                        ' DropFlaredPrincessLong, then the two panel lines if
                                        ' NumGores is 2.
                                        Case 3
                                            Select Case .FWaistStyle
                                                Case 3
                                                    SymbolName = "DropFlaredPrincessPointedDown"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "DropFlaredPrincessPointedUp"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "DropFlaredPrincessKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                            ' The long drop flared princess line is added at
                                            ' length 3 after whichever knee or pointed symbol was
                                            ' chosen.
                                            SymbolName = "DropFlaredPrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                    ' NumGores 2 adds the drop flared panel lines at knee length,
                                    ' plus the long panel line at length 3.
                                    Select Case .NumGores                   'number of panels in princess
                                        ' These drop flared panel names differ from the
                                        ' PrincessPanel names used by the straight and tapered
                                        ' group, so each sweep group has its own panel symbols.
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "DropFlaredPrinPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "DropFlaredPrinPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "DropFlaredPrinPanelLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                            End Select

                        ' Drop knife pleats ignore WaistFit and HemlineSweep.
                        Case "Knife Pleats"

                            ' Worked trace: length 3 places only DropPleatedLong after the shared
                            ' lower side, and length 1 leaves just the lower side.
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropPleatedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropPleatedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                        ' Drop circle relies on the shared lower side placed before the style
                        ' match. WaistFit 2 therefore gets no lower side here, unlike the Empire
                        ' Circle branch, which gives it the semi-fitted one.
                        Case "Circle"
                            Select Case iLength
                                Case 2
                                    SymbolName = "CircleSkirtKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "CircleSkirtLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                        Case "Handkerchief"

                            ' Length 1 places no hem here, but with UClosure 0 or 5 the closure
                            ' test below still places SkirtZipExtensionKnee.
                            Select Case iLength
                                Case 2
                                    SymbolName = "HandkerchiefKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                            ' Uses the same closure test as the Empire handkerchief branch, but
                            ' places only the knee and long zip extensions.
                            If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                                ' Worked trace for UClosure 0, WaistFit 3 and iLength 3:
                                ' UnfittedLowerSide, HandkerchiefLong, SkirtZipExtensionKnee,
                                ' SkirtZipExtensionLong.
                                SymbolName = "SkirtZipExtensionKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                If iLength = 3 Then
                                    SymbolName = "SkirtZipExtensionLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If


                        Case "Draped"

                            ' Length 1 places no drape here, whereas the Empire Draped branch
                            ' falls back to SideDrapeFront for that length.
                            Select Case iLength
                                Case 2
                                    SymbolName = "SideDrapeFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SideDrapeFrontLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                        ' The wrap hem is always drawn straight, whatever HemlineSweep holds. The
                        ' wrap shape only adds extension symbols.
                        Case "Wrap"             'wrap skirt
                            '1. Straight, 3. Diagonal, 6. Rounded

                            Select Case iLength
                                ' Only this drop branch has a Wrap case of its own; for ULength 3
                                ' the name Wrap shares the Classic case. Length 1 places no hem
                                ' here, but the shape select below still runs.
                                Case 2
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select


                            ' The numeric LStyle 18 block below also places WrapExtensionKnee,
                            ' WrapExtensionLong, RoundedKnee and RoundedLong for the Straight and
                            ' Rounded shapes. Shapes other than Straight, Diagonal and Rounded
                            ' place nothing here.
                            Select Case udtStyleText.SkirtWrapShape                          'draw extension/dot for wrap skirts
                                ' The Straight shape at length 3 places both extension symbols,
                                ' knee first. Any other length, including 1, places
                                ' WrapExtensionKnee alone.
                                Case "Straight"

                                    Select Case iLength
                                        Case 3
                                            SymbolName = "WrapExtensionKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "WrapExtensionLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "WrapExtensionKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                ' The Diagonal shape here passes the DiagonalDrop names. The
                                ' LStyle 18 block passes DiagonalWrap names, and only for ULength
                                ' 3, so a drop wrap gets only these diagonal symbols.
                                Case "Diagonal"

                                    Select Case iLength
                                        Case 3
                                            SymbolName = "DiagonalDropLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "DiagonalDropKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select


                                ' Worked trace for text style Wrap, ULength 4, numeric LStyle 18,
                                ' shape Rounded and iLength 3: after any lower side, StraightLong,
                                ' StraightKnee and RoundedLong here, then RoundedLong from the
                                ' LStyle 18 block, then the shape drawing call.
                                Case "Rounded"

                                    Select Case iLength
                                        Case 3
                                            SymbolName = "RoundedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "RoundedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                            End Select


                    End Select
            End Select


            '*********************Hem Line Style Ends**********************************


            With udtStyle                      'wrap extension  

                ' This block tests the numeric LStyle, not the text style, and runs for any
                ' ULength, including values that skipped the hem section above.
                If .LStyle = 18 Then

                    ' The Empire wrap lines are placed only when ULength is 3. The petal shape
                    ' gets no Empire wrap extension.
                    If .ULength = 3 Then
                        ' Worked trace for ULength 3, shape Straight and iLength 3: WrapExtension,
                        ' EmpireWrapExtension, then WrapExtensionKnee and WrapExtensionLong from
                        ' the shape select below. Any shape text other than Straight, Rounded or
                        ' Petal gets EmpireWrapExtension without WrapExtension.
                        If udtStyleText.SkirtWrapShape = "Straight" Or udtStyleText.SkirtWrapShape = "Rounded" Then
                            SymbolName = "WrapExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                        ' The Petal shape skips both Empire wrap lines here, but it still reaches
                        ' the petal symbols in the shape select below.
                        If udtStyleText.SkirtWrapShape <> "Petal" Then
                            SymbolName = "EmpireWrapExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If

                    ' Curved, Petal and Scalloped shapes are drawn only in this block, not in the
                    ' text-matched Wrap branch above.
                    Select Case udtStyleText.SkirtWrapShape

                        ' The Straight shape does not depend on ULength. Its extension symbols are
                        ' placed even when ULength is neither 3 nor 4 and the hem section placed
                        ' nothing.
                        Case "Straight"                                                  '1. Straight
                            Select Case iLength
                                Case 3
                                    SymbolName = "WrapExtensionKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "WrapExtensionLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "WrapExtensionKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Diagonal"                                                  '3. Diagonal
                            ' A diagonal wrap is drawn only when ULength is 3. Any other ULength
                            ' places nothing for the diagonal shape.
                            If .ULength = 3 Then
                                ' Lengths 1 and 2 both place DiagonalWrapKnee, and only length 3
                                ' takes the long symbol.
                                Select Case iLength
                                    Case 3
                                        SymbolName = "DiagonalWrapLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "DiagonalWrapKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If

                        ' Rounded has no ULength test, so it is placed for any ULength, including
                        ' 4, where the text Wrap branch may already have placed a Rounded symbol.
                        Case "Rounded"                                                  '6. Rounded
                            Select Case iLength
                                Case 3
                                    SymbolName = "RoundedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "RoundedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Curved follows the same length rule as Rounded: the long symbol at
                        ' length 3 and the knee symbol otherwise. It is reached only through the
                        ' numeric LStyle 18 test.
                        Case "Curved"                                                   '7. Curved
                            Select Case iLength
                                Case 3
                                    SymbolName = "CurvedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "CurvedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' The petal symbols depend on whether the text style is "Yoked". Every
                        ' other style name uses the plain petal symbols.
                        Case "Petal"
                            ' Worked trace for text style Classic, text sweep Flared and iLength
                            ' 2: FlaredPetalKnee is placed. The same inputs with text style Yoked
                            ' give FlaredYokePetalKnee.
                            Select Case udtStyleText.LStyle
                                Case "Yoked"                                                                                    'petal symbols placed just below the yoke
                                    ' This compares the text HemlineSweep ("Straight", "Flared",
                                    ' "Tapered"), not the numeric one used elsewhere. Any other
                                    ' text places no petal symbol.
                                    Select Case udtStyleText.HemlineSweep
                                        Case "Straight"

                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "StraightYokePetalLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "StraightYokePetalKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case "Flared"

                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FlaredYokePetalLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FlaredYokePetalKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                        Case "Tapered"                                                                          'tapered symbols

                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "TaperedYokePetalLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "TaperedYokePetalKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                ' Any text style except Yoked, including Classic and Wrap, takes
                                ' the plain petal names here.
                                Case Else
                                    ' As in the yoked case, only the three sweep texts are
                                    ' matched. Any length other than 3 gets the knee symbol.
                                    Select Case udtStyleText.HemlineSweep
                                        Case "Straight"
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "StraightPetalLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "StraightPetalKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case "Flared"
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "FlaredPetalLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "FlaredPetalKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case "Tapered"
                                            Select Case iLength
                                                Case 3
                                                    SymbolName = "TaperedPetalLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "TaperedPetalKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select

                                    End Select
                            End Select

                        ' Like Curved, Scalloped places one symbol on each pass through this block
                        ' and has no ULength test.
                        Case "Scalloped"                                                                                'draw the scalloped symbol for wrap skirts
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScallopedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ScallopedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select
                End If


                'end wrap extension to hem line symbols

                If .FKickPleat Then
                    ' A kick pleat is placed for any style. Each length places a single symbol:
                    ' long does not add the knee symbol, and a length outside 1 to 3 places
                    ' nothing.
                    Select Case iLength
                        ' Worked trace: with FKickPleat set and iLength 3, KickPleatLong is placed
                        ' alone. It comes after every hem and wrap symbol above and before
                        ' EmpireWrapExt.
                        Case 3
                            SymbolName = "KickPleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "KickPleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "KickPleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' EmpireWrapExt uses the same condition as EmpireWrapExtension above, so both are
                ' placed together.
                If .LStyle = 18 Then
                    ' Because this second LStyle 18 test follows the kick pleat, EmpireWrapExt is
                    ' placed after any kick pleat symbol, while EmpireWrapExtension was placed
                    ' before it.
                    If .ULength = 3 And udtStyleText.SkirtWrapShape <> "Petal" Then
                        SymbolName = "EmpireWrapExt"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    ' The wrap shape drawing runs after the kick pleat symbols have been placed.
                    VELSANIAGetSkirtWrapShapeDrawing()
                End If

                ' Side pleats are placed for any style. Each length places one side pleat symbol.
                If .SsBoxPleat Then

                    ' The side pleat block is the last stage of the method. For an LStyle 18 style
                    ' its symbols are placed after VELSANIAGetSkirtWrapShapeDrawing has returned.
                    Select Case iLength
                        Case 3
                            SymbolName = "SidePleatLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' Worked trace for iLength 3, text style "Straight Gored" and NumGores
                            ' 2: SidePleatLong, SidePleatPrincessLong, SidePleatPanelLong. With
                            ' NumGores 1 the panel pleat is left out.
                            Select Case udtStyleText.LStyle
                                ' The princess side pleat is added only when the text style is
                                ' exactly "Straight Gored". The hem section above matches "Gored",
                                ' not this name. NumGores 2 then adds the panel pleat.
                                Case "Straight Gored"
                                    SymbolName = "SidePleatPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Select Case .NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' Worked trace for iLength 2 and text style Classic: only SidePleatKnee is
                        ' placed, because the princess and panel pleats need the exact name
                        ' "Straight Gored".
                        Case 2
                            SymbolName = "SidePleatKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' Same rule as the long case: "Straight Gored" adds the princess
                            ' pleat, and NumGores 2 adds the panel pleat.
                            Select Case udtStyleText.LStyle
                                Case "Straight Gored"
                                    SymbolName = "SidePleatPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Select Case .NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' At length 1 the names take the Short suffix. A length outside 1 to 3
                        ' places no side pleat at all, even when SsBoxPleat is set.
                        Case 1
                            SymbolName = "SidePleatShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' Same rule at short length: "Straight Gored" adds the princess pleat,
                            ' and NumGores 2 adds the panel pleat.
                            Select Case udtStyleText.LStyle
                                Case "Straight Gored"
                                    SymbolName = "SidePleatPrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Select Case .NumGores
                                        Case 2
                                            SymbolName = "SidePleatPanelShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                End If

            End With

        End With


    End Sub


End Module
