''' <summary>
''' "Show Date Range" of the style lists: sets udtShow.ShowFrom and ShowTo, then reloads the list
''' of the form that opened it.
''' </summary>
Public Class frmFilter
    Dim bIsLoading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Private Sub frmFilter_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Each opening resets both pickers and udtShow to today, a one-day range. The flag keeps
        ' the ValueChanged handlers from running while the pickers are set.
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
        ' .Date drops the time of day, so the stored value is midnight of the picked day.
        udtShow.ShowFrom = dtPickFrom.Value.Date
    End Sub

    Private Sub dtPickTo_ValueChanged(sender As Object, e As EventArgs) Handles dtPickTo.ValueChanged
        If bIsLoading = True Then Exit Sub
        udtShow.ShowTo = dtPickTo.Value.Date
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
        ' Cancel also resets ShowView and the view combo to their first entry.
        udtShow.ShowView = 0
        cboShowView.SelectedIndex = 0
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        Me.Close()
        ' The style list of the screen that opened the filter is loaded again.
        If Application.OpenForms("frmGradeSetup") IsNot Nothing Then
            Select Case udtRuleTable.GradeMethod
                Case eGradeMethod.ePointGrade : LoadMGRStylesToGrade()
                Case eGradeMethod.eCategoryGrade : LoadCALRAFENStylesToGrade()
                Case Else : LoadPGRStylesToGrade()
            End Select
        Else
            ' With no frmGradeSetup open, the grade-rule method reloads the tags list and any
            ' other method reloads the rules list.
            Select Case udtRuleTable.GradeMethod
                Case eGradeMethod.gdeGradeRule : LoadTagsSetupListBox()
                Case Else : LoadRulesSetupListBox()
            End Select
        End If
    End Sub

End Class
