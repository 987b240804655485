Imports System.Reflection
Imports AltaTia

''' <summary>
''' The Collar tab as a user picks a collar: the option's tag reaches DrawCollar's case for it.
''' </summary>
Public Class CollarTabTests

    <Fact>
    Public Sub PickedFlatCollarIsDrawnOnTheCollarTab()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnJackets.PerformClick()
        Dim frm = oForms.frmJackets
        frm.tabAll.SelectedTabPage = frm.tabCollar
        frm.optCollar13.Checked = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.optCollar13, New Object() {EventArgs.Empty})
        Assert.Equal("Flat", modStructures.udtStyleText.CollarStyle)
        ' The flat collar is drawn on the collar layer, and the view is shown again.
        Dim h As Long = -1, iCollar As Integer
        Dim bMore As Boolean = frm.CAD1.First(h)
        Do While bMore
            If frm.CAD1.GetLayer(h) = 116 Then iCollar += 1
            bMore = frm.CAD1.Next(h)
        Loop
        Assert.True(iCollar > 0)
        Assert.True(frm.CAD1.Visible)
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
