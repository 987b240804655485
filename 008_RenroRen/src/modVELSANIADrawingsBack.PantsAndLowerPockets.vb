' Places back-view pocket symbols on the drawing. The numeric pocket flags in udtStyle decide
' whether a slot is in use, and the matching text in udtStyleText decides which symbol to draw.
' Both routines pick one style from the first of Pocket1 through Pocket8 whose flag is above zero.
' They turn that text into a symbol name in the shared SymbolName and place it at dpP0 through
' PlaceBackDrawingSymbolBP. The lower-pocket routine runs the same lookup and then adds a separate
' symbol for the LPocket setting, so one call can place two symbols.
Partial Module modVELSANIADrawingsBack

    Friend Sub VELSANIAGetPantsPocketBackDrawing()

        ' Pants Pockets

        Dim PocketStyle As String = ""

        ' Slots are tested in order and the first positive flag wins. With Pocket1 = 2 and Pocket3
        ' = 1, the text of Pocket1 is used and Pocket3 is ignored. If no flag is positive,
        ' PocketStyle stays empty.
        If udtStyle.Pocket1 > 0 Then
            PocketStyle = udtStyleText.Pocket1
        ElseIf udtStyle.Pocket2 > 0 Then
            PocketStyle = udtStyleText.Pocket2
        ElseIf udtStyle.Pocket3 > 0 Then
            PocketStyle = udtStyleText.Pocket3
        ElseIf udtStyle.Pocket4 > 0 Then
            PocketStyle = udtStyleText.Pocket4
        ElseIf udtStyle.Pocket5 > 0 Then
            PocketStyle = udtStyleText.Pocket5
        ElseIf udtStyle.Pocket6 > 0 Then
            PocketStyle = udtStyleText.Pocket6
        ElseIf udtStyle.Pocket7 > 0 Then
            PocketStyle = udtStyleText.Pocket7
        ElseIf udtStyle.Pocket8 > 0 Then
            PocketStyle = udtStyleText.Pocket8
        Else : End If

        ' Drawing happens only when one of the first four slots is set. A style found only in
        ' Pocket5 through Pocket8 is read into PocketStyle above but is never drawn by this
        ' routine.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or _
            udtStyle.Pocket4 > 0 Then
            ' Text that matches none of the listed styles, including an empty PocketStyle, falls
            ' through and places no symbol.
            Select Case PocketStyle
                Case "Accordion"
                    ' Each case takes the same two steps: it writes the name into the shared
                    ' SymbolName and then places it at dpP0. Each matched style therefore adds
                    ' exactly one symbol.
                    SymbolName = "LAccordion"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Symbol names do not always echo the style text: Angled draws LSlant, Gathered
                ' draws LPouch and Jeans draws LJeansPatch. Search by the symbol name when
                ' changing the artwork for one of these styles.
                Case "Angled"
                    SymbolName = "LSlant"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Banded"
                    SymbolName = "LBanded"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Baseball"
                    SymbolName = "LBaseball"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "LBellows"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Box"
                    SymbolName = "LBox"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Cargo"
                    SymbolName = "LCargo"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "LChevron"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "LDiamond"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Gathered"
                    SymbolName = "LPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Gusset"
                    SymbolName = "LGusset"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Hoodie"
                    SymbolName = "LHoodie"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "LJeansPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Patch"
                    SymbolName = "LPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "LPleated"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "LPointed"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "LRound"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "LScalloped"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "LTab"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "LTulip"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "LTucked"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Zip Patch"
                    SymbolName = "LZipPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Repeats the pants-pocket lookup with the same slot order, the same first-four-slots gate and
    ''' the same symbol table, then adds the LPocket symbol. The two tables are separate copies, so
    ''' an edit to one does not reach the other.
    ''' </summary>
    Friend Sub VELSANIAGetLowerPocketBackDrawing()
        ' Pants Pockets

        Dim PocketStyle As String = ""

        If udtStyle.Pocket1 > 0 Then
            PocketStyle = udtStyleText.Pocket1
        ElseIf udtStyle.Pocket2 > 0 Then
            PocketStyle = udtStyleText.Pocket2
        ElseIf udtStyle.Pocket3 > 0 Then
            PocketStyle = udtStyleText.Pocket3
        ElseIf udtStyle.Pocket4 > 0 Then
            PocketStyle = udtStyleText.Pocket4
        ElseIf udtStyle.Pocket5 > 0 Then
            PocketStyle = udtStyleText.Pocket5
        ElseIf udtStyle.Pocket6 > 0 Then
            PocketStyle = udtStyleText.Pocket6
        ElseIf udtStyle.Pocket7 > 0 Then
            PocketStyle = udtStyleText.Pocket7
        ElseIf udtStyle.Pocket8 > 0 Then
            PocketStyle = udtStyleText.Pocket8
        Else : End If

        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or _
            udtStyle.Pocket4 > 0 Then
            ' This list has a Cargo case, so a Cargo style places the cargo symbol on a lower garment.
            Select Case PocketStyle
                Case "Accordion"
                    SymbolName = "LAccordion"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "LSlant"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Banded"
                    SymbolName = "LBanded"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Baseball"
                    SymbolName = "LBaseball"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "LBellows"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Box"
                    SymbolName = "LBox"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Cargo"
                    SymbolName = "LCargo"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "LChevron"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "LDiamond"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Gathered"
                    SymbolName = "LPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Gusset"
                    SymbolName = "LGusset"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Hoodie"
                    SymbolName = "LHoodie"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "LJeansPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Patch"
                    SymbolName = "LPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "LPleated"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "LPointed"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "LRound"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "LScalloped"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "LTab"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "LTulip"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "LTucked"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Zip Patch"
                    SymbolName = "LZipPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

        End If

        ' This check is independent of the slot block above. A garment with both a slot style and
        ' an LPocket setting gets two symbols, both placed at the same dpP0 origin.
        If udtStyle.LPocket > 0 Then
            Select Case udtStyleText.LPocket
                ' LPocket text outside the listed entries places nothing, even when the LPocket
                ' flag is positive.
                Case "Zip Pouch"
                    SymbolName = "LZipPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Welt"
                    SymbolName = "LWelt"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Slash"
                    SymbolName = "SlashPocket"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Inseam and Control share the one InseamPocket symbol. Slash maps to SlashPocket,
                ' which, unlike the other pocket symbols here, carries no L prefix.
                Case "Inseam", "Control"
                    SymbolName = "InseamPocket"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

    End Sub
End Module
