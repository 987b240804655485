' Builds the diagram for a dress's waist-length skirt by passing a sequence of named drawing
' symbols to PlaceDrawingSymbolBP. The result is built up from the symbols placed, in call order.
' Shared style state drives every choice. The text field udtStyleText.LStyle picks the skirt
' family. Numeric fields of udtStyle, such as WaistFit, HemlineSweep, LYoke, NumGores, NumTiers
' and UClosure, pick the variant. iLength, fetched first from VELROVEXGetDrawingLength, chooses
' among symbols whose names end in Short, Knee or Long for values 1, 2 and 3. After the family
' block, later blocks layer gored princess lines, kick and side pleats, and a hem shape on top.
Imports DevExpress.Utils
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports System.Drawing

Partial Module modVELROVEXDrawings

#Region "    Diagram Drawings"

    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from udtStyleText, udtStyle and
    ''' iLength, and all output goes through PlaceDrawingSymbolBP calls and the two helper drawing
    ''' subs. Several Select Case blocks on udtStyleText.LStyle run one after another: the family
    ''' block, the gored overlay, then the hem-shape block, with the kick and side pleat checks
    ''' between the last two. So one style can collect symbols from several blocks. An LStyle text
    ''' that matches no case places nothing in that block and falls through to the next.
    ''' </summary>
    Friend Sub VELROVEXGetDressWaistLengthSkirtDrawing()

        '91.1.19D now for dress wl skirts...
        '---------------------------------------------------------

        'Figure out what the length is: iLength gets set here...
        iLength = VELROVEXGetDrawingLength()

        ' iLength must be set before this point because almost every branch below reads it. Most
        ' branches only have Case 2 and Case 3. With iLength 1, or any other value, they place
        ' only their waist side symbol and any fixed symbols. The Yoked circle, Flounced, Eight
        ' Panel and Scarf Hem branches instead use Case Else, so they fall back to the knee
        ' symbol.
        Select Case udtStyleText.LStyle

            ' Draped: the waist side follows WaistFit. Exactly 1 gives FittedLowerSide, and any
            ' other value, including 0, gives UnfittedLowerSide; this same If pattern repeats in
            ' most families below. Example: WaistFit 2 and iLength 3 place UnfittedLowerSide, then
            ' SideDrapeFrontLong.
            Case "Draped"

                '====================================
                '   DRAPED
                '====================================

                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    ' Every PlaceDrawingSymbolBP call in this sub passes the same dpP0. So the
                    ' branches differ only in which names they pass and in what order they pass
                    ' them.
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Only the drape symbol depends on length, so with iLength 1 a draped skirt shows
                ' just its waist side here.
                Select Case iLength

                    Case 2

                        SymbolName = "SideDrapeFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "SideDrapeFrontLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' A-Line: besides the waist side, WaistDart1R and WaistDart1L are placed for every
            ' A-Line skirt, whatever its length or WaistFit. The flare symbols below do not read
            ' HemlineSweep, so an A-Line skirt draws flared for any sweep. Example: iLength 3
            ' gives side, right dart, left dart, FlaredKnee, FlaredLong, in that order.
            Case "A-Line"

                '====================================
                '   A_LINE
                '====================================

                'DRAWINGS97 - A_LINE NOT FITTED
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                SymbolName = "WaistDart1R"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "WaistDart1L"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                'flared skirts...x0..this should be handled differently, with different drawings...
                Select Case iLength

                    Case 2

                        'flared skirts...x0
                        SymbolName = "FlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' The long flare adds FlaredLong on top of FlaredKnee rather than replacing
                    ' it, so the knee-length lines are part of the long drawing too. The same
                    ' knee-plus-long layering recurs in many branches below.
                    Case 3

                        'flared skirts...x0
                        SymbolName = "FlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'flared skirts...x0
                        SymbolName = "FlaredLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Classic and Wrap share one branch. The only distinction made here is the numeric
            ' udtStyle.LStyle check, not the text. That check decides whether
            ' VELROVEXGetSkirtWrapShapeDrawing runs, and it runs before the waist side symbol, so
            ' its output comes ahead of everything else for this family.
            Case "Classic", "Wrap"

                '====================================
                '   CLASSIC and WRAP
                '   Markup says these things are First View with very little difference between...
                '====================================

                If udtStyle.LStyle = 18 Then
                    ' Called only when the numeric style code equals 18. For any other code, a
                    ' Wrap text style draws exactly like Classic in this block.
                    VELROVEXGetSkirtWrapShapeDrawing()
                End If

                'DRAWINGS97 - FITTED_WAIST CLASSIC or WRAP SKIRT
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' HemlineSweep picks the silhouette: 1 straight, 2 flared and 3 tapered, following
                ' the section comments and the symbol names each case places. Any other value,
                ' such as 0, leaves only the waist side, plus the wrap shape when that was called.
                Select Case udtStyle.HemlineSweep

                    Case 1

                        ' 91.1.19D ===================================================================
                        ' TIGHTEN

                        Select Case iLength

                            Case 2

                                'straight skirts...drawing is for classic and wrap...??
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' For the long straight skirt, StraightLong is placed before
                            ' StraightKnee, the reverse of the flared order. Example: HemlineSweep
                            ' 1 and iLength 3 give the side, StraightLong, then StraightKnee.
                            Case 3

                                'straight skirts...drawing is for classic and wrap...??
                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                'straight skirts...drawing is for classic and wrap...??
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2

                        ' 91.1.19D ===================================================================
                        ' FLARE

                        Select Case iLength

                            ' Only the flared knee case adds FlaredKneeHem. The long flared case
                            ' places FlaredKnee and FlaredLong without a separate hem symbol.
                            Case 2

                                'flared skirts...x0
                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                'flared skirts...x0
                                SymbolName = "FlaredKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                'flared skirts - classic and wrap...
                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                'flared skirts...x0
                                SymbolName = "FlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 3

                        ' 91.1.19D ===================================================================
                        ' TAPER

                        Select Case iLength

                            ' A knee-length taper needs only TaperedKnee, with no straight or hem
                            ' layer under it.
                            Case 2
                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)


                            ' The long taper draws StraightKnee plus TaperedLong, not TaperedKnee.
                            ' So the knee section of a long tapered Classic or Wrap skirt uses the
                            ' straight lines, whereas the yoked tapered branch further down places
                            ' TaperedKnee instead.
                            Case 3

                                'straight flares - classic and wrap...
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                'tapered skirts - classic and wrap...
                                SymbolName = "TaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Pleated: TrouserPleats1 is placed first, before the waist side, for every pleated
            ' skirt whatever its length or sweep. Only HemlineSweep 3 gets the tapered set. Sweeps
            ' 1, 2 and any other value take the straight set in Case Else, so a flared sweep still
            ' draws straight here.
            Case "Pleated"

                '====================================
                '   PLEATED
                '====================================

                SymbolName = "TrouserPleats1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                'DRAWINGS97 - FITTED_WAIST PLEATED_SKIRT
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                Select Case udtStyle.HemlineSweep

                    ' The pleated tapered case repeats the Classic tapered mapping exactly,
                    ' including StraightKnee under TaperedLong for the long length.
                    Case 3

                        Select Case iLength

                            Case 2

                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                'straight skirts...
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                'tapered skirts - classic and wrap...
                                SymbolName = "TaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Case Else catches sweeps 1 and 2 and unexpected values alike. Example:
                    ' HemlineSweep 2 and iLength 2 place TrouserPleats1, the waist side, then
                    ' StraightKnee.
                    Case Else

                        '- drawing for tighten does not offer any difference for length (91.1.19D)...


                        '- so I need to map out the styles the same way I do in modPattern...
                        '- line 1923....

                        Select Case iLength

                            Case 2

                                'straight skirts...
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                'straight skirts...
                                SymbolName = "StraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                'straight skirts...
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Box Pleats places no waist side symbol at all, only BoxPleatsKnee or BoxPleatsLong.
            ' With iLength 1 this branch draws nothing, and anything on the diagram comes from the
            ' later blocks.
            Case "Box Pleats"

                '====================================
                '   BOX_PLEATS
                '====================================

                Select Case iLength

                    Case 2

                        'box pleat skirts
                        SymbolName = "BoxPleatsKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        'box pleat skirts
                        SymbolName = "BoxPleatsLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Gathered reads HemlineSweep first. Only sweep 1 places a waist side symbol, plus the
            ' straight gathered body. Sweep 2 places no side symbol and picks a fitted or unfitted
            ' flared gathered body from WaistFit. Sweep 3, or any other value, places nothing in
            ' this branch.
            Case "Gathered"

                '====================================
                '   GATHERED
                '====================================

                Select Case udtStyle.HemlineSweep

                    Case 1

                        'gathered skirts...
                        Select Case udtStyle.WaistFit

                            Case 1

                                SymbolName = "FittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' Case Else here matches the If/Else form used by the other families:
                            ' any WaistFit other than 1 counts as unfitted.
                            Case Else

                                SymbolName = "UnfittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        Select Case iLength

                            ' Straight gathered bodies are one symbol per length, not
                            ' knee-plus-long layers.
                            Case 2

                                SymbolName = "StraightGatheredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "StraightGatheredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select


                    Case 2

                        'gathered skirts...
                        Select Case udtStyle.WaistFit

                            Case 1

                                Select Case iLength

                                    Case 2

                                        SymbolName = "FlaredGatheredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        SymbolName = "FlaredGatheredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            ' Under the flared sweep, WaistFit must be exactly 1 or 2. A value
                            ' such as 0, which the straight sweep above treats as unfitted, draws
                            ' nothing here.
                            Case 2

                                Select Case iLength

                                    Case 2

                                        SymbolName = "FlaredGatheredUnfittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        SymbolName = "FlaredGatheredUnfittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                End Select

            ' Gored: this block draws only the waist side and the silhouette: sweep 2 flared, 1
            ' straight, 3 tapered. The princess seam lines come from the second Gored block after
            ' this Select, which draws again for the same skirt. Example: sweep 2 and iLength 3
            ' place the side, FlaredKnee and FlaredLong here, then FlaredKnee again in the later
            ' block.
            Case "Gored"

                '====================================
                '   GORED
                '====================================

                'GORED SKIRTS ALWAYS HAVE FITTED_WAIST...????

                'DRAWINGS97 - GORED SKIRTS ALWAYS HAVE FITTED_WAIST...????
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                Select Case udtStyle.HemlineSweep

                    Case 2

                        '- flared skirts...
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

                    ' Case order here is 2, 1, 3. That does not matter for Select Case, because
                    ' only the first matching case runs.
                    Case 1

                        '- straight skirts...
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

                    Case 3

                        Select Case iLength

                            Case 2

                                SymbolName = "TaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' As in Classic, the long taper pairs StraightKnee with TaperedLong.
                            Case 3

                                'straight skirts...
                                SymbolName = "StraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                'tapered skirts - classic and wrap...
                                SymbolName = "TaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                End Select

            ' Circle: the waist side comes from the If on WaistFit, then the body comes from a
            ' separate Select on the same field. WaistFit 1 gives FittedLowerSide plus the
            ' CircleSkirt symbols, and 2 gives UnfittedLowerSide plus the CircleStraight symbols.
            ' Any other WaistFit gets the unfitted side but no body.
            Case "Circle"

                '====================================
                '   CIRCLE
                '====================================
                'DRAWINGS97 - DUNNO, CIRCLE SKIRT  MAYBE EITHER ONE???
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                'party skirt boring drawings set up not right...needs rhythm...??
                Select Case udtStyle.WaistFit

                    ' Example: WaistFit 1 and iLength 2 place FittedLowerSide, then
                    ' CircleSkirtKnee.
                    Case 1

                        Select Case iLength

                            Case 2

                                SymbolName = "CircleSkirtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "CircleSkirtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2

                        Select Case iLength

                            Case 2

                                SymbolName = "CircleStraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "CircleStraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Yoked: every yoked skirt gets the waist side and StraightShortHem first. LYoke then
            ' chooses one of seven bodies, going by the symbols each case places: 1 silhouettes by
            ' sweep, 2 gathered, 3 gored with princess lines, 4 pleated, 5 handkerchief, 6 side
            ' drape, 7 circle. LYoke values outside 1 to 7 leave just those two symbols.
            Case "Yoked"

                '====================================
                '   YOKED
                '====================================

                'DRAWINGS97 - DUNNO, YOKED EITHER ONE???
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                SymbolName = "StraightShortHem"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.LYoke

                    ' LYoke 1 repeats the plain straight, flared and tapered silhouettes keyed by
                    ' HemlineSweep, with no princess lines. A sweep outside 1 to 3 adds nothing
                    ' beyond the side and short hem.
                    Case 1

                        Select Case udtStyle.HemlineSweep

                            Case 1

                                Select Case iLength

                                    Case 2

                                        'straight skirts...
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        'straight skirts...
                                        SymbolName = "StraightLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        'straight skirts...
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2

                                Select Case iLength

                                    Case 2

                                        'flared skirts...x0
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        'flared skirts...x0
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        'flared skirts...x0
                                        SymbolName = "FlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select


                            Case 3

                                Select Case iLength

                                    Case 2

                                        'tapered skirts...
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    ' Unlike the Classic, Pleated and Gored tapered branches, the
                                    ' long case here layers TaperedKnee under TaperedLong.
                                    Case 3

                                        'tapered skirts - classic and wrap...
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        'tapered skirts - classic and wrap...
                                        SymbolName = "TaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    ' The gathered yoke uses the Drop-prefixed symbols, one per length, and
                    ' ignores both HemlineSweep and WaistFit.
                    Case 2

                        'gathered skirts...
                        Select Case iLength

                            Case 2

                                SymbolName = "DropGatheredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "DropGatheredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' LYoke 3 does the gored layering inside this block: the silhouette for the
                    ' sweep, then princess lines, then panel lines when NumGores is 2. Example:
                    ' sweep 1, iLength 3 and NumGores 2 give StraightLong, StraightKnee,
                    ' PrincessKnee, PrincessLong, PrincessPanelKnee and PrincessPanelLong, after
                    ' the side and short hem.
                    Case 3

                        Select Case udtStyle.HemlineSweep

                            Case 1

                                ' *** DRAWINGS97 - DUNNO WHAT IS GOING ON WITH STRAIGHT GORED SKIRTS AND YOKES
                                ' *** IT DOES SAY NOTUNIQUE ENOUGH FOR A DRAWING IN THE GORED SECTION
                                ' *** ALSO OTHER DRAWINGS INDICATE THEIR YOKED VERSIONS

                                Select Case iLength

                                    Case 2

                                        'straight skirts...
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        'straight skirts...
                                        SymbolName = "StraightLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        'straight skirts...
                                        SymbolName = "StraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                'princess-line skirts 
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

                                ' Only NumGores 2 adds the panel lines. Any other gore count stops
                                ' at the princess lines.
                                Select Case udtStyle.NumGores

                                    Case 2

                                        'princess-line paneled skirts 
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

                            ' The flared yoked gore uses the DropFlaredPrincess symbols, one per
                            ' length, and has no panel step keyed on NumGores.
                            Case 2

                                Select Case iLength

                                    Case 2

                                        'flared skirts...x0
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        'flared skirts...x0
                                        SymbolName = "FlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        'flared skirts...x0
                                        SymbolName = "FlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                'flared princess-line skirts 
                                Select Case iLength

                                    Case 2

                                        SymbolName = "DropFlaredPrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        SymbolName = "DropFlaredPrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            ' The tapered yoked gore repeats the straight case's princess and
                            ' panel steps after its tapered silhouette.
                            Case 3

                                Select Case iLength

                                    Case 2
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                                    Case 3

                                        'tapered skirts ...
                                        SymbolName = "TaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        'tapered skirts ...
                                        SymbolName = "TaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                'princess-line skirts 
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
                                'princess-line paneled skirts 
                                Select Case udtStyle.NumGores

                                    Case 2

                                        'princess-line paneled skirts 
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

                    ' The pleated yoke uses the DropPleated symbols and, like the gathered yoke,
                    ' does not read HemlineSweep.
                    Case 4

                        'pleated skirts...
                        Select Case iLength

                            Case 2

                                SymbolName = "DropPleatedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "DropPleatedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' In the handkerchief yoke, the hem symbol is followed by the zip extension
                    ' when UClosure is 0 or 5. Unlike the unyoked Handkerchief branch,
                    ' SkirtZipExtension itself is not placed here; only the Knee and Long pieces
                    ' are.
                    Case 5

                        Select Case iLength

                            Case 2

                                SymbolName = "HandkerchiefKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "HandkerchiefLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' The knee extension is placed whenever the closure test passes, even for
                        ' iLength 1. The long piece is layered on only for 3, and any other
                        ' UClosure value skips the extension entirely.
                        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then

                            SymbolName = "SkirtZipExtensionKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        End If

                    ' LYoke 6 reuses the Draped family's SideDrapeFront symbols, and WaistFit only
                    ' affects the side symbol placed above.
                    Case 6

                        Select Case iLength

                            Case 2

                                SymbolName = "SideDrapeFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "SideDrapeFrontLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' LYoke 7 uses Case Else, so iLength 1 and any value other than 3 get
                    ' CircleSkirtKnee. Unlike the Circle family, it does not switch to the
                    ' straight circle symbols for WaistFit 2.
                    Case 7

                        Select Case iLength

                            Case 3

                                SymbolName = "CircleSkirtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "CircleSkirtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Knife Pleats follows the Circle pattern. The If picks the side, then a second Select
            ' on WaistFit picks the KnifePleats or KnifePleatsUnfitted body. A WaistFit outside 1
            ' and 2 gets the unfitted side only, and HemlineSweep is not read.
            Case "Knife Pleats"

                '====================================
                '   KNIFE_PLEATS
                '====================================

                'DRAWINGS97 - KNIFE PLEATS...
                'DRAWINGS97 - DOES THIS SAY KNIFE PLEATS WORK ONLY WITH FLARE???
                '           WAIT I AM MARKING EVERY COMBO AS IF TIGHT...???
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                Select Case udtStyle.WaistFit

                    Case 1

                        Select Case iLength

                            Case 2

                                SymbolName = "KnifePleatsKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "KnifePleatsLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2

                        Select Case iLength

                            Case 2

                                SymbolName = "KnifePleatsUnfittedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "KnifePleatsUnfittedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Slinky always places FittedLowerSide, whatever WaistFit holds, then SlinkyKnee or
            ' SlinkyLong by length.
            Case "Slinky"

                '====================================
                '   SLINKY
                '====================================

                'DRAWINGS97 - DOES FITTED_WAIST MEAN SLINKY IS ALWAYS FITTED ??? 
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength

                    Case 2

                        SymbolName = "SlinkyKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "SlinkyLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Inset Hem draws the straight silhouette first, with StraightLong before StraightKnee
            ' for the long length. It then adds the inset pleat symbol only when InsetPleats is 1,
            ' so the pleats are placed after the body lines.
            Case "Inset Hem"

                '====================================
                '   INSET_HEM
                '====================================

                'DRAWINGS97 - FITTED_WAIST MEANS INSET HEM HAS FITTED_WAIST....
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                Select Case iLength

                    Case 2

                        'straight skirts...
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        'straight skirts...
                        SymbolName = "StraightLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'straight skirts...
                        SymbolName = "StraightKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                Select Case udtStyle.InsetPleats

                    Case 1

                        Select Case iLength

                            Case 2

                                SymbolName = "InsetPleatsKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "InsetPleatsLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Handkerchief: the waist side and one hem symbol come first. When UClosure is 0 or 5,
            ' up to three extension symbols follow: SkirtZipExtension and SkirtZipExtensionKnee
            ' always together, and SkirtZipExtensionLong only for iLength 3. Example: WaistFit 1,
            ' iLength 3 and UClosure 5 place FittedLowerSide, HandkerchiefLong, SkirtZipExtension,
            ' SkirtZipExtensionKnee, SkirtZipExtensionLong.
            Case "Handkerchief"

                '====================================
                '   HANDKERCHIEF
                '====================================

                'doesn't say anything about handkerchief or square hem...can i necessarily make a rule just because in markup it says
                ' works with circle only - because of weight it will always have a long diagonal hem that will hang crooked...pgs 18&85...
                'DRAWINGS97 - HANDKERCHIEF SQUARE HEM NOT NECESSARILY ONLY CIRCLE SKIRTS...(OR IS THIS JUST FOR DRAWING THAT DIDNT WORK???)...
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                Select Case iLength

                    Case 2

                        SymbolName = "HandkerchiefKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3

                        SymbolName = "HandkerchiefLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
                'not sure if this is supposed to be extension (could be lining attachment) regardless of closure...
                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then

                    SymbolName = "SkirtZipExtension"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "SkirtZipExtensionKnee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    If iLength = 3 Then
                        SymbolName = "SkirtZipExtensionLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                End If

            ' Tiered: NumTiers maps onto the tier count in the symbol name as the value plus two,
            ' so 1 gives ThreeTiered, 2 FourTiered and 3 FiveTiered. Length is chosen first, then
            ' tiers. With iLength 1, or NumTiers outside 1 to 3, only the waist side is drawn.
            Case "Tiered"

                '====================================
                '   TIERED
                '====================================

                'DRAWINGS97 - TIERED SKIRTS - APPLIES ONLY TO WHAT STYLE OF SKIETS ???
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                Select Case iLength

                    Case 2

                        Select Case udtStyle.NumTiers

                            Case 1

                                SymbolName = "ThreeTieredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "FourTieredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "FiveTieredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 3

                        Select Case udtStyle.NumTiers

                            Case 1

                                SymbolName = "ThreeTieredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "FourTieredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                SymbolName = "FiveTieredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Chevron has no separate waist side symbol. WaistFit 1 or 2 picks the Fitted or
            ' UnFitted chevron set, then length and NumTiers pick one symbol with the same
            ' plus-two naming. Example: WaistFit 2, iLength 2 and NumTiers 3 give
            ' Chevron5UnFittedKnee. Any WaistFit outside 1 and 2 draws nothing.
            Case "Chevron"

                '====================================
                '   CHEVRON
                '====================================

                'wonder if chevrons work with other than the A_LINE skirts???...
                Select Case udtStyle.WaistFit

                    Case 1

                        Select Case iLength

                            Case 2

                                Select Case udtStyle.NumTiers

                                    Case 1

                                        SymbolName = "Chevron3FittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "Chevron4FittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        SymbolName = "Chevron5FittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3

                                Select Case udtStyle.NumTiers

                                    Case 1

                                        SymbolName = "Chevron3FittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "Chevron4FittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        SymbolName = "Chevron5FittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    Case 2

                        Select Case iLength

                            Case 2

                                Select Case udtStyle.NumTiers

                                    Case 1

                                        SymbolName = "Chevron3UnFittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "Chevron4UnFittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        SymbolName = "Chevron5UnFittedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3

                                Select Case udtStyle.NumTiers

                                    Case 1

                                        SymbolName = "Chevron3UnFittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "Chevron4UnFittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3

                                        SymbolName = "Chevron5UnFittedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                End Select

            ' Asymmetrical places only AsymmetricalKnee or AsymmetricalLong. It has no waist side
            ' symbol and no variant from WaistFit or sweep.
            Case "Asymmetrical"

                '====================================
                '   ASYMMETRICAL
                '====================================

                'asymmetrical skirts...
                Select Case iLength

                    Case 2

                        SymbolName = "AsymmetricalKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3


                        SymbolName = "AsymmetricalLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Flounced selects first on the text field udtStyleText.SkirtFlounce, then on NumTiers
            ' with the plus-two naming, then on length. Each length Select tests for 3 and sends
            ' everything else, iLength 1 included, to the knee symbol. A flounce text outside the
            ' five cases, or NumTiers outside 1 to 3, leaves only the waist side.
            Case "Flounced"

                '====================================
                '   FLOUNCED
                '====================================
                'DRAWINGS97 - FLOUNCED SKIRTS - WHAT STYLE ???
                If udtStyle.WaistFit = 1 Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "UnfittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                Select Case udtStyleText.SkirtFlounce

                    ' Example: SkirtFlounce Circular, NumTiers 2 and iLength 1 fall to Case Else
                    ' and place FourTierFlounceKnee after the waist side.
                    Case "Circular"

                        Select Case udtStyle.NumTiers

                            Case 1

                                Select Case iLength

                                    Case 3

                                        'circular tiers
                                        SymbolName = "ThreeTierFlounceLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'circular tiers
                                        SymbolName = "ThreeTierFlounceKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2

                                Select Case iLength

                                    Case 3

                                        'circular tiers
                                        SymbolName = "FourTierFlounceLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'circular tiers
                                        SymbolName = "FourTierFlounceKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3

                                Select Case iLength

                                    Case 3

                                        'circular tiers
                                        SymbolName = "FiveTierFlounceLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'circular tiers
                                        SymbolName = "FiveTierFlounceKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    Case "Gathered"

                        Select Case udtStyle.NumTiers

                            Case 1

                                Select Case iLength

                                    Case 3

                                        'gathered tiers
                                        SymbolName = "ThreeTierGatheredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'gathered tiers
                                        SymbolName = "ThreeTierGatheredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2

                                Select Case iLength

                                    Case 3

                                        'gathered tiers
                                        SymbolName = "FourTierGatheredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'gathered tiers
                                        SymbolName = "FourTierGatheredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            ' The five-tier gathered symbols are passed as FiveTierLong and
                            ' FiveTierKnee, without Gathered in the name, unlike the three- and
                            ' four-tier gathered names. Any change to the symbol set must match
                            ' these exact strings.
                            Case 3

                                Select Case iLength

                                    Case 3

                                        'gathered tiers
                                        SymbolName = "FiveTierLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'gathered tiers
                                        SymbolName = "FiveTierKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    Case "Pleated"

                        Select Case udtStyle.NumTiers

                            Case 1

                                Select Case iLength

                                    Case 3

                                        'pleated tiers
                                        SymbolName = "ThreeTierPleatedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'pleated tiers
                                        SymbolName = "ThreeTierPleatedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2

                                Select Case iLength

                                    Case 3

                                        'pleated tiers
                                        SymbolName = "FourTierPleatedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'pleated tiers
                                        SymbolName = "FourTierPleatedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3

                                Select Case iLength

                                    Case 3

                                        'pleated tiers
                                        SymbolName = "FiveTierPleatedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'pleated tiers
                                        SymbolName = "FiveTierPleatedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    Case "Handkerchief"

                        Select Case udtStyle.NumTiers

                            Case 1

                                Select Case iLength

                                    Case 3

                                        'handkerchief tiers
                                        SymbolName = "ThreeTierHandkerchiefLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'handkerchief tiers
                                        SymbolName = "ThreeTierHandkerchiefKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2

                                Select Case iLength

                                    Case 3

                                        'handkerchief tiers
                                        SymbolName = "FourTierHandkerchiefLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'handkerchief tiers
                                        SymbolName = "FourTierHandkerchiefKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3

                                Select Case iLength

                                    Case 3

                                        'handkerchief tiers
                                        SymbolName = "FiveTierHandkerchiefLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'handkerchief tiers
                                        SymbolName = "FiveTierHandkerchiefKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    Case "Petal"

                        Select Case udtStyle.NumTiers

                            Case 1

                                Select Case iLength

                                    Case 3

                                        'petal tiers
                                        SymbolName = "ThreeTierPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'petal tiers
                                        SymbolName = "ThreeTierPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 2

                                Select Case iLength

                                    Case 3

                                        'petal tiers
                                        SymbolName = "FourTierPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'petal tiers
                                        SymbolName = "FourTierPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 3

                                Select Case iLength

                                    Case 3

                                        'petal tiers
                                        SymbolName = "FiveTierPetalLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        'petal tiers
                                        SymbolName = "FiveTierPetalKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                End Select

            ' Eight Panel: WaistFit 1 places only PanelLong or PanelKnee, with no side symbol.
            ' WaistFit 2 places UnfittedLowerSide, then PanelStraightLong or PanelStraightKnee.
            ' Length uses Case Else, so iLength 1 gets the knee symbol, and any other WaistFit
            ' value draws nothing.
            Case "Eight Panel"

                '====================================
                '   EIGHT_PANEL
                '====================================

                'DRAWINGS97 - EIGHT PANEL SKIRTS - APPLIES TO WHAT STYLES ????
                Select Case udtStyle.WaistFit

                    Case 1

                        Select Case iLength

                            Case 3

                                SymbolName = "PanelLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "PanelKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2

                        'DRAWINGS97 - EIGHT PANEL SKIRTS ALWAYS HAVE WHAT WAIST????
                        SymbolName = "UnfittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength

                            Case 3

                                SymbolName = "PanelStraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "PanelStraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' Scarf Hem places no waist side symbol. WaistFit 1 or 2 chooses the fitted or
            ' unfitted scarf hem, and Case Else again gives the knee version for any length other
            ' than 3.
            Case "Scarf Hem"

                '====================================
                '   SCARF_HEM
                '====================================

                'DRAWINGS97 - APPLIES TO EVERYTHING, UNFITTED_WAIST MEANS UNFITTED_WAIST, STRAIGHT KNEE NOT EXAMPLE ???
                Select Case udtStyle.WaistFit

                    Case 1

                        Select Case iLength

                            Case 3

                                SymbolName = "ScarfHemLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "ScarfHemKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2

                        Select Case iLength

                            Case 3

                                SymbolName = "ScarfHemUnfittedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "ScarfHemUnfittedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

        End Select


        '--------------------------------------------
        '   SKIRT TYPES PLACED ON TOP OF OTHERS...
        '--------------------------------------------

        'princess-line and gored and flared SHOULD JUST BE A PANEL STYLE THAT PLACES ANOTHER DRAWING ON TOP AS WITH BOTH ABOVE...

        Select Case udtStyleText.LStyle

            ' This second Select on the same LStyle text runs after the family block, so for Gored
            ' its symbols are placed after the silhouette already drawn. Sweeps 1 and 3 both get
            ' the straight princess lines, starting with PrincessShort at every length. Sweep 2
            ' gets flared lines with their own hem symbols. All other LStyle values skip this
            ' block.
            Case "Gored"

                '====================================
                '   GORED
                '====================================

                Select Case udtStyle.HemlineSweep

                    ' Example: sweep 3, iLength 2 and NumGores 2 place PrincessShort,
                    ' PrincessKnee, PrincessPanelShort and PrincessPanelKnee, on top of the
                    ' TaperedKnee drawn earlier.
                    Case 1, 3

                        'draw straight princess-line...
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

                        Select Case udtStyle.NumGores

                            Case 2

                                'draw straight princess-line paneled...
                                SymbolName = "PrincessPanelShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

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

                    ' Sweep 2 places FlaredKnee at every length, iLength 1 included, before adding
                    ' a hem per length. iLength 2 gives FlaredKneeHem, 3 gives FlaredLong and
                    ' FlaredLongHem, and 1 adds no hem.
                    Case 2

                        'flared skirts...x0
                        SymbolName = "FlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Select Case iLength

                            Case 2

                                'draw hem...
                                SymbolName = "FlaredKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                'flared skirts...x0
                                SymbolName = "FlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                'draw hem...
                                SymbolName = "FlaredLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' The flared gore's princess lines use their own length Select. iLength 1
                        ' uses the straight PrincessShort symbol, while 3 layers
                        ' FlaredPrincessLong over FlaredPrincessKnee.
                        Select Case iLength

                            Case 1
                                SymbolName = "PrincessShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                'flared princess...
                                SymbolName = "FlaredPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3

                                'flared princess...
                                SymbolName = "FlaredPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                'flared princess...
                                SymbolName = "FlaredPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        ' With NumGores 2, FlaredPrincessPanelKnee is placed for every length, and
                        ' FlaredPrincessPanelLong is layered on for 3.
                        Select Case udtStyle.NumGores

                            Case 2

                                'flared princess...
                                SymbolName = "FlaredPrincessPanelKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Select Case iLength

                                    Case 3

                                        'flared princess...
                                        SymbolName = "FlaredPrincessPanelLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                End Select

        End Select

        ' Kick pleats are independent of the skirt family. Any style whose FKickPleat is True or
        ' nonzero gets one kick pleat symbol for iLength 1, 2 or 3, placed after the family and
        ' gored symbols.
        If udtStyle.FKickPleat Then

            '==================================================
            '   KICK_PLEATS
            '==================================================

            Select Case iLength

                ' Cases are ordered 3, 2, 1 here. Only the matching one runs, and an iLength
                ' outside 1 to 3 places no kick pleat.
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

        ' Side pleats follow the same length mapping as kick pleats and are placed after them when
        ' both flags are set. The extra princess and panel side-pleat symbols are added only when
        ' the style text is exactly Straight Gored. The family Select above has no case for that
        ' text, so such a style gets symbols only from these later blocks.
        If udtStyle.SsBoxPleat Then

            '==================================================
            '   SIDE PLEAT - SLIT
            '==================================================

            Select Case iLength

                Case 3

                    'side pleats...
                    SymbolName = "SidePleatLong"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyleText.LStyle

                        ' Within Straight Gored, NumGores 2 adds the panel side pleat on top of
                        ' the princess one, matching the panel rule of the gored blocks.
                        Case "Straight Gored"

                            '- as if...
                            SymbolName = "SidePleatPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.NumGores

                                Case 2

                                    '- as if...
                                    SymbolName = "SidePleatPanelLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select


                Case 2

                    'side pleats...
                    SymbolName = "SidePleatKnee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyleText.LStyle

                        Case "Straight Gored"

                            '- as if...
                            SymbolName = "SidePleatPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.NumGores

                                Case 2

                                    '- as if...
                                    SymbolName = "SidePleatPanelKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                    End Select

                ' iLength 1 gets the Short side pleat symbols, so a short skirt can show side
                ' pleats even where its family block drew only a waist side.
                Case 1

                    'side pleats...
                    SymbolName = "SidePleatShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyleText.LStyle

                        Case "Straight Gored"

                            '- as if...
                            SymbolName = "SidePleatPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.NumGores

                                Case 2

                                    '- as if...
                                    SymbolName = "SidePleatPanelShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

            End Select

        End If

        ' This Select on the style text adds the hem shape via VELROVEXGetHemShapeDrawing, after
        ' all body and pleat symbols. For the six listed families it runs unless the upper style
        ' text is Wrap Dress, in which case HemShape must be 1. Yoked skirts get it only for LYoke
        ' 1 or 3. Every other family, such as Circle or Tiered, gets no hem shape call here.
        Select Case udtStyleText.LStyle

            Case "Classic", "Gored", "A-Line", "Inset Hem", "Wrap", "Pleated"

                'NOT SURE AI SHOULD EVEN HAVE THESE OR IF THIS LOOP WILL BE NECESSARY ONCE I UNDERSTAND MORE ABOUT THE RELATIONSHIPS...
                'One of my rules is that hem is only on certain skirt styles...
                'maybe because there are rules that say certain skirts have certain hemlines that have something to do with DEV
                ' I have not discovered. YET
                ' - if work well I am not going to worry about it??

                Select Case udtStyleText.UStyle

                    ' Example: LStyle Classic with UStyle Wrap Dress and HemShape 0 skips the hem
                    ' shape. The same skirt under any other UStyle always calls it.
                    Case "Wrap Dress"

                        If udtStyle.HemShape = 1 Then VELROVEXGetHemShapeDrawing()

                    Case Else

                        VELROVEXGetHemShapeDrawing()

                End Select

            ' LYoke 1 and 3 are the yoke bodies built from the straight, flared and tapered
            ' silhouettes above. The gathered, pleated, handkerchief, drape and circle yokes get
            ' no hem shape call.
            Case "Yoked"

                Select Case udtStyle.LYoke

                    Case 1, 3

                        'skirts with yokes...
                        VELROVEXGetHemShapeDrawing()

                End Select

        End Select

        '----------------------------------------------------------------
        '----------------------------------------------------------------
        '   WAIST FINISHES
        '----------------------------------------------------------------
        '----------------------------------------------------------------

        Select Case udtStyleText.LStyle

            Case "Classic", "Wrap", "A-Line", "Inset Hem", "Yoked", "Scarf Hem", "Flounced"

                '
                '   Waistband with elastic embedded into it (styles for pants and skirts)...
                '
                '   I am supposed to be checking for the waist dart - these styles don't have it...
                '
                'DRAWINGS97 - ONLY SPECIFIC STYLES REFERRED TO AS THIS ANYWHERE...


        End Select

    End Sub

#End Region

End Module
