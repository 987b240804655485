Imports System.Windows.Forms
Imports AltaTia

''' <summary>
''' The chart screen's Report button: the editor shows the chart's report, a line typed into it is
''' saved as the chart's report, opened again through Open and printed, Refresh rebuilds the chart's
''' report, and Back returns to the chart screen.
''' </summary>
Public Class ReportTests

    <Fact>
    Public Sub ChartReportIsTypedSavedReopenedAndPrinted()
        ' As in a new process: no chart screen and no report path left by an earlier test (a
        ' chart screen made earlier keeps web views that Mono has since turned off, and the
        ' message box's disabling of the screens then fails on them).
        Global.AltaTia.My.MyProject.Forms.frmMeasure.Dispose()
        StartTests.StartUp()
        modGlobals.gsReportDocSave = ""
        modLicense.StartProgram()
        ' Set with gsSystemPath when the program starts from its own folder.
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoMeasures.htm"
        ' Outside retail mode the editor shows the sample report and refuses Open.
        modGlobals.gbRetailMode = True
        Dim sPrinter As String = Path.Combine(modGlobals.gsSystemPath, "Printer")
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrinter)
        Dim sSaved As String = modGlobals.gsSystemPath & "\Charts\Cameo_Sample_Client_Child.rpt"
        Dim oForms = Global.AltaTia.My.MyProject.Forms
        oForms.frmMain.Show()
        ' The messages are answered OK and the saved report is typed into the open dialog's empty
        ' file name box, as a user would.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If oForms.frmDialog.Visible Then oForms.frmDialog.btn0.PerformClick()
                               Dim d As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Text = "Open")
                               If d IsNot Nothing Then
                                   d.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = sSaved
                                   CType(d.AcceptButton, Button).PerformClick()
                               End If
                           End Sub
        t.Start()
        Try
            oForms.frmWelcome.btnMeasure.PerformClick()
            Dim m As frmMeasure = oForms.frmMeasure
            m.lstCharts.SetSelected(m.lstCharts.Items.IndexOf("Cameo_Sample_Client_Child"), True)
            m.btnOpen.PerformClick()
            m.btnEditor.PerformClick()
            Dim f As frmReport = oForms.frmReport
            Assert.Contains("Body Measurements: Cameo_Sample_Client_Child", f.rtfEdit.Text)
            f.rtfEdit.Text = "Fitting 2: lower hem 1 in" & vbLf & f.rtfEdit.Text
            f.btnSaveReport.PerformClick()
            Assert.Contains("Fitting 2: lower hem 1 in", File.ReadAllText(sSaved))
            f.rtfEdit.Text = ""
            f.btnOpen.PerformClick()
            Assert.Contains("Fitting 2: lower hem 1 in", f.rtfEdit.Text)
            f.btnPrint.PerformClick()
            Assert.NotEmpty(Directory.GetFiles(sPrinter, "*.png"))
            f.btnRefresh.PerformClick()
            Assert.DoesNotContain("Fitting 2", f.rtfEdit.Text)
            Assert.Contains("Body Measurements: Cameo_Sample_Client_Child", f.rtfEdit.Text)
            f.btnBack.PerformClick()
            ' The chart screen is shown again at full size, not left collapsed to its title bar.
            Assert.True(m.Visible And m.Height > 200)
            Dim sErr As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
            Assert.False(File.Exists(sErr), If(File.Exists(sErr), File.ReadAllText(sErr), ""))
        Finally
            t.Stop()
            modGlobals.gbRetailMode = False
            Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Nothing)
            oForms.frmMain.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' An infant style's front view is looked up for its Summary page in the Infants Photos folder
    ''' under the summary reports path, whatever folder an earlier page read.
    ''' </summary>
    <Fact>
    Public Sub InfantSummaryLooksUpTheStyleImageInItsPhotosFolder()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Infant")
        oForms.frmWelcome.btnInfants.PerformClick()
        modStructures.udtStyle.FrontView = "Infant_Front.png"
        Try
            oForms.frmInfants.tabPatterns.SelectedTabPage = oForms.frmInfants.tabSummary
            Assert.Contains("Style Images", File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Summary.htm")))
            ' The name last looked up; the chart has no body photos to look up after it.
            Dim sLookedUp = GetType(frmInfants).Assembly.GetType("AltaTia.modInfantDesignSettingsHTML") _
                .GetField("sImageName", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
            Assert.Equal(modGlobals.gsSystemPath & "\Styles\Summaries\Children\Infants\Photos\Infant_Front.png", sLookedUp)
        Finally
            modStructures.udtStyle.FrontView = ""
            oForms.frmInfants.Dispose()
            oForms.frmMain.Dispose()
        End Try
    End Sub

End Class
