Imports AltaTia

''' <summary>
''' The Dresses screen's Classic front with the Jewel front neck: the neckline is drawn from the neck
''' point to centre front, so the front's outline (and its seam allowance) is closed there.
''' </summary>
Public Class JewelNecklineTests

    <Fact>
    Public Sub JewelFrontNecklineRunsFromTheNeckPointToCentreFront()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        Assert.Equal(1, modStructures.udtStyle.FNeckline)
        Dim cad = oForms.frmDresses.CAD1
        Dim bFound As Boolean = False
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetKind(h) = 8 AndAlso cad.GetLayer(h) = 100 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) AndAlso
                Math.Abs(x0 - modGlobals.gdpFNeckPt.X) < 0.01 AndAlso Math.Abs(y0 - modGlobals.gdpFNeckPt.Y) < 0.01 AndAlso Math.Abs(x1) < 0.01 Then bFound = True
            bMore = cad.Next(h)
        Loop
        Assert.True(bFound, "front neckline arc")
        oForms.frmDresses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
