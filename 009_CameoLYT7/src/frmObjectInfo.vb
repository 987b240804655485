''' <summary>
''' Lists the pattern symbols in the active CAD drawing in a rich text box when the form loads. Load
''' runs GetObjectInfo once, guarded by bIsLoading. GetObjectInfo selects everything and walks the
''' selection by index, writing a numbered entry for each item whose kind is 14. It then deselects,
''' resets the selection filter and redraws. Done resets glCurrUserTool and disposes the form.
''' </summary>
Public Class frmObjectInfo
    Dim bIsLoading As Boolean = True
    Dim sTempString As String = ""
    Dim sSymName As String = ""
    Dim sTextString As String = ""

    Private Sub frmObjects_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If bIsLoading = True Then
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                txtObjectInfo.Text = ""
                Call GetObjectInfo()
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' Cleared in Finally, so even after a failure a later Load event never reruns the
            ' listing.
            bIsLoading = False
        End Try
    End Sub
    Private Sub GetObjectInfo()
        Dim count As Long = 0
        Dim selCount As Long = -1
        Dim iCount As Integer = 0
        Dim bSuccess As Boolean = True
        Dim bChanged As Boolean = False
        Dim i As Long = -1
        Dim cadKind As Long = -1

        Try
            count = frmYardage.CADPatterns.GetSymbolDefinitionCount()

            bSuccess = gActiveCAD.SelectAll()
            selCount = gActiveCAD.GetSelectionCount()
            ' In VB the upper bound is read once when the loop starts, and selection items are
            ' read by zero-based index.
            For lIndex As Long = 0 To selCount - 1 Step 1
                cadKind = gActiveCAD.GetKind(lIndex)
                If cadKind = 14 Then 'symbol
                    ' iCount counts only symbol items, so with three items where only the first
                    ' and third are symbols, the entries are #1 and #2.
                    iCount += 1
                    sSymName = gActiveCAD.GetSymbolName(lIndex)
                    selCount = gActiveCAD.GetSymbolPlacementCount(sSymName)
                    ' Setting SelectionFont before each SelectedText insert styles just that
                    ' inserted run, so labels are bold and values are regular.
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9.0!, FontStyle.Bold)
                    txtObjectInfo.SelectedText = "# "
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9.0!, FontStyle.Regular)
                    txtObjectInfo.SelectedText = iCount & " " & vbLf
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9.0!, FontStyle.Bold)
                    txtObjectInfo.SelectedText = "Pattern Name: " & vbTab
                    txtObjectInfo.SelectionFont = New Font("Verdana", 9.0!, FontStyle.Regular)
                    txtObjectInfo.SelectedText = sSymName & vbLf
                End If
            Next lIndex
            ' Undoes the earlier SelectAll and clears the filter, so the drawing is left with
            ' nothing selected.
            bSuccess = gActiveCAD.DeSelectAll()
            bSuccess = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(False)
            gActiveCAD.RedrawTool()
            ' Moves the caret to the start so the box shows the list from its first entry.
            txtObjectInfo.SelectionStart = 0
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        glCurrUserTool = 0
        Me.Dispose()
    End Sub
End Class
