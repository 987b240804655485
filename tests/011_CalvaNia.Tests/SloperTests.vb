Imports System.Reflection
Imports CalvaNia

''' <summary>
''' Designing a fitting garment (sloper): drafted from a measurement chart into the CAD view.
''' </summary>
Public Class SloperTests

    ''' <summary>Starts the program and opens the sample women's chart as the chart screen does.</summary>
    Friend Shared Function OpenChart() As Global.CalvaNia.My.MyProject.MyForms
        StartTests.StartUp()
        modLicense.StartProgram()
        modStructures.udtMeas.ChartName = "Cameo_Sample_Client_Women"
        modStructures.udtMeas.ChartType = 1
        modMeasuresDB.LoadMeasurementChart()
        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        oForms.frmMain.Show()
        Return oForms
    End Function

    ''' <summary>The number of entities on each layer of a CAD view.</summary>
    Friend Shared Function LayerCounts(cad As CADEngine.NET.CADControl) As Dictionary(Of Integer, Integer)
        Dim counts As New Dictionary(Of Integer, Integer)
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim l As Integer = cad.GetLayer(h)
            counts(l) = If(counts.ContainsKey(l), counts(l), 0) + 1
            bMore = cad.Next(h)
        Loop
        Return counts
    End Function

    ''' <summary>The summed length of every entity in a CAD view.</summary>
    Friend Shared Function DrawnLength(cad As CADEngine.NET.CADControl) As Double
        Dim h As Long = -1, dLength, dSum As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.EntityLength(h, dLength) Then dSum += dLength
            bMore = cad.Next(h)
        Loop
        Return dSum
    End Function

    ''' <summary>
    ''' The settings tab of Fitting Garments: an armhole or crotch arrow, or a value picked from a list,
    ''' redrafts the sloper and shows in the Style Summary; the Reset beside a spinner pair gives back
    ''' the first draft.
    ''' </summary>
    <Theory>
    <InlineData("optStyle1", "seFArmUpDown", "Front Armhole Shape Up: 0.1 clicks", "btnFArmReset")>
    <InlineData("optStyle1", "seBArmLeftRight", "Back Armhole Shape Right: 0.1 clicks", "btnBArmReset")>
    <InlineData("optStyle4", "seFPantUpDown", "Front Crotch Shape Up: 0.1 clicks", "btnFPantReset")>
    <InlineData("optStyle4", "seBPantLeftRight", "Back Crotch Shape Right: 0.1 clicks", "btnBPantReset")>
    <InlineData("optStyle1", "cmbChestEase=3", "Chest Ease: 3", "")>
    <InlineData("optStyle1", "cmbFNeckDepth=0", "Front Neckline Depth: 0", "")>
    <InlineData("optStyle1", "cmbNeckWidth=0.5", "Neckline Width: 0.5", "")>
    <InlineData("optStyle1", "cmbDartOverride=-0.25", "Dart Override: -0.25", "")>
    <InlineData("optStyle4", "cmbCfDrop=0.5", "", "")>
    Public Sub FitGarmentsSettingsRedraftTheSloper(sStyle As String, sSetting As String, sSummary As String, sReset As String)
        Dim oForms = OpenChart()
        oForms.frmWelcome.btnSlopers.PerformClick()
        Dim frm = oForms.frmSlopers
        Dim opt = CType(frm.Controls.Find(sStyle, True)(0), DevExpress.XtraEditors.CheckEdit)
        opt.Checked = True
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Dim dFirst As Double = DrawnLength(frm.CAD1)

        Dim ctl = frm.Controls.Find(sSetting.Split("="c)(0), True)(0)
        ' Its tab is opened, as the user opens it.
        Dim page = ctl.Parent
        Do Until TypeOf page Is DevExpress.XtraTab.XtraTabPage
            page = page.Parent
        Loop
        CType(page.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = CType(page, DevExpress.XtraTab.XtraTabPage)
        If TypeOf ctl Is DevExpress.XtraEditors.SpinEdit Then
            CType(ctl, DevExpress.XtraEditors.SpinEdit).UpButton()
        Else
            ' The value picked from the list, as its popup picks it.
            Dim cmb = CType(ctl, DevExpress.XtraEditors.ComboBoxEdit)
            Dim sItem = sSetting.Split("="c)(1)
            cmb.SelectedIndex = Enumerable.Range(0, cmb.Properties.Items.Count).First(Function(i) cmb.Properties.Items(i).ToString = sItem)
        End If
        Assert.NotEqual(dFirst, DrawnLength(frm.CAD1))
        If sSummary <> "" Then
            frm.tabPatterns.SelectedTabPage = frm.tabSummary
            Dim sText = System.Text.RegularExpressions.Regex.Replace(File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents", "HTML", "Summary.htm")), "(\s*<[^>]+>\s*)+", " ")
            Assert.Contains(sSummary, sText)
        End If
        If sReset <> "" Then
            CType(frm.Controls.Find(sReset, True)(0), DevExpress.XtraEditors.SimpleButton).PerformClick()
            Assert.Equal(0D, CType(ctl, DevExpress.XtraEditors.SpinEdit).Value)
            Assert.Equal(dFirst, DrawnLength(frm.CAD1), 6)
        End If
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub FittingGarmentsDraftsTheChartAndRedraftsOnAnotherStyle()
        Dim oForms = OpenChart()
        Assert.True(modGlobals.gbChartLoadedFlag)

        ' Home screen: Fitting Garments opens the sloper screen, which drafts its first style.
        oForms.frmWelcome.btnSlopers.PerformClick()
        Dim cad = oForms.frmSlopers.CAD1
        Assert.Same(cad, modGlobals.gActiveCAD)
        Assert.Equal("Fitting Dress", modStructures.udtStyleText.UStyle)
        ' Half the chest plus ease: (36 + 2.5) / 2.
        Assert.Equal((36 + modStructures.udtSetting.ChestEase) / 2, modGlobals.gdBodyWidth)
        ' The armhole refit raises the drop from the setting and stops past 4.
        Assert.InRange(modStructures.udtSetting.Armdrop, modStructures.udtSetting.ArmDropSetting, 4.125)
        Dim dress = LayerCounts(cad)
        ' Each piece is drawn on its upper layer: front, back, sleeve.
        Assert.Equal({lyUFront, lyUBack, lySleeve}, dress.Keys.OrderBy(Function(k) k))

        ' The Fitting Skirt button redrafts on the lower layers: front, back and waistband.
        Dim opt = oForms.frmSlopers.optStyle3
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Assert.Equal("Fitting Skirt", modStructures.udtStyleText.UStyle)
        Dim skirt = LayerCounts(cad)
        Assert.Equal({lyLFront, lyLBack, lyWaistband}, skirt.Keys.OrderBy(Function(k) k))

        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSlopers.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A jumpsuit shown with its sloper: the pants sloper back, like its front, is closed by its waist line, a line
    ''' across the top of the piece from centre back to the side waist.
    ''' </summary>
    <Fact>
    Public Sub JumpsuitPantsSloperBackIsClosedAtTheWaist()
        Dim oForms = OpenChart()
        modStructures.udtGlobal.ShowSloper = True
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eJumpsuits
        modStartUp.ChangeGarmentType()
        modStructures.udtGlobal.ShowSloper = False
        Dim cad = modGlobals.gActiveCAD
        For Each iLayer In {197, 198}
            Dim lines As New List(Of Double())
            Dim dTop As Double = Double.MinValue
            Dim h As Long = -1
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                Dim x0, y0, x1, y1 As Double
                If cad.GetLayer(h) = iLayer AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then
                    dTop = Math.Max(dTop, y1)
                    If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then lines.Add({x0, y0, x1, y1})
                End If
                bMore = cad.Next(h)
            Loop
            Assert.Equal(1, lines.Where(Function(l) dTop - l(1) < 2 AndAlso dTop - l(3) < 2 AndAlso Math.Abs(l(2) - l(0)) > 3).Count())
        Next
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmJumpsuits.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
