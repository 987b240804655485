''' <summary>
''' Measurement charts, opened from the welcome screen.
''' </summary>
Public Class frmMeasure

    Private Sub frmMeasure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsFormFlag = MyBase.Name
            LoadMeasurementControlArrays()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub frmMeasure_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

End Class
