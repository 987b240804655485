' Chooses and places the drawing symbols for an activewear skirt from module state: the upper and
' lower style text in udtStyleText, the bodice length and waist fit codes in udtStyle, and a
' length code passed in. Each branch writes the shared SymbolName and hands it with dpP0 to
' PlaceDrawingSymbolBP. Some branches place several symbols in order so they build on each other.
' The No Skirt and Classic branches call GetHemShapeDrawing instead, and the Gored branch calls it
' as well after its own symbols. Any exception goes to GeneralError together with the method name.
Partial Module modDrawings
    ''' <summary>
    ''' iLength is read only when the upper style is not Leotard, and only the values 1, 2 and 3 are
    ''' matched. Any other value places no length symbol but still places the waist-fit side symbol
    ''' where a branch has one.
    ''' </summary>
    Private Sub GetActivewearSkirtDrawing(iLength As Integer)
        Try
            'Sets the proper drawing for the Actiwear Skirt style defined by the Leotard Length, Lower Style, and Length.
            Select Case udtStyleText.UStyle
                ' On the Leotard path iLength and WaistFit are ignored. Each lower style places
                ' one fixed symbol, except Gored with ULength 2, which places two.
                Case "Leotard"
                    Select Case udtStyleText.LStyle
                        Case "Classic"
                            SymbolName = "StraightSkirt"
                            ' Classic places the same straight skirt symbol whatever the bodice
                            ' length.
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Gored"
                            ' Only ULength 2 adds EmpirePrincess, and it is placed before
                            ' GoredSkirt. Every other value falls through to GoredSkirt alone, so
                            ' GoredSkirt is placed in every Gored case.
                            Select Case udtStyle.ULength 'Bodice IDs True Waist Line
                                Case 2 'If True Waist Line
                                    SymbolName = "EmpirePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            SymbolName = "GoredSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Gathered"
                            ' Exactly one symbol is placed here: the Empire variant when ULength
                            ' is 2, otherwise GatheredSkirt.
                            Select Case udtStyle.ULength 'Bodice IDs True Waist Line
                                Case 2 'If True Waist Line
                                    SymbolName = "EmpireGatheredSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "GatheredSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Flounced"
                            SymbolName = "FlounceSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Handkerchief"
                            SymbolName = "HandkerchiefSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Scarf Hem"
                            SymbolName = "ScarfHemSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Slash Waist"
                            SymbolName = "SlashWaistSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Any upper style other than "Leotard" lands here. On either path, a lower style
                ' text that matches no case places nothing and raises no error.
                Case Else 'Or No Leotard Style
                    Select Case udtStyleText.LStyle
                        ' No Skirt and Classic place no symbol in this method. All of their
                        ' drawing is delegated to GetHemShapeDrawing.
                        Case "No Skirt"
                            GetHemShapeDrawing()
                        Case "Classic"
                            GetHemShapeDrawing()
                        Case "Gored"
                            ' Princess lines build up: PrincessShort is always placed, iLength 2
                            ' adds PrincessKnee, and iLength 3 adds PrincessKnee and then
                            ' PrincessLong. For example, iLength 3 places three symbols before the
                            ' hem shape, while iLength 1 places only PrincessShort.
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
                            ' The hem shape is drawn after the princess symbols, so in the
                            ' placement sequence it comes after them.
                            GetHemShapeDrawing()
                        Case "Gathered"
                            ' With ULength 2 this branch places no waist-fit side symbol, only one
                            ' length symbol. Other ULength values take the side-then-length route
                            ' below.
                            Select Case udtStyle.ULength 'Bodice IDs True Waist Line
                                Case 2 'If True Waist Line
                                    Select Case iLength
                                        Case 1
                                            ' WaistFit 3 selects the unfitted Empire short symbol.
                                            ' WaistFit 2 and every other value give
                                            ' EmpireGatheredShort, so those two cases produce the
                                            ' same drawing.
                                            Select Case udtStyle.WaistFit
                                                Case 3
                                                    SymbolName = "EmpireGatheredUnfittedShort"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 2
                                                    SymbolName = "EmpireGatheredShort"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case Else
                                                    SymbolName = "EmpireGatheredShort"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                        ' Knee and long lengths reuse the same gathered symbols as
                                        ' the non-Empire route, so WaistFit makes a difference
                                        ' only for the short length.
                                        Case 2
                                            SymbolName = "GatheredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "GatheredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    ' Two placements are made in order, a side symbol for the
                                    ' waist fit and then a length symbol. For example, WaistFit 2
                                    ' with iLength 1 places SemiFittedLowerSide and then
                                    ' GatheredShort. A WaistFit outside 1 to 3 skips the side
                                    ' symbol but still places the length symbol.
                                    Select Case udtStyle.WaistFit
                                        Case 1 'Fitted
                                            SymbolName = "FittedLowerSide"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2 'Semi-Fitted
                                            SymbolName = "SemiFittedLowerSide"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Unfitted
                                            SymbolName = "UnfittedLowerSide"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                    Select Case iLength
                                        Case 1
                                            SymbolName = "GatheredShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "GatheredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "GatheredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Flounced"
                            ' Flounced follows the same side-then-length pattern as the non-Empire
                            ' gathered route but never checks ULength. WaistFit 1, 2 or 3 picks
                            ' the side symbol.
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "FittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Semi-Fitted
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' The length symbol is chosen independently of the side symbol, so for
                            ' example WaistFit 3 with iLength 2 places UnfittedLowerSide and then
                            ' FlouncedKnee.
                            Select Case iLength
                                Case 1
                                    SymbolName = "FlouncedShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlouncedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlouncedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Handkerchief"
                            ' Handkerchief repeats the same waist-fit side symbols. Only the
                            ' length symbol names differ from Flounced.
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "FittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Semi-Fitted
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' An iLength outside 1 to 3 leaves only the side symbol drawn for this
                            ' style.
                            Select Case iLength
                                Case 1
                                    SymbolName = "HandkerchiefShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HandkerchiefKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Scarf Hem"
                            ' Scarf Hem places no waist-fit side symbol. It draws only the symbol
                            ' for the chosen length, whatever WaistFit holds.
                            Select Case iLength
                                Case 1
                                    SymbolName = "ScarfHemShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "ScarfHemKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "ScarfHemLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Slash Waist"
                            ' Slash Waist uses the same side-then-length pattern as Flounced and
                            ' Handkerchief, ignoring ULength.
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "FittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Semi-Fitted
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' For example, WaistFit 1 with iLength 3 places FittedLowerSide and
                            ' then SlashWaistLong.
                            Select Case iLength
                                Case 1
                                    SymbolName = "SlashWaistShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SlashWaistKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SlashWaistLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select
        Catch ex As Exception
            ' The name passed to GeneralError is the running method's name, taken through
            ' reflection. Symbols placed before the failure are not removed, because this handler
            ' only reports the error and returns.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
