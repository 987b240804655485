' Handlers for a pattern spec sheet form that edit its pattern and trim lists and switch the style
' shown in the CAD view. Each list edit updates the ListView first and then sets the matching
' count on udtPatternSpecSheet from the list's item count. Added trims are also written into
' parallel arrays on udtPatternSpecSheet. Every successful edit sets bSavePatterns to False.
' Handlers guarded by bIsLoading ignore events raised while the form is loading.
Partial Public Class frmPatternSpecSheet
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnDeletePattern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePattern.Click
        Dim iCount As Integer = 0

        Try
            iCount = lvwPatterns.SelectedItems.Count
            If iCount > 0 Then
                sMsg = "Delete selected pattern?"
                ' CustomBox style 2 asks for confirmation, and only a response of 2 deletes. Only
                ' the first selected item is removed, even if several are selected.
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 2 Then
                    lvwPatterns.Items.Remove(lvwPatterns.SelectedItems(0))
                    udtPatternSpecSheet.PatternCount = lvwPatterns.Items.Count
                    bSavePatterns = False
                End If
            Else
                sMsg = "Please select the pattern to delete."
                iResponse = CustomBox(sMsg, 1)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnAddTrim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTrim.Click
        Dim dTrimQty As Double = 0
        Dim sTrimSize As String = ""
        Dim sUnits As String = ""
        Dim sSizeUnits As String = ""
        Dim sComments As String = ""
        Dim itmX As ListViewItem

        ' sTrimName is filled outside this handler. It is cleared after each add, so every new
        ' trim needs a fresh selection.
        If sTrimName <> "" Then
            If txtTrimQty.Text <> "" Then
                Try
                    ' The text is converted implicitly to Double. A non-numeric value such as
                    ' "abc" raises InvalidCastException and aborts the add. An empty box leaves
                    ' the quantity at 0.
                    dTrimQty = txtTrimQty.Text
                Catch ex As InvalidCastException
                    sMsg = "Please enter a numeric quantity."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End Try
            End If
            If txtTrimSize.Text <> "" Then
                sTrimSize = txtTrimSize.Text
            End If
            If cboUnits.Text <> "" Then
                sUnits = cboUnits.Text
            End If
            If cboSizeUnits.Text <> "" Then
                sSizeUnits = cboSizeUnits.Text
            End If
            If txtTrimComments.Text <> "" Then
                sComments = txtTrimComments.Text
            End If

            ' This guards the array writes below. For example, if TrimName's upper bound is 19, it
            ' has 20 slots, so a TrimCount of 20 is refused instead of writing past the end.
            If udtPatternSpecSheet.TrimCount > UBound(udtPatternSpecSheet.TrimName) Then
                sMsg = "No more trims can be added to this sheet."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            itmX = New ListViewItem
            itmX.Text = sTrimName
            ' Quantity and units share one column, so 2.5 and "yd" display as "2.5 yd".
            itmX.SubItems.Add(dTrimQty & " " & sUnits)
            itmX.SubItems.Add(sTrimSize & " " & sSizeUnits)
            itmX.SubItems.Add(sComments)
            lvwTrims.Items.Add(itmX).Tag = itmX
            itmX = Nothing

            ' The parallel arrays are filled at index TrimCount. TrimCount is then set to the
            ' list's item count.
            udtPatternSpecSheet.TrimName(udtPatternSpecSheet.TrimCount) = sTrimName
            udtPatternSpecSheet.TrimQty(udtPatternSpecSheet.TrimCount) = dTrimQty
            udtPatternSpecSheet.TrimSize(udtPatternSpecSheet.TrimCount) = sTrimSize
            udtPatternSpecSheet.TrimUnits(udtPatternSpecSheet.TrimCount) = sUnits
            udtPatternSpecSheet.TrimSizeUnits(udtPatternSpecSheet.TrimCount) = sSizeUnits
            udtPatternSpecSheet.TrimComments(udtPatternSpecSheet.TrimCount) = sComments
            udtPatternSpecSheet.TrimCount = lvwTrims.Items.Count

            ' Clears the material selection so it is not carried over into the next trim.
            udtMaterial.Name = ""
            udtMaterial.Code = ""
            udtMaterial.Group = ""

            txtTrimQty.Text = ""
            txtTrimSize.Text = ""

            sTrimName = ""
            sTrimSize = ""
            sUnits = ""
            sSizeUnits = ""
            cboUnits.Text = ""
            cboSizeUnits.Text = ""
            bSavePatterns = False
        Else
            sMsg = "Please select the trim to add."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
    End Sub

    Private Sub btnDeleteTrim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTrim.Click
        Dim iCount As Integer = 0

        iCount = lvwTrims.SelectedItems.Count
        If iCount > 0 Then
            sMsg = "Delete selected trim?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                ' Only the first selected trim is removed. TrimCount is then set to the list's
                ' item count.
                lvwTrims.Items.Remove(lvwTrims.SelectedItems(0))
                udtPatternSpecSheet.TrimCount = lvwTrims.Items.Count
                bSavePatterns = False
            End If
        Else
            sMsg = "Please select the trim to delete."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub chkPatternsPic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPatternsPic.CheckedChanged
        ' Ignored during loading so that filling the checkbox does not write back into the sheet.
        If bIsLoading = True Then Exit Sub
        udtPatternSpecSheet.PatternsImage = chkPatternsPic.Checked
    End Sub

    Private Sub cboStyleNums_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStyleNums.SelectedIndexChanged
        Dim sPatternFilePath As String

        If bIsLoading = True Then Exit Sub
        ' udtStyle.StyleNum holds the chosen style only while the pattern record, tree and file
        ' path are built. It is restored from sStyleNum at the end.
        udtStyle.StyleNum = cboStyleNums.Text
        LoadPatternRecord()
        SetPatternTree()
        udtGlobal.ModuleType = 1
        GetPatternFilePath()
        ' Builds the path from gsFilePath, the style number and gsFileExt, after ModuleType is set
        ' to 1 and GetPatternFilePath has run.
        sPatternFilePath = gsFilePath & udtStyle.StyleNum & gsFileExt
        ' Clears and redraws the drawing, then loads the pattern file. It then purges erased
        ' entities and zooms to fit the whole drawing.
        CAD1.ClearDrawing()
        CAD1.RedrawTool()
        CAD1.LoadLAS(sPatternFilePath)
        CAD1.PurgeErased()
        CAD1.ZoomAllTool()
        txtPatternName.Text = ""
        udtStyle.StyleNum = sStyleNum
    End Sub
End Class
