' Draws a mandarin collar on a fresh CAD control with back and front neck lengths of 3 and 4.5,
' then checks the collar layer, 116. Lengths collects the rounded lengths of one entity kind there
' in drawing order, so the tests read the first line and the first arc.
Imports CADEngine.NET
Imports CyriLia

''' <summary>
''' Stand collars drawn through DrawCollar: the neck edge keeps the neckline's lengths and the
''' fold goes to centre front on an open back neckline.
''' </summary>
Public Class DraftStandCollarsTests

    Private Shared Function Draw(iBNeckline As Integer) As CADControl
        StartTests.StartUp()
        modGlobals.gActiveCAD = New CADControl()
        modGlobals.gdBNeckLength = 3 : modGlobals.gdFNeckLength = 4.5
        modStructures.udtStyle.BNeckline = iBNeckline
        modStructures.udtStyle.CollarStyle = modConstants.MANDARIN_COLLAR
        modPatterns.DrawCollar()
        Return modGlobals.gActiveCAD
    End Function

    ''' <summary>
    ''' Rounding to two places lets 3.0 and 4.5 compare exactly; an entity whose length cannot be
    ''' read is skipped, not counted as zero.
    ''' </summary>
    Private Shared Function Lengths(cad As CADControl, iKind As Integer) As List(Of Double)
        Dim l As New List(Of Double)
        Dim h As Long = -1, d As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetKind(h) = iKind AndAlso cad.GetLayer(h) = 116 AndAlso cad.EntityLength(h, d) Then l.Add(Math.Round(d, 2))
            bMore = cad.Next(h)
        Loop
        Return l
    End Function

    <Fact>
    Public Sub MandarinNeckEdgeIsTheBackLineAndTheFrontCurve()
        Dim cad = Draw(0)
        Assert.Equal(3.0, Lengths(cad, 1)(0))
        Assert.Equal(4.5, Lengths(cad, 8)(0))
        Assert.True(Lengths(cad, 8).Count >= 3)
    End Sub

    <Fact>
    Public Sub OpenBackMandarinIsOnTheFoldAtCentreFront()
        Dim cad = Draw(2)
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = cad.First(h)
        ' The loop leaves h on the first entity whose text is the fold label, so the extents read
        ' next are that label's.
        Do While bMore AndAlso cad.GetTextString(h) <> "Place On Fold"
            bMore = cad.Next(h)
        Loop
        cad.GetEntityExtents(h, x0, y0, x1, y1)
        Assert.True(x0 > 6)
    End Sub

End Class
