Imports TorreVan

''' <summary>
''' J9: the measurement charts screen opened from frmWelcome shows a client chart and saves a change.
''' </summary>
Public Class MeasureTests

    <Fact>
    Public Sub ChartOpensAndSavesChangedMeasurement()
        StartTests.StartUp()
        Sample.AddSample()
        modLicense.StartProgram()
        Forms.frmWelcome.btnMeasurements.PerformClick()
        Dim f As frmMeasure = Forms.frmMeasure
        f.lstCharts.SelectedIndex = f.lstCharts.Items.IndexOf("Jane")
        Assert.Equal("41", f.txtHip.Text)

        f.txtHip.Text = "42"
        f.btnSave.PerformClick()
        udtMeas.HipCir = 0
        udtMeas.ChartType = 1
        modMeasuresDB.LoadMeasurementChart()
        Assert.Equal(42.0, udtMeas.HipCir)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

End Class
