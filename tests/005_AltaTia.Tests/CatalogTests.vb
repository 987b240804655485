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
        ' A skirt style as the upgrade brings it into the library: garment type 8, skirt style 5 (Circle).
        Using cn As New SqlCeConnection(modGlobals.gsLibStylesData)
            cn.Open()
            Dim cm As New SqlCeCommand("INSERT INTO StyleOptions (StyleName, GarmentType, ProgramFlag, UStyle, LStyle, Active) VALUES (@n, 8, 1, 0, 5, 1)", cn)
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
        Assert.True(oForms.frmSkirts.optStyle5.Checked)
        Assert.Equal(oForms.frmSkirts.optStyle5.Text, modStructures.udtStyleText.LStyle)
        ' The Circle skirt is redrafted on the skirt screen: its hem is an arc of half a turn or more.
        Dim cad = oForms.frmSkirts.CAD1
        Dim h As Long = -1, cx, cy, r, a0, span As Double, bCircle As Boolean = False
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetKind(h) = 8 AndAlso cad.GetArcData(h, cx, cy, r, a0, span) AndAlso Math.Abs(span) >= Math.PI - 0.01 Then bCircle = True
            bMore = cad.Next(h)
        Loop
        Assert.True(bCircle, "circle skirt hem")
        Assert.Equal("Style Name: Library_Skirt", oForms.frmMain.sbStyleName.Caption)
        Dim sErr As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sErr), If(File.Exists(sErr), File.ReadAllText(sErr), ""))
        oForms.frmSkirts.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub DoneLeavesTheToddlersEmptyCatalogForHome()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnStyleCatalog.PerformClick()
        Dim cat = oForms.frmCatalog
        Assert.True(cat.Visible)
        cat.btnDone.PerformClick()
        Assert.True(cat.IsDisposed)
        Assert.True(oForms.frmWelcome.Visible)
        Assert.Equal("frmWelcome", modGlobals.gsFormFlag)
        oForms.frmMain.Dispose()
    End Sub

End Class
