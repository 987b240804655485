''' <summary>
''' The main window, restored from the saved skin, window state, size and position.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Me.WindowState = udtGlobal.WindowState
        Me.Text = udtGlobal.ProgramTitle

        If udtGlobal.WindowState = FormWindowState.Normal Then

            Me.Size = udtGlobal.formMainSize
            Me.Location = udtGlobal.formMainPt

            ' Shrinks the window to fit a small display, for example a 1024-pixel-wide display
            ' gives a width of 924.
            If udtDisplay.Width < 1200 Then Me.Width = udtDisplay.Width - 100
            If udtDisplay.Height < 825 Then Me.Height = udtDisplay.Height - 100

        End If

    End Sub

End Class
