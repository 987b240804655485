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
        ' each message is answered No (OK where that is the only button) unless a test sets Answer
        Answer = 1
        Messages.Clear()
        If tmrAnswer IsNot Nothing Then tmrAnswer.Stop()
        tmrAnswer = New System.Windows.Forms.Timer With {.Interval = 50}
        tmrAnswer.Start()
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

    ''' <summary>The button (Tag 0 OK, 1 NO, 2 YES, 3 CANCEL) the user presses on each message.</summary>
    Friend Shared Answer As Integer
    ''' <summary>The texts of the messages answered.</summary>
    Friend Shared Messages As New List(Of String)
    Friend Shared WithEvents tmrAnswer As System.Windows.Forms.Timer

    Private Shared Sub tmrAnswer_Tick(sender As Object, e As EventArgs) Handles tmrAnswer.Tick
        For Each dlg As frmDialog In System.Windows.Forms.Application.OpenForms.OfType(Of frmDialog)().Where(Function(x) x.Visible).ToList()
            Messages.Add(dlg.lblInfo.Text)
            Dim b = {dlg.btn0, dlg.btn1, dlg.btn2, dlg.btn3}
            If b(Answer).Visible Then b(Answer).PerformClick() Else dlg.btn0.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' A yes/no question asked while frmMain is hidden, as at the start, waits for the user and
    ''' returns the button pressed, not the answer left from an earlier message.
    ''' </summary>
    <Fact>
    Public Sub QuestionWithMainHiddenReturnsTheButtonPressed()
        StartUp()
        modGlobals.intMsgReturn = 1
        Answer = 2
        Assert.Equal(2, modUtilities.CustomBox("Continue?", 2))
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
