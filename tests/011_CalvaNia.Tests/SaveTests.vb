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

    <Fact>
    Public Sub SaveThatCannotWriteThePatternLeavesTheStyleUnsaved()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSkirts
        modStartUp.ChangeGarmentType()

        modMenuItems.GarmentToolbars("tbSave")
        Dim frm = oForms.frmSave
        ' Without its folder the pattern file cannot be written; SaveLAS reports False.
        Directory.Delete(Path.Combine(modGlobals.gsSystemPath, "Patterns", "Women", "Skirts"), True)
        frm.txtStyleName.Text = "Lost Skirt"
        frm.btnSave.PerformClick()

        Assert.False(modGlobals.gbPatternsSaved)
        Assert.NotEqual("Lost_Skirt", modStructures.udtGlobal.OpenStyleName)
        Assert.True(frm.Visible)
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A historic style: Save writes the pieces drafted into its pattern, and Print from the next steps
    ''' prints them (behind the licence check, which skips the paper run in evaluation mode).
    ''' </summary>
    <Theory>
    <InlineData("btnPMB02", "Cloak")>
    <InlineData("btnPMB03", "Petticoat")>
    Public Sub HistoricSaveWritesAndPrintsThePiecesDrafted(sCollection As String, sStyle As String)
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eHistoric
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmHistoric
        CType(frm.GetType().GetProperty(sCollection, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), DevExpress.XtraBars.BarButtonItem).PerformClick()
        ' The style clicked in the list.
        frm.lstStyles.SelectedIndex = frm.lstStyles.Items.Cast(Of Object).Select(Function(o) o.ToString).ToList().IndexOf(sStyle)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.lstStyles, New Object() {EventArgs.Empty})
        Assert.Equal(sStyle, modStructures.udtStyleText.UStyle)

        modMenuItems.GarmentToolbars("tbSave")
        oForms.frmSave.txtStyleName.Text = "Wren " & sStyle
        oForms.frmSave.btnSave.PerformClick()
        Dim sPattern = Path.Combine(modGlobals.gsSystemPath, "Patterns", "Women", "Historic", "Wren_" & sStyle & ".pat")
        Assert.True(File.ReadAllLines(sPattern).Count(Function(l) l.StartsWith("E ")) > 50)

        Dim sPrints = Path.Combine(modGlobals.gsSystemPath, "Prints")
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrints)
        modGlobals.gbRetailMode = True
        Try
            oForms.frmSaveNext.btnPrint.PerformClick()
            Assert.False(oForms.frmPrint.CADAll.IsDrawingEmpty)
            oForms.frmPrint.btnPrint.PerformClick()
        Finally
            modGlobals.gbRetailMode = False
            Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Nothing)
        End Try
        Assert.NotEmpty(Directory.GetFiles(sPrints, "*.png"))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmPrint.Dispose()
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
