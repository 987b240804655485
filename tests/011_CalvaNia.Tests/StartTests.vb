Imports CalvaNia

' The program keeps its state in globals, so its tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as My.MyApplication runs it, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Sets what the Startup handler sets before LoadSettings and StartProgram.
    ''' </summary>
    Friend Shared Sub StartUp()
        Dim sCode As String = ""
        Dim iHole As Integer = 0
        modGlobals.gsSystemPath = FreshProgramFolder()
        With modStructures.udtGlobal
            .ProgramTitle = "Cameo Women's Daywear Library v7"
            .Program = "Cameo7"
            .ProgramFlag = 1
            .CameoModule = 4
            .BodyType = 0
        End With
        modLicenseNET.GetCodes(sCode, iHole)
        modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sCode & ";"
        modGlobals.gsLibStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoLibStyles" & modGlobals.gsChartsExt & ";Password=" & sCode & ";"
        modGlobals.gsPhotosData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoPhotos.sdf"
        modGlobals.gsCollectionsData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoCollections" & modGlobals.gsChartsExt
        modGlobals.gsDrawingsPath = modGlobals.gsSystemPath & "\Drawings\VELROVEX7\"
        ' Set from the program folder when modGlobals starts.
        modGlobals.gsHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoHelp.htm"
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoMeasures.htm"
        modGlobals.gsPrintHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
        modGlobals.gsReprintPath = modGlobals.gsSystemPath & "\Contents\Reprints\VELROVEX\"
        modUtilties.GetCurrentCulture()
        modSettings.LoadSettings()
    End Sub

    <Fact>
    Public Sub StartShowsWelcomeScreenInEvaluationMode()
        StartUp()
        modStructures.udtMeas = New Measures
        modLicense.StartProgram()

        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        ' After Startup the application shows its main form, whose Load sets the title.
        oForms.frmMain.Show()
        ' No Cameo7.ini ships, so the licence record is never read and the program runs in evaluation mode.
        Assert.False(modGlobals.gbRetailMode)
        Assert.StartsWith("Cameo Women's Daywear Library v7 Evaluation", oForms.frmMain.Text)
        Assert.True(oForms.frmWelcome.Visible)
        Assert.Same(oForms.frmMain, oForms.frmWelcome.MdiParent)
        Assert.Equal("frmWelcome", modGlobals.gsFormFlag)
        ' In evaluation the sample chart is loaded, so the garment screens draft from its measures.
        Assert.Equal("Cameo_Sample_Client_Women", modStructures.udtMeas.ChartName)
        Assert.Equal(36.0, modStructures.udtMeas.ChestCir)
        Assert.Equal("Chart: Cameo_Sample_Client_Women", oForms.frmMain.sbChartName.Caption)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "messages.txt")))
        oForms.frmWelcome.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
