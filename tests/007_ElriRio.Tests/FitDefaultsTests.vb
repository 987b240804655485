Imports ElriRio

''' <summary>
''' Fit Defaults on frmMain loads the factory fit defaults, worked out from the chart, into
''' the settings and shows them.
''' </summary>
Public Class FitDefaultsTests

    <Fact>
    Public Sub FitDefaultsShowTheValuesWorkedOutFromTheChart()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        StartTests.Click(StartTests.Opt(f, "GarmentType", "Dresses"))
        modControlArrays.cmbSleeveLength.Text = "10"
        modControlArrays.cmbHipDepth.Text = "5"

        f.btnFitDefaults.PerformClick()

        ' the sample chart: height 64, CB 16, so a side seam of 40 and a knee depth of 23
        Assert.Equal(40.0, modGlobals.gdSideseam)
        Assert.Equal(23.0, modStructures.udtShell.KneeDepth)
        Assert.Equal(0.25, modStructures.udtShell.NeckWidth)
        ' shown in the settings boxes: the sleeve 64 * 0.35 - 6, the hip depth 8, a dress to the knee
        Assert.Equal("16.4", modControlArrays.cmbSleeveLength.Text)
        Assert.Equal("8", modControlArrays.cmbHipDepth.Text)
        Assert.Equal("23", f.cmbLength.Text)
        Assert.Equal(23, modStructures.udtSetting.FinLength)
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

End Class
