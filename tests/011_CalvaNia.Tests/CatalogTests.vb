Imports System.Data.SqlServerCe
Imports System.Reflection
Imports System.Windows.Forms
Imports CalvaNia

''' <summary>
''' The style catalogue and the collections catalogue, opened from the home screen.
''' </summary>
Public Class CatalogTests

    <Fact>
    Public Sub CatalogListsActiveLibraryStylesAndOpensThePickedOneOnItsScreen()
        Dim oForms = SloperTests.OpenChart()
        ' Library styles as the upgrade program writes them: a circle skirt and an inactive blouse.
        Using cn As New SqlCeConnection(modGlobals.gsLibStylesData)
            cn.Open()
            Using cmd As New SqlCeCommand("INSERT INTO StyleOptions (StyleName, GarmentType, ProgramFlag, LStyle, SkirtLengthOption, Active) VALUES ('Kate_Circle', 8, 1, 5, 3, 1), ('Old_Blouse', 2, 1, 1, 0, 0)", cn)
                cmd.ExecuteNonQuery()
            End Using
            Using cmd As New SqlCeCommand("INSERT INTO StyleText (StyleName, GarmentType, ProgramFlag, LStyle, SkirtLength) VALUES ('Kate_Circle', 8, 1, 'Circle', 'Midi')", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        oForms.frmWelcome.btnStyleCatalog.PerformClick()
        Dim frm = oForms.frmCatalog
        Assert.Equal("Kate_Circle", Assert.Single(frm.barSkirts.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink)).Item.Caption)
        Assert.False(frm.barBlouses.Visible)

        ' A click on the style, on the row under the Skirts group.
        Dim iRow = frm.navbarGarments.Font.Height + 6
        GetType(System.Windows.Forms.Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.navbarGarments, New Object() {New MouseEventArgs(MouseButtons.Left, 1, 20, iRow + iRow \ 2, 0)})
        Assert.Equal(modGlobals.Garment.eSkirts, modGlobals.giGarmentType)
        frm.btnOpen.PerformClick()
        ' The skirt screen opens with the style's options checked and drafts it.
        Assert.Equal("frmSkirts", modGlobals.gsFormFlag)
        Assert.True(oForms.frmSkirts.optStyle5.Checked)
        Assert.Equal(3, modStructures.udtStyle.SkirtLenOption)
        Assert.Equal("Circle", modStructures.udtStyleText.LStyle)
        Assert.NotEmpty(SloperTests.LayerCounts(modGlobals.gActiveCAD))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSkirts.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub CollectionsPagePicksACollectionForTheHistoricScreen()
        Dim oForms = SloperTests.OpenChart()
        ' Set from the program folder when modGlobals starts.
        modGlobals.gsCollectionsHTML = modGlobals.gsSystemPath & "\Contents\HTML\collections.htm"
        oForms.frmWelcome.btnCollections.PerformClick()
        Assert.Contains("16th Century to 19th Century", File.ReadAllText(modGlobals.gsCollectionsHTML))

        ' A picture on the page calls back with the collection and its garment type.
        oForms.frmCollections.getstylename("PMB02-C", "14")
        Assert.Equal("frmHistoric", modGlobals.gsFormFlag)
        Assert.Contains("16th Early Gown", oForms.frmHistoric.lstStyles.Items.Cast(Of Object).Select(Function(o) o.ToString))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmHistoric.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
