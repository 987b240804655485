' Lets the user pick one of three grade method options: loading applies the global skin, each
' option click remembers the clicked CheckEdit, and Next closes the form while Back also sets
' gsFormFlag to frmWelcome and calls ShowForm.
Imports DevExpress.XtraEditors

Public Class frmGradeMethod
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bIsLoading As Boolean = True
    Private bGradeMethodSelected As Boolean = False
    Private srcChkEdit As CheckEdit

    Private Sub frmGradeMethod_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            ' Runs even if skinning fails, so loading always ends with the flag cleared and
            ' default cursors on both forms.
            bIsLoading = False
            frmMain.Cursor = Cursors.Default
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub optGradeMethod(sender As Object, e As EventArgs) Handles optGradeMethod1.Click, optGradeMethod2.Click, optGradeMethod3.Click
        ' Each click overwrites the previous choice, so only the last clicked option is kept.
        srcChkEdit = sender
        bGradeMethodSelected = True
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        Try
            Me.Dispose()

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click

        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub
End Class
