Imports System.Reflection
Imports AltaTia

''' <summary>
''' Jobs from the home screen on the sample charts: the chart's age decides the garment screens,
''' and a garment screen drafts the chart into its CAD view.
''' </summary>
Public Class JobTests

    ''' <summary>Starts the program and opens a sample chart as the chart screen does.</summary>
    Friend Shared Function OpenChart(sChartName As String) As Global.AltaTia.My.MyProject.MyForms
        StartTests.StartUp()
        modLicense.StartProgram()
        modStructures.udtMeas.ChartName = sChartName
        modStructures.udtMeas.ChartType = 1
        modMeasuresDB.LoadMeasurementChart()
        Dim oForms = Global.AltaTia.My.MyProject.Forms
        oForms.frmMain.Show()
        Return oForms
    End Function

    ''' <summary>The number of entities in a CAD view.</summary>
    Friend Shared Function EntityCount(cad As CADEngine.NET.CADControl) As Integer
        Dim h As Long = -1
        Dim n As Integer = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            n += 1
            bMore = cad.Next(h)
        Loop
        Return n
    End Function

    <Fact>
    Public Sub AgeOfTheChartChoosesInfantToddlerOrChildMode()
        OpenChart("Cameo_Sample_Client_Infant")
        Assert.True(modGlobals.gbInfantChart)
        Assert.False(modGlobals.gbToddlerChart Or modGlobals.gbChildChart)
        modStructures.udtMeas.ChartName = "Cameo_Sample_Client_Toddler"
        modMeasuresDB.LoadMeasurementChart()
        Assert.True(modGlobals.gbToddlerChart)
        Assert.False(modGlobals.gbInfantChart Or modGlobals.gbChildChart)
        modStructures.udtMeas.ChartName = "Cameo_Sample_Client_Child"
        modMeasuresDB.LoadMeasurementChart()
        Assert.True(modGlobals.gbChildChart)
        Assert.Equal(26.0, modStructures.udtMeas.ChestCir)
        Global.AltaTia.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub SwimwearDraftsTheChildChartAndRedraftsAsBikini()
        Dim oForms = OpenChart("Cameo_Sample_Client_Child")

        ' Home screen: Swimwear switches the garment type and opens the swimwear screen, which drafts.
        oForms.frmWelcome.btnSwimwear.PerformClick()
        Assert.Equal(12, modGlobals.giGarmentType)
        Dim cad = oForms.frmSwimwear.CAD1
        Assert.Same(cad, modGlobals.gActiveCAD)
        Dim nMaillot As Integer = EntityCount(cad)
        Assert.True(nMaillot > 0)

        ' The Bikini style button redrafts: a top and the panty pieces.
        Dim opt = oForms.frmSwimwear.optStyle2
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Assert.Equal("Bikini", modStructures.udtStyleText.UStyle)
        Assert.True(EntityCount(cad) > 0)
        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Summary.htm")))

        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSwimwear.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub GarmentMenuOpensTheNewScreenAndUnloadsTheOldOne()
        Dim oForms = OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnSwimwear.PerformClick()
        Dim swim = oForms.frmSwimwear
        swim.btnPants.PerformClick()
        Assert.Equal(6, modGlobals.giGarmentType)
        Assert.True(oForms.frmPants.Visible)
        Assert.True(swim.IsDisposed)
        Assert.True(EntityCount(oForms.frmPants.CAD1) > 0)
        oForms.frmPants.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
