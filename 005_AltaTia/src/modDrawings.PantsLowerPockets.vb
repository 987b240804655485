' Picks a named drawing symbol for the chosen lower pocket and places it by calling
' PlaceDrawingSymbolBP with dpP0. Both methods branch first on the pocket text in
' udtStyleText.LPocket. GetPantsPocketDrawing then refines the name using the skort panel flag,
' the style text and the garment type, while GetLowerPocketDrawing uses the waist fit and ULength.
' Each branch sets the shared SymbolName before passing it to the placement call, so SymbolName
' keeps the last name placed. A pocket text or fit value that matches no case places nothing and
' leaves SymbolName unchanged.
Partial Module modDrawings
    ''' <summary>
    ''' Draws at most one pocket symbol per call. Which one depends on whether the skort panel is
    ''' on, and otherwise on whether LStyle belongs to the jeans-like group (Classic Jeans, Hip
    ''' Huggers or Jeans).
    ''' </summary>
    Friend Sub GetPantsPocketDrawing()
        ' The skort branch ignores LStyle entirely, so a jeans-like style with a skort panel still
        ' gets the Skort or plain names below.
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
                ' Inseam and Control pockets share a single symbol here and in the other branches.
                Case "Inseam", "Control"
                    SymbolName = "InseamPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Trouser"
                    SymbolName = "TrouserPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Western"
                    ' The wrap shape text is inserted between fixed parts of the name. For
                    ' example, a shape text of Round would produce SkortRoundWestern, so a symbol
                    ' must exist for every shape and pocket pair that can occur. Scoop and Jeans
                    ' below are built the same way.
                    SymbolName = "Skort" & modStructures.udtStyleText.SkirtWrapShape & "Western"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scoop"
                    SymbolName = "Skort" & modStructures.udtStyleText.SkirtWrapShape & "Scoop"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "Skort" & modStructures.udtStyleText.SkirtWrapShape & "Jeans"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Front Hip is the only non-plain pocket in the skort branch whose name ignores
                ' the wrap shape.
                Case "Front Hip"
                    SymbolName = "SkortFrontHip"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        Else
            ' Without a skort panel, most pocket kinds come in two forms, a HipHugger name for the
            ' jeans-like styles and a plain name for everything else.
            Select Case modStructures.udtStyleText.LPocket
                Case "Front Hip"
                    ' This three-way style test appears again in the Zip Pouch, Inseam, Trouser,
                    ' Western, Scoop and Jeans cases, so adding a style to the jeans-like group
                    ' means changing every copy.
                    If modStructures.udtStyleText.LStyle = "Classic Jeans" Or modStructures.udtStyleText.LStyle = "Hip Huggers" Or modStructures.udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "HipHuggerFrontHip"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "FrontHip"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case "Zip Pouch"
                    If modStructures.udtStyleText.LStyle = "Classic Jeans" Or modStructures.udtStyleText.LStyle = "Hip Huggers" Or modStructures.udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "HipHuggerZipPouch"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "LZipPouch"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                ' Welt and Slash have no style variant and use the same name whatever LStyle is.
                ' Slash uses the same name in the skort branch too.
                Case "Welt"
                    SymbolName = "LWelt"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Slash"
                    SymbolName = "SlashPocket"
                    modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Inseam", "Control"
                    ' For an Inseam or Control pocket, the jeans-like style group is checked
                    ' before the panel styles, so a jeans-like style never reaches the panel
                    ' names.
                    If modStructures.udtStyleText.LStyle = "Classic Jeans" Or modStructures.udtStyleText.LStyle = "Hip Huggers" Or modStructures.udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "HipHuggerInseamPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Else
                        ' Side Panel and Panel styles need their own inseam symbol. Every other
                        ' style falls through to the plain InseamPocket.
                        Select Case modStructures.udtStyleText.LStyle
                            Case "Side Panel", "Panel"
                                ' Garment types 5 and 6 get the PanelPant name, and any other type
                                ' gets PanelInseamPocket.
                                Select Case modGlobals.giGarmentType
                                    Case 5, 6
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
                    End If
                Case "Trouser"
                    If modStructures.udtStyleText.LStyle = "Classic Jeans" Or modStructures.udtStyleText.LStyle = "Hip Huggers" Or modStructures.udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "HipHuggerTrouserPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "TrouserPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case "Western"
                    If modStructures.udtStyleText.LStyle = "Classic Jeans" Or modStructures.udtStyleText.LStyle = "Hip Huggers" Or modStructures.udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "HipHuggerWesternPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "WesternPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case "Scoop"
                    If modStructures.udtStyleText.LStyle = "Classic Jeans" Or modStructures.udtStyleText.LStyle = "Hip Huggers" Or modStructures.udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "HipHuggerScoopPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "ScoopPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case "Jeans"
                    If modStructures.udtStyleText.LStyle = "Classic Jeans" Or modStructures.udtStyleText.LStyle = "Hip Huggers" Or modStructures.udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "HipHuggerJeansPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "JeansPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Chooses the pocket symbol from the pocket text together with the numeric waist fit. It does
    ''' not look at the skort flag or LStyle. Only fit values 1 and 3 have symbols, so apart from
    ''' Zip Pouch, Welt and Slash, any other fit value places nothing.
    ''' </summary>
    Friend Sub GetLowerPocketDrawing()
        ' Zip Pouch and Welt reuse the same L-prefixed names as the non-skort pants path, and
        ' Slash reuses SlashPocket.
        Select Case modStructures.udtStyleText.LPocket
            Case "Zip Pouch"
                SymbolName = "LZipPouch"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Welt"
                SymbolName = "LWelt"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Slash"
                SymbolName = "SlashPocket"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Front Hip"
                ' Front Hip is the only pocket here that also depends on ULength.
                Select Case modStructures.udtStyle.ULength
                    ' For ULength 0, 3 or 4, the name gets the Jmp prefix. For example, ULength 3
                    ' with WaistFit 1 gives JmpSemiFittedFrontHip, while ULength 2 with WaistFit 1
                    ' falls to Case Else and gives SemiFittedFrontHip.
                    Case 0, 3, 4
                        Select Case modStructures.udtStyle.WaistFit
                            Case 1
                                SymbolName = "JmpSemiFittedFrontHip"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "JmpUnfittedFrontHip"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Any other ULength, including negative or unexpected values, uses the names
                    ' without the prefix.
                    Case Else
                        Select Case modStructures.udtStyle.WaistFit
                            Case 1
                                SymbolName = "SemiFittedFrontHip"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedFrontHip"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Inseam", "Control"
                ' The Inseam/Control, Trouser, Western, Scoop and Jeans cases all follow one
                ' pattern: WaistFit 1 adds a SemiFitted prefix and WaistFit 3 adds an Unfitted
                ' prefix to the pocket name.
                Select Case modStructures.udtStyle.WaistFit
                    Case 1
                        SymbolName = "SemiFittedInseamPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedInseamPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Trouser"
                Select Case modStructures.udtStyle.WaistFit
                    Case 1
                        SymbolName = "SemiFittedTrouserPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedTrouserPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Western"
                Select Case modStructures.udtStyle.WaistFit
                    Case 1
                        SymbolName = "SemiFittedWesternPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedWesternPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Scoop"
                Select Case modStructures.udtStyle.WaistFit
                    Case 1
                        SymbolName = "SemiFittedScoopPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedScoopPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The Jeans pocket follows the same fit rule, and a fit value of 2, for example,
            ' places no symbol at all.
            Case "Jeans"
                Select Case modStructures.udtStyle.WaistFit
                    Case 1
                        SymbolName = "SemiFittedJeansPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedJeansPocket"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub
End Module
