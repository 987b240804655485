Imports CalvaNia

''' <summary>
''' Designing a fitting garment: the sloper drafted from a measurement chart into the CAD view.
''' </summary>
Public Class SloperTests

    ''' <summary>Starts the program and opens the sample women's chart as the chart screen does.</summary>
    Private Shared Function OpenChart() As Global.CalvaNia.My.MyProject.MyForms
        StartTests.StartUp()
        modLicense.StartProgram()
        modStructures.udtMeas.ChartName = "Cameo_Sample_Client_Women"
        modStructures.udtMeas.ChartType = 1
        modMeasuresDB.LoadMeasurementChart()
        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        oForms.frmMain.Show()
        Return oForms
    End Function

    <Fact>
    Public Sub FittingDressIsDraftedFromTheChart()
        Dim oForms = OpenChart()
        Assert.True(modGlobals.gbChartLoadedFlag)

        oForms.frmWelcome.btnSlopers.PerformClick()

        Dim cad = oForms.frmSlopers.CAD1
        Assert.Same(cad, modGlobals.gActiveCAD)
        Assert.Equal("Fitting Dress", modStructures.udtStyleText.UStyle)
        Dim counts As New Dictionary(Of Integer, Integer)
        Dim h As Long = -1
        Dim b As Boolean = cad.First(h)
        Do While b
            Dim l = cad.GetLayer(h)
            counts(l) = If(counts.ContainsKey(l), counts(l), 0) + 1
            b = cad.Next(h)
        Loop
        cad.ZoomAllTool() : cad.SaveBitmap("/tmp/p011b/sloper.png") : cad.SaveLAS("/tmp/p011b/sloper.las")
        Console.WriteLine(String.Join(" ", counts.Select(Function(kv) kv.Key & ":" & kv.Value)))
        With modStructures.udtSetting
            Console.WriteLine("SET ChestEase={0} WaistEase={1} HipEase={2} HipDepth={3} FinLength={4} SheathFinLength={5} ShoulderLength={6} SeamAll={7} Armdrop={8} SideArmPoint={9} BustCupAdj={10} FNeckDepth={11} NeckWidth={12}", .ChestEase, .WaistEase, .HipEase, .HipDepth, .FinLength, .SheathFinLength, .ShoulderLength, .SeamAll, .Armdrop, .SideArmPoint, .BustCupAdj, .FNeckDepth, .NeckWidth)
        End With
        With modStructures.udtMeas
            Console.WriteLine("MEAS Chest={0} Waist={1} Hip={2} Cb={3} Cf={4} Height={5} BWidth={6} BSlope={7} Neck={8} ShWrist={9} Bicep={10}", .ChestCir, .WaistCir, .HipCir, .Cb, .Cf, .Height, .BWidth, .BSlope, .NeckCir, .ShWrist, .Bicep)
        End With
        Dim sLog As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        If File.Exists(sLog) Then Console.WriteLine(File.ReadAllText(sLog))
        Dim sMsg As String = Path.Combine(modGlobals.gsSystemPath, "messages.txt")
        If File.Exists(sMsg) Then Console.WriteLine(File.ReadAllText(sMsg))
        Assert.False(File.Exists(sLog))
    End Sub

End Class
