Imports CalvaNia

''' <summary>
''' The jewel neckline (1) the Classic styles open on keeps the shallow default neck depths, so the back neck arc is a
''' half back neck, not one dropped five inches down the centre back.
''' </summary>
Public Class BackNecklineTests

    <Theory>
    <InlineData(modGlobals.Garment.eJackets)>
    <InlineData(modGlobals.Garment.eBlouses)>
    Public Sub JewelNecklineKeepsItsDefaultDepthAndAHalfBackNeck(iGarment As Integer)
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        Assert.Equal(1, modStructures.udtStyle.BNeckline)
        Assert.Equal(modDefaultsStructures.udtDefault.BNeckDepth, modStructures.udtSetting.BNeckDepth)
        Assert.Equal(modDefaultsStructures.udtDefault.FNeckDepth, modStructures.udtSetting.FNeckDepth)
        ' The sample chart's neck (14) gives a half back neck of about 3.5.
        Assert.InRange(modGlobals.gdBNeckLength, 3, 4)
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = modGlobals.gsFormFlag).Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
