' Drafts the Cloak on the child chart's jackets screen and checks that its binding strip reaches a
' height of twice the front plus back neck lengths, with no error file written.
Imports System.Reflection
Imports AltaTia

''' <summary>
''' The cloak's binding facing: a bias strip as long as the whole neckline the cloak was drafted
''' with.
''' </summary>
Public Class DraftFacingsTests

    <Fact>
    Public Sub CloakBindingIsAsLongAsItsNeckline()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnJackets.PerformClick()
        modStructures.udtSetting.SeamAll = 0
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oForms.frmJackets.optStyle28, New Object() {EventArgs.Empty})
        Assert.Equal("Cloak", modStructures.udtStyleText.UStyle)
        ' Front plus back neck length covers one side of the neckline, so doubling gives the whole
        ' neckline; for example 4.5 and 3 give 15.
        Dim dNeck As Double = (modGlobals.gdFNeckLength + modGlobals.gdBNeckLength) * 2
        Assert.True(dNeck > 10)
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, dTop As Double = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            ' dTop starts at 0, so if no line lies on layer 129 the final check compares against 0
            ' and fails.
            If cad.GetLayer(h) = 129 AndAlso cad.GetKind(h) = 1 AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dTop = Math.Max(dTop, y1)
            bMore = cad.Next(h)
        Loop
        ' The tallest line top must match the neckline to 3 decimal places.
        Assert.Equal(dNeck, dTop, 3)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmJackets.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
