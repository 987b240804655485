Imports System.Reflection
Imports AltaTia

''' <summary>
''' A hem shape clicked on the skirts screen runs the skirts branch of SetHemShapeStyles (the lower
''' closures), not the dress branch whose back neckline buttons the skirts screen lacks.
''' </summary>
Public Class SkirtHemShapeTests

    <Fact>
    Public Sub VFrontOnSkirtsEnablesHemDepthWithoutError()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnSkirts.PerformClick()
        Dim frm = oForms.frmSkirts
        ' Checked first: the dress branch would stop on an error dialog.
        Assert.Equal(CInt(modEnumerations.ENM_Garment.gbShorts), modGlobals.giGarmentType)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.optHemShape3, New Object() {EventArgs.Empty})
        Assert.Equal(3, modStructures.udtStyle.HemShape)
        Assert.True(frm.cmbFHemDepth.Enabled)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
