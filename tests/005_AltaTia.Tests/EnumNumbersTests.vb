Imports System.Reflection
Imports AltaTia

''' <summary>
''' The length and hem shape numbers the drafts compare with are the Tags of the skirt screen's
''' option buttons: Mini gives the mini length, Shirt Tail draws its curved hem.
''' </summary>
Public Class EnumNumbersTests

    Private Shared Sub Click(opt As System.Windows.Forms.Control)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function ArcCount(cad As CADEngine.NET.CADControl) As Integer
        Dim h As Long = -1
        Dim n As Integer = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetKind(h) = 8 Then n += 1
            bMore = cad.Next(h)
        Loop
        Return n
    End Function

    <Fact>
    Public Sub SkirtMiniLengthAndShirtTailHemAreDrawn()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnSkirts.PerformClick()
        Dim frm = oForms.frmSkirts
        Click(frm.optSkirtLength1)
        Assert.Equal("Mini", modStructures.udtStyleText.SkirtLenOption)
        Assert.Equal(CDbl(modDefaultsStructures.udtDefault.SkirtMiniLen), modStructures.udtSetting.SkirtFinLength)
        ' Shirt Tail (Tag 2) draws the curved hem from the side seam to centre front.
        modStructures.udtStyle.HemShape = CInt(frm.optHemShape2.Tag)
        modGlobals.gActiveCAD = frm.CAD1
        frm.CAD1.ClearDrawing()
        Dim CfHem As New modStructures.Point2d With {.X = 0, .Y = 0}
        Dim FSideHem As New modStructures.Point2d With {.X = -8, .Y = 0}
        modSkirtHemlineShapes.SkirtFrontHemShapes(CfHem, FSideHem)
        Assert.Equal(1, ArcCount(frm.CAD1))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Toddlers Two Piece Dress, Straight skirt, No Closure (Tag 0): the skirt front is cut on the fold,
    ''' its centre front drawn as a fold line (no closure member had the number 0, so none was drawn).
    ''' </summary>
    <Fact>
    Public Sub ToddlerNoClosureSkirtFrontHasItsFold()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Toddler")
        oForms.frmWelcome.btnToddlers.PerformClick()
        Dim frm = oForms.frmToddlers
        For Each opt In {frm.optStyle8, frm.optSkirt1, frm.optHemSweep1, frm.optClosure0}
            Click(opt)
        Next
        Dim h As Long = -1, x0, y0, x1, y1 As Double, r, g, b As Integer, nFolds As Integer = 0
        Dim bMore As Boolean = frm.CAD1.First(h)
        Do While bMore
            frm.CAD1.GetColorRGB(h, r, g, b)
            frm.CAD1.GetPoint(h, 0, x0, y0) : frm.CAD1.GetPoint(h, 1, x1, y1)
            If frm.CAD1.GetLayer(h) = 108 AndAlso Drawing.Color.FromArgb(r, g, b).ToArgb() = modGlobals.colMarking.ToArgb() AndAlso x0 = 0 AndAlso x1 = 0 Then nFolds += 1
            bMore = frm.CAD1.Next(h)
        Loop
        Assert.True(nFolds > 0, "no fold line on 108")
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
