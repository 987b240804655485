Imports DevExpress.XtraEditors

''' <summary>
''' The date-range view of the setup forms: sets udtShow.ShowFrom/ShowTo and reloads the list of
''' the setup form that opened it.
''' </summary>
Public Class frmFilter
    Dim bIsLoading As Boolean = False
    Dim bDateTo As Boolean = False
    Dim bDateFrom As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Private Sub frmFilter_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Set while the pickers are primed with today's date so their change handlers skip.
        bIsLoading = True

        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        dtPickFrom.DateTime = Today
        dtPickTo.DateTime = Today
        udtShow.ShowFrom = Today
        udtShow.ShowTo = Today

        bIsLoading = False
    End Sub

    Private Sub dtPickFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dtPickFrom.EditValueChanged
        If bIsLoading = True Then Exit Sub
        udtShow.ShowFrom = CDate(dtPickFrom.EditValue)
        bDateFrom = True
    End Sub

    Private Sub dtPickTo_EditValueChanged(sender As Object, e As EventArgs) Handles dtPickTo.EditValueChanged
        If bIsLoading = True Then Exit Sub
        udtShow.ShowTo = CDate(dtPickTo.EditValue)
        bDateTo = True
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Dispose()
        udtShow.ShowView = 0
        cboShowView.SelectedIndex = 0
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        If bDateFrom = False Or bDateTo = False Then
            sMsg = "Please select the date range."
            iResponse = CustomBox(sMsg, 1)
            Return
        End If

        Me.Dispose()
        ' Reload the style list of the setup form that is open.
        If My.Application.OpenForms("frmTagsSetup") IsNot Nothing Then
            LoadTagsSetupListBox()
        ElseIf My.Application.OpenForms("frmAlterSetup") IsNot Nothing Then
            LoadAlterStylesListBox()
        ElseIf My.Application.OpenForms("frmEditSetup") IsNot Nothing Then
            LoadViewEditStyles(giPatternType)
        End If

    End Sub

End Class
