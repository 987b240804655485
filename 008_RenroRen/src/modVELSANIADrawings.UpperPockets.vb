' Picks at most one upper pocket symbol and possibly a lower pocket symbol for the current style,
' and places each by setting the shared SymbolName and passing it with dpP0 to
' PlaceDrawingSymbolBP. It reads the numeric settings in udtStyle and their matching text in
' udtStyleText. The pocket slots decide which upper symbol table applies and which text is used.
' The garment style text in udtStyleText.UStyle then decides whether a lower pocket is drawn, and
' which one. A local flag links the two stages, so some styles draw a lower pocket only when no
' upper pocket stage was entered.
Imports System.Windows.Forms
Imports CADEngineCameo
Imports RenroRen.modStructures
Imports RenroRen.modGlobals
Imports RenroRen.modFunctionCalls

Partial Module modVELSANIADrawings

    ''' <summary>
    ''' Must run after udtStyle and udtStyleText hold the current style, since every branch reads
    ''' them and nothing here sets them.
    ''' </summary>
    Friend Sub VELSANIAGetUpperPocketDrawing()
        ' Stays empty when no slot is above zero, and in that case neither symbol table below is
        ' entered.
        Dim UpperPocket As String = ""
        ' Set when an upper pocket stage is entered, not when a symbol is actually drawn, so
        ' unmatched text still blocks the lower pocket fallback for the styles that check it.
        Dim PocketPlaced As Boolean = False
        ' Takes the text of the first slot above zero, checked from 1 to 8; zero or negative
        ' values count as unset. For example, Pocket1=0 and Pocket3=2 gives Pocket3's text.
        If udtStyle.Pocket1 > 0 Then
            UpperPocket = udtStyleText.Pocket1
        ElseIf udtStyle.Pocket2 > 0 Then
            UpperPocket = udtStyleText.Pocket2
        ElseIf udtStyle.Pocket3 > 0 Then
            UpperPocket = udtStyleText.Pocket3
        ElseIf udtStyle.Pocket4 > 0 Then
            UpperPocket = udtStyleText.Pocket4
        ElseIf udtStyle.Pocket5 > 0 Then
            UpperPocket = udtStyleText.Pocket5
        ElseIf udtStyle.Pocket6 > 0 Then
            UpperPocket = udtStyleText.Pocket6
        ElseIf udtStyle.Pocket7 > 0 Then
            UpperPocket = udtStyleText.Pocket7
        ElseIf udtStyle.Pocket8 > 0 Then
            UpperPocket = udtStyleText.Pocket8
        End If
        ' Because the chain above checks slots 1 to 4 first, any positive value here means
        ' UpperPocket came from one of those slots, so this table is keyed by slot 1 to 4 text
        ' only.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then
            'Place Upper Pocket at storyline
            PocketPlaced = True
            ' Text with no matching Case places nothing, yet PocketPlaced stays True; matching is
            ' exact and case sensitive, so "angled" would not match "Angled".
            Select Case UpperPocket
                Case "Accordion"
                    SymbolName = "UAccordion"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "USlant"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Banded"
                    SymbolName = "UBanded"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Baseball"
                    SymbolName = "UBaseball"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "UBellows"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Box"
                    SymbolName = "UBox"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "UChevron"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Cargo"
                    SymbolName = "UCargo"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "UDiamond"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Gathered"
                    SymbolName = "UPouch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Gusset"
                    SymbolName = "UGusset"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Hoodie"
                    SymbolName = "UHoodie"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "UJeansPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Patch"
                    SymbolName = "UPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "UPleated"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "UPointed"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "URound"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "UScalloped"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "UTab"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "UTulip"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "UTucked"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Zip Patch"
                    SymbolName = "UZipPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        ElseIf udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then
            'Place Lower Pocket
            PocketPlaced = True
            ' Reached only when slots 1 to 4 are all zero or less, so UpperPocket holds text from
            ' slot 5 to 8; this table takes a smaller set of names.
            Select Case UpperPocket
                ' Same text can map differently per table: "Rectangle" reuses UPatch here, and
                ' "Tucked" gives UTuckedFlap here but UTucked in the slot 1 to 4 table. Example:
                ' Pocket5=3 with text "Tucked" and slots 1 to 4 at 0 places UTuckedFlap.
                Case "Rectangle"
                    SymbolName = "UPatch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Triangle"
                    SymbolName = "UTriangle"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "UChevron"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "UPleated"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "UTuckedFlap"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "URound"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "UBellows"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "UTulip"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "USlant"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "UScalloped"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "UPointed"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "UDiamond"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "UTab"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
        ' Chooses lower pocket handling by garment style text, independent of which upper table
        ' ran above.
        Select Case udtStyleText.UStyle
            ' These styles use the numeric LPocket value, not its text; 2 gives the shared UWelt
            ' symbol and 1 gives a zip pouch symbol specific to this group.
            Case "Ribbing Inset", "Cropped", "Jeans", "Box", "Tie Front", "Formal Vest", "Classic Vest", "Pinafore Vest",
                    "Bolero Vest", "Bolero", "Crop Top", "Capelet", "Tail Coat", "Peplum", "Scarf Wrap"
                ' Only draws when no upper pocket stage was entered, so these styles never get
                ' both an upper and a lower pocket.
                If PocketPlaced = False Then
                    ' LPocket values other than 1 or 2, including 0, draw nothing.
                    Select Case udtStyle.LPocket
                        Case 2
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "ZipPouchForBolero"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Same rule as the group above, but LPocket=1 selects the wrap shirt zip pouch symbol.
            Case "Wrap Shirt", "Wrap Top", "Puzzle", "Deco"
                If PocketPlaced = False Then
                    Select Case udtStyle.LPocket
                        Case 2
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "ZipPouchForWrapShirt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Same rule again, with its own zip pouch symbol for LPocket=1.
            Case "Shrug"
                If PocketPlaced = False Then
                    Select Case udtStyle.LPocket
                        Case 2
                            SymbolName = "UWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1
                            SymbolName = "ZipPouchForShrug"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            ' Listed styles deliberately fall into an empty branch, so no lower pocket is drawn
            ' for them whatever LPocket holds.
            Case "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Bustier", "Victorian", "Corset 1", "Corset 2",
                    "Corset 3", "Corset 4", "Corset 5", "Corset 6"

            ' Unlike the named groups, this branch ignores PocketPlaced, so an upper and a lower
            ' pocket can both be drawn for any unlisted style.
            Case Else
                ' The numeric value only gates the branch; the symbol is chosen from the text form
                ' of LPocket, and unmatched text draws nothing.
                If udtStyle.LPocket > 0 Then
                    'Place Lower Left Pocket
                    Select Case udtStyleText.LPocket
                        Case "Zip Pouch"
                            SymbolName = "LZipPouch"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Welt"
                            SymbolName = "LWelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Slash"
                            SymbolName = "SlashPocket"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Both texts share one symbol set, chosen from WaistFit and HemlineSweep
                        ' together.
                        Case "Inseam", "Control"
                            ' Only WaistFit 1 and 3 are handled; any other value, such as 2,
                            ' leaves no inseam symbol.
                            Select Case udtStyle.WaistFit
                                Case 1
                                    Select Case udtStyle.HemlineSweep
                                        Case 1
                                            SymbolName = "SemiFittedInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "SemiFittedFlaredInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' For WaistFit 3 any sweep other than 2 falls back to the plain
                                ' inseam symbol, whereas WaistFit 1 draws nothing for sweeps other
                                ' than 1 or 2. Example: WaistFit 3 with HemlineSweep 4 places
                                ' UnfittedInseamPocket.
                                Case 3
                                    Select Case udtStyle.HemlineSweep
                                        Case 2
                                            SymbolName = "UnfittedFlaredInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "UnfittedInseamPocket"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
        End Select
    End Sub

End Module
