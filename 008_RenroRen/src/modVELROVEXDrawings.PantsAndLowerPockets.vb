' Chooses which lower-garment pocket drawing symbol to place for the current style and places it
' at the shared point dpP0 through modFunctionCalls.PlaceDrawingSymbolBP. The choice rests only on
' shared style state: the pocket type in udtStyleText.LPocket, refined by skort panel, leg style,
' wrap shape, length code or waist fit. Each branch first writes the chosen name into the shared
' SymbolName and then places it, so after a call SymbolName holds the last name placed. A pocket
' type, or a length and waist-fit combination, that no case matches places nothing and leaves
' SymbolName as it was.
Option Strict Off
Option Explicit On

Imports CSDataLayer
Imports CADEngineCameo.Cameo
Imports CADEngineCameo
Imports RenroRen.modFunctionCalls


Partial Module modVELROVEXDrawings

    ''' <summary>
    ''' Handles skorts first and pants second. The Exit Sub at the end of the skort block keeps
    ''' skort styles out of the pants branch, so a skort never gets a HipHugger symbol whatever its
    ''' LStyle. Only one symbol is placed per call.
    ''' </summary>
    Friend Sub VELROVEXGetPantsPocketDrawing()

        ''Skirt drawing
        If udtStyle.SkortPanel = True Then

            ' Skort pockets ignore LStyle entirely. Some names are built from the wrap shape and
            ' others are fixed skort names.
            Select Case udtStyleText.LPocket
                Case "Inset"
                    SymbolName = "SkortInsetPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Zip Pouch"
                    SymbolName = "SkortZipPouch"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Welt"
                    SymbolName = "SkortWelt"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Slash, Inseam, Control and Trouser reuse the plain pants symbol names, so a
                ' change to those symbols also changes the matching pants drawing.
                Case "Slash"
                    SymbolName = "SlashPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' "Control" is drawn exactly like "Inseam"; this grouping matches the pants branch
                ' and VELROVEXGetLowerPocketDrawing.
                Case "Inseam", "Control"
                    SymbolName = "InseamPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Trouser"
                    SymbolName = "TrouserPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Western"
                    ' The wrap shape is spliced between the fixed prefix and suffix. If
                    ' SkirtWrapShape held "A", the name would be "SkortAWestern", so each wrap
                    ' shape needs its own symbol of that exact name.
                    SymbolName = "Skort" & udtStyleText.SkirtWrapShape & "Western"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Scoop"
                    SymbolName = "Skort" & udtStyleText.SkirtWrapShape & "Scoop"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Jeans"
                    SymbolName = "Skort" & udtStyleText.SkirtWrapShape & "Jeans"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Front Hip"
                    SymbolName = "SkortFrontHip"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' Without this exit, execution would fall into the pants Select below, and a second
            ' symbol could be placed over the skort one.
            Exit Sub
        End If

        'Pants drawing
        Select Case udtStyleText.LPocket
            ' In most pants cases, an LStyle of exactly "Classic Jeans", "Hip Huggers" or "Jeans"
            ' selects the HipHugger-prefixed symbol, and every other LStyle selects the plain
            ' symbol. Adding a new jeans-like leg style means extending each of these three-way
            ' tests.
            Case "Inset"
                If udtStyleText.LStyle = "Classic Jeans" Or
                    udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans" Then
                    SymbolName = "HipHuggerInsetPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "InsetPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If


            ' The plain "FrontHip" chosen here is the same name VELROVEXGetLowerPocketDrawing uses
            ' for WaistFit 1 at lengths outside 0, 3 and 4, so both routines draw from one symbol.
            Case "Front Hip"
                If udtStyleText.LStyle = "Classic Jeans" Or
                    udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans" Then
                    SymbolName = "HipHuggerFrontHip"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "FrontHip"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Zip Pouch"
                If udtStyleText.LStyle = "Classic Jeans" Or
                    udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans" Then
                    SymbolName = "HipHuggerZipPouch"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    ' This is the same symbol VELROVEXGetLowerPocketDrawing places for Zip Pouch.
                    SymbolName = "LZipPouch"  'why L here?
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Welt and Slash have no HipHugger variant, so every leg style gets the same symbol.
            Case "Welt"
                SymbolName = "LWelt"
                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Slash"
                SymbolName = "SlashPocket"
                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' For example, LPocket "Control" with LStyle "Jeans" places "HipHuggerInseamPocket",
            ' and with any other leg style it places "InseamPocket".
            Case "Inseam", "Control"
                If udtStyleText.LStyle = "Classic Jeans" Or
                    udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans" Then
                    SymbolName = "HipHuggerInseamPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "InseamPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Trouser"
                If udtStyleText.LStyle = "Classic Jeans" Or
                    udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans" Then
                    SymbolName = "HipHuggerTrouserPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "TrouserPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Western"
                If udtStyleText.LStyle = "Classic Jeans" Or
                    udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans" Then
                    SymbolName = "HipHuggerWesternPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else

                    SymbolName = "WesternPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Scoop"
                If udtStyleText.LStyle = "Classic Jeans" Or
                    udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans" Then
                    SymbolName = "HipHuggerScoopPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ScoopPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' The pocket type "Jeans" and the leg style "Jeans" are separate fields. For example,
            ' LPocket "Jeans" with LStyle "Hip Huggers" places "HipHuggerJeansPocket".
            Case "Jeans"
                If udtStyleText.LStyle = "Classic Jeans" Or
                    udtStyleText.LStyle = "Hip Huggers" Or
                    udtStyleText.LStyle = "Jeans" Then
                    SymbolName = "HipHuggerJeansPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "JeansPocket"
                    Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Unlike VELROVEXGetPantsPocketDrawing, this ignores SkortPanel and LStyle. The drawing depends only
    ''' on LPocket, on ULength for Front Hip, and on WaistFit for the shaped pockets.
    ''' </summary>
    Friend Sub VELROVEXGetLowerPocketDrawing()

        ' For the shaped pockets, WaistFit 1 selects the plain name, 3 the SemiFitted name and 2
        ' the Unfitted name. The cases are listed in the order 1, 3, 2, and any other WaistFit
        ' value places nothing.
        Select Case udtStyleText.LPocket
            ' Inset, Zip Pouch, Welt and Slash each map to one fixed symbol, regardless of length
            ' or waist fit.
            Case "Inset"
                SymbolName = "InsetPocket"
                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Zip Pouch"
                SymbolName = "LZipPouch"
                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Welt"
                SymbolName = "LWelt"
                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Slash"
                SymbolName = "SlashPocket"
                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Front Hip"
                ' Front Hip is the only pocket that also depends on length. ULength 0, 3 or 4 adds
                ' the Jmp prefix, and every other length uses the unprefixed names.
                Select Case udtStyle.ULength
                    Case 0, 3, 4  'front hip jmps only on regular
                        Select Case udtStyle.WaistFit
                            ' For example, ULength 3 with WaistFit 3 places
                            ' "JmpSemiFittedFrontHip", and ULength 1 with WaistFit 3 places
                            ' "SemiFittedFrontHip".
                            Case 1
                                SymbolName = "JmpFrontHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "JmpSemiFittedFrontHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "JmpUnfittedFrontHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' This branch also catches negative or unexpected length codes, so these fall
                    ' back to the non-Jmp symbols rather than placing nothing.
                    Case Else
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FrontHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SemiFittedFrontHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedFrontHip"
                                Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' For example, "Control" with WaistFit 2 places "UnfittedInseamPocket", the same as
            ' "Inseam" would.
            Case "Inseam", "Control"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "InseamPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedInseamPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedInseamPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Trouser, Western, Scoop and Jeans follow the same three-way WaistFit pattern, with
            ' the plain name prefixed by SemiFitted or Unfitted. A new fit code therefore needs a
            ' case added to each of these blocks.
            Case "Trouser"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "TrouserPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedTrouserPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedTrouserPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Western"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "WesternPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedWesternPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedWesternPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Scoop"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "ScoopPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedScoopPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedScoopPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' The plain "JeansPocket" chosen for WaistFit 1 is the same symbol the pants routine
            ' places for non-jeans leg styles.
            Case "Jeans"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "JeansPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedJeansPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedJeansPocket"
                        Call modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

        End Select

    End Sub

End Module
