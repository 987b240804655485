Public Class frmCatalog

    Private Sub frmCatalog_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        LoadCatalogArrays()
        ' The library styles in the nav bar, the saved fit garments in catalog.htm.
        LoadOpenStylesNavBar()
        GenerateCatalogHTML()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        gbOpenStyle = False
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

End Class
