Public Class frmHelp

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        LoadHelpControlArrays()
        ' Exit closes the help window while this is set.
        gbShowHelp = True
        If IO.File.Exists(gsHelpHTML) Then webContents.Navigate(gsHelpHTML)
    End Sub

    Private Sub frmHelp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        gbShowHelp = False
    End Sub

End Class
