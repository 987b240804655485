' Restores the main window's skin, title, window state and, for a normal window, saved size and
' position from udtGlobal. A timer runs automatic backups only in retail mode. Closing or
' minimizing the window closes the help window if it is showing, and closing also runs the
' settings updates and temp-file cleanup.
Imports System.Reflection
Imports DevExpress.XtraBars

Public Class frmMain

    Private bIsLoading As Boolean = True

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            If gbShowHelp = True Then
                frmHelp.Close()
            End If

            Call UpdateSettings()
            Call UpdateConfigSettings()
            Call KillTempFiles()

        Catch ex As Exception
            ' Errors while closing are reported without a dialog, and the close is not cancelled.
            Call GeneralErrorNoDialog(MethodBase.GetCurrentMethod.Name, ex)
        Finally

        End Try

    End Sub

    Private Sub TimerSave_Tick(sender As System.Object, e As System.EventArgs) Handles TimerSave.Tick
        If gbRetailMode Then Call AutoBackupFiles()
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            bIsLoading = True

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            WindowState = udtGlobal.WindowState
            Me.Text = udtGlobal.ProgramTitle

            ' Saved size applies only to a normal window, then is shrunk for small displays: a
            ' 1024 by 768 display gives 924 by 668.
            If udtGlobal.WindowState = FormWindowState.Normal Then
                Size = udtGlobal.formMainSize
                Location = udtGlobal.formMainPt

                If udtDisplay.Width < 1200 Then
                    Width = udtDisplay.Width - 100
                End If

                If udtDisplay.Height < 825 Then
                    Height = udtDisplay.Height - 100
                End If
            End If

            sbDefaults.Visibility = BarItemVisibility.Never

            ' If loading throws, this is skipped and bIsLoading stays True.
            bIsLoading = False

        Catch ex As Exception
            Call GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    Private Sub mdiMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        If WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            If gbShowHelp = True Then
                frmHelp.Close()
            End If
        End If

    End Sub

End Class
