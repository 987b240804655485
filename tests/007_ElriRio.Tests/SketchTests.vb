Imports ElriRio

''' <summary>
''' J3: Sketch on frmMain places the style's symbols in the front sketch view.
''' </summary>
Public Class SketchTests

    <Fact>
    Public Sub SurpliceNecklinePlacesItsExtension()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        modStructures.udtStyle.FNeckline = 13
        modStructures.udtStyleText.UStyle = "Classic"

        f.btnSketch.PerformClick()

        Dim h As Long = 0
        Assert.True(f.CADFront.First(h))
        Assert.Equal(14, CInt(f.CADFront.GetKind(h)))
        Assert.Equal("SurpliceExtension", f.CADFront.GetSymbolName(h))
        StartTests.AssertNoErrors()
        f.Dispose()
    End Sub

End Class
