Imports CyriLia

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
        Dim iStartup As Integer = 0
        modGlobals.gsSystemPath = FreshProgramFolder()
        With modStructures.udtGlobal
            .ProgramTitle = "Cameo Women's Bodywear Library v7"
            .Program = "Cameo7"
            .ProgramFlag = 4
            .CameoModule = 7
            .BodyType = 0
        End With
        modLicenseNET.GetCodes(sCode, iStartup)
        modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sCode & ";"
        modGlobals.gsLibStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoLibStyles" & modGlobals.gsChartsExt & ";Password=" & sCode & ";"
        modGlobals.gsPhotosData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoPhotos.sdf"
        modGlobals.gsCollectionsData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoCollections" & modGlobals.gsChartsExt
        modGlobals.gsDrawingsPath = modGlobals.gsSystemPath & "\Drawings\BLB7\"
        modGlobals.gbReleaseMode = True
        modUtilties.GetCurrentCulture()
        modSettings.LoadSettings()
    End Sub

    <Fact>
    Public Sub StartShowsHomeScreenInEvaluationMode()
        StartUp()
        modLicense.StartProgram()

        Dim oForms = Global.CyriLia.My.MyProject.Forms
        ' After Startup the application shows its main form, whose Load sets the title.
        oForms.frmMain.Show()
        ' No Cameo7.ini ships, so the licence record is never read and the program runs in evaluation mode.
        Assert.False(modGlobals.gbRetailMode)
        Assert.StartsWith("Cameo Women's Bodywear Library v7 Evaluation", oForms.frmMain.Text)
        Assert.True(oForms.frmWelcome.Visible)
        Assert.Same(oForms.frmMain, oForms.frmWelcome.MdiParent)
        Assert.Equal("frmWelcome", modGlobals.gsFormFlag)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "messages.txt")))
        oForms.frmWelcome.Dispose()
        oForms.frmMain.Dispose()
    End Sub


    <Fact>
    Public Sub StoredLicenceThatDoesNotValidateStillStartsInEvaluationMode()
        StartUp()
        ' A licence record with its ID and password but no activation codes for this machine.
        Dim sIni As String = Path.Combine(modGlobals.gsSystemPath, modLicenseNET.GetINIFile())
        File.Copy(Path.Combine(modGlobals.gsSystemPath, "Databases", "CameoPhotos.sdf"), sIni)
        Using cn As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & sIni)
            cn.Open()
            Dim cmd As New System.Data.SqlServerCe.SqlCeCommand("CREATE TABLE Settings (Program nvarchar(50), LicenseID int, Password nvarchar(50), CompNo nvarchar(100), Status nvarchar(100), Code nvarchar(100), PDS bit, MTF bit, GRD bit, VELROVEX bit, CYVERA bit, VELSANIA bit, BLB bit, FENTEVEX bit)", cn)
            cmd.ExecuteNonQuery()
            cmd.CommandText = "INSERT INTO Settings VALUES ('Cameo7', 4711, 'pw', '0', '0', '0', 1, 1, 1, 1, 1, 1, 1, 1)"
            cmd.ExecuteNonQuery()
        End Using
        modLicense.StartProgram()

        Dim oForms = Global.CyriLia.My.MyProject.Forms
        oForms.frmMain.Show()
        Assert.Equal(4711, modStructures.udtGlobal.LicenseID)
        Assert.False(modGlobals.gbRetailMode)
        Assert.StartsWith("Cameo Women's Bodywear Library v7 Evaluation", oForms.frmMain.Text)
        Assert.True(File.Exists(sIni))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmWelcome.Dispose()
        oForms.frmMain.Dispose()
    End Sub
End Class
