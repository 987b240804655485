Imports System.Reflection

''' <summary>
''' The program's main window: the MDI container that holds the home screen, the designers, the
''' save and print screens, the editor and the settings. Closing it ends the program.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.Text = udtGlobal.ProgramTitle

            ' Saved size and position apply only to a normal window.
            Me.WindowState = udtGlobal.WindowState
            If udtGlobal.WindowState = FormWindowState.Normal Then
                Me.Size = udtGlobal.formMainSize
                Me.Location = udtGlobal.formMainPt
            End If

            gsFormFlag = "frmWelcome"
            ShowForm(gsFormFlag)
        Catch ex As Exception
            Dim sFunctionName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sFunctionName, ex)
        End Try
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            UpdateConfigSettings()
        Catch ex As Exception
            GeneralErrorNoDialog(MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Class
