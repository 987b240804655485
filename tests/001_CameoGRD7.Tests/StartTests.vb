Imports CameoGRD7
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as My.MyApplication runs it, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Sets what the Startup handler sets before LoadSettings and StartProgram.
    ''' </summary>
    Friend Shared Sub StartUp()
        Dim sPassword As String = ""
        Dim nCode As Integer = 0
        modGlobals.gsSystemPath = FreshProgramFolder()
        modStructures.udtGlobal.Program = "Cameo7"
        modLicenseNET.GetCodes(sPassword, nCode)
        modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
        modGlobals.gsGradingData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoGrading" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
        modUtilities.GetCurrentCulture()
        modSettings.LoadSettings()
    End Sub

    ''' <summary>
    ''' A mouse click on a control (its Click event, as the user raises it).
    ''' </summary>
    Friend Shared Sub Click(c As System.Windows.Forms.Control)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Friend Shared Sub AssertNoErrors()
        Dim sLog As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sLog), If(File.Exists(sLog), File.ReadAllText(sLog), ""))
    End Sub

    <Fact>
    Public Sub StartShowsWelcomeInEvaluationMode()
        StartUp()
        modLicense.StartProgram()

        Assert.False(modGlobals.gbRetailMode)
        Assert.Contains("Grading Evaluation", Global.CameoGRD7.My.MyProject.Forms.frmMain.Text)
        Assert.True(Global.CameoGRD7.My.MyProject.Forms.frmWelcome.Visible)
        Assert.Same(Global.CameoGRD7.My.MyProject.Forms.frmMain, Global.CameoGRD7.My.MyProject.Forms.frmWelcome.MdiParent)
        AssertNoErrors()
        Global.CameoGRD7.My.MyProject.Forms.frmWelcome.Dispose()
        Global.CameoGRD7.My.MyProject.Forms.frmMain.Dispose()
    End Sub

End Class
