Public Class frmDecimal

    Private Sub frmDecimal_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

End Class
