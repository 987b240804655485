Module modChangeRules
    Dim sMsg As String
    Dim iResponse As Integer
    Friend Sub ChangeRule()
        Dim ActiveCAD As Boolean
        Dim lEntKind As Long
        Dim lEntity, lSelected As Long
        Dim dpLL, dpUR As Point2d
        Dim i As Integer

        ' The first selected entity gives the target point, its point 0, stored in gdpFirstPoint.
        ActiveCAD = gActiveCAD.First(lEntity)
        ActiveCAD = gActiveCAD.FirstSelected(lEntity)
        If Not ActiveCAD Then Exit Sub
        lSelected = lEntity

        GetPointBP(lSelected, 0, gdpFirstPoint)

        sMsg = "Change current rule number to " & giRuleNum & "?"
        iResponse = CustomBox(sMsg, MsgBoxYesNo)

        If iResponse = MsgYes Then
            ' Layers 0 to 49 are unlocked, the outline (lyBoundary) among them, so the crossing
            ' selection below reaches every line that meets the point.
            For i = 0 To 49
                gActiveCAD.SetLayerLock(i, False)
            Next i

            ' This is a 0.25-unit square centred on the point; for (10, 5) it runs from (9.875,
            ' 4.875) to (10.125, 5.125).
            dpLL.X = gdpFirstPoint.X - 0.125
            dpLL.Y = gdpFirstPoint.Y - 0.125
            dpUR.X = gdpFirstPoint.X + 0.125
            dpUR.Y = gdpFirstPoint.Y + 0.125
            SelectCrossingBP(dpLL, dpUR)

            ActiveCAD = gActiveCAD.First(lEntity)
            ActiveCAD = gActiveCAD.FirstSelected(lEntity)
            ' Everything but text is dropped from the selection, so every tag text in the box,
            ' the picked one and any other lying at the point, is erased before the box is
            ' selected again for ChangeExistingTag (which drops text from the selection).
            Do While ActiveCAD = True
                lEntKind = gActiveCAD.GetKind(lEntity)
                If lEntKind <> objText Then
                    gActiveCAD.SetSelected(lEntity, False)
                End If
                ActiveCAD = gActiveCAD.NextSelected(lEntity)
            Loop

            ActiveCAD = gActiveCAD.EraseSelected()
            gActiveCAD.PurgeErased()

            SelectCrossingBP(dpLL, dpUR)

            ' This runs while the crossing selection is intact, because it reads the selected
            ' handles.
            Call modChangeTags.ChangeExistingTag()
        Else
            Exit Sub
        End If

        ' This clears the crossing selection, so the next label picked is the only one selected.
        ActiveCAD = gActiveCAD.DeSelectAll()
        gActiveCAD.RedrawTool
    End Sub

End Module
