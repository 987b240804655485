Imports CameoGRD7

''' <summary>
''' The measurement charts and the report editor, opened from the welcome screen.
''' </summary>
Public Class ScreenTests

    ''' <summary>
    ''' A base chart picked on Measurements, its hip changed and saved, reads back changed.
    ''' </summary>
    <Fact>
    Public Sub MeasurementChartSavesAndReadsBack()
        StartTests.StartUp()
        MGRTableTests.AddBaseChart()
        modLicense.StartProgram()
        Dim f = Global.CameoGRD7.My.MyProject.Forms
        StartTests.Click(f.frmWelcome.btnMeasurements)
        Dim ms As frmMeasure = f.frmMeasure
        ms.cboChart.SelectedIndex = ms.cboChart.Properties.Items.IndexOf("Base10")
        Assert.Equal("38", ms.txtHip.Text)
        ms.txtHip.Text = "39.5"
        ms.btnSave.PerformClick()
        Assert.Equal(39.5, CDbl(SizeRangeTests.Scalar(gsStylesData, "SELECT Hip FROM Charts WHERE ChartName = 'Base10'")))

        ms.txtHip.Text = ""
        ms.cboChart.SelectedIndex = -1
        ms.cboChart.SelectedIndex = ms.cboChart.Properties.Items.IndexOf("Base10")
        Assert.Equal("39.5", ms.txtHip.Text)
        StartTests.AssertNoErrors()
        ms.Dispose()
    End Sub

    ''' <summary>
    ''' Report Editor in evaluation mode opens the sample report; Save Report writes it.
    ''' </summary>
    <Fact>
    Public Sub ReportEditorSavesReport()
        StartTests.StartUp()
        modLicense.StartProgram()
        StartTests.ShowMain()
        Dim f = Global.CameoGRD7.My.MyProject.Forms
        StartTests.Click(f.frmWelcome.btnReport)
        Dim rp As frmReport = f.frmReport
        Assert.NotEqual("", rp.rtfEdit.Text)
        rp.btnSaveReport.PerformClick()
        Assert.True(File.Exists(Path.Combine(gsSystemPath, "Styles", "Reports", "Styles", "Report.rpt")))
        StartTests.AssertNoErrors()
        rp.Dispose()
    End Sub

End Class
