''' <summary>
''' Help window opened by every Help button; the contents come from Contents\HTML.
''' </summary>
Public Class frmHelp

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gbShowHelp = True
            LoadHelpControlArrays()
            If System.IO.File.Exists(gsHelpHTML) Then webContents.Navigate(gsHelpHTML)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub frmHelp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        gbShowHelp = False
    End Sub

End Class
