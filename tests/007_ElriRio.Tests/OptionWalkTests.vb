Imports ElriRio
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraEditors

''' <summary>
''' For each garment and each of its styles, every option a user can see and reach is clicked once,
''' each click followed by Draft and Sketch: none logs an error or loses a point of the draft (NaN),
''' and the style's last draft has its front neckline.
''' </summary>
Public Class OptionWalkTests

    Private Shared ReadOnly fVisible As FieldInfo = GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>
    ''' Shown and enabled in its group (the main window itself is hidden, so an error's dialog does
    ''' not wait, and error.txt still takes it).
    ''' </summary>
    Private Shared Function CanClick(c As Control) As Boolean
        Return CBool(fVisible.GetValue(c)) And c.Enabled
    End Function

    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' No error logged, no point of the draft lost (NaN), and where asked, the front neckline drafted.
    ''' </summary>
    Private Shared Sub AssertDrafted(f As frmMain, sAfter As String, bNeckline As Boolean)
        Dim bDrafted As Boolean = False
        For Each sLog As String In {"error.txt", "messages.txt"}
            Dim sFile As String = Path.Combine(modGlobals.gsSystemPath, sLog)
            If File.Exists(sFile) Then Assert.Fail(sAfter & ": " & File.ReadAllText(sFile))
        Next
        Dim h As Long = 0
        Dim x, y As Double
        Dim bMore As Boolean = f.CADPattern.First(h)
        Do While bMore
            If f.CADPattern.GetLayer(h) = modLayerConstants.lyUFront Then bDrafted = True
            For i As Integer = 0 To 2
                If f.CADPattern.GetPoint(h, i, x, y) Then Assert.False(Double.IsNaN(x + y), sAfter & ": a point of layer " & f.CADPattern.GetLayer(h) & " is NaN")
            Next
            bMore = f.CADPattern.Next(h)
        Loop
        Assert.True(bDrafted Or Not bNeckline, sAfter & ": no neckline drafted")
    End Sub

    <Theory>
    <InlineData("Fitting")>
    <InlineData("Blouses")>
    <InlineData("Dresses")>
    <InlineData("Jackets")>
    <InlineData("Jumpsuits")>
    <InlineData("Pants")>
    <InlineData("Sheaths")>
    <InlineData("Skirts")>
    Public Sub EveryOptionOfEachStyleDraftsAndSketchesWithoutAnError(sGarment As String)
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        f.Hide()
        Dim iClicked As Integer = 0
        For Each st As CheckEdit In f.pnlOptions.Controls("grpUStyle").Controls.OfType(Of CheckEdit)().ToList()
            Click(StartTests.Opt(f, "GarmentType", sGarment))
            If Not CanClick(st) Then Continue For
            Click(st)
            For Each grp As Control In f.pnlOptions.Controls
                If grp.Name = "grpGarmentType" Or grp.Name = "grpUStyle" Then Continue For
                For Each o As CheckEdit In grp.Controls.OfType(Of CheckEdit)().ToList()
                    If Not CanClick(o) Then Continue For
                    Click(o)
                    f.btnDraft.PerformClick()
                    f.btnSketch.PerformClick()
                    iClicked += 1
                    AssertDrafted(f, sGarment & " " & st.Text & ", " & grp.Name.Substring(3) & " " & o.Text, False)
                Next
            Next
            AssertDrafted(f, sGarment & " " & st.Text, True)
        Next
        Assert.True(iClicked > 1000)
        f.Dispose()
        Global.ElriRio.My.MyProject.Forms.frmDialog.Dispose()
    End Sub

    ''' <summary>
    ''' Center back darts chosen on a fresh start: the back neckline is drafted around them, so the
    ''' back facing starts at their neck point (it stopped with an overflow in AddSeams, the point unset).
    ''' </summary>
    <Fact>
    Public Sub CenterBackDartsDraftTheBackNecklineAndItsFacing()
        StartTests.StartUp()
        Dim f As frmMain = Global.ElriRio.My.MyProject.Forms.frmMain
        f.Show()
        f.Hide()
        Click(StartTests.Opt(f, "GarmentType", "Blouses"))
        Click(StartTests.Opt(f, "UStyle", "Classic"))
        Click(StartTests.Opt(f, "BDarts", "Center Back"))
        f.btnDraft.PerformClick()

        AssertDrafted(f, "Center Back darts", True)
        Assert.NotEqual(0.0, modGlobals.gdpCbNeck.X)
        f.Dispose()
        Global.ElriRio.My.MyProject.Forms.frmDialog.Dispose()
    End Sub

End Class
