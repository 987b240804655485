Imports TorreVan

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
        ' A fresh start: no form of an earlier test stays open,
        For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToList()
            f.Dispose()
        Next
        ' nor a default instance never shown (frmAlter's GetAlterMeasures makes a hidden frmMeasure,
        ' whose web boxes Mono leaves without navigation once another web box is disposed),
        For Each fi As Reflection.FieldInfo In GetType(Global.TorreVan.My.MyProject.MyForms).GetFields()
            Dim f As System.Windows.Forms.Form = TryCast(fi.GetValue(Global.TorreVan.My.MyProject.Forms), System.Windows.Forms.Form)
            If f IsNot Nothing Then f.Dispose()
        Next
        ' and the shared state holds no choice of an earlier test, as in a new process.
        modStructures.udtShow = New NewShowSetting()
        modStructures.udtStyle = New NewStyle()
        modStructures.udtPatterns = New NewPattern()
        modStructures.udtModules = New NewInstalledModules()
        modGlobals.gsSystemPath = FreshProgramFolder()
        modGlobals.gsPrintHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        modGlobals.gsHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoHelp.htm"
        modGlobals.gsReprintPath = modGlobals.gsSystemPath & "\Contents\Reprints\MTF\"
        modStructures.udtGlobal.Program = "Cameo7"
        modStructures.udtGlobal.CameoModule = 2
        modLicenseNET.GetCodes(sPassword, nCode)
        modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
        modGlobals.gsGradingData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoGrading" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
        modUtilities.GetCurrentCulture()
        modSettings.LoadSettings()
    End Sub

    <Fact>
    Public Sub StartShowsWelcomeInEvaluationMode()
        StartUp()
        modLicense.StartProgram()

        Assert.False(modGlobals.gbRetailMode)
        Assert.Contains("Made To Fit Evaluation", Global.TorreVan.My.MyProject.Forms.frmMain.Text)
        Assert.True(Global.TorreVan.My.MyProject.Forms.frmWelcome.Visible)
        Assert.Same(Global.TorreVan.My.MyProject.Forms.frmMain, Global.TorreVan.My.MyProject.Forms.frmWelcome.MdiParent)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Global.TorreVan.My.MyProject.Forms.frmWelcome.Dispose()
        Global.TorreVan.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub SavedTextColorIsLoadedAtTheNextStart()
        StartUp()
        modLicense.StartProgram()
        modStructures.udtText.TextColor = System.Drawing.Color.Red
        modSettings.UpdateMTFSettings()
        modStructures.udtText.TextColor = System.Drawing.Color.Empty

        modSettings.LoadSettings()
        Assert.Equal(System.Drawing.Color.Red.ToArgb, modStructures.udtText.TextColor.ToArgb)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

End Class
