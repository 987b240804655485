''' <summary>
''' Report editor: a rich text editor opened from the welcome screen.
''' </summary>
Public Class frmReport

    Private Sub frmReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsFormFlag = MyBase.Name
            LoadReportControlArrays()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub frmReport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

End Class
