' Places the symbol for a garment's back-drawing pocket. Each routine takes the style text of the
' first of pocket slots 1 to 8 whose value is positive, maps it to a symbol name, and passes that
' name with the point dpP0 to PlaceBackDrawingSymbolBP. Both routines share the module-level
' SymbolName, which is overwritten just before each placement call. A symbol is placed only when
' one of slots 1 to 4 is positive. The lower-pocket routine also places a second symbol chosen
' from the separate LPocket style setting.
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames
Imports VB = Microsoft.VisualBasic

Partial Module modDrawingsBack

    ''' <summary>
    ''' Places at most one symbol, at dpP0, for the first positive pocket slot, provided one of
    ''' slots 1 to 4 is positive.
    ''' </summary>
    Friend Sub GetPantsPocketBackDrawing()

        ' If every slot is zero or below, sText stays empty, which matches no case, so nothing is
        ' placed.
        Dim sText As String = ""

        ' The ElseIf chain stops at the first positive slot, so lower-numbered slots take
        ' precedence. For example, if Pocket1 = 0 and Pocket2 = 3 with text "Angled", sText
        ' becomes "Angled" and Pocket3 to Pocket8 are never read.
        If modStructures.udtStyle.Pocket1 > 0 Then
            sText = modStructures.udtStyleText.Pocket1
        ElseIf modStructures.udtStyle.Pocket2 > 0 Then
            sText = modStructures.udtStyleText.Pocket2
        ElseIf modStructures.udtStyle.Pocket3 > 0 Then
            sText = modStructures.udtStyleText.Pocket3
        ElseIf modStructures.udtStyle.Pocket4 > 0 Then
            sText = modStructures.udtStyleText.Pocket4
        ElseIf modStructures.udtStyle.Pocket5 > 0 Then
            sText = modStructures.udtStyleText.Pocket5
        ElseIf modStructures.udtStyle.Pocket6 > 0 Then
            sText = modStructures.udtStyleText.Pocket6
        ElseIf modStructures.udtStyle.Pocket7 > 0 Then
            sText = modStructures.udtStyleText.Pocket7
        ElseIf modStructures.udtStyle.Pocket8 > 0 Then
            sText = modStructures.udtStyleText.Pocket8
        End If

        ' The guard checks only slots 1 to 4, although sText may come from slots 5 to 8. With
        ' Pocket1 to Pocket5 at 0 and Pocket6 = 2, sText takes Pocket6's text, but this test fails
        ' and no symbol is placed.
        If modStructures.udtStyle.Pocket1 > 0 Or modStructures.udtStyle.Pocket2 > 0 Or modStructures.udtStyle.Pocket3 > 0 Or modStructures.udtStyle.Pocket4 > 0 Then

            ' Each case writes SymbolName first, because PlaceBackDrawingSymbolBP receives that
            ' shared field. Text that matches no case places nothing and leaves SymbolName
            ' unchanged from its previous use.
            Select Case sText
                Case Is = "Accordion"
                    SymbolName = "LAccordion"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The symbol name does not always echo the style text: "Angled" maps to "LSlant".
                Case Is = "Angled"
                    SymbolName = "LSlant"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Banded"
                    SymbolName = "LBanded"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Baseball"
                    SymbolName = "LBaseball"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Bellows"
                    SymbolName = "LBellows"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Box"
                    SymbolName = "LBox"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Cargo"
                    SymbolName = "LCargo"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Chevron"
                    SymbolName = "LChevron"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Diamond"
                    SymbolName = "LDiamond"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' "Gathered" maps to the "LPouch" symbol, not to a symbol named after the text.
                Case Is = "Gathered"
                    SymbolName = "LPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Gusset"
                    SymbolName = "LGusset"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Hoodie"
                    SymbolName = "LHoodie"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' "Jeans" maps to "LJeansPatch", which is distinct from the "LPatch" symbol used
                ' for "Patch".
                Case Is = "Jeans"
                    SymbolName = "LJeansPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Patch"
                    SymbolName = "LPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Pleated"
                    SymbolName = "LPleated"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Pointed"
                    SymbolName = "LPointed"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Round"
                    SymbolName = "LRound"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Scalloped"
                    SymbolName = "LScalloped"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Tab"
                    SymbolName = "LTab"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Tulip"
                    SymbolName = "LTulip"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Tucked"
                    SymbolName = "LTucked"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The text must include the space to match; "ZipPatch" without the space falls
                ' through and places nothing.
                Case Is = "Zip Patch"
                    SymbolName = "LZipPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Places the slot-based pocket symbol, chosen exactly as in GetPantsPocketBackDrawing, and
    ''' then an optional second symbol from LPocket, so one call can place zero, one or two symbols
    ''' at dpP0.
    ''' </summary>
    Friend Sub GetLowerPocketBackDrawing()

        ' An empty sText matches no case below, so with no positive slot, only the LPocket block
        ' can place anything.
        Dim sText As String = ""

        ' The first positive slot wins. If Pocket3 = 1 and Pocket4 = 5, Pocket3's text is used
        ' even though Pocket4 is larger.
        If modStructures.udtStyle.Pocket1 > 0 Then
            sText = modStructures.udtStyleText.Pocket1
        ElseIf modStructures.udtStyle.Pocket2 > 0 Then
            sText = modStructures.udtStyleText.Pocket2
        ElseIf modStructures.udtStyle.Pocket3 > 0 Then
            sText = modStructures.udtStyleText.Pocket3
        ElseIf modStructures.udtStyle.Pocket4 > 0 Then
            sText = modStructures.udtStyleText.Pocket4
        ElseIf modStructures.udtStyle.Pocket5 > 0 Then
            sText = modStructures.udtStyleText.Pocket5
        ElseIf modStructures.udtStyle.Pocket6 > 0 Then
            sText = modStructures.udtStyleText.Pocket6
        ElseIf modStructures.udtStyle.Pocket7 > 0 Then
            sText = modStructures.udtStyleText.Pocket7
        ElseIf modStructures.udtStyle.Pocket8 > 0 Then
            sText = modStructures.udtStyleText.Pocket8
        End If

        ' As in the pants routine, a positive slot among 5 to 8 alone sets sText but fails this
        ' test, so no slot symbol is placed.
        If modStructures.udtStyle.Pocket1 > 0 Or modStructures.udtStyle.Pocket2 > 0 Or modStructures.udtStyle.Pocket3 > 0 Or modStructures.udtStyle.Pocket4 > 0 Then

            ' The case list repeats the pants routine, Cargo included.
            Select Case sText
                Case Is = "Accordion"
                    SymbolName = "LAccordion"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Angled"
                    ' "Angled" is drawn with the "LSlant" symbol, the same as in the pants
                    ' routine.
                    SymbolName = "LSlant"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Banded"
                    SymbolName = "LBanded"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Baseball"
                    SymbolName = "LBaseball"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Bellows"
                    SymbolName = "LBellows"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Box"
                    SymbolName = "LBox"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Cargo"
                    SymbolName = "LCargo"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Chevron"
                    SymbolName = "LChevron"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Diamond"
                    SymbolName = "LDiamond"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Gathered"
                    ' "Gathered" again maps to "LPouch", so changing one routine's mapping without
                    ' the other makes the two disagree.
                    SymbolName = "LPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Gusset"
                    SymbolName = "LGusset"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Hoodie"
                    SymbolName = "LHoodie"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Jeans"
                    SymbolName = "LJeansPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Patch"
                    SymbolName = "LPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Pleated"
                    SymbolName = "LPleated"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Pointed"
                    SymbolName = "LPointed"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Round"
                    SymbolName = "LRound"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Scalloped"
                    SymbolName = "LScalloped"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Tab"
                    SymbolName = "LTab"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Tulip"
                    SymbolName = "LTulip"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Tucked"
                    SymbolName = "LTucked"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Only the exact text with its space matches; any other text leaves SymbolName
                ' holding whatever the last placement set.
                Case Is = "Zip Patch"
                    SymbolName = "LZipPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

        End If

        ' This block is independent of the slot guard above and runs afterwards. A style with
        ' Pocket1 = 1 ("Box") and LPocket = 1 ("Welt") places "LBox" and then "LWelt", both at
        ' dpP0.
        If modStructures.udtStyle.LPocket > 0 Then

            ' Only the four listed texts, five labels in all, produce a symbol; any other LPocket
            ' text places nothing even when LPocket is positive.
            Select Case modStructures.udtStyleText.LPocket
                Case Is = "Zip Pouch"
                    SymbolName = "LZipPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Is = "Welt"
                    SymbolName = "LWelt"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Unlike the other cases, this symbol name has no leading "L".
                Case Is = "Slash"
                    SymbolName = "SlashPocket"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Both "Inseam" and "Control" are drawn with the same "InseamPocket" symbol, so
                ' the two styles look identical on the back drawing.
                Case Is = "Inseam", "Control"
                    SymbolName = "InseamPocket"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

    End Sub

End Module
