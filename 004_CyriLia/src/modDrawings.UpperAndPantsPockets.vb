' Chooses and places pattern drawing symbols for garment pockets. It reads the current style from
' the udtStyle and udtStyleText structures in modStructures. Each chosen name goes through the
' shared SymbolName to modFunctionCalls.PlaceDrawingSymbolBP at point dpP0. GetUpperPocketDrawing
' picks an upper pocket symbol from the lowest-numbered active pocket slot, then uses the upper
' style to decide whether a lower pocket symbol may also be placed. GetPantsPocketDrawing picks a
' lower pocket symbol by its text name and switches to skort variants when a skort panel is set.
' Neither routine returns a value, so the style data must be filled in before either is called.
Partial Module modDrawings
    ''' <summary>
    ''' Places at most one upper pocket symbol and then, depending on the upper style, at most one
    ''' lower pocket symbol. Either placement is skipped without notice when the text or code
    ''' matches no case.
    ''' </summary>
    Friend Sub GetUpperPocketDrawing()
        ' Stays empty when no pocket slot is above zero, and then the name tables below place
        ' nothing.
        Dim sPocketType As String = ""
        ' Set when any pocket slot is active, even if its text matches no symbol in the tables. It
        ' later stops the lower pocket from being placed for the sports, wrap, leotard and yoga
        ' styles.
        Dim bSkip As Boolean = False
        'Top Pockets: Drawings
        If modStructures.udtStyle.Pocket1 > 0 Then
            ' Slots are tested in order 1 to 8 and the first one above zero wins. For example, if
            ' slots 2 and 6 are both set, sPocketType holds the Pocket2 text and slot 6 is
            ' ignored.
            sPocketType = modStructures.udtStyleText.Pocket1
        ElseIf modStructures.udtStyle.Pocket2 > 0 Then
            sPocketType = modStructures.udtStyleText.Pocket2
        ElseIf modStructures.udtStyle.Pocket3 > 0 Then
            sPocketType = modStructures.udtStyleText.Pocket3
        ElseIf modStructures.udtStyle.Pocket4 > 0 Then
            sPocketType = modStructures.udtStyleText.Pocket4
        ElseIf modStructures.udtStyle.Pocket5 > 0 Then
            sPocketType = modStructures.udtStyleText.Pocket5
        ElseIf modStructures.udtStyle.Pocket6 > 0 Then
            sPocketType = modStructures.udtStyleText.Pocket6
        ElseIf modStructures.udtStyle.Pocket7 > 0 Then
            sPocketType = modStructures.udtStyleText.Pocket7
        ElseIf modStructures.udtStyle.Pocket8 > 0 Then
            sPocketType = modStructures.udtStyleText.Pocket8
        End If
        ' Slots 1–4 and slots 5–8 use different name tables. Slots 1–4 are also tested first
        ' above, so whenever this branch runs, sPocketType came from one of slots 1–4.
        If modStructures.udtStyle.Pocket1 > 0 Or modStructures.udtStyle.Pocket2 > 0 Or modStructures.udtStyle.Pocket3 > 0 Or modStructures.udtStyle.Pocket4 > 0 Then
            bSkip = True
            ' Most entries put a U before the text, but some names differ: Angled maps to USlant,
            ' Gathered to UPouch and Jeans to UJeansPatch.
            Select Case sPocketType
                Case "Accordion"
                    ' SymbolName is not declared in this routine, so each assignment overwrites a
                    ' shared value, which keeps the last symbol placed. Every symbol is placed at
                    ' the same point dpP0.
                    SymbolName = "UAccordion"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "USlant"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Banded"
                    SymbolName = "UBanded"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Baseball"
                    SymbolName = "UBaseball"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "UBellows"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Box"
                    SymbolName = "UBox"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "UChevron"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Cargo"
                    SymbolName = "UCargo"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "UDiamond"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Gathered"
                    SymbolName = "UPouch"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Gusset"
                    SymbolName = "UGusset"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Hoodie"
                    SymbolName = "UHoodie"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "UJeansPatch"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Patch"
                    SymbolName = "UPatch"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "UPleated"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "UPointed"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "URound"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "UScalloped"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "UTab"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "UTulip"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "UTucked"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Zip Patch"
                    SymbolName = "UZipPatch"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        ElseIf modStructures.udtStyle.Pocket5 > 0 Or modStructures.udtStyle.Pocket6 > 0 Or modStructures.udtStyle.Pocket7 > 0 Or modStructures.udtStyle.Pocket8 > 0 Then
            bSkip = True
            ' This table shares some names with the one above but also differs from it. Rectangle
            ' reuses UPatch, and Tucked maps to UTuckedFlap rather than UTucked.
            Select Case sPocketType
                Case "Rectangle"
                    SymbolName = "UPatch"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Triangle"
                    SymbolName = "UTriangle"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "UChevron"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "UPleated"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "UTuckedFlap"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "URound"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "UBellows"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "UTulip"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "USlant"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "UScalloped"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "UPointed"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "UDiamond"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "UTab"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
        ' The lower pocket step always runs after the upper one. Only the styles in the first two
        ' cases let an active upper pocket slot suppress it.
        Select Case modStructures.udtStyleText.UStyle
            Case "Sports Top", "Scarf Wrap", "Leotard"
                ' With any active upper pocket slot, these styles place no lower pocket at all.
                If bSkip Then
                    Exit Sub
                Else
                    ' LPocket codes 2 and 1 are the only ones handled here; any other value places
                    ' nothing.
                    Select Case modStructures.udtStyle.LPocket
                        Case 2
                            SymbolName = "UWelt"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "ZipPouchForBolero"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Nothing follows the outer Select, so leaving here has the same effect as
                    ' falling through.
                    Exit Sub
                End If
            Case "Yoga Top"
                If bSkip Then
                    Exit Sub
                Else
                    ' Same as the case above, except that code 1 uses a zip pouch symbol for this
                    ' style.
                    Select Case modStructures.udtStyle.LPocket
                        Case 2
                            SymbolName = "UWelt"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "ZipPouchForWrapShirt"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Exit Sub
                End If
            ' For every other style bSkip is not checked, so one call can place both an upper
            ' pocket symbol and a lower pocket symbol.
            Case Else
                ' Zero means no lower pocket. Codes other than 1, 2, 3, 4 and 8 also place
                ' nothing.
                If modStructures.udtStyle.LPocket > 0 Then
                    Select Case modStructures.udtStyle.LPocket
                        Case 1
                            SymbolName = "LZipPouch"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "LWelt"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "SlashPocket"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3, 4
                            ' Codes 3 and 4 share one choice driven by WaistFit and HemlineSweep.
                            ' For example, WaistFit 3 with HemlineSweep 1 falls to Case Else and
                            ' places UnfittedInseamPocket. WaistFit 1 with HemlineSweep 3 matches
                            ' nothing and places no symbol, and so does any WaistFit other than 1,
                            ' 2 or 3.
                            Select Case modStructures.udtStyle.WaistFit
                                Case 1
                                    Select Case modStructures.udtStyle.HemlineSweep
                                        Case 1
                                            SymbolName = "InseamPocket"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "FlaredInseamPocket"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    SymbolName = "SemiFittedInseamPocket"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case modStructures.udtStyle.HemlineSweep
                                        Case 2
                                            SymbolName = "UnfittedFlaredInseamPocket"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "UnfittedInseamPocket"
                                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Unlike the upper routine, this one chooses the lower pocket by its text name in
    ''' udtStyleText.LPocket rather than by the numeric code. It places at most one symbol per call.
    ''' </summary>
    Friend Sub GetPantsPocketDrawing()
        ' The skort branch has its own symbols for most pockets. Slash, Inseam, Control and
        ' Trouser reuse the same symbols as the other branch.
        If modStructures.udtStyle.SkortPanel = True Then
            Select Case modStructures.udtStyleText.LPocket
                Case "Zip Pouch"
                    SymbolName = "SkortZipPouch"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Welt"
                    SymbolName = "SkortWelt"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Slash"
                    SymbolName = "SlashPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Control is drawn with the same symbol as Inseam, here and in the other branch.
                Case "Inseam", "Control"
                    SymbolName = "InseamPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Trouser"
                    SymbolName = "TrouserPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Western"
                    ' The name is built from the wrap shape text. If SkirtWrapShape holds "Wrap",
                    ' the symbol is "SkortWrapWestern"; Scoop and Jeans below follow the same
                    ' pattern.
                    SymbolName = "Skort" & modStructures.udtStyleText.SkirtWrapShape & "Western"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scoop"
                    SymbolName = "Skort" & modStructures.udtStyleText.SkirtWrapShape & "Scoop"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "Skort" & modStructures.udtStyleText.SkirtWrapShape & "Jeans"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Front Hip"
                    SymbolName = "SkortFrontHip"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            ' Any pocket text not listed here places nothing.
            Select Case modStructures.udtStyleText.LPocket
                Case "Front Hip"
                    SymbolName = "FrontHip"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Zip Pouch"
                    SymbolName = "LZipPouch"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Welt"
                    SymbolName = "LWelt"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Slash"
                    SymbolName = "SlashPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Inseam", "Control"
                    ' For Inseam and Control, only the Side Panel lower style has its own symbols,
                    ' and the global garment type narrows the choice further.
                    Select Case modStructures.udtStyleText.LStyle
                        Case "Side Panel"
                            Select Case modGlobals.giGarmentType
                                ' Garment types 6 and 11 take PanelPantInseamPocket; every other
                                ' value takes PanelInseamPocket.
                                Case 6, 11
                                    SymbolName = "PanelPantInseamPocket"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "PanelInseamPocket"
                                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "InseamPocket"
                            modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Trouser"
                    SymbolName = "TrouserPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Western"
                    SymbolName = "WesternPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scoop"
                    SymbolName = "ScoopPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "JeansPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub
End Module
