Imports CalvaNia

''' <summary>
''' Saving a style: the Save button of a design screen lays the pieces out, writes the pattern and
''' the sketches under the style name and offers the next steps.
''' </summary>
Public Class SaveTests

    <Fact>
    Public Sub SaveWritesThePatternAndSketchesUnderTheStyleName()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSkirts
        modStartUp.ChangeGarmentType()

        modMenuItems.GarmentToolbars("tbSave")
        Dim frm = oForms.frmSave
        ' The skirt's pieces are merged into the layout view.
        Assert.False(frm.CADAll.IsDrawingEmpty)
        frm.txtStyleName.Text = "My Skirt"
        frm.btnSave.PerformClick()

        Dim sWomen = Path.Combine(modGlobals.gsSystemPath, "Patterns", "Women")
        Assert.True(File.Exists(Path.Combine(sWomen, "Skirts", "My_Skirt.pat")))
        Dim sSketch = Path.Combine(modGlobals.gsSystemPath, "TechDrawings", "Women", "My_Skirt_FrontView.tdr")
        Assert.Contains(File.ReadAllLines(sSketch), Function(l) l.StartsWith("E 14 "))
        Assert.True(oForms.frmSaveNext.Visible)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSaveNext.Dispose()
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
