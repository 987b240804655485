''' <summary>
''' Help: the help pages, articles and videos.
''' </summary>
Public Class frmHelp

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        LoadHelpControlArrays()
        gbShowHelp = True
    End Sub

    Private Sub frmHelp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        gbShowHelp = False
    End Sub

End Class
