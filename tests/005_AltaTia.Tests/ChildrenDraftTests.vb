Imports System.Reflection
Imports AltaTia

''' <summary>
''' The infant and toddler screens on the sample charts: the Jewel neck (Tag 1) keeps the fit
''' defaults' neck depths, and the toddler Jeans draw their crotch curves from the mid hip down.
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

    <Fact>
    Public Sub ToddlerJeansCrotchCurvesAreShort()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnToddlers.PerformClick()
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(oForms.frmToddlers.optStyle13, New Object() {EventArgs.Empty})
        Assert.Equal("Jeans", modStructures.udtStyleText.UStyle)
        ' Front and back crotch (centre waist to mid hip, then the curve) stay within the body's crotch length.
        Assert.True(modGlobals.gdFCrotchLength > 0 And modGlobals.gdBCrotchLength > 0)
        Assert.True(modGlobals.gdFCrotchLength + modGlobals.gdBCrotchLength < modStructures.udtMeas.CrotchLength + 2,
                    modGlobals.gdFCrotchLength & " + " & modGlobals.gdBCrotchLength)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmToddlers.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
