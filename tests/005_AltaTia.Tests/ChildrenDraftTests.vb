Imports System.Reflection
Imports AltaTia

''' <summary>
''' The infant and toddler screens on the sample charts: the Jewel neck (Tag 1) keeps the fit
''' defaults' neck depths.
''' </summary>
Public Class ChildrenDraftTests

    <Fact>
    Public Sub InfantAndToddlerJewelNecksKeepTheirDefaultDepths()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Infant")
        oForms.frmWelcome.btnInfants.PerformClick()
        Assert.Equal("Shirt", modStructures.udtStyleText.UStyle)
        Assert.Equal(1, modStructures.udtStyle.FNeckline)
        Assert.Equal(CDbl(modDefaultsStructures.udtDefault.FNeckDepth), CDbl(modStructures.udtSetting.FNeckDepth))
        Assert.Equal(CDbl(modDefaultsStructures.udtDefault.BNeckDepth), CDbl(modStructures.udtSetting.BNeckDepth))
        oForms.frmInfants.Dispose()
        oForms.frmMain.Dispose()

        oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnToddlers.PerformClick()
        Assert.Equal("Shirt", modStructures.udtStyleText.UStyle)
        Assert.Equal(1.0, CDbl(modStructures.udtSetting.FNeckDepth))
        Assert.True(modStructures.udtSetting.BNeckDepth <= 1.5)
        oForms.frmToddlers.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
