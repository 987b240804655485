Imports TelroMex
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start, through its own Startup handler, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    ''' <summary>Starts on a fresh program folder whose settings hold the given body type and units.</summary>
    Friend Shared Sub StartUp(Optional ByVal iBodyType As Integer = 0, Optional ByVal iUnits As Integer = 0)
        ' the chart, style and settings a new process starts without (the tests share one process)
        modStructures.udtMeas = Nothing : modStructures.udtStyle = Nothing : modStructures.udtSetting = Nothing : modStructures.udtStyleText = Nothing : modStructures.Calc = Nothing : modDefaultsStructures.udtDefault = Nothing : modGlobals.gbReleaseMode = False : modGlobals.gdFCrotch = 0 : modGlobals.gdBCrotch = 0
        modGlobals.gsSystemPath = FreshProgramFolder()
        ' the help page path modGlobals builds from the program folder when it is first read
        modGlobals.gsHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoHelp.htm"
        Using cn As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles.sdf")
            cn.Open()
            Dim cmd As New System.Data.SqlServerCe.SqlCeCommand("UPDATE Settings SET BodyType = @BodyType, Units = @Units", cn)
            cmd.Parameters.AddWithValue("@BodyType", iBodyType)
            cmd.Parameters.AddWithValue("@Units", iUnits)
            cmd.ExecuteNonQuery()
        End Using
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
