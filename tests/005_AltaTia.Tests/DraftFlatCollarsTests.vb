Imports System.Reflection
Imports AltaTia

''' <summary>
''' The flat collars as DrawCollar draws them after a bodice is drafted: on the collar layer, with
''' the neck edge as long as the bodice neckline.
''' </summary>
Public Class DraftFlatCollarsTests

    <Theory>
    <InlineData(E_ECOLLAR.COLLARFLAT)>
    <InlineData(E_ECOLLAR.COLLARPETERPAN)>
    Public Sub CollarNeckEdgeIsTheBodiceNeckline(iCollar As Integer)
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnSwimwear.PerformClick()
        Dim dNeck As Double = modGlobals.gdFNeckLength + modGlobals.gdBNeckLength
        Assert.True(dNeck > 0)
        modStructures.udtStyle.CollarStyle = iCollar
        modPatterns.DrawCollar()
        ' One arc of the collar is the neck edge; the outer edge is shaped, not a block of lines.
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long, dLength As Double, iArcs As Integer, bNeck As Boolean
        Dim bMore As Boolean = cad.First(h)
        While bMore
            If cad.GetLayer(h) = 116 AndAlso cad.GetKind(h) = 8 Then
                iArcs += 1
                cad.EntityLength(h, dLength)
                If Math.Abs(dLength - dNeck) < 0.01 Then bNeck = True
            End If
            bMore = cad.Next(h)
        End While
        Assert.True(bNeck)
        Assert.True(iArcs >= 2)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSwimwear.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
