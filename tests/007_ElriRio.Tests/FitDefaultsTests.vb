Imports ElriRio

''' <summary>
''' J4: Fit Defaults on frmMain loads the factory fit defaults into the shell settings.
''' </summary>
Public Class FitDefaultsTests

    <Fact>
    Public Sub FitDefaultsLoadFactoryValuesIntoShell()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        modStructures.udtMeas.Height = 64
        modStructures.udtMeas.Cb = 16
        modStructures.udtMeas.HipCir = 40

        f.btnFitDefaults.PerformClick()

        ' the factory values: neck width 1/4 in, waist fit 1, side seam = height - CB - 8
        Assert.Equal(0.25, modStructures.udtShell.NeckWidth)
        Assert.Equal(1, modStructures.udtShell.WaistFit)
        Assert.Equal(40.0, modGlobals.gdSideseam)
        Assert.Equal(23.0, modStructures.udtDefault.KneeDepth)
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

End Class
