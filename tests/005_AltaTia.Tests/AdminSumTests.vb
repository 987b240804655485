Imports AltaTia

''' <summary>The admin measure on the swimwear screen: lines clicked with Shift held add up.</summary>
Public Class AdminSumTests

    <Fact>
    Public Sub ShiftClickedLinesAreSummed()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnSwimwear.PerformClick()
        ' As the status bar's admin item sets it once unlocked.
        modGlobals.gbSaveClickedFlag = True
        Dim cad = oForms.frmSwimwear.CAD1
        cad.SetPreviewMode(False)
        Dim dLengths As New List(Of Double), dMid() As Double = Nothing
        Dim h As Long = -1, bMore As Boolean = cad.First(h)
        Do While bMore AndAlso dLengths.Count < 3
            If cad.GetKind(h) = 1 Then
                Dim x0, y0, x1, y1 As Double
                cad.GetPoint(h, 0, x0, y0)
                cad.GetPoint(h, 1, x1, y1)
                dLengths.Add(Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2))
                If dMid Is Nothing Then dMid = {(x0 + x1) / 2, (y0 + y1) / 2}
                cad.ClickAt((x0 + x1) / 2, (y0 + y1) / 2, True)
            End If
            bMore = cad.Next(h)
        Loop
        Assert.StartsWith(Math.Round(dLengths.Sum(), 3).ToString & " in", oForms.frmMain.sbShowMeas.Caption)
        ' A plain click measures the clicked line alone.
        cad.ClickAt(dMid(0), dMid(1))
        Assert.StartsWith(Math.Round(dLengths(0), 3).ToString & " in", oForms.frmMain.sbShowMeas.Caption)
        modGlobals.gbSaveClickedFlag = False
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSwimwear.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
