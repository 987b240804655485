Imports RenroRen
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as My.MyApplication runs it, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    Friend Shared ReadOnly Property Forms As Global.RenroRen.My.MyProject.MyForms
        Get
            Return Global.RenroRen.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' What MyApplication_Startup sets before LoadSettings and StartProgram.
    ''' </summary>
    Friend Shared Sub StartUp()
        Dim sPassword As String = ""
        Dim iCode As Integer = 0
        For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToList()
            f.Dispose()
        Next
        modGlobals.gbRetailMode = False
        modGlobals.gsSystemPath = FreshProgramFolder()
        modGlobals.gsHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoHelp.htm"
        modGlobals.gsPrintHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
        With modStructures.udtGlobal
            .ProgramTitle = "Cameo v7 Line for Line"
            .Program = "Cameo7"
            .CameoModule = 9
            .BodyType = 0
        End With
        modLicenseNET.GetCodes(sPassword, iCode)
        Dim sDB As String = "Data Source=" & modGlobals.gsSystemPath & "\Databases\"
        modGlobals.gsSettingsData = sDB & "CameoStyles.sdf;Password=" & sPassword & ";"
        modGlobals.gsWDesignerData = sDB & "CameoLFLWDesigner.sdf"
        modGlobals.gsMDesignerData = sDB & "CameoLFLMDesigner.sdf"
        modGlobals.gsCDesignerData = sDB & "CameoLFLCDesigner.sdf"
        modGlobals.gsVDesignerData = sDB & "CameoLFLVDesigner.sdf"
        modGlobals.gsWDrawingsPath = modGlobals.gsSystemPath & "\Drawings\Tech\Women\"
        modGlobals.gsWDesignerImagesPath = modGlobals.gsSystemPath & "\Drawings\Designer\Women\"
        modGlobals.gsWImagesSavePath = modGlobals.gsSystemPath & "\TechDrawings\Women\"
        modGlobals.gsMDrawingsPath = modGlobals.gsSystemPath & "\Drawings\Tech\Men\"
        modGlobals.gsMDesignerImagesPath = modGlobals.gsSystemPath & "\Drawings\Designer\Men\"
        modGlobals.gsMImagesSavePath = modGlobals.gsSystemPath & "\TechDrawings\Men\"
        modGlobals.gsCDrawingsPath = modGlobals.gsSystemPath & "\Drawings\Tech\Children\"
        modGlobals.gsCDesignerImagesPath = modGlobals.gsSystemPath & "\Drawings\Designer\Children\"
        modGlobals.gsCImagesSavePath = modGlobals.gsSystemPath & "\TechDrawings\Children\"
        modUtilities.GetCurrentCulture()
        modSettings.LoadSettings()
        modLicense.StartProgram()
    End Sub

    Friend Shared Sub AssertNoErrors()
        Dim sLog As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sLog), If(File.Exists(sLog), File.ReadAllText(sLog), ""))
    End Sub

    <Fact>
    Public Sub StartShowsWelcomeInEvaluationMode()
        StartUp()
        Forms.frmMain.Show()

        Assert.False(modGlobals.gbRetailMode)
        Assert.StartsWith("Cameo v7 Line for Line Evaluation", Forms.frmMain.Text)
        Assert.True(Forms.frmMain.IsMdiContainer)
        Assert.True(Forms.frmWelcome.Visible)
        Assert.Same(Forms.frmMain, Forms.frmWelcome.MdiParent)
        AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub HelpFromHomeWritesTheClickedTopicsPageAndDoneClosesIt()
        StartUp()
        Forms.frmMain.Show()
        Forms.frmWelcome.btnHelp.PerformClick()
        Dim f = Forms.frmHelp
        Assert.True(f.Visible)
        ' Contents opens on Line for Line; its fourth topic is Croquis.
        f.tvContents.SelectedNode = f.tvContents.Nodes(0).Nodes(3)
        Assert.Contains("Full size male, female, and child croquis figures", File.ReadAllText(modGlobals.gsHelpHTML))
        f.tbDone.PerformClick()
        Assert.False(modGlobals.gbShowHelp)
        AssertNoErrors()
        Forms.frmMain.Dispose()
    End Sub

End Class
