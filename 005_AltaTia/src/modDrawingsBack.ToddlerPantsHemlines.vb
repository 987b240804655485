' Picks and places the back-view drawing symbols for a pants style from the shared style records
' udtStyleText and udtStyle. A culottes style gets at most one ruffle symbol and nothing else. Any
' other style gets up to two symbols in turn: a leg outline chosen by length and leg style, then a
' hemline symbol chosen by the hemline treatment. Each name is written to the shared SymbolName
' field and passed to PlaceBackDrawingSymbolBP at the same anchor point dpP0. Both style records
' must be filled in before the call.
Option Strict Off
Option Explicit On

Imports AltaTia.modStructures
Imports AltaTia.modFunctionCalls

Partial Module modDrawingsBack
    ''' <summary>
    ''' Returns nothing; its only effects are the symbols it places. Example: a non-culottes style
    ''' with PantLenOption 4, PantLegStyle 4 and HemlineTreatment "Flounce" places
    ''' "PantsStraightCapri" and then "StraightFlounceCapri".
    ''' </summary>
    Friend Sub GetToddlerBackPantsHemlineDrawing()
        ' Culottes are handled first and apart, because they must skip both the shared leg outline
        ' and the hemline symbols further down.
        Select Case udtStyleText.UStyle
            Case "Culottes"
                ' For culottes only the "Ruffle" treatment draws anything. Any other treatment, or
                ' a length outside 1 to 5, places no symbol.
                Select Case udtStyleText.HemlineTreatment
                    Case "Ruffle"
                        Select Case udtStyle.PantLenOption
                            Case 1
                                SymbolName = "CulottesRuffleShorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CulottesRuffleBermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "CulottesRuffleKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "CulottesRuffleCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "CulottesRuffleAnkle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' Leaving here on every culottes path keeps the plain pants outline and hem
                ' symbols below from being drawn over the culottes drawing.
                Exit Sub
        End Select
        ' First layer, the leg outline. A PantLenOption outside 1 to 5 places no outline, but the
        ' hemline step below still runs.
        Select Case udtStyle.PantLenOption
            Case 1
                SymbolName = "PantsShorts"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 2
                SymbolName = "PantsBermuda"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 3
                SymbolName = "PantsKnee"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 4
                ' Capri and ankle lengths also depend on leg style. 3 is flared, 4 is straight,
                ' and every other value, including 1, falls to the slim cut.
                Select Case udtStyle.PantLegStyle
                    Case 3
                        SymbolName = "PantsFlaredCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PantsStraightCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Case Else makes slim cut the default leg, so lengths 4 and 5 always get an
                    ' outline.
                    Case Else
                        SymbolName = "PantsSlimCutCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 5
                Select Case udtStyle.PantLegStyle
                    Case 3
                        SymbolName = "PantsFlared"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PantsStraight"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "PantsSlimCut"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' Second layer, the hemline treatment, placed after the outline at the same dpP0 anchor. A
        ' treatment string not matched below adds nothing, leaving only the outline.
        Select Case udtStyleText.HemlineTreatment
            ' "None" still draws a plain hem line for the chosen length.
            Case "None"
                Select Case udtStyle.PantLenOption
                    Case 1
                        SymbolName = "ShortsHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BermudaHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "KneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' Unlike the outline step, there is no Case Else here. Only leg styles 1,
                        ' 3 and 4 get a hem symbol, so a slim-cut outline chosen by default may
                        ' have no hem over it.
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "SlimCapriHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredCapriHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightCapriHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "SlimAnkleHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredAnkleHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightAnkleHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Footies use one symbol whatever the length or leg style.
            Case "Footies"
                SymbolName = "Footies"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Flounce, ruffle and ribbing follow one pattern: lengths 1 to 3 map straight to a
            ' symbol, and capri or ankle add a leg-style branch.
            Case "Flounce"
                Select Case udtStyle.PantLenOption
                    Case 1
                        SymbolName = "FlounceShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlounceBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlounceKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' Only leg styles 1 (slim) and 4 (straight) have flounce symbols. Flared
                        ' legs (3) keep their outline but get no flounce.
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "SlimFlounceCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightFlounceCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "SlimFlounceAnkle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightFlounceAnkle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Non-culottes ruffles use names without the "Culottes" prefix, so they differ from
            ' the set chosen at the top of the sub.
            Case "Ruffle"
                Select Case udtStyle.PantLenOption
                    Case 1
                        SymbolName = "RuffleShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RuffleBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuffleKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "SlimRuffleCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightRuffleCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "SlimRuffleAnkle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightRuffleAnkle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Ribbing has the same length and leg-style cover as flounce and ruffle. A flared
            ' capri or ankle leg, for example, gets no ribbing symbol.
            Case "Ribbing"
                Select Case udtStyle.PantLenOption
                    Case 1
                        SymbolName = "RibbingShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "RibbingBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RibbingKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "SlimRibbingCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightRibbingCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "SlimRibbingAnkle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightRibbingAnkle"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub
End Module
