Public Class frmSave

    Private Sub frmSave_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' As full screen does: the pieces are drafted into CADTorso and merged into CADAll.
        LoadSaveArrays()
        CreatePatternFiles()
        OpenStyle()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        SavePatterns()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        gbSaveStyle = False
        Me.Dispose()
        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm()
    End Sub

End Class
