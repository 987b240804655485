' Each test rebuilds the program through OpenWomen (a fresh start, then the women's slopers
' screen), clicks one toolbar button, and checks the files written under the program folder or the
' globals it leaves. Dialogs are answered by SloperTests.AnswerDialogs, whose timer is started
' after OpenWomen. Print tests point SUITE_PRINT_DIR at a folder and clear it in Finally. Each
' test disposes frmMain in Finally, so the next test's StartUp meets none of this test's screens;
' tests run one at a time, as StartTests sets for the assembly.
Imports System.Linq
Imports System.Windows.Forms
Imports TelroMex

''' <summary>
''' The women's sloper toolbar. Save is refused in evaluation mode; behind the licence
''' check Save writes the pattern and its front/back views, and Print sends the pattern to the printer.
''' </summary>
Public Class ToolbarTests

    ''' <summary>
    ''' Unlike the Friend copy in SloperTests, this one is private to the toolbar tests.
    ''' </summary>
    Private Shared ReadOnly Property Forms As Global.TelroMex.My.MyProject.MyForms
        Get
            Return Global.TelroMex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' The flag is set after StartUp because the startup it runs leaves gbRetailMode False
    ''' (evaluation mode), as StartTests checks; False keeps that mode, True passes the licence
    ''' check.
    ''' </summary>
    Private Shared Sub OpenWomen(ByVal bRetail As Boolean)
        StartTests.StartUp()
        ' the paths modGlobals builds from the program folder when it is first read
        modGlobals.gsPrintHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
        modGlobals.gsReprintPath = modGlobals.gsSystemPath & "\Contents\Reprints\FG\"
        modGlobals.gbRetailMode = bRetail
        ' Set before the screen opens, so every test opens the sloper screen with the same
        ' reminder value.
        modStructures.udtReminders.PrintNoSeams = False
        Forms.frmWelcome.btnWFitGarments.PerformClick()
    End Sub

    <Fact>
    Public Sub SaveIsRefusedInEvaluationMode()
        OpenWomen(False)
        Dim oDialogs As New List(Of String)
        ' Started after OpenWomen, so oDialogs holds only texts raised by the Save click.
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        Try
            Forms.frmWSlopers.tbSave.PerformClick()
            ' The refusal is seen only through the dialog text, and the sloper screen stays open
            ' behind it.
            Assert.Contains("evaluation mode", String.Join(vbLf, oDialogs))
            Assert.True(Forms.frmWSlopers.Visible)
        Finally
            t.Dispose()
            Forms.frmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SaveWritesThePatternAndItsViews()
        OpenWomen(True)
        Try
            Forms.frmWSlopers.tbSave.PerformClick()
            Forms.frmSave.btnSave.PerformClick()
            ' The style name is read after frmSave's Save, and both expected file names are built
            ' from it.
            Dim sName As String = modStructures.udtStyle.StyleName
            Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Patterns/Women/FitGarments", sName & ".pat")))
            Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "TechDrawings/Women", sName & "_FrontView.tdr")))
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Finally
            Forms.frmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HelpWritesTheClickedTopicsPageAndDoneClosesIt()
        OpenWomen(False)
        Try
            Forms.frmWSlopers.tbHelp.PerformClick()
            Dim f = Forms.frmHelp
            Assert.True(f.Visible)
            ' The index lists every topic under its letter: A's second is Alerts.
            f.tvIndex.SelectedNode = f.tvIndex.Nodes(0).Nodes(1)
            ' gsHelpHTML is the page path StartUp sets; selecting the index node rewrites that
            ' page with the topic's text.
            Assert.Contains("Program alerts are useful messages", File.ReadAllText(modGlobals.gsHelpHTML))
            f.tbDone.PerformClick()
            ' Done on the help screen must also clear gbShowHelp, not just close the form.
            Assert.False(modGlobals.gbShowHelp)
        Finally
            Forms.frmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PrintSendsThePatternToThePrinter()
        OpenWomen(True)
        ' The folder sits inside the program folder StartUp copies fresh, so it holds no pages
        ' from an earlier run.
        Dim sPrintDir As String = Path.Combine(modGlobals.gsSystemPath, "printed")
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrintDir)
        Try
            Forms.frmWSlopers.tbPrint.PerformClick()
            Forms.frmPrint.btnPrint.PerformClick()
            Assert.NotEmpty(Directory.GetFiles(sPrintDir, "*.png"))
            ' the sketches tbPrint saved for the summary sit where KillTempFiles removes them
            Assert.Empty(Directory.GetFiles(modGlobals.gsSystemPath, "Temp_Front.png", SearchOption.AllDirectories))
            ' Done on the print screen must return to the still-visible sloper screen.
            Forms.frmPrint.btnDone.PerformClick()
            Assert.True(Forms.frmWSlopers.Visible)
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Finally
            Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Nothing)
            Forms.frmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub FullScreenEditsThePiecesAndReturns()
        OpenWomen(False)
        Try
            Forms.frmWSlopers.tbFullScreen.PerformClick()
            Dim f As frmFullScreen = Forms.frmFullScreen
            Assert.Same(f.CADAll, modGlobals.gActiveCAD)
            Assert.True(f.CADAll.GetEntityCount() > 20)
            ' lblSave is a label with no PerformClick, so its private Click handler is run through
            ' Raise.
            SloperTests.Raise(f, "lblSave_Click", f.lblSave, EventArgs.Empty)
            Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents/patterns.pat")))
            f.btnDone.PerformClick()
            Assert.True(Forms.frmWSlopers.Visible)
            ' patterns.pat exists only between the full-screen Save and Done; Done must remove it.
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents/patterns.pat")))
        Finally
            Forms.frmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub CatalogListsTheSavedStyle()
        OpenWomen(True)
        Try
            Forms.frmWSlopers.tbSave.PerformClick()
            Forms.frmSave.btnSave.PerformClick()
            ' Done closes the save screen and Home returns to the welcome screen, whose Catalog
            ' button is the one tested.
            Forms.frmSave.btnDone.PerformClick()
            Forms.frmWSlopers.tbHome.PerformClick()
            Forms.frmWelcome.btnCatalog.PerformClick()
            Assert.True(Forms.frmCatalog.Visible)
            ' The name must appear as element text between > and <, not only inside an attribute.
            Assert.Contains(">" & modStructures.udtStyle.StyleName & "<", File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents/HTML/catalog.htm")))
        Finally
            Forms.frmMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub DefaultsScreenReturnsToTheSlopers()
        OpenWomen(False)
        Try
            Forms.frmWSlopers.tbDefaults.PerformClick()
            Assert.True(Forms.frmDefaults.Visible)
            Forms.frmDefaults.btnDone.PerformClick()
            ' gsFormFlag must name the sloper screen Done went back to, and its pieces must still
            ' be drawn.
            Assert.Equal("frmWSlopers", modGlobals.gsFormFlag)
            Assert.True(Forms.frmWSlopers.Visible)
            Assert.True(Forms.frmWSlopers.CAD1.GetEntityCount() > 20)
        Finally
            Forms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reprint: the layout printed from the print screen is listed on the reprint screen its Reprint
    ''' button opens, and previews; Print is refused in evaluation mode and reprints it behind the licence
    ''' check; Done goes back to the slopers.
    ''' </summary>
    <Fact>
    Public Sub ReprintListsAndReprintsThePrintedLayout()
        OpenWomen(True)
        modStructures.udtReminders.PrintMarks = False
        modStructures.udtReminders.PrintPDF = False
        Dim sPrintDir As String = Path.Combine(modGlobals.gsSystemPath, "printed")
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrintDir)
        Dim oDialogs As New List(Of String)
        Dim t As Timer = SloperTests.AnswerDialogs(oDialogs)
        Try
            Forms.frmWSlopers.tbPrint.PerformClick()
            Forms.frmPrint.btnPrint.PerformClick()
            ' The page count after the first print is the baseline for both reprint checks.
            Dim iPages As Integer = Directory.GetFiles(sPrintDir, "*.png").Length
            Forms.frmPrint.btnReprint.PerformClick()
            Dim f As frmReprint = Forms.frmReprint
            Assert.True(f.Visible)
            Dim oNames As List(Of String) = f.lstPrintFiles.Items.Cast(Of Object).Select(Function(o) o.ToString()).ToList()
            ' If the layout is not listed, IndexOf gives -1, nothing is selected and the next
            ' assertion fails.
            f.lstPrintFiles.SelectedIndex = oNames.IndexOf(modStructures.udtStyle.StyleName & ".las")
            Assert.True(f.CADReprint.GetEntityCount() > 0 AndAlso f.btnPrint.Enabled)
            ' The mode is switched with the reprint screen already open, so the check must read
            ' the flag at click time.
            modGlobals.gbRetailMode = False
            f.btnPrint.PerformClick()
            Assert.Contains("evaluation mode", String.Join(vbLf, oDialogs))
            ' An unchanged count shows the refused reprint wrote no page.
            Assert.Equal(iPages, Directory.GetFiles(sPrintDir, "*.png").Length)
            modGlobals.gbRetailMode = True
            f.btnPrint.PerformClick()
            Assert.True(Directory.GetFiles(sPrintDir, "*.png").Length > iPages)
            f.btnDone.PerformClick()
            Assert.True(Forms.frmWSlopers.Visible)
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Finally
            t.Dispose()
            ' Cleared so prints in later tests are not sent to this test's folder.
            Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Nothing)
            Forms.frmMain.Dispose()
        End Try
    End Sub

End Class
