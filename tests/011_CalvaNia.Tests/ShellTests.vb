Imports CalvaNia

''' <summary>
''' The main window's status bar: the seams button and the admin dump of the drawings.
''' </summary>
Public Class ShellTests

    <Fact>
    Public Sub SeamsButtonTogglesTheAllowanceAndAdminDumpsTheDrawings()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.ePants
        modStartUp.ChangeGarmentType()
        Dim cad = modGlobals.gActiveCAD
        Dim dSeam = modStructures.udtSetting.SeamAll
        Assert.True(dSeam > 0)
        Dim withSeams = SloperTests.LayerCounts(cad).Values.Sum()

        ' Seams off: the pieces are redrafted without their allowance lines.
        oForms.frmMain.btnSeams.PerformClick()
        Assert.Equal(0.0, modStructures.udtSetting.SeamAll)
        Assert.True(SloperTests.LayerCounts(cad).Values.Sum() < withSeams)
        oForms.frmMain.btnSeams.PerformClick()
        Assert.Equal(0.5, modStructures.udtSetting.SeamAll)

        ' Past the access code (asked only in release mode) the drawings are written to Contents.
        modGlobals.gbReleaseMode = False
        oForms.frmMain.sbAdmin.PerformClick()
        Assert.NotEmpty(Directory.GetFiles(Path.Combine(modGlobals.gsSystemPath, "Contents"), "Pattern_*.pat"))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        ' The admin click asked whether the chart screen was showing, which made one.
        oForms.frmMeasure.Dispose()
        oForms.frmPants.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
