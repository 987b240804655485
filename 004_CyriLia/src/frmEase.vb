Public Class frmEase

    Private Sub frmEase_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

End Class
