Public Class frmPrint

    Private Sub frmPrint_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' As full screen does: the pieces are drafted into CADTorso and merged into CADAll.
        LoadFormPrintArrays()
        CreatePatternFiles()
        OpenStyle()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintStyle()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        gbPrintStyle = False
        Me.Dispose()
        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm()
    End Sub

End Class
