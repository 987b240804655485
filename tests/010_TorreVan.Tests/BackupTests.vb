Imports TorreVan

''' <summary>
''' Closing the main window saves the settings and backs up the styles database; the
''' auto-backup timer copies the data folders into the backup folder.
''' </summary>
Public Class BackupTests

    <Fact>
    Public Sub ClosingMainWindowBacksUpStylesDatabase()
        StartTests.StartUp()
        modLicense.StartProgram()
        Forms.frmMain.Close()

        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "BackUp/CameoStyles.sdf")))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub AutoBackupCopiesDatabasesWhenLicensed()
        StartTests.StartUp()
        modLicense.StartProgram()
        modGlobals.gbRetailMode = True
        modStructures.udtGlobal.DefaultFolder = Path.Combine(modGlobals.gsSystemPath, "BackUp")
        Raise(Forms.frmMain, "TimerSave_Tick", Forms.frmMain.TimerSave, EventArgs.Empty)

        Assert.NotEmpty(Directory.GetFiles(modStructures.udtGlobal.DefaultFolder, "CameoStyles.sdf", SearchOption.AllDirectories))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

End Class
