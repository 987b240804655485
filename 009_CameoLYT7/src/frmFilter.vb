''' <summary>
''' "Show Date Range" of the style lists: sets udtShow.ShowFrom and ShowTo, then reloads the list
''' of the form that opened it.
''' </summary>
Public Class frmFilter
    ''' <summary>
    ''' Set during Load so the ValueChanged handlers ignore the pickers being set to Today, because
    ''' Load writes udtShow itself.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Private Sub frmFilter_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        bIsLoading = True
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        dtPickFrom.Value = Today
        dtPickTo.Value = Today
        udtShow.ShowFrom = Today
        udtShow.ShowTo = Today
        bIsLoading = False
    End Sub

    Private Sub dtPickFrom_ValueChanged(sender As Object, e As EventArgs) Handles dtPickFrom.ValueChanged
        If bIsLoading = True Then Exit Sub
        ' .Date drops the picker's time of day, so ShowFrom holds midnight of the chosen day, like
        ' the Today value set in Load.
        udtShow.ShowFrom = dtPickFrom.Value.Date
    End Sub

    Private Sub dtPickTo_ValueChanged(sender As Object, e As EventArgs) Handles dtPickTo.ValueChanged
        If bIsLoading = True Then Exit Sub
        udtShow.ShowTo = dtPickTo.Value.Date
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Dispose()
        ' Cancel resets ShowView to 0 and its combo to the first entry without reloading any list.
        udtShow.ShowView = 0
        cboShowView.SelectedIndex = 0
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        Me.Dispose()
        ' A giWelcomeFlag of 0 reloads the layout setup list, and any other value reloads the
        ' layouts list, using the dates already stored in udtShow.
        Select Case giWelcomeFlag
            Case 0 : LoadLayoutSetupListbox()
            Case Else : LoadLayoutsListBox()
        End Select
    End Sub

End Class
