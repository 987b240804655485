Imports CyriLia
Imports System.Windows.Forms

''' <summary>
''' The flat collars as the Activewear screen's collar view draws them: after the bodice is drafted,
''' DrawCollar draws the chosen collar on the collar layer with its neck edge as long as the bodice
''' neckline.
''' </summary>
Public Class DraftFlatCollarsTests

    <Theory>
    <InlineData(FLAT_COLLAR)>
    <InlineData(PETER_PAN_COLLAR)>
    <InlineData(SAILOR_COLLAR)>
    Public Sub CollarNeckEdgeIsTheBodiceNeckline(iCollar As Integer)
        StartTests.StartUp()
        modLicense.StartProgram()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        oForms.frmMain.Show()
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oForms.frmWelcome.btnActivewear, {EventArgs.Empty})
        Dim dNeck As Double = modGlobals.gdFNeckLength + modGlobals.gdBNeckLength
        Assert.True(dNeck > 0)
        modStructures.udtStyle.BNeckline = 1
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
        oForms.frmActivewear.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
