Public Class frmFullScreen

    Private Sub frmFullScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

End Class
