Imports System.Reflection
Imports CalvaNia

''' <summary>
''' Designing a style on each of the seven design screens: the screen opens from the garment menu,
''' drafts its first style, and the option picked redrafts the pattern with the piece it adds.
''' </summary>
Public Class DesignTests

    ''' <summary>Picks a tab, or clicks an option button as the user does.</summary>
    Private Shared Sub Pick(frm As Object, sName As String)
        Dim ctl As Object = frm.GetType().GetProperty(sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
        Dim page = TryCast(ctl, DevExpress.XtraTab.XtraTabPage)
        If page IsNot Nothing Then
            CType(page.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = page
        Else
            CType(ctl, DevExpress.XtraEditors.CheckEdit).Checked = True
            GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
        End If
    End Sub

    <Theory>
    <InlineData(modGlobals.Garment.eBlouses, "frmBlouses", "tabSleeve,optSleeve3", lySleeve)>
    <InlineData(modGlobals.Garment.eDresses, "frmDresses", "tabSkirt,optDressSkirt4", lyLFront)>
    <InlineData(modGlobals.Garment.eJackets, "frmJackets", "tabCollar,optCollar5", lyUCollar)>
    <InlineData(modGlobals.Garment.eJumpsuits, "frmJumpsuits", "optBodLength1", lyLFront)>
    <InlineData(modGlobals.Garment.ePants, "frmPants", "optStyle2", lyYBack)>
    <InlineData(modGlobals.Garment.eSheaths, "frmSheaths", "tabSleeves,optSleeve2", lySleeve)>
    <InlineData(modGlobals.Garment.eSkirts, "frmSkirts", "optStyle7", lyYBack)>
    Public Sub DesignScreenDraftsItsStyleAndTheOptionPicked(iGarment As Integer, sForm As String, sPicks As String, iLayer As Integer)
        Dim oForms = SloperTests.OpenChart()
        ' The garment menu: ChangeGarmentType opens the screen, which drafts its first style.
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        Assert.Equal(sForm, modGlobals.gsFormFlag)
        Dim frm = oForms.frmMain.MdiChildren.Single(Function(f) f.Name = sForm)
        Dim before = SloperTests.LayerCounts(modGlobals.gActiveCAD)
        Assert.NotEmpty(before)
        Assert.DoesNotContain(iLayer, before.Keys)

        For Each sPick In sPicks.Split(","c)
            Pick(frm, sPick)
        Next
        ' The option's piece is drafted on its layer.
        Assert.Contains(iLayer, SloperTests.LayerCounts(modGlobals.gActiveCAD).Keys)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
