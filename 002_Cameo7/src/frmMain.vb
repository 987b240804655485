''' <summary>
''' Main window. On load it restores the saved skin, title and window state, and applies the saved
''' size and position only to a normal window. On close it shuts the help form if it is showing and
''' saves the global settings. Timed backups run only in retail mode, and the password and report
''' data forms open as child windows inside it.
''' </summary>
Public Class frmMain

    Private Sub frmMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If gbShowHelp Then frmHelp.Close()

            Call UpdateGlobalSettings()
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Me.WindowState = udtGlobal.WindowState
        Me.Text = udtGlobal.ProgramTitle

        ' Saved size and position apply only to a normal window.
        If udtGlobal.WindowState = FormWindowState.Normal Then

            Me.Size = udtGlobal.formMainSize
            Me.Location = udtGlobal.formMainPt

            ' Keep the form 100 pixels inside small displays.
            If udtDisplay.Width < 1200 Then Me.Width = udtDisplay.Width - 100
            ' For example, a display 768 pixels high gives a form 668 pixels high.
            If udtDisplay.Height < 825 Then Me.Height = udtDisplay.Height - 100

        End If

    End Sub

    Private Sub TimerSave_Tick(sender As System.Object, e As System.EventArgs) Handles TimerSave.Tick
        ' In evaluation mode each tick does nothing.
        If gbRetailMode Then Call AutoBackupFiles()
    End Sub

    Private Sub mnuPassword_Click(sender As System.Object, e As System.EventArgs) Handles mnuPassword.Click
        ' MdiParent is set before Show so the form opens inside this window.
        frmCreatePassword.MdiParent = Me
        frmCreatePassword.Show()
    End Sub

    Private Sub mnuReportData_Click(sender As System.Object, e As System.EventArgs) Handles mnuReportData.Click
        frmReportData.MdiParent = Me
        frmReportData.Show()
    End Sub

End Class
