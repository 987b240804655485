''' <summary>
''' Report: the report text in rtfEdit, printed through PrintingSystem1.
''' </summary>
Public Class frmReport

    Private Sub frmReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Me.Name
        LoadReportControlArrays()
    End Sub

End Class
