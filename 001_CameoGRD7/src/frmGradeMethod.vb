Imports DevExpress.XtraEditors

''' <summary>
''' Asks for the grade method (1 measurement/MGR, 2 coordinate/CALRAFEN, 3 point grading), stores it
''' in udtRuleTable.GradeMethod and opens the screen giWelcomeFlag names: 0 size tables, 1 attach
''' tags or rules, 4 grade patterns.
''' </summary>
Public Class frmGradeMethod
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private srcChkEdit As CheckEdit

    Private Sub frmGradeMethod_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Point grading is a way of grading only; its tables are coordinate tables.
            optGradeMethod3.Enabled = (giWelcomeFlag = 4)
        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub optGradeMethod(sender As Object, e As EventArgs) Handles optGradeMethod1.CheckedChanged, optGradeMethod2.CheckedChanged, optGradeMethod3.CheckedChanged
        If CType(sender, CheckEdit).Checked Then srcChkEdit = sender
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Try
            If srcChkEdit Is Nothing Then
                sMsg = "Please select a grade method."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            udtRuleTable.GradeMethod = CInt(srcChkEdit.Tag)
            ' Close ends the dialog; disposing it from its own button would end ShowDialog on a
            ' disposed form.
            Me.Close()

            Select Case giWelcomeFlag
                Case 0
                    If udtRuleTable.GradeMethod = 1 Then
                        frmCreateMGRTable.MdiParent = frmMain
                        frmCreateMGRTable.Show()
                    Else
                        frmCreateCALRAFENTable.MdiParent = frmMain
                        frmCreateCALRAFENTable.Show()
                    End If
                Case 1
                    frmTagsSetup.MdiParent = frmMain
                    frmTagsSetup.Show()
                Case 4
                    frmGradeSetup.MdiParent = frmMain
                    frmGradeSetup.Show()
            End Select
        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Me.Close()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub
End Class
