Imports TelroMex
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start, through its own Startup handler, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    Friend Shared Sub StartUp()
        ' the chart, style and settings a new process starts without (the tests share one process)
        modStructures.udtMeas = Nothing : modStructures.udtStyle = Nothing : modStructures.udtSetting = Nothing : modStructures.udtStyleText = Nothing : modStructures.Calc = Nothing
        modGlobals.gsSystemPath = FreshProgramFolder()
        GetType(Global.TelroMex.My.MyApplication).GetMethod("MyApplication_Startup", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(New Global.TelroMex.My.MyApplication(), New Object() {Nothing, Nothing})
        System.Windows.Forms.Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartShowsWelcomeWithSampleChartInEvaluationMode()
        StartUp()
        Dim f As frmMain = Global.TelroMex.My.MyProject.Forms.frmMain
        Try
            Assert.False(modGlobals.gbRetailMode)
            Assert.EndsWith("Fit Garments Evaluation", modStructures.udtGlobal.ProgramTitle)
            Assert.Same(f, Global.TelroMex.My.MyProject.Forms.frmWelcome.MdiParent)
            ' evaluation mode forces the sample chart and loads it from the styles database
            Assert.Equal("Cameo_Sample_Client_Women", modStructures.udtMeas.ChartName)
            Assert.Equal(36.0, modStructures.udtMeas.ChestCir)
            Assert.Equal("Chart: Cameo_Sample_Client_Women", f.sbChartName.Caption)
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Finally
            f.Dispose()
        End Try
    End Sub

End Class
