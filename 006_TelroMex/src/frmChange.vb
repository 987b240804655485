''' <summary>
''' Change Prop (CH): the colour, style or width of the selected objects. The box beside each
''' property enables it; Apply sets the enabled ones on every selected object.
''' </summary>
Public Class frmChange

    ' The line types offered, in the order of the style list (those of RenroRen's change panel).
    Private ReadOnly iLineTypes() As Integer = {0, 18, 38, 41, 44, 47, 37, 26}

    Private Sub frmChange_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        For Each iLineType As Integer In iLineTypes
            cboStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(iLineType))
        Next
        cboStyle.SelectedIndex = 0
    End Sub

    Private Sub chkChange_CheckedChanged(sender As Object, e As EventArgs) Handles chkColor.CheckedChanged, chkStyle.CheckedChanged, chkWidth.CheckedChanged
        cboColor.Enabled = chkColor.Checked
        cboStyle.Enabled = chkStyle.Checked
        spnWidth.Enabled = chkWidth.Checked
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        Dim eHandle As Long
        Dim bSuccess As Boolean = gActiveCAD.FirstSelected(eHandle)
        Do While bSuccess
            If chkColor.Checked Then gActiveCAD.SetColorRGB(eHandle, cboColor.Color)
            If chkStyle.Checked Then gActiveCAD.SetLineType(eHandle, iLineTypes(cboStyle.SelectedIndex))
            If chkWidth.Checked Then gActiveCAD.SetLineWidth(eHandle, CInt(spnWidth.Value))
            bSuccess = gActiveCAD.NextSelected(eHandle)
        Loop
        gActiveCAD.RedrawTool()
    End Sub

End Class
