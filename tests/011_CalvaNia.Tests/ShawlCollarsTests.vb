Imports System.Reflection
Imports CalvaNia

''' <summary>
''' The shawl collars and the shawl-cut necklines: the collar tab drafts the collar's facing, the style tab the front with
''' its collar grown on; each runs the collar's back neck edge from the shoulder neck point, as long as the back neck.
''' </summary>
Public Class ShawlCollarsTests

    ''' <summary>Whether a layer holds a line from the front neck point as long as the back neck.</summary>
    Private Shared Function HasBackNeckEdge(iLayer As Integer) As Boolean
        Dim cad = modGlobals.gActiveCAD
        Dim p = modGlobals.gdpFNeckPt
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x1, y1, x2, y2, dLength As Double
            If cad.GetLayer(h) = iLayer AndAlso cad.GetKind(h) = 1 AndAlso cad.GetEntityExtents(h, x1, y1, x2, y2) AndAlso cad.EntityLength(h, dLength) AndAlso
               Math.Min(Math.Abs(x1 - p.X), Math.Abs(x2 - p.X)) < 0.001 AndAlso Math.Min(Math.Abs(y1 - p.Y), Math.Abs(y2 - p.Y)) < 0.001 AndAlso
               Math.Abs(dLength - modGlobals.gdBNeckLength) < 0.001 Then Return True
            bMore = cad.Next(h)
        Loop
        Return False
    End Function

    <Theory>
    <InlineData(modGlobals.Garment.eJackets, "tabCollar,optCollar27,optShawl1", 12, lyFacingFront)>
    <InlineData(modGlobals.Garment.eJackets, "tabCollar,optCollar27,optShawl2,tabStyle", 12, lyUFront)>
    <InlineData(modGlobals.Garment.eJackets, "tabCollar,optCollar27,optShawl3", 12, lyFacingFront)>
    <InlineData(modGlobals.Garment.eJackets, "tabCollar,optCollar27,optShawl4,tabStyle", 12, lyUFront)>
    <InlineData(modGlobals.Garment.eBlouses, "optFNeck34", 34, lyUFront)>
    <InlineData(modGlobals.Garment.eBlouses, "optFNeck35", 35, lyUFront)>
    <InlineData(modGlobals.Garment.eBlouses, "optFNeck14", 14, lyUFront)>
    Public Sub ShawlPiecesRunTheBackNeckFromTheNeckPoint(iGarment As Integer, sPicks As String, iNeckline As Integer, iLayer As Integer)
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmMain.MdiChildren.Single(Function(f) f.Name = modGlobals.gsFormFlag)
        For Each sName In sPicks.Split(","c)
            Dim ctl As Object = frm.GetType().GetProperty(sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
            If TypeOf ctl Is DevExpress.XtraTab.XtraTabPage Then
                CType(ctl.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = ctl
            Else
                ctl.Checked = True
                GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
            End If
        Next
        Assert.Equal(iNeckline, modStructures.udtStyle.FNeckline)
        Assert.True(HasBackNeckEdge(iLayer))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
