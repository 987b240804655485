' Chooses and places pocket symbols for a garment drawing from the current style records, where
' udtStyle holds numeric selections and udtStyleText the parallel text values. The upper routine
' first looks for a selected patch pocket slot and maps its text to a symbol. It then decides from
' the upper style text whether a lower pocket symbol is also placed. The pants routine maps the
' lower pocket text straight to a symbol, with alternate symbols for two lower styles. Every
' placement writes SymbolName and passes it with dpP0 to PlaceDrawingSymbolBP, so both routines
' read dpP0 and the style records as they stand when called.
Option Strict Off
Option Explicit On

Imports CADEngineCameo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Ribbon
Imports PLUSManaged

Partial Module modCYVERADrawings

    ''' <summary>
    ''' Places up to two symbols: one patch pocket chosen from Pocket1 to Pocket8, then possibly a
    ''' lower pocket chosen from the upper style and LPocket.
    ''' </summary>
    Friend Sub CYVERAGetUpperPocketDrawing()

        ' strPocket stays empty when no Pocket slot is positive, and then neither patch branch
        ' below runs.
        Dim strPocket As String = ""
        ' bPatch is set below whenever any Pocket slot is positive; the named style groups further
        ' down use it to skip their welt or zip pouch symbol.
        Dim bPatch As Boolean = False

        ' The ElseIf chain takes the text of the first positive slot from 1 to 8; for example
        ' Pocket2 = 3 and Pocket6 = 1 gives Pocket2's text. Because slots 1 to 4 are checked
        ' first, strPocket comes from that group whenever any of them is positive, which matches
        ' the branch chosen below.
        If udtStyle.Pocket1 > 0 Then
            strPocket = udtStyleText.Pocket1
        ElseIf udtStyle.Pocket2 > 0 Then
            strPocket = udtStyleText.Pocket2
        ElseIf udtStyle.Pocket3 > 0 Then
            strPocket = udtStyleText.Pocket3
        ElseIf udtStyle.Pocket4 > 0 Then
            strPocket = udtStyleText.Pocket4
        ElseIf udtStyle.Pocket5 > 0 Then
            strPocket = udtStyleText.Pocket5
        ElseIf udtStyle.Pocket6 > 0 Then
            strPocket = udtStyleText.Pocket6
        ElseIf udtStyle.Pocket7 > 0 Then
            strPocket = udtStyleText.Pocket7
        ElseIf udtStyle.Pocket8 > 0 Then
            strPocket = udtStyleText.Pocket8
        End If

        ' Slots 1 to 4 use this first table; a text not listed places no symbol, yet bPatch is
        ' still set.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 _
                            Or udtStyle.Pocket4 > 0 Then

            bPatch = True

            ' SymbolName is not declared in this routine; each case overwrites it, so after the
            ' routine returns it holds the last name placed.
            Select Case strPocket

                Case "Accordion"
                    SymbolName = "UAccordion"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Angled"
                    SymbolName = "USlant"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Banded"
                    SymbolName = "UBanded"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Baseball"
                    SymbolName = "UBaseball"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Bellows"
                    SymbolName = "UBellows"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Box"
                    SymbolName = "UBox"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Chevron"
                    SymbolName = "UChevron"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Cargo"
                    SymbolName = "UCargo"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Diamond"
                    SymbolName = "UDiamond"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' "Gathered" is the one text in this table whose symbol, UPouch, is not named
                ' after it.
                Case "Gathered"
                    SymbolName = "UPouch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Gusset"
                    SymbolName = "UGusset"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Hoodie"
                    SymbolName = "UHoodie"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Jeans"
                    SymbolName = "UJeansPatch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Patch"
                    SymbolName = "UPatch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Pleated"
                    SymbolName = "UPleated"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Pointed"
                    SymbolName = "UPointed"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Round"
                    SymbolName = "URound"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Scalloped"
                    SymbolName = "UScalloped"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tab"
                    SymbolName = "UTab"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tulip"
                    SymbolName = "UTulip"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tucked"
                    SymbolName = "UTucked"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Zip Patch"
                    SymbolName = "UZipPatch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select

        ElseIf udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 _
                            Or udtStyle.Pocket8 > 0 Then

            ' Reached only when slots 1 to 4 are all zero, so strPocket holds the text of the
            ' first positive slot among 5 to 8.
            bPatch = True

            Select Case strPocket
                ' "Rectangle" reuses the UPatch symbol that "Patch" places in the first table.
                Case "Rectangle"
                    SymbolName = "UPatch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Triangle"
                    SymbolName = "UTriangle"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Chevron"
                    SymbolName = "UChevron"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Pleated"
                    SymbolName = "UPleated"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' The same text gives a different symbol per slot group: only Pocket7 positive
                ' with text "Tucked" places UTuckedFlap, while "Tucked" in slots 1 to 4 places
                ' UTucked.
                Case "Tucked"
                    SymbolName = "UTuckedFlap"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Round"
                    SymbolName = "URound"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Bellows"
                    SymbolName = "UBellows"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tulip"
                    SymbolName = "UTulip"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Angled"
                    SymbolName = "USlant"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Scalloped"
                    SymbolName = "UScalloped"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Pointed"
                    SymbolName = "UPointed"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Diamond"
                    SymbolName = "UDiamond"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tab"
                    SymbolName = "UTab"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)


            End Select

        End If

        ' The three named style groups skip their lower pocket whenever bPatch is set. Case Else
        ' ignores bPatch and instead requires udtStyle.LPocket > 0, so a style there can get both
        ' a patch symbol and a lower pocket symbol.
        Select Case udtStyleText.UStyle
            ' Differs from the next group only in its welt symbol, UWeltForVest.
            Case "Formal Vest"
                If Not bPatch Then
                    Select Case udtStyleText.LPocket
                        Case "Welt"
                            SymbolName = "UWeltForVest"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Zip Pouch"
                            SymbolName = "UZipPouch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If
            Case "Jeans", "Cropped", "Classic Vest", "Crop Top"
                If Not bPatch Then
                    Select Case udtStyleText.LPocket
                        Case "Welt"
                            SymbolName = "UWelt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Zip Pouch"
                            SymbolName = "UZipPouch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If

            ' Same as the previous group except that Zip Pouch places UpperZipPouch instead of
            ' UZipPouch.
            Case "Wrap Shirt", "Tail Coat", "Bolero Vest", "Bolero", "Poncho"
                If Not bPatch Then
                    Select Case udtStyleText.LPocket
                        Case "Welt"
                            SymbolName = "UWelt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Zip Pouch"
                            SymbolName = "UpperZipPouch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If

            ' LPocket texts other than Zip Pouch, Welt, Slash, Inseam and Control place nothing in
            ' this branch.
            Case Else
                If udtStyle.LPocket > 0 Then
                    Select Case udtStyleText.LPocket
                        Case "Zip Pouch"
                            SymbolName = "LZipPouch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Welt"
                            SymbolName = "LWelt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Slash"
                            SymbolName = "SlashPocket"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Inseam", "Control"
                            ' Only WaistFit 1, 2 or 3 places a symbol; any other value places none
                            ' for Inseam or Control.
                            Select Case udtStyle.WaistFit
                                Case 1 'Fitted
                                    SymbolName = "JmpInseamPocket"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3 'Semi-Fitted
                                    SymbolName = "JmpSemiFittedInseamPocket"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2 'Unfitted
                                    ' For example, WaistFit 2 with HemlineSweep 2 places
                                    ' UnfittedFlaredInseamPocket, while WaistFit 2 with
                                    ' HemlineSweep 1 falls through to JmpUnfittedInseamPocket.
                                    Select Case udtStyle.HemlineSweep
                                        Case 2 'Flared
                                            SymbolName = "UnfittedFlaredInseamPocket"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else 'Otherwise
                                            SymbolName = "JmpUnfittedInseamPocket"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                            End Select
                    End Select
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Maps the lower pocket text to exactly one symbol, or to none when the text matches no case.
    ''' Unlike the upper routine's Case Else, it does not check udtStyle.LPocket and works on the
    ''' text alone. Every case except Welt has a HipHugger variant, chosen when LStyle is "Classic
    ''' Jeans" or "Hip Huggers".
    ''' </summary>
    Friend Sub CYVERAGetPantsPocketDrawing()

        Select Case udtStyleText.LPocket
            Case "Front Hip"
                ' For example, LStyle "Hip Huggers" with LPocket "Front Hip" places
                ' HipHuggerFrontHip; any other LStyle places FrontHip.
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerFrontHip"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "FrontHip"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Zip Pouch"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerZipPouch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "LZipPouch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' Welt has no style variant: both style groups get LWelt, the same symbol the upper
            ' routine's Case Else places for Welt.
            Case "Welt"
                SymbolName = "LWelt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Slash"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerSlashPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "SlashPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            ' Inseam and Control share one symbol pair, and the waist fit is not consulted here,
            ' unlike in the upper routine.
            Case "Inseam", "Control"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerInseamPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "InseamPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Trouser"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerTrouserPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "TrouserPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Western"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerWesternPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "WesternPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Scoop"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerScoopPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "ScoopPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Jeans"
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerJeansPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "JeansPocket"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select

    End Sub

End Module
