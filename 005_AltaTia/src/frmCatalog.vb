''' <summary>
''' Catalog: the library styles for the chart's age group (infant, toddler or child) in the nav bar,
''' with the sketch views and photos of the style picked.
''' </summary>
Public Class frmCatalog

    Private Sub frmCatalog_Load(sender As Object, e As EventArgs) Handles Me.Load
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Me.Name
        LoadCatalogArrays()
        LoadOpenStylesNavBar()
    End Sub

End Class
