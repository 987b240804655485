Imports System.Reflection

''' <summary>
''' The program's window: every screen opens inside it (MdiParent = frmMain); its status bar shows the
''' chart, the measurement and the style names.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.Text = udtGlobal.ProgramTitle
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Class
