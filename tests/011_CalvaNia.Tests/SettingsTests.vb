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

End Class
