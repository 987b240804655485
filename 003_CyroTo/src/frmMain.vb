' Applies the saved skin and window state when the main form loads, sets its caption, and fits the
' form to small displays.
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports CyroTo.modStructures

Public Class frmMain
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' A stored value of 0 is FormWindowState.Normal, the only state in which the size checks
        ' below run.
        Me.WindowState = udtGlobal.WindowState

        Me.Text = "Cameo v7 Upgrade Wizard"

        ' Only in the normal window state, keep the form 100 pixels inside small displays.
        If udtGlobal.WindowState = 0 Then
            ' For example, a 1024-pixel-wide display gives a 924-pixel-wide form, while at 1200 or
            ' wider the width is left as it is.
            If udtDisplay.Width < 1200 Then
                Me.Width = udtDisplay.Width - 100
            End If
            If udtDisplay.Height < 825 Then
                Me.Height = udtDisplay.Height - 100
            End If
        End If
    End Sub

End Class
