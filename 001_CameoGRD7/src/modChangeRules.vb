''' <summary>
''' Changes the rule number shown at a picked point of the drawing after the user confirms.
''' ChangeRule reads the point from the first selected entity into gdpFirstPoint. It then erases the
''' selected entities of kind 7 and reselects whatever crosses a small square around that point.
''' ChangeExistingTag then writes giRuleNum as text and XData on each reselected entity that has a
''' stored point matching gdpFirstPoint.
''' </summary>
Module modChangeRules
    Dim sMsg As String
    Dim iResponse As Integer

    Friend Sub ChangeRule()
        Dim bResult As Boolean = False
        Dim lKind As Long = -1
        Dim lEnt As Long = -1
        Dim dpPoint1 As Point2d
        Dim dpPoint2 As Point2d
        Dim iLayer As Integer = -1
        Try
            bResult = gActiveCAD.First(lEnt)
            ' This overwrites lEnt from First, so the point is taken from the first selected
            ' entity.
            bResult = gActiveCAD.FirstSelected(lEnt)
            GetPointBP(lEnt, Nothing, gdpFirstPoint)
            sMsg = "Change current rule number to " & giRuleNum & "?"
            iResponse = CustomBox(sMsg, 2)
            ' Any response other than 2 returns at once, which skips DeSelectAll and RedrawTool
            ' and leaves the selection as it was.
            If iResponse = 2 Then
                ' Layers 0 to 49 are unlocked before anything is erased or edited.
                For iLayer = 0 To 49
                    gActiveCAD.SetLayerLock(iLayer, False)
                Next
                bResult = gActiveCAD.FirstSelected(lEnt)
                ' Deselects every entity whose kind is not 7, so only kind 7 entities are erased
                ' and purged.
                Do While bResult = True
                    lKind = gActiveCAD.GetKind(lEnt)
                    If lKind <> 7 Then
                        gActiveCAD.SetSelected(lEnt, False)
                    End If
                    bResult = gActiveCAD.NextSelected(lEnt)
                Loop

                bResult = gActiveCAD.EraseSelected
                gActiveCAD.PurgeErased
                ' Builds a square 0.25 on a side around the point, so (2, 3) gives corners (1.875,
                ' 2.875) and (2.125, 3.125).
                dpPoint1.X = gdpFirstPoint.X - 0.125
                dpPoint1.Y = gdpFirstPoint.Y - 0.125
                dpPoint2.X = gdpFirstPoint.X + 0.125
                dpPoint2.Y = gdpFirstPoint.Y + 0.125
                Call SelectCrossingBP(dpPoint1, dpPoint2)
                ChangeExistingTag()
            Else
                Exit Sub
            End If
            bResult = gActiveCAD.DeSelectAll
            gActiveCAD.RedrawTool
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    Friend Sub ChangeExistingTag()
        Dim iRuleCount As Integer = 0
        Dim bTagAdded As Boolean = False
        Dim iSelCount As Integer = 0
        Dim iEntityCount As Integer = 0
        Dim iSelectIndex As Integer = 0
        Try
            iSelCount = GetSelectedCount()
            LoadCALRAFENPointArrays(iSelCount)
            For iSelectIndex = 0 To (iSelCount - 1)
                For iRuleCount = 0 To (giEntityCount - 1)
                    If SelectedHandles(iSelectIndex) = glTempHandle(iRuleCount) Then
                        iEntityCount = iRuleCount
                        Exit For
                    End If
                Next
                gActiveCAD.SetLayer(-1, 47)
                gActiveCAD.SetColorRGB(-1, Color.Black)
                ' Stored points 0, 1 and 2 are tried in that order, and only the first match is
                ' tagged, in XData slot point index plus one. An entity with no match gets no tag.
                If PtIntersect(gdPointXArray(iSelectIndex, 0), gdPointYArray(iSelectIndex, 0), gdpFirstPoint) = True Then
                    AddTextBP(gdpFirstPoint, giRuleNum)
                    bTagAdded = gActiveCAD.SetXData(SelectedHandles(iSelectIndex), 1, giRuleNum)
                ElseIf PtIntersect(gdPointXArray(iSelectIndex, 1), gdPointYArray(iSelectIndex, 1), gdpFirstPoint) = True Then
                    AddTextBP(gdpFirstPoint, giRuleNum)
                    bTagAdded = gActiveCAD.SetXData(SelectedHandles(iSelectIndex), 2, giRuleNum)
                ElseIf PtIntersect(gdPointXArray(iSelectIndex, 2), gdPointYArray(iSelectIndex, 2), gdpFirstPoint) = True Then
                    AddTextBP(gdpFirstPoint, giRuleNum)
                    bTagAdded = gActiveCAD.SetXData(SelectedHandles(iSelectIndex), 3, giRuleNum)
                End If
            Next
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
