Imports AltaTia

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
            .ProgramTitle = "Cameo Children's Library"
            .Program = "Cameo7"
            .ProgramFlag = 1
            .CameoModule = 4
            .BodyType = 2
        End With
        modLicenseNET.GetCodes(sCode, iHole)
        modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sCode & ";"
        modGlobals.gsLibStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoLibStyles" & modGlobals.gsChartsExt & ";Password=" & sCode & ";"
        modGlobals.gsPhotosData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoPhotos.sdf"
        modGlobals.gsCollectionsData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoCollections" & modGlobals.gsChartsExt
        modGlobals.gsDrawingsPath = modGlobals.gsSystemPath & "\Drawings\VELROVEX7\"
        modUtilties.GetCurrentCulture()
        modSettings.LoadSettings()
    End Sub

    <Fact>
    Public Sub StartShowsHomeScreenInEvaluationMode()
        StartUp()
        modLicense.StartProgram()

        Dim oForms = Global.AltaTia.My.MyProject.Forms
        ' After Startup the application shows its main form, whose Load sets the title.
        oForms.frmMain.Show()
        ' No Cameo7.ini ships, so the licence record is never read and the program runs in evaluation mode.
        Assert.False(modGlobals.gbRetailMode)
        Assert.StartsWith("Cameo Children's Library Evaluation", oForms.frmMain.Text)
        Assert.True(oForms.frmWelcome.Visible)
        Assert.Same(oForms.frmMain, oForms.frmWelcome.MdiParent)
        Assert.Equal("frmWelcome", modGlobals.gsFormFlag)
        ' The garment screens draft from the children's sample chart, shown on the status bar.
        Assert.Equal("Cameo_Sample_Client_Child", modStructures.udtMeas.ChartName)
        Assert.True(modStructures.udtMeas.ChestCir > 0)
        Assert.Equal("Chart: Cameo_Sample_Client_Child", oForms.frmMain.sbChartName.Caption)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "messages.txt")))
        oForms.frmWelcome.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
