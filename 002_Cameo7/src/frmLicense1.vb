''' <summary>
''' First-run screen of an unlicensed start: go on to the home screen in evaluation mode, or to activation.
''' </summary>
Public Class frmLicense1

    Private Sub frmLicense1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            gsHelpFlag = Me.Name
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.Text = udtGlobal.ProgramTitle
        Catch ex As Exception
            Dim sModule As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sModule, ex)
        End Try
    End Sub

    Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click
        ' Go on to the home screen; the other screens keep their own evaluation rules.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    Private Sub btnActivation_Click(sender As Object, e As EventArgs) Handles btnActivation.Click
        Me.Dispose()
        gsFormFlag = "frmModules"
        ShowForm()
    End Sub

End Class
