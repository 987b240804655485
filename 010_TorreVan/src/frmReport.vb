''' <summary>
''' The report editor opened from frmWelcome: edits a report in rtfEdit.
''' </summary>
Public Class frmReport

    Private Sub frmReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Me.Name
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        Call ShowForm()
    End Sub

End Class
