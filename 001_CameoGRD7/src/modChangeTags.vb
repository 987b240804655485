Imports System.Reflection

Module modChangeTags
    Dim sMsg As String
    Dim iResponse As Integer
    Friend Sub ChangeTag()
        Dim ActiveCAD As Boolean = False
        Dim lEntKind As Long = -1
        Dim lEntity As Long = -1
        Dim dpLL, dpUR As Point2d
        Dim i As Integer = -1

        Try
            ActiveCAD = gActiveCAD.First(lEntity)
            ActiveCAD = gActiveCAD.FirstSelected(lEntity)
            ' Point 0 of the first selected entity becomes the target point.
            GetPointBP(lEntity, 0, gdpFirstPoint)

            sMsg = "Change current tag number to " & giRuleNum & "?"
            iResponse = CustomBox(sMsg, MsgBoxYesNo)

            If iResponse = MsgYes Then
                For i = lyGrainline To lyCircle
                    gActiveCAD.SetLayerLock(i, False)
                Next i

                ' The old text is erased from the user's own selection before the box selection is
                ' made, the reverse of ChangeRule's order.
                ActiveCAD = gActiveCAD.FirstSelected(lEntity)
                Do While ActiveCAD = True
                    lEntKind = gActiveCAD.GetKind(lEntity)
                    If lEntKind <> objText Then
                        gActiveCAD.SetSelected(lEntity, False)
                    End If
                    ActiveCAD = gActiveCAD.NextSelected(lEntity)
                Loop

                ActiveCAD = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()

                dpLL.X = gdpFirstPoint.X - 0.125
                dpLL.Y = gdpFirstPoint.Y - 0.125
                dpUR.X = gdpFirstPoint.X + 0.125
                dpUR.Y = gdpFirstPoint.Y + 0.125
                ' This is the same 0.25-unit square around the target point as in ChangeRule.
                SelectCrossingBP(dpLL, dpUR)

                Call modChangeTags.ChangeExistingTag()
            Else
                Exit Sub
            End If

            ' This clears the crossing selection left behind by ChangeExistingTag.
            ActiveCAD = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool

        Catch ex As System.Exception
            ' Errors are reported by method name and not rethrown.
            GeneralError(MethodBase.GetCurrentMethod.Name, _
                         ex)
        End Try

    End Sub

    ''' <summary>
    ''' For each selected entity, giRuleNum is written as text at gdpFirstPoint and into the XData
    ''' slot matching the point it touches.
    ''' </summary>
    Friend Sub ChangeExistingTag()
        Try
            Dim ActiveCAD As Boolean
            Dim lObject As Integer, iCount As Integer

            ' The point arrays are loaded for this count and indexed below by selection position.
            iCount = GetSelectedCount()
            LoadPointArrays(iCount)
            Dim lHandle As Integer, iEntIndex As Integer
            For lHandle = 0 To iCount - 1
                For lObject = 0 To giEntityCount - 1
                    If glSelectedHandles(lHandle) = glTempHandle(lObject) Then
                        iEntIndex = lObject
                        Exit For
                    End If
                Next

                gActiveCAD.SetLayer(-1, lyRules)
                ' Only the first of points 0 to 2 that meets the target point counts, and point n
                ' goes to XIndex n+1. Each matching entity adds its own text, so two lines sharing
                ' the point give two labels.
                If PtIntersect(gdPointXArray(lHandle, 0), gdPointYArray(lHandle, 0), gdpFirstPoint) = True Then
                    AddTextBP(gdpFirstPoint, CStr(giRuleNum))
                    ActiveCAD = gActiveCAD.SetXData(glSelectedHandles(lHandle), XIndex1, giRuleNum)
                ElseIf PtIntersect(gdPointXArray(lHandle, 1), gdPointYArray(lHandle, 1), gdpFirstPoint) = True Then
                    AddTextBP(gdpFirstPoint, CStr(giRuleNum))
                    ActiveCAD = gActiveCAD.SetXData(glSelectedHandles(lHandle), XIndex2, giRuleNum)
                ElseIf PtIntersect(gdPointXArray(lHandle, 2), gdPointYArray(lHandle, 2), gdpFirstPoint) = True Then
                    AddTextBP(gdpFirstPoint, CStr(giRuleNum))
                    ActiveCAD = gActiveCAD.SetXData(glSelectedHandles(lHandle), XIndex3, giRuleNum)
                End If
            Next

        Catch ex As System.Exception
            ' A failure ends the loop, leaving entities already handled changed.
            GeneralError(MethodBase.GetCurrentMethod.Name, _
                         ex)
        End Try
    End Sub

End Module
