' Collects a date range into udtShow.ShowFrom and ShowTo, then reloads one list chosen by
' giStylesFormFlag. Load sets both pickers and the shared range to today while bIsLoading is set,
' so bDateFrom and bDateTo become True only through user edits. Select continues only after both
' pickers have been changed.
Imports DevExpress.XtraEditors

Public Class frmFilter
    Dim bIsLoading As Boolean = False
    Dim bDateTo As Boolean = False
    Dim bDateFrom As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Private Sub frmFilter_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        bIsLoading = True

        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        dtPickFrom.DateTime = Today
        dtPickTo.DateTime = Today
        udtShow.ShowFrom = Today
        udtShow.ShowTo = Today

        bIsLoading = False
    End Sub

    Private Sub dtPickFrom_EditValueChanged(sender As Object, e As EventArgs) Handles dtPickFrom.EditValueChanged
        ' Setting the pickers in Load raises this event, and this guard keeps those values from
        ' counting as a user choice.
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
        ' Changing only the From picker leaves bDateTo False, so the message shows and the form
        ' stays open.
        If bDateFrom = False Or bDateTo = False Then
            sMsg = "Please select the date range."
            iResponse = CustomBox(sMsg, 1)
            Return
        End If

        Me.Dispose()
        ' A flag of 2, or any value other than 0, 1 or 3, reloads no list.
        Select Case giStylesFormFlag
            Case 0
                Call LoadStylesListBox()
            Case 1
                Call LoadPatternSheetSetupListbox()
            Case 3
                Call LoadSpecStylesListBox()
        End Select

    End Sub

End Class
