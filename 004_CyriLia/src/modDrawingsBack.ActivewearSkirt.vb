' Chooses and places the back-view drawing symbols for the skirt of an activewear or leotard
' style, driven by the shared style records udtStyleText and udtStyle plus a length code passed
' in. Each placement first writes the module-level SymbolName and then hands it to
' PlaceBackDrawingSymbolBP at the shared point dpP0, so when a case calls it more than once the
' symbols are placed in call order. Some skirt styles instead defer to GetHemShapeBackDrawing for
' their whole back view or for its last step. Exceptions are reported through GeneralError under
' the method name rather than passed to the caller.
Partial Module modDrawingsBack

#Region " Briefs and Tap Pants "
#End Region

#Region " Camisoles "
#End Region

#Region " Gowns "
#End Region

#Region " Half and Full Slips "
#End Region

#Region " Leotards "

    ''' <summary>
    ''' iLength picks the symbol whose name ends in Short, Knee or Long in the non-leotard branch;
    ''' the leotard branch ignores it and looks at udtStyle.ULength instead. A value outside 1 to 3
    ''' matches no length case, so only the other symbols for that style are placed.
    ''' </summary>
    Private Sub GetActivewearSkirtBackDrawing(ByVal iLength As Integer)

        ' A failure partway through is caught at the end, so symbols already placed stay placed
        ' and the caller sees no exception.
        Try

            ' Only the exact upper style text "Leotard" takes the first branch; every other value
            ' falls through to Case Else.
            Select Case udtStyleText.UStyle
                Case "Leotard"
                    ' Leotard skirts get one whole-skirt symbol per lower style, apart from the
                    ' Gored case below. A lower style text not listed here places nothing at all.
                    Select Case udtStyleText.LStyle
                        Case "Classic"
                            SymbolName = "StraightSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Gored"
                            ' Gored with ULength 2 layers two symbols, EmpirePrincess first and
                            ' then GoredSkirt. GoredSkirt itself is placed for every ULength, so
                            ' any other ULength gives GoredSkirt alone.
                            Select Case udtStyle.ULength
                                Case 2
                                    SymbolName = "EmpirePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            SymbolName = "GoredSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Gathered"
                            ' Here ULength 2 replaces rather than adds: it selects
                            ' EmpireGatheredSkirt instead of GatheredSkirt, and only one symbol is
                            ' ever placed.
                            Select Case udtStyle.ULength
                                Case 2
                                    SymbolName = "EmpireGatheredSkirt"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "GatheredSkirt"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Flounced"
                            SymbolName = "FlounceSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Handkerchief"
                            SymbolName = "HandkerchiefSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Scarf Hem"
                            SymbolName = "ScarfHemBackSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Slash Waist"
                            SymbolName = "SlashWaistBackSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Non-leotard styles build the back view from parts. Most lower styles place a
                ' side symbol chosen by WaistFit followed by a hem symbol chosen by iLength.
                Case Else
                    Select Case udtStyleText.LStyle
                        ' No Skirt and Classic take the same path: they place no skirt symbols of
                        ' their own and draw only the hem shape.
                        Case "No Skirt"
                            GetHemShapeBackDrawing()
                        Case "Classic"
                            GetHemShapeBackDrawing()
                        Case "Gored"
                            ' Princess seam symbols accumulate with length. PrincessShort is
                            ' always placed, iLength 2 adds PrincessKnee, and iLength 3 adds both
                            ' PrincessKnee and PrincessLong. For example, iLength 3 places three
                            ' seam symbols before the hem shape.
                            SymbolName = "PrincessShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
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
                            ' The hem shape comes after the seam symbols for every iLength,
                            ' including values that matched no length case.
                            GetHemShapeBackDrawing()
                        Case "Gathered"
                            ' With ULength 2 the gathered skirt gets no waist-fit side symbol. The
                            ' short length varies by fit, while knee and long reuse the plain
                            ' GatheredKnee and GatheredLong symbols.
                            Select Case udtStyle.ULength
                                Case 2
                                    Select Case iLength
                                        Case 1
                                            ' WaistFit 3 selects the unfitted short variant; 2 and
                                            ' every other value, 1 included, share
                                            ' EmpireGatheredShort.
                                            Select Case udtStyle.WaistFit
                                                Case 3
                                                    SymbolName = "EmpireGatheredUnfittedShort"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "EmpireGatheredShort"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "EmpireGatheredShort"
                                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        Case 2
                                            SymbolName = "GatheredKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "GatheredLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    ' The side symbol is chosen by waist fit. A WaistFit outside 1
                                    ' to 3 places no side symbol, but the length symbol below is
                                    ' still placed.
                                    Select Case udtStyle.WaistFit
                                        Case 1 'Fitted
                                            SymbolName = "FittedLowerSide"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2 'Semi-Fitted
                                            SymbolName = "SemiFittedLowerSide"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Unfitted
                                            SymbolName = "UnfittedLowerSide"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' The length symbol is placed after the side symbol, so the
                                    ' two calls always run in that order.
                                    Select Case iLength
                                        Case 1
                                            SymbolName = "GatheredShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "GatheredKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "GatheredLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Flounced"
                            ' Flounced follows the same two-step pattern as the plain gathered
                            ' case: a side symbol from WaistFit, then a hem symbol from iLength.
                            ' Each step independently skips a code it does not match.
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "FittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Semi-Fitted
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 1
                                    SymbolName = "FlouncedShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlouncedKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlouncedLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Handkerchief"
                            ' Handkerchief uses the same side-symbol choice as Flounced, followed
                            ' by its own back hem symbols.
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "FittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Semi-Fitted
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 1
                                    SymbolName = "HandkerchiefBackShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HandkerchiefBackKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefBackLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Scarf Hem"
                            ' Scarf Hem is the only lower style in this branch that places no
                            ' waist-fit side symbol; it draws just the length-specific back
                            ' symbol.
                            Select Case iLength
                                Case 1
                                    SymbolName = "ScarfHemBackShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "ScarfHemBackKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ScarfHemBackLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Slash Waist"
                            ' Slash Waist repeats the side-then-length pattern. An unmatched
                            ' WaistFit and an unmatched iLength each leave out only their own
                            ' symbol.
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "FittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Semi-Fitted
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 1
                                    SymbolName = "SlashWaistBackShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SlashWaistBackKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SlashWaistBackLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

        Catch ex As Exception
            ' GetCurrentMethod().Name passes this method's own name, so the error report
            ' identifies where the failure happened.
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

#End Region

#Region " Maternity Briefs & Shorts "
#End Region

#Region " Pettipants "
#End Region

#Region " Pull on Pants "
#End Region

#Region " Roripants "
#End Region

#Region " Undershorts "
#End Region


End Module
