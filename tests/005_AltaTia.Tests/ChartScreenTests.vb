Imports AltaTia

''' <summary>
''' The measurement chart screen's Print and Help on the chart opened (Report: ReportTests).
''' </summary>
Public Class ChartScreenTests

    <Fact>
    Public Sub PrintAndHelpShowTheChart()
        Dim sOut As String = Path.Combine(Path.GetTempPath(), "AltaTia_chart_" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sOut)
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        ' Set with gsSystemPath when the program starts from its own folder.
        modGlobals.gsHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoHelp.htm"
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoMeasures.htm"
        oForms.frmWelcome.btnMeasure.PerformClick()
        Dim frm = oForms.frmMeasure
        ' Print writes Chart.htm and prints it (a page image here).
        frm.btnPrint.PerformClick()
        Assert.Contains("Cameo_Sample_Client_Child", File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Chart.htm")))
        Assert.NotEmpty(Directory.GetFiles(sOut))
        frm.btnHelp.PerformClick()
        Assert.True(oForms.frmHelp.Visible)
        oForms.frmHelp.Dispose()
        Dim sErr As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sErr), If(File.Exists(sErr), File.ReadAllText(sErr), ""))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub HelpWritesThePageOfEachTopicChosenAndCloses()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        modGlobals.gsHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoHelp.htm"
        oForms.frmWelcome.btnMeasure.PerformClick()
        oForms.frmMeasure.btnHelp.PerformClick()
        Dim frmH = oForms.frmHelp
        Assert.Equal("View Pattern Libraries", frmH.cmbContents.Text)
        ' Contents > Pattern Libraries > Children's Wear, then Index > C > Catalog.
        frmH.tvContents.SelectedNode = frmH.tvContents.Nodes(0).Nodes(5)
        Assert.Contains("Children's Wear Library drafts", File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\CameoHelp.htm")))
        frmH.tvIndex.SelectedNode = frmH.tvIndex.Nodes(1).Nodes(0)
        Assert.Contains("choosing Style Catalog", File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\CameoHelp.htm")))
        frmH.tbDone.PerformClick()
        Assert.True(frmH.IsDisposed)
        oForms.frmMeasure.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub NewThenPrintPrintsABlankChart()
        Dim sOut As String = Path.Combine(Path.GetTempPath(), "AltaTia_blank_" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sOut)
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoMeasures.htm"
        ' The chart screen is made anew, as a program's first visit makes it: Mono's browser engine here
        ' shuts down whenever any browser is disposed, and a browser first used while it is down never
        ' works, so New would stop at blanking the help browser of a screen that earlier tests' disposed
        ' screens outlived.
        oForms.frmMeasure = Nothing
        oForms.frmWelcome.btnMeasure.PerformClick()
        Dim frm = oForms.frmMeasure
        frm.btnPrint.PerformClick()
        Dim iPages As Integer = Directory.GetFiles(sOut).Length
        frm.btnNew.PerformClick()
        frm.btnPrint.PerformClick()
        ' The page printed is the blank chart, not the one open before New.
        Dim sPage As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Chart.htm"))
        Assert.DoesNotContain("Cameo_Sample_Client_Child", sPage)
        Assert.Contains("<div class=""textMeasData"">_________</div>", sPage)
        Assert.True(Directory.GetFiles(sOut).Length > iPages)
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
