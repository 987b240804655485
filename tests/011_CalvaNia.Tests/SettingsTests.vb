Imports CalvaNia

''' <summary>
''' Closing the main window: the settings row is written, the folders are backed up and the temp drawings go.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub ClosingSavesSettingsBacksUpAndKillsTempFiles()
        StartTests.StartUp()
        modLicense.StartProgram()
        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        oForms.frmMain.Show()
        Dim sTorso = Path.Combine(modGlobals.gsSystemPath, "Contents", "Torso.las")
        File.WriteAllText(sTorso, "")
        modStructures.udtGlobal.OpenStyleName = "My_Blouse"

        oForms.frmMain.Close()
        ' The temp piece written by CreatePatternFiles is gone and the databases sit under BackUp.
        Assert.False(File.Exists(sTorso))
        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "BackUp", "Databases", "CameoStyles.sdf")))
        modStructures.udtGlobal.OpenStyleName = ""
        modSettings.LoadSettings()
        Assert.Equal("My_Blouse", modStructures.udtGlobal.OpenStyleName)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>
    ''' A belted jacket's Style Summary: the Belt Width row shows the belt width, not the kick pleat height.
    ''' </summary>
    <Fact>
    Public Sub BeltedJacketSummaryShowsTheBeltWidth()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eJackets
        modStartUp.ChangeGarmentType()
        modStructures.udtStyle.BeltedFront = True
        modStructures.udtSetting.BeltWidth = 1.5
        modStructures.udtSetting.KickPleatHeight = 6
        oForms.frmJackets.tabPatterns.SelectedTabPage = oForms.frmJackets.tabSummary
        Dim sText = System.Text.RegularExpressions.Regex.Replace(File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents", "HTML", "Summary.htm")), "(\s*<[^>]+>\s*)+", " ")
        Assert.Contains("Belt Width: 1.5 ", sText)
        modStructures.udtStyle.BeltedFront = False
        oForms.frmJackets.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
