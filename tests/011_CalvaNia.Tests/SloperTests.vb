Imports System.Reflection
Imports CalvaNia

''' <summary>
''' Designing a fitting garment (sloper): drafted from a measurement chart into the CAD view.
''' </summary>
Public Class SloperTests

    ''' <summary>Starts the program and opens the sample women's chart as the chart screen does.</summary>
    Friend Shared Function OpenChart() As Global.CalvaNia.My.MyProject.MyForms
        StartTests.StartUp()
        modLicense.StartProgram()
        modStructures.udtMeas.ChartName = "Cameo_Sample_Client_Women"
        modStructures.udtMeas.ChartType = 1
        modMeasuresDB.LoadMeasurementChart()
        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        oForms.frmMain.Show()
        Return oForms
    End Function

    ''' <summary>The number of entities on each layer of a CAD view.</summary>
    Friend Shared Function LayerCounts(cad As CADEngine.NET.CADControl) As Dictionary(Of Integer, Integer)
        Dim counts As New Dictionary(Of Integer, Integer)
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim l As Integer = cad.GetLayer(h)
            counts(l) = If(counts.ContainsKey(l), counts(l), 0) + 1
            bMore = cad.Next(h)
        Loop
        Return counts
    End Function

    <Fact>
    Public Sub FittingGarmentsDraftsTheChartAndRedraftsOnAnotherStyle()
        Dim oForms = OpenChart()
        Assert.True(modGlobals.gbChartLoadedFlag)

        ' Home screen: Fitting Garments opens the sloper screen, which drafts its first style.
        oForms.frmWelcome.btnSlopers.PerformClick()
        Dim cad = oForms.frmSlopers.CAD1
        Assert.Same(cad, modGlobals.gActiveCAD)
        Assert.Equal("Fitting Dress", modStructures.udtStyleText.UStyle)
        ' Half the chest plus ease: (36 + 2.5) / 2.
        Assert.Equal((36 + modStructures.udtSetting.ChestEase) / 2, modGlobals.gdBodyWidth)
        ' The armhole refit raises the drop from the setting and stops past 4.
        Assert.InRange(modStructures.udtSetting.Armdrop, modStructures.udtSetting.ArmDropSetting, 4.125)
        Dim dress = LayerCounts(cad)
        ' Each piece is drawn on its upper layer: front, back, sleeve.
        Assert.Equal({lyUFront, lyUBack, lySleeve}, dress.Keys.OrderBy(Function(k) k))

        ' The Fitting Skirt button redrafts on the lower layers: front, back and waistband.
        Dim opt = oForms.frmSlopers.optStyle3
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Assert.Equal("Fitting Skirt", modStructures.udtStyleText.UStyle)
        Dim skirt = LayerCounts(cad)
        Assert.Equal({lyLFront, lyLBack, lyWaistband}, skirt.Keys.OrderBy(Function(k) k))

        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSlopers.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
