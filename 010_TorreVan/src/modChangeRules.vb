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
        lSelected = lEntity

        GetPointBP(lSelected, 0, gdpFirstPoint)

        sMsg = "Change current rule number to " & giRuleNum & "?"
        iResponse = CustomBox(sMsg, MsgBoxYesNo)

        If iResponse = MsgYes Then
            ' This unlocks every layer numbered 7 through 45, so lyRules (47) falls outside the
            ' range.
            For i = lyGrainline To lyCircle
                gActiveCAD.SetLayerLock(i, False)
            Next i

            ' This is a 0.25-unit square centred on the point; for (10, 5) it runs from (9.875,
            ' 4.875) to (10.125, 5.125).
            dpLL.X = gdpFirstPoint.X - 0.125
            dpLL.Y = gdpFirstPoint.Y - 0.125
            dpUR.X = gdpFirstPoint.X + 0.125
            dpUR.Y = gdpFirstPoint.Y + 0.125
            SelectCrossingBP(dpLL, dpUR)

            ' This runs while the crossing selection is intact, because it reads the selected
            ' handles.
            Call modChangeTags.ChangeExistingTag()

            ActiveCAD = gActiveCAD.First(lEntity)
            ActiveCAD = gActiveCAD.FirstSelected(lEntity)
            ' Everything but text is dropped from the selection, so only text in the box is
            ' erased.
            Do While ActiveCAD = True
                lEntKind = gActiveCAD.GetKind(lEntity)
                If lEntKind <> objText Then
                    gActiveCAD.SetSelected(lEntity, False)
                End If
                ActiveCAD = gActiveCAD.NextSelected(lEntity)
            Loop

            ActiveCAD = gActiveCAD.EraseSelected()
            gActiveCAD.PurgeErased()
        Else
            Exit Sub
        End If

        gActiveCAD.RedrawTool
    End Sub

End Module
