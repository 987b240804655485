Public Class frmDefaults

    Private Sub frmDefaults_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        ' Back to the sloper screen of the body type, as the sibling defaults screens close.
        Me.Dispose()
        OpenPatterns()
    End Sub

End Class
