Imports System.IO

Public Class frmHelp

    Private Sub frmHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gbShowHelp = True
        LoadHelpControlArrays()
        If File.Exists(gsHelpHTML) Then
            webContents.Navigate(gsHelpHTML)
        Else
            webContents.Navigate("about:blank")
        End If
    End Sub

    Private Sub frmHelp_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        gbShowHelp = False
    End Sub

End Class
