' Reproduces the program's startup on one shared copy of the program folder and drives its screens
' from tests. StartUp disposes any open forms, points the global paths and connection strings at
' that folder, clears the error log and the answered texts, starts a polling timer and loads
' settings; a test then calls StartProgram and clicks controls. The timer answers modal screens on
' the message loop: a pending OnDialog action gets the first other modal form, and frmDialog and
' frmReminder boxes are recorded in Messages and dismissed. AssertNoErrors checks that no
' error.txt was written, and tests run one at a time because they share these statics.
Imports CameoLYT7
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's start as My.MyApplication runs it, on a fresh copy of the program folder.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Made on the first StartUp and reused for the rest of the run, so every test works on the
    ''' same databases and files; empty means not made yet.
    ''' </summary>
    Private Shared sFolder As String = ""

    ''' <summary>
    ''' What the Startup handler does before StartProgram.
    ''' </summary>
    Friend Shared Sub StartUp()
        Dim sPassword As String = ""
        Dim nCode As Integer = 0
        ' ToList takes a snapshot first, because disposing a form removes it from OpenForms and
        ' would change the collection being walked.
        For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form).ToList()
            f.Dispose()
        Next
        ' one program folder for the run, as one started program has
        If sFolder = "" Then sFolder = FreshProgramFolder()
        modGlobals.gsSystemPath = sFolder
        modGlobals.gsPrintHelpHTML = sFolder & "\Contents\HTML\CameoPrintHelp.htm"
        modGlobals.gsHelpHTML = sFolder & "\Contents\HTML\CameoHelp.htm"
        modGlobals.gsReprintPath = sFolder & "\Contents\Reprints\LYT\"
        modStructures.udtGlobal.Program = "Cameo7"
        modStructures.udtGlobal.CameoModule = modGlobals.ModType.glLYT
        ' The password from GetCodes goes into the styles and grading connection strings below;
        ' the materials string carries none.
        modLicenseNET.GetCodes(sPassword, nCode)
        modGlobals.gsStylesData = "Data Source=" & sFolder & "\Databases\CameoStyles" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
        modGlobals.gsGradingData = "Data Source=" & sFolder & "\Databases\CameoGrading" & modGlobals.gsChartsExt & ";Password=" & sPassword & ";"
        modGlobals.gsMaterialsData = "Data Source=" & sFolder & "\Databases\CameoMaterials" & modGlobals.gsChartsExt
        ' Removing the log up front lets AssertNoErrors blame only what this test does.
        File.Delete(Path.Combine(sFolder, "error.txt"))
        Messages.Clear()
        ' Made once and restarted on each StartUp; its ticks run on the message loop, so a modal
        ' screen shown inside a click is answered while the test waits in that click.
        If tmrAnswer Is Nothing Then tmrAnswer = New System.Windows.Forms.Timer With {.Interval = 50}
        tmrAnswer.Start()
        modUtilities.GetCurrentCulture()
        modSettings.LoadSettings()
        modLoadLayouts.LoadLayoutSettings(modGlobals.gsStylesData)
    End Sub

    ''' <summary>
    ''' A mouse click on a control (its Click event, as the user raises it).
    ''' </summary>
    Friend Shared Sub Click(c As System.Windows.Forms.Control)
        ' OnClick is protected, so it is called through reflection; this raises Click on any
        ' control, including those without PerformClick.
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared WithEvents tmrAnswer As System.Windows.Forms.Timer
    ''' <summary>The dialog texts answered (Yes, or OK) while the program runs.</summary>
    Friend Shared Messages As New List(Of String)

    ''' <summary>What the user does on the next modal screen (other than a message) that opens.</summary>
    Friend Shared OnDialog As Action(Of System.Windows.Forms.Form)

    Private Shared Sub tmrAnswer_Tick(sender As Object, e As EventArgs) Handles tmrAnswer.Tick
        For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
            ' The action is cleared before it runs, so it is used once and a screen it opens is
            ' not handed the same action; Exit For handles one form per tick.
            If OnDialog IsNot Nothing AndAlso f.Modal AndAlso f.Visible AndAlso TryCast(f, frmDialog) Is Nothing AndAlso TryCast(f, frmReminder) Is Nothing Then
                Dim act = OnDialog
                OnDialog = Nothing
                act(f)
                Exit For
            End If
            Dim dlg As frmDialog = TryCast(f, frmDialog)
            If dlg IsNot Nothing AndAlso dlg.Visible Then
                Messages.Add(dlg.lblInfo.Text)
                ' btn2 is pressed when it is shown, otherwise btn0.
                Click(If(dlg.btn2.Visible, dlg.btn2, dlg.btn0))
                Exit For
            End If
            Dim rmd As frmReminder = TryCast(f, frmReminder)
            If rmd IsNot Nothing AndAlso rmd.Visible Then
                Messages.Add(rmd.lblInfo.Text)
                Click(If(rmd.btn2.Visible, rmd.btn2, rmd.btn0))
                Exit For
            End If
        Next
    End Sub

    Friend Shared Sub AssertNoErrors()
        Dim sLog As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        ' The log's text becomes the failure message, so a failing test shows what the program
        ' recorded.
        Assert.False(File.Exists(sLog), If(File.Exists(sLog), File.ReadAllText(sLog), ""))
    End Sub

    <Fact>
    Public Sub StartShowsWelcomeInEvaluationMode()
        StartUp()
        modLicense.StartProgram()

        Dim f = Global.CameoLYT7.My.MyProject.Forms
        Assert.False(modGlobals.gbRetailMode)
        Assert.Equal("Cameo© v7 Apparel Software System - Marker Layout Evaluation", modStructures.udtGlobal.ProgramTitle)
        Assert.True(f.frmWelcome.Visible)
        Assert.Same(f.frmMain, f.frmWelcome.MdiParent)
        AssertNoErrors()
        f.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Each button of the home screen opens its screen inside frmMain.
    ''' </summary>
    <Fact>
    Public Sub HomeButtonsOpenTheirScreens()
        Dim f = Global.CameoLYT7.My.MyProject.Forms
        Dim buttons As New Dictionary(Of String, Func(Of frmWelcome, System.Windows.Forms.Control)) From {
            {"frmLayoutSetup", Function(w) w.btnCreate},
            {"frmLayoutEdit", Function(w) w.btnEdit},
            {"frmReport", Function(w) w.btnEditor}}
        ' Each button gets its own StartUp and StartProgram, which dispose the screens the
        ' previous button opened so they cannot satisfy this check.
        For Each kv In buttons
            StartUp()
            modLicense.StartProgram()
            Click(kv.Value(f.frmWelcome))
            Assert.Contains(System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form), Function(x) x.Name = kv.Key AndAlso x.MdiParent Is f.frmMain)
        Next
        ' Print opens the layout list too, and the program still knows it is printing
        StartUp()
        modLicense.StartProgram()
        Click(f.frmWelcome.btnPrint)
        Assert.True(f.frmLayoutEdit.Visible)
        Assert.Equal(2, modGlobals.giWelcomeFlag)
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
        Dim f = Global.CameoLYT7.My.MyProject.Forms
        Click(f.frmWelcome.btnHelp)
        f.frmHelp.tvContents.SelectedNode = f.frmHelp.tvContents.Nodes(0).Nodes.Cast(Of System.Windows.Forms.TreeNode).First(Function(n) n.Text = "Save Marker")
        ' The help screen writes the selected topic's page to gsHelpHTML, so its text shows which
        ' topic was opened.
        Assert.Contains("To save the current layout in the native Cameo format, press Save.", File.ReadAllText(modGlobals.gsHelpHTML))
        f.frmHelp.Close()
        AssertNoErrors()
    End Sub

End Class
