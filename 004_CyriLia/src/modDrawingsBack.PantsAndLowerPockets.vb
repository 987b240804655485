' Places back-view pocket symbols for a garment from the module-level udtStyle counts and
' udtStyleText names. Each routine takes the style text of the first pocket slot, from Pocket1 to
' Pocket8, whose count is above zero. It maps that text to a symbol name and passes the name to
' PlaceBackDrawingSymbolBP. GetLowerPocketBackDrawing repeats the patch-pocket mapping and then
' places a second symbol chosen from LPocket. Both patch mappings are identical, so a style added
' to one must be added to the other to draw the same way.
Partial Module modDrawingsBack

    Friend Sub GetPantsPocketBackDrawing()

        'Patch Pockets
        Dim PocketBPstring As String
        Dim PocketStyle As String = ""
        ' sym is never assigned in this routine, so every placement call receives it exactly as
        ' declared.
        Dim sym As Point2d

        ' The first slot with a count above zero wins, checked in order 1 to 8. For example, if
        ' Pocket1 = 0, Pocket3 = 2 and Pocket5 = 1, Pocket3's text is used. If no slot is above
        ' zero, PocketStyle stays "" and no Case below can match it.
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
        End If
        ' Only slots 1 to 4 open this block. When only Pocket5 to Pocket8 are set, PocketStyle is
        ' filled but no symbol is placed.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then

            'Patch Pocket
            Select Case PocketStyle
                ' The match is on the exact style text and there is no Case Else, so unlisted text
                ' draws nothing. Most symbol names are "L" plus the style name; the exceptions are
                ' marked below.
                Case "Accordion"
                    PocketBPstring = "LAccordion"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                ' Angled is drawn with the LSlant symbol, not one named after the style.
                Case "Angled"
                    PocketBPstring = "LSlant"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Banded"
                    PocketBPstring = "LBanded"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Baseball"
                    PocketBPstring = "LBaseball"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Bellows"
                    PocketBPstring = "LBellows"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Box"
                    PocketBPstring = "LBox"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Cargo"
                    PocketBPstring = "LCargo"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Chevron"
                    PocketBPstring = "LChevron"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Diamond"
                    PocketBPstring = "LDiamond"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                ' Gathered uses the LPouch symbol.
                Case "Gathered"
                    PocketBPstring = "LPouch"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Gusset"
                    PocketBPstring = "LGusset"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Hoodie"
                    PocketBPstring = "LHoodie"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                ' Jeans uses LJeansPatch, which keeps it apart from the plain Patch symbol.
                Case "Jeans"
                    PocketBPstring = "LJeansPatch"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Patch"
                    PocketBPstring = "LPatch"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Pleated"
                    PocketBPstring = "LPleated"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Pointed"
                    PocketBPstring = "LPointed"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Round"
                    PocketBPstring = "LRound"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Scalloped"
                    PocketBPstring = "LScalloped"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Tab"
                    PocketBPstring = "LTab"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Tulip"
                    PocketBPstring = "LTulip"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Tucked"
                    PocketBPstring = "LTucked"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                ' The style text contains a space, but the symbol name drops it.
                Case "Zip Patch"
                    PocketBPstring = "LZipPatch"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Places the same patch-pocket symbol as GetPantsPocketBackDrawing, then independently places
    ''' a lower-pocket outline from LPocket. One call can therefore place zero, one or two symbols.
    ''' </summary>
    Friend Sub GetLowerPocketBackDrawing()

        'Patch Pockets
        Dim PocketBPstring As String
        Dim PocketStyle As String = ""
        ' As in the pants routine, sym is passed to every placement without being set.
        Dim sym As Point2d

        ' Same first-slot-above-zero selection as the pants routine. PocketStyle stays "" when all
        ' eight counts are zero or below.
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
        End If
        ' Same slot 1 to 4 guard as the pants routine. A style found only in slots 5 to 8 places
        ' no patch symbol, but the LPocket block further down still runs.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then

            'Patch Pocket
            Select Case PocketStyle
                ' Each style name maps to the same symbol as in the pants routine: Angled to
                ' LSlant, Gathered to LPouch, Jeans to LJeansPatch, and Zip Patch to LZipPatch.
                Case "Accordion"
                    PocketBPstring = "LAccordion"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Angled"
                    PocketBPstring = "LSlant"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Banded"
                    PocketBPstring = "LBanded"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Baseball"
                    PocketBPstring = "LBaseball"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Bellows"
                    PocketBPstring = "LBellows"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Box"
                    PocketBPstring = "LBox"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                ' "Cargo" sits between Box and Chevron, as in the pants routine.
                Case "Cargo"
                    PocketBPstring = "LCargo"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Chevron"
                    PocketBPstring = "LChevron"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Diamond"
                    PocketBPstring = "LDiamond"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Gathered"
                    PocketBPstring = "LPouch"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Gusset"
                    PocketBPstring = "LGusset"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Hoodie"
                    PocketBPstring = "LHoodie"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Jeans"
                    PocketBPstring = "LJeansPatch"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Patch"
                    PocketBPstring = "LPatch"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Pleated"
                    PocketBPstring = "LPleated"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Pointed"
                    PocketBPstring = "LPointed"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Round"
                    PocketBPstring = "LRound"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Scalloped"
                    PocketBPstring = "LScalloped"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Tab"
                    PocketBPstring = "LTab"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Tulip"
                    PocketBPstring = "LTulip"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Tucked"
                    PocketBPstring = "LTucked"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Zip Patch"
                    PocketBPstring = "LZipPatch"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
            End Select
        End If

        'Lower Pocket Outline
        If udtStyle.LPocket > 0 Then
            ' This block runs whether or not a patch symbol was placed above, and it always comes
            ' second. For example, Pocket2 = 1 with text "Cargo" and LPocket = 1 with text "Welt"
            ' places LCargo and then LWelt. If LPocket is above zero but its text matches no Case,
            ' nothing more is drawn.
            Select Case udtStyleText.LPocket
                ' The lower Zip Pouch outline follows the "L" plus name pattern.
                Case "Zip Pouch"
                    PocketBPstring = "LZipPouch"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Welt"
                    PocketBPstring = "LWelt"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                Case "Slash"
                    ' Slash maps to SlashPocket, which has no "L" prefix.
                    PocketBPstring = "SlashPocket"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
                ' Inseam and Control share the InseamPocket symbol, so the back view does not tell
                ' them apart.
                Case "Inseam", "Control"
                    PocketBPstring = "InseamPocket"
                    Call PlaceBackDrawingSymbolBP(PocketBPstring, sym)
            End Select
        End If

    End Sub


End Module
