Imports CameoGRD7
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as My.MyApplication runs it, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Sets what the Startup handler sets before LoadSettings and StartProgram.
    ''' </summary>
    Private Shared sFolder As String = ""

    Friend Shared Sub StartUp()
        Dim sPassword As String = ""
        Dim nCode As Integer = 0
        ' a fresh start: no window of an earlier test stays open
        If tmrAnswer IsNot Nothing Then tmrAnswer.Stop()
        For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToList()
            f.Dispose()
        Next
        Global.CameoGRD7.My.MyProject.Forms.frmMain.Dispose()
        ' each message is answered No (OK where that is the only button) unless a test sets Answer
        Answer = 1
        tmrAnswer = New System.Windows.Forms.Timer With {.Interval = 50}
        tmrAnswer.Start()
        modStructures.udtShow = New modStructures.NewShowSetting()
        modStructures.udtPatterns = New modStructures.NewPattern()
        modStructures.udtStyle = New modStructures.NewStyle()
        modGlobals.gbShowDocker = False
        ' one program folder for the run, as one started program has: the modules keep the
        ' connections they were first built with
        If sFolder = "" Then sFolder = FreshProgramFolder()
        modGlobals.gsSystemPath = sFolder
        ' the paths modGlobals builds from gsSystemPath when it first loads
        modGlobals.gsPrintHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        modGlobals.gsHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoHelp.htm"
        modGlobals.gsReprintPath = modGlobals.gsSystemPath & "\Contents\Reprints\GRD\"
        modStructures.udtGlobal.Program = "Cameo7"
        modStructures.udtGlobal.CameoModule = modGlobals.ModType.glGRD
        modLicenseNET.GetCodes(sPassword, nCode)
        modGlobals.gsStylesData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
        modGlobals.gsGradingData = "Data Source=" & modGlobals.gsSystemPath & "\Databases\CameoGrading" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
        File.Delete(Path.Combine(sFolder, "error.txt"))
        modUtilities.GetCurrentCulture()
        modSettings.LoadSettings()
    End Sub

    ''' <summary>
    ''' A mouse click on a control (its Click event, as the user raises it).
    ''' </summary>
    Friend Shared Sub Click(c As System.Windows.Forms.Control)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared WithEvents tmrAnswer As System.Windows.Forms.Timer
    ''' <summary>The dialog texts answered while frmMain is shown.</summary>
    Friend Shared Messages As New List(Of String)

    ''' <summary>
    ''' Shows frmMain as the start does, so screens open as its MDI children; from then on each
    ''' message is answered Yes (or OK).
    ''' </summary>
    Friend Shared Sub ShowMain()
        Messages.Clear()
        Global.CameoGRD7.My.MyProject.Forms.frmMain.Show()
        Answer = 2
    End Sub

    ''' <summary>The button (Tag 0 OK, 1 NO, 2 YES, 3 CANCEL) the user presses on each message.</summary>
    Friend Shared Answer As Integer

    ''' <summary>What the user does on the next modal screen (other than a message) that opens.</summary>
    Friend Shared OnDialog As Action(Of System.Windows.Forms.Form)

    Private Shared Sub tmrAnswer_Tick(sender As Object, e As EventArgs) Handles tmrAnswer.Tick
        For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
            If OnDialog IsNot Nothing AndAlso f.Modal AndAlso f.Visible AndAlso TryCast(f, frmDialog) Is Nothing Then
                Dim act = OnDialog
                OnDialog = Nothing
                act(f)
                Exit For
            End If
            Dim dlg As frmDialog = TryCast(f, frmDialog)
            If dlg IsNot Nothing AndAlso dlg.Visible Then
                Messages.Add(dlg.lblInfo.Text)
                Dim b = {dlg.btn0, dlg.btn1, dlg.btn2, dlg.btn3}
                Click(If(b(Answer).Visible, b(Answer), dlg.btn0))
                Exit For
            End If
        Next
    End Sub

    Friend Shared Sub AssertNoErrors()
        Dim sLog As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sLog), If(File.Exists(sLog), File.ReadAllText(sLog), ""))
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

    <Fact>
    Public Sub StartShowsWelcomeInEvaluationMode()
        StartUp()
        modLicense.StartProgram()

        Assert.False(modGlobals.gbRetailMode)
        Assert.Contains("Grading Evaluation", Global.CameoGRD7.My.MyProject.Forms.frmMain.Text)
        Assert.True(Global.CameoGRD7.My.MyProject.Forms.frmWelcome.Visible)
        Assert.Same(Global.CameoGRD7.My.MyProject.Forms.frmMain, Global.CameoGRD7.My.MyProject.Forms.frmWelcome.MdiParent)
        AssertNoErrors()
        Global.CameoGRD7.My.MyProject.Forms.frmWelcome.Dispose()
        Global.CameoGRD7.My.MyProject.Forms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Each button of the welcome screen opens its screen inside frmMain.
    ''' </summary>
    <Fact>
    Public Sub WelcomeButtonsOpenTheirScreens()
        Dim f = Global.CameoGRD7.My.MyProject.Forms
        Dim buttons As New Dictionary(Of String, Func(Of frmWelcome, System.Windows.Forms.Control)) From {
            {"frmSizeRanges", Function(w) w.btnSizeRanges},
            {"frmEditSetup", Function(w) w.btnEdit},
            {"frmMeasure", Function(w) w.btnMeasurements},
            {"frmReport", Function(w) w.btnReport}}
        For Each kv In buttons
            StartUp()
            modLicense.StartProgram()
            Click(kv.Value(f.frmWelcome))
            Assert.Contains(System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form), Function(x) x.Name = kv.Key AndAlso x.MdiParent Is f.frmMain)
        Next
        StartUp()
        modLicense.StartProgram()
        Click(f.frmWelcome.btnHelp)
        Assert.True(f.frmHelp.Visible)
        AssertNoErrors()
    End Sub

    <Fact>
    Public Sub HelpWritesThePageOfTheTopicClicked()
        StartUp()
        modLicense.StartProgram()
        Dim f = Global.CameoGRD7.My.MyProject.Forms
        Click(f.frmWelcome.btnHelp)
        f.frmHelp.tvContents.SelectedNode = f.frmHelp.tvContents.Nodes(0).Nodes.Cast(Of System.Windows.Forms.TreeNode).First(Function(n) n.Text = "Size Ranges")
        Assert.Contains("You can enter up to 20 sizes per size range.", File.ReadAllText(modGlobals.gsHelpHTML))
        f.frmHelp.Close()
        AssertNoErrors()
    End Sub

End Class
