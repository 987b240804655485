Imports ElriRio
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as My.MyApplication runs it, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' What the Startup handler does before the main form opens.
    ''' </summary>
    Friend Shared Sub StartUp()
        Dim sInfo As String = ""
        Dim iType As Integer = 0
        modGlobals.gsSystemPath = FreshProgramFolder()
        With modStructures.udtGlobal
            .ProgramTitle = "Cameo Women's Knits Library v7"
            .Program = "Cameo7"
            .ProgramFlag = 5
            .CameoModule = 8
            .BodyType = 0
        End With
        modLicenseNET.GetCodes(sInfo, iType)
        modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";" & "Password=" & sInfo & ";"
        modGlobals.gsLibStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoLibStyles" & modGlobals.gsChartsExt & ";" & "Password=" & sInfo & ";"
        modGlobals.gsDrawingsPath = modGlobals.gsSystemPath & "\Drawings\FENTEVEX7\"
        modUtilties.GetCurrentCulture()
        modSettings.LoadSettings()
        modLicense.StartProgram()
    End Sub

    Friend Shared Sub AssertNoErrors()
        Dim sLog As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sLog), If(File.Exists(sLog), File.ReadAllText(sLog), ""))
    End Sub

    <Fact>
    Public Sub StartOpensMainInEvaluationMode()
        StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()

        Assert.False(modGlobals.gbRetailMode)
        Assert.Equal("Cameo Women's Knits Library v7 Evaluation", f.Text)
        Assert.Same(f.CADPattern, modGlobals.gActiveCAD)
        Assert.Same(f.CADBack, modGlobals.gsDrawBackCAD)
        AssertNoErrors()
        f.Dispose()
    End Sub

End Class
