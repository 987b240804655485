Imports System.Data.SqlServerCe
Imports System.Reflection
Imports AltaTia

''' <summary>
''' The style catalog: the library's styles for the chart's age, and a style picked there opened on
''' its garment screen.
''' </summary>
Public Class CatalogTests

    <Fact>
    Public Sub CatalogListsTheLibraryStyleAndOpensItOnItsScreen()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        ' A skirt style as the library designer saves it: garment type 8, skirt style 2.
        Using cn As New SqlCeConnection(modGlobals.gsLibStylesData)
            cn.Open()
            Dim cm As New SqlCeCommand("INSERT INTO StyleOptions (StyleName, GarmentType, ProgramFlag, UStyle, LStyle, Active) VALUES (@n, 8, 1, 0, 2, 1)", cn)
            cm.Parameters.AddWithValue("@n", "Library_Skirt")
            cm.ExecuteNonQuery()
        End Using

        oForms.frmWelcome.btnStyleCatalog.PerformClick()
        Dim cat = oForms.frmCatalog
        Assert.True(cat.Visible)
        Assert.True(cat.barSkirts.Visible)
        Assert.False(cat.barInfants.Visible)
        Dim link = cat.barSkirts.ItemLinks(0)
        Assert.Equal("Library_Skirt", link.Caption)

        GetType(frmCatalog).GetMethod("navbarGarments_LinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(cat, New Object() {cat.navbarGarments, New DevExpress.XtraNavBar.NavBarLinkEventArgs(link)})
        Assert.Equal(8, modGlobals.giGarmentType)
        Assert.True(oForms.frmSkirts.Visible)
        Assert.True(oForms.frmSkirts.optStyle2.Checked)
        Assert.Equal(oForms.frmSkirts.optStyle2.Text, modStructures.udtStyleText.LStyle)
        Assert.True(JobTests.EntityCount(oForms.frmSkirts.CAD1) > 0)
        Assert.Equal("Style Name: Library_Skirt", oForms.frmMain.sbStyleName.Caption)
        Dim sErr As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sErr), If(File.Exists(sErr), File.ReadAllText(sErr), ""))
        oForms.frmSkirts.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
