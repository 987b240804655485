Public Class frmDefaults

    Private Sub frmDefaults_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

End Class
