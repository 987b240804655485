Imports System.Reflection
Imports CalvaNia

''' <summary>
''' Designing a style on each of the seven design screens (each on this program's own layers): the screen opens from the garment menu,
''' drafts its first style, and the option picked redrafts the pattern with the piece it adds.
''' </summary>
Public Class DesignTests

    ''' <summary>Picks a tab or a combo item, or clicks an option button as the user does.</summary>
    Private Shared Sub Pick(frm As Object, sPick As String)
        ' A combo is picked as "name=item": the item of that text in its drop-down list.
        Dim sName = sPick.Split("="c)(0), sItem = sPick.Substring(sName.Length).TrimStart("="c)
        Dim ctl As Object = frm.GetType().GetProperty(sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
        Dim page = TryCast(ctl, DevExpress.XtraTab.XtraTabPage)
        If page IsNot Nothing Then
            CType(page.Parent, DevExpress.XtraTab.XtraTabControl).SelectedTabPage = page
        ElseIf TypeOf ctl Is DevExpress.XtraEditors.ComboBoxEdit Then
            Dim cmb = CType(ctl, DevExpress.XtraEditors.ComboBoxEdit)
            Dim i = cmb.Properties.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToList().IndexOf(sItem)
            Assert.True(cmb.Enabled AndAlso i >= 0, sName & " lists no " & sItem & " (" & cmb.Properties.Items.Count & " items)")
            cmb.SelectedIndex = i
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
    <InlineData(modGlobals.Garment.eBlouses, "frmBlouses", "tabPocket,cmbPocket1=Patch", lyPocket1)>
    <InlineData(modGlobals.Garment.eSkirts, "frmSkirts", "optStyle22", lyUSBack)>
    <InlineData(modGlobals.Garment.eSkirts, "frmSkirts", "optStyle23", lyLSFront)>
    <InlineData(modGlobals.Garment.eJackets, "frmJackets", "optStyle17", lyFBelt)>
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
        ' GetLayer knows this program's garment numbers: every piece lands on a pattern layer.
        Assert.True(before.Keys.All(Function(l) l >= lyUFront), String.Join(",", before.Keys))

        For Each sPick In sPicks.Split(","c)
            Pick(frm, sPick)
        Next
        ' The option's piece is drafted on its layer, and every piece on a pattern layer (crinoline,
        ' petticoat and trench coat belt included).
        Dim after = SloperTests.LayerCounts(modGlobals.gActiveCAD)
        Assert.Contains(iLayer, after.Keys)
        Assert.True(after.Keys.All(Function(l) l >= lyUFront), String.Join(",", after.Keys))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Sleeve, Cap Settings of a Set In sleeve: Up and Down step the cap ease by 0.1 and redraft the
    ''' sleeve to it (the Cap Ease box shows the new cap difference); Reset gives back the first draft.
    ''' </summary>
    <Theory>
    <InlineData(modGlobals.Garment.eBlouses, "frmBlouses", "tabSleeve")>
    <InlineData(modGlobals.Garment.eDresses, "frmDresses", "tabSleeve")>
    <InlineData(modGlobals.Garment.eJackets, "frmJackets", "tabSleeve")>
    <InlineData(modGlobals.Garment.eJumpsuits, "frmJumpsuits", "tabSleeve")>
    <InlineData(modGlobals.Garment.eSheaths, "frmSheaths", "tabSleeves")>
    Public Sub CapButtonsStepTheSleeveCapEase(iGarment As Integer, sForm As String, sTab As String)
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmMain.MdiChildren.Single(Function(f) f.Name = sForm)
        Pick(frm, sTab)
        Pick(frm, "optSleeve2")
        Dim lbl = frm.Controls.Find("lblCapEase", True)(0)
        Dim sFirst As String = lbl.Text
        Dim dFirst As Double = SloperTests.DrawnLength(modGlobals.gActiveCAD)
        Dim btn = Function(sName As String) CType(frm.Controls.Find(sName, True)(0), DevExpress.XtraEditors.SimpleButton)

        btn("cmdCapUp").PerformClick()
        Dim dUp As Double = SloperTests.DrawnLength(modGlobals.gActiveCAD)
        Assert.Equal(0.1, modStructures.udtSetting.SleeveCapEase, 6)
        Assert.NotEqual(dFirst, dUp)
        btn("cmdCapUp").PerformClick()
        Assert.Equal(0.2, modStructures.udtSetting.SleeveCapEase, 6)
        Assert.NotEqual(sFirst, lbl.Text)
        btn("cmdCapDown").PerformClick()
        Assert.Equal(0.1, modStructures.udtSetting.SleeveCapEase, 6)
        Assert.Equal(dUp, SloperTests.DrawnLength(modGlobals.gActiveCAD), 6)
        btn("cmdCapReset").PerformClick()
        Assert.Equal(0.0, modStructures.udtSetting.SleeveCapEase)
        Assert.Equal(dFirst, SloperTests.DrawnLength(modGlobals.gActiveCAD), 6)
        Assert.Equal(sFirst, lbl.Text)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A setting picked from its list after the options that enable it: the value is stored and the
    ''' draft follows it (Jumpsuits blousing and knee depth, a skirt's CF extension, a jacket's front yoke
    ''' depth, a corset's back waist depth); each screen's settings lists hold the values to pick (a
    ''' blouse's chest ease, a dress's blousing, a jacket's neck width, a jumpsuit's crotch ease, pants'
    ''' side seam move, a sheath's hem width, a skirt's waist ease, an accessory's width), and the flare of
    ''' culottes and flared pants redrafts without the skirts' hem sweep rule.
    ''' </summary>
    <Theory>
    <InlineData(modGlobals.Garment.eBlouses, "frmBlouses", "cmbChestEase=4")>
    <InlineData(modGlobals.Garment.eDresses, "frmDresses", "cmbBlousing=2")>
    <InlineData(modGlobals.Garment.eJackets, "frmJackets", "cmbNeckWidth=1")>
    <InlineData(modGlobals.Garment.eJumpsuits, "frmJumpsuits", "cmbCrotchEase=1.5")>
    <InlineData(modGlobals.Garment.ePants, "frmPants", "cmbSsMove=0.5")>
    <InlineData(modGlobals.Garment.eSheaths, "frmSheaths", "cmbHem=1")>
    <InlineData(modGlobals.Garment.eSkirts, "frmSkirts", "cmbWaistEase=2")>
    <InlineData(modGlobals.Garment.eAccessory, "frmAccessories", "cmbWidth=24")>
    <InlineData(modGlobals.Garment.eJumpsuits, "frmJumpsuits", "optPStyle4,cmbFlare=6")>
    <InlineData(modGlobals.Garment.ePants, "frmPants", "optLegCut3,cmbFlare=6")>
    <InlineData(modGlobals.Garment.eJumpsuits, "frmJumpsuits", "optBodLength1,cmbBlousing=2")>
    <InlineData(modGlobals.Garment.eJumpsuits, "frmJumpsuits", "cmbKneeDepth=16")>
    <InlineData(modGlobals.Garment.eSkirts, "frmSkirts", "cmbCfExtension=1")>
    <InlineData(modGlobals.Garment.eJackets, "frmJackets", "optStyle20,optYokeSeam5,cmbFYokeDepth=2.5")>
    <InlineData(modGlobals.Garment.eBlouses, "frmBlouses", "optStyle34,cmbCbWaistDepth=3.5")>
    Public Sub SettingPickedFromItsListRedraftsTheStyle(iGarment As Integer, sForm As String, sPicks As String)
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmMain.MdiChildren.Single(Function(f) f.Name = sForm)
        Dim sAll = sPicks.Split(","c)
        For Each sPick In sAll.Take(sAll.Length - 1)
            Pick(frm, sPick)
        Next
        Dim dBefore As Double = SloperTests.DrawnLength(modGlobals.gActiveCAD)
        Pick(frm, sAll.Last())
        Assert.NotEqual(dBefore, SloperTests.DrawnLength(modGlobals.gActiveCAD))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Jackets, Details: the Godet Height and Godet Width of Hemline Godets and the Hemline Width of a
    ''' Ruffle each redraft the hem piece, and the Style Summary shows the width picked.
    ''' </summary>
    <Fact>
    Public Sub JacketHemlineListsRedraftTheGodetAndTheRuffle()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eJackets
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmJackets
        For Each sPick In {"tabDetails,optHem6", "cmbGodetHeight=3.5", "cmbGodetWidth=4", "optHem1", "cmbRuffleWidth=2.5"}
            Dim dBefore As Double = SloperTests.DrawnLength(modGlobals.gActiveCAD)
            For Each s In sPick.Split(","c)
                Pick(frm, s)
            Next
            Assert.True(dBefore <> SloperTests.DrawnLength(modGlobals.gActiveCAD), sPick & " leaves the draft as it was")
        Next
        Pick(frm, "tabSummary")
        Dim sText = System.Text.RegularExpressions.Regex.Replace(File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents", "HTML", "Summary.htm")), "(\s*<[^>]+>\s*)+", " ")
        Assert.Contains("Hemline Width: 2.5 ", sText)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Dresses, an Empire Waist bodice with a Pointed Down back waist and a Straight front waist: the Style
    ''' Summary's Back Waist Style row shows the back waist picked, not the front's.
    ''' </summary>
    <Fact>
    Public Sub DressSummaryShowsTheBackWaistStylePicked()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eDresses
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmDresses
        Pick(frm, "optBodLength3")
        Assert.True(frm.optBWaistStyle3.Enabled)
        Pick(frm, "optFWaistStyle1")
        Pick(frm, "optBWaistStyle3")
        Pick(frm, "tabSummary")
        Dim sText = System.Text.RegularExpressions.Regex.Replace(File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents", "HTML", "Summary.htm")), "(\s*<[^>]+>\s*)+", " ")
        Assert.Contains("Front Waist Style: Straight ", sText)
        Assert.Contains("Back Waist Style: Pointed Down ", sText)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A Classic front cut on the fold: the Dresses front, and the Skirts front, whose outline ends with its centre-front
    ''' hem drop back up along the fold (its allowance ran 0.625 past the fold there, from the drop to the hem).
    ''' </summary>
    <Theory>
    <InlineData(modGlobals.Garment.eDresses, "frmDresses", lyUFront, 1.5)>
    <InlineData(modGlobals.Garment.eSkirts, "frmSkirts", lyLFront, 0)>
    Public Sub ClassicFrontSeamAllowanceRunsOpenAlongItsFold(iGarment As Integer, sForm As String, iLayer As Integer, dPast As Double)
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        ' The front is cut on the fold (its centre front at x = 0 is a marking, not a seam), so the
        ' allowance goes round the other edges and no further past the fold than dPast allowances.
        Assert.Equal(0, modStructures.udtStyle.UClosure)
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, xMax As Double = Double.MinValue
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim r, g, b As Integer, x1, y1, x2, y2 As Double
            cad.GetColorRGB(h, r, g, b)
            If cad.GetLayer(h) = iLayer AndAlso System.Drawing.Color.FromArgb(r, g, b).ToArgb() = colSeams.ToArgb() AndAlso cad.GetEntityExtents(h, x1, y1, x2, y2) Then xMax = Math.Max(xMax, x2)
            bMore = cad.Next(h)
        Loop
        Assert.InRange(Math.Round(xMax, 6), 0, dPast * modStructures.udtSetting.SeamAll)
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = sForm).Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Empire Waist with the Gathered skirt and No Train: the back spans its quarter width and two seam allowances, no
    ''' cut-on train beyond its centre back (it ran to -49.66, as Cut On draws it); it lies clear of the front, named.
    ''' </summary>
    <Fact>
    Public Sub EmpireGatheredSkirtDraftsNoTrainUnlessOnePicked()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eDresses
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmMain.MdiChildren.Single(Function(f) f.Name = "frmDresses")
        modStructures.udtText.PrintText = True
        For Each sPick In {"optBodLength3", "tabSkirt", "optDressSkirt4"}
            Pick(frm, sPick)
        Next
        Assert.Equal(0, modStructures.udtStyle.TrainStyle)
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, xFront As Double = Double.MaxValue, sNames As String = ""
        Dim xBack As Double = Double.MaxValue, xBackMax As Double = Double.MinValue, xName As Double = 0
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x1, y1, x2, y2 As Double
            If cad.GetTextString(h) = "" AndAlso cad.GetLayer(h) = lyLFront AndAlso cad.GetEntityExtents(h, x1, y1, x2, y2) Then xFront = Math.Min(xFront, x1)
            If cad.GetTextString(h) = "" AndAlso cad.GetLayer(h) = lyLBack AndAlso cad.GetEntityExtents(h, x1, y1, x2, y2) Then xBack = Math.Min(xBack, x1) : xBackMax = Math.Max(xBackMax, x2)
            If cad.GetTextString(h) = "Pattern: Skirt Back" AndAlso cad.GetEntityExtents(h, x1, y1, x2, y2) Then xName = x1
            sNames &= cad.GetTextString(h) & ";"
            bMore = cad.Next(h)
        Loop
        Dim dQuarter = modStructures.udtSetting.SkirtGathers * (modStructures.udtMeas.WaistCir + modStructures.udtSetting.WaistEase) / 4
        Assert.InRange(Math.Round(xBackMax - xBack, 6), 0, dQuarter + 2 * modStructures.udtSetting.SeamAll)
        Assert.Contains("Pattern: Skirt Back;", sNames)
        Assert.InRange(xName, xBack, xBackMax)
        Assert.True(xBackMax < xFront, "back " & xBack & ".." & xBackMax & " over the front from " & xFront)
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The front's hem: a hem line to the centre front and the hem allowance below it (a Waist Length dress's Classic skirt
    ''' drew neither, a jacket no allowance: the hem routines took this program's garment numbers for other product lines).
    ''' </summary>
    <Theory>
    <InlineData(modGlobals.Garment.eDresses, "frmDresses", "optBodLength1,tabSkirt,optDressSkirt1")>
    <InlineData(modGlobals.Garment.eJackets, "frmJackets", "optStyle1")>
    Public Sub FrontHemHasItsLineAndAllowance(iGarment As Integer, sForm As String, sPicks As String)
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = iGarment
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmMain.MdiChildren.Single(Function(f) f.Name = sForm)
        For Each sPick In sPicks.Split(","c)
            Pick(frm, sPick)
        Next
        ' The hem-coloured lines level across to the centre front (x = 0).
        Dim cad = modGlobals.gActiveCAD
        Dim ys As New List(Of Double)
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim r, g, b As Integer, x1, y1, x2, y2 As Double
            cad.GetColorRGB(h, r, g, b)
            If System.Drawing.Color.FromArgb(r, g, b).ToArgb() = colHemlineSeam.ToArgb() AndAlso cad.GetEntityExtents(h, x1, y1, x2, y2) AndAlso y1 = y2 AndAlso Math.Round(x2, 6) = 0 Then ys.Add(y1)
            bMore = cad.Next(h)
        Loop
        Assert.Equal(2, ys.Distinct().Count())
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A dress's skirt pieces are named and seamed on the layer their outline is drawn on (the skirt's lower layers),
    ''' Waist Length Classic, Empire Yoked's lower skirt and Drop Gored's side panels alike, and Waist Length Gored and Tiered at
    ''' the screen's default count (which drew no gores, and flat tiers): every name lies within its own
    ''' layer's piece, and no layer (a hem allowance drawn apart from its piece) is left without a name.
    ''' </summary>
    <Theory>
    <InlineData("optBodLength1", "optDressSkirt1")>
    <InlineData("optBodLength3", "optDressSkirt6")>
    <InlineData("optBodLength4", "optDressSkirt5")>
    <InlineData("optBodLength1", "optDressSkirt5")>
    <InlineData("optBodLength1", "optDressSkirt12")>
    Public Sub DressSkirtPiecesAreNamedOnTheirOutlinesLayer(sLength As String, sSkirt As String)
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eDresses
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmMain.MdiChildren.Single(Function(f) f.Name = "frmDresses")
        modStructures.udtText.PrintText = True
        For Each sPick In {sLength, "tabSkirt", sSkirt}
            Pick(frm, sPick)
        Next
        Dim cad = modGlobals.gActiveCAD
        Dim pieces As New Dictionary(Of Integer, Double()), names As New List(Of Tuple(Of Integer, Double, Double))
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x1, y1, x2, y2 As Double
            Dim l As Integer = cad.GetLayer(h)
            If cad.GetEntityExtents(h, x1, y1, x2, y2) AndAlso cad.GetTextString(h) = "" Then
                Dim b = If(pieces.ContainsKey(l), pieces(l), {x1, y1, x2, y2})
                pieces(l) = {Math.Min(b(0), x1), Math.Min(b(1), y1), Math.Max(b(2), x2), Math.Max(b(3), y2)}
            ElseIf cad.GetTextString(h).StartsWith("Pattern: ") Then
                names.Add(Tuple.Create(l, x1, y1))
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Contains(names, Function(n) n.Item1 = lyLFront)
        Assert.Contains(names, Function(n) n.Item1 = lyLBack)
        For Each n In names
            Assert.True(pieces.ContainsKey(n.Item1) AndAlso n.Item2 >= pieces(n.Item1)(0) AndAlso n.Item2 <= pieces(n.Item1)(2) AndAlso n.Item3 >= pieces(n.Item1)(1) AndAlso n.Item3 <= pieces(n.Item1)(3), "name on layer " & n.Item1 & " off its piece")
        Next
        Assert.True(pieces.Keys.All(Function(l) names.Any(Function(n) n.Item1 = l)), "layers " & String.Join(",", pieces.Keys) & " not all named")
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Jackets Classic with Lining and Facings: the lining front and back are named on the layers their hems and
    ''' hem allowances are drawn on.
    ''' </summary>
    <Fact>
    Public Sub JacketLiningPiecesAreNamedWithTheirHemAllowance()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eJackets
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmMain.MdiChildren.Single(Function(f) f.Name = "frmJackets")
        modStructures.udtText.PrintText = True
        For Each sPick In {"optStyle1", "tabCollar", "optLining2"}
            Pick(frm, sPick)
        Next
        Dim cad = modGlobals.gActiveCAD
        Dim names As New List(Of String), hems As New List(Of Integer)
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim r, g, b As Integer
            cad.GetColorRGB(h, r, g, b)
            If cad.GetTextString(h).StartsWith("Pattern: ") Then names.Add(cad.GetLayer(h) & " " & cad.GetTextString(h))
            If System.Drawing.Color.FromArgb(r, g, b).ToArgb() = colHemlineSeam.ToArgb() Then hems.Add(cad.GetLayer(h))
            bMore = cad.Next(h)
        Loop
        Assert.Contains(lyFacingSideFront & " Pattern: Lining Front", names)
        Assert.Contains(lyFacingBack & " Pattern: Lining Back", names)
        Assert.Contains(lyFacingSideFront, hems)
        Assert.Contains(lyFacingBack, hems)
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub KnifePleatedPeplumMarksTheHalfPleatAtBothEdges()
        StartTests.StartUp()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        ' A waist of 7 + 7 with 8 pleats 2 wide: 3 full pleats a side, a piece 14 + 4 * 2 - 1 = 21 wide.
        modGlobals.gdFWaistLength = 7 : modGlobals.gdBWaistLength = 7
        modStructures.udtStyle.NumPleats = 8 : modStructures.udtStyle.UClosure = 4
        modStructures.udtSetting.PleatWidth = 2 : modStructures.udtSetting.FinLength = 6 : modStructures.udtSetting.RaiseWaist = 0
        modPeplumStyles.PeplumKnifePleatedSkirt()
        Dim cad = modGlobals.gActiveCAD
        Dim legs As New List(Of Double)
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x0, y0, x1, y1 As Double
            Dim r, g, b As Integer
            cad.GetColorRGB(h, r, g, b)
            If cad.GetLayer(h) = lyLFront AndAlso cad.GetKind(h) = 1 AndAlso System.Drawing.Color.FromArgb(r, g, b).ToArgb() = colMarking.ToArgb() _
                AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) AndAlso x1 - x0 < 0.001 AndAlso Math.Abs(y1 - y0 - 6) < 0.001 Then legs.Add(x0)
            bMore = cad.Next(h)
        Loop
        ' The half-pleat legs sit half a pleat in from each edge, so the outermost legs are 21 - 2 apart.
        Assert.Equal(19.0, legs.Max() - legs.Min(), 3)
    End Sub

    <Fact>
    Public Sub ClassicBlouseFrontHasItsCentreFrontAndSkirtsDraftOnTheLowerLayers()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eBlouses
        modStartUp.ChangeGarmentType()
        ' The Jewel neckline (1) is not one of the necklines drawn without a centre front.
        Assert.Equal(1, modStructures.udtStyle.FNeckline)
        Dim cad = modGlobals.gActiveCAD
        Dim lines As New List(Of Double())
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x1, y1, x2, y2 As Double
            If cad.GetLayer(h) = lyUFront AndAlso cad.GetEntityExtents(h, x1, y1, x2, y2) Then lines.Add({x1, y1, x2, y2})
            bMore = cad.Next(h)
        Loop
        ' The front's outermost edge is a line from neck to hem: its centre front (with the closure).
        Dim xEdge = lines.Max(Function(l) l(2))
        Assert.Contains(lines, Function(l) l(2) - l(0) < 0.001 AndAlso Math.Abs(l(0) - xEdge) < 0.01 AndAlso l(3) - l(1) > 5)
        ' 0.8 typed in the front armhole Up/Down, then a click into its box: the armhole is redrawn from it.
        Dim dArm As Double = modGlobals.gdFArmLength
        Dim txt = oForms.frmBlouses.seFArmUpDown.Controls.OfType(Of System.Windows.Forms.TextBox)().Single()
        txt.Text = "0.8"
        For Each sOn In {"OnMouseDown", "OnMouseUp"}
            GetType(System.Windows.Forms.Control).GetMethod(sOn, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(txt, {New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.Left, 1, 2, 2, 0)})
        Next
        Assert.Equal(0.8, modStructures.udtSetting.FChestLevel, 6)
        Assert.NotEqual(dArm, modGlobals.gdFArmLength)
        oForms.frmBlouses.Dispose()

        modGlobals.giGarmentType = modGlobals.Garment.eSkirts
        modStartUp.ChangeGarmentType()
        Assert.Equal({lyLFront, lyLBack, lyWaistband}, SloperTests.LayerCounts(modGlobals.gActiveCAD).Keys.OrderBy(Function(k) k))
        oForms.frmSkirts.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub RoundedGodetTopArcRisesJustAboveItsSides()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modStructures.udtText.PrintText = False
        modStructures.udtSetting.SeamAll = 0
        modStructures.udtSetting.GodetWidth = 6
        modStructures.udtSetting.GodetHeight = 10
        modHemlineTreatments.DrawRoundedGodet()
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, bMore As Boolean = cad.First(h), iArcs As Integer
        Do While bMore
            Dim cx, cy, r, a0, span As Double
            If cad.GetKind(h) = 8 AndAlso cad.GetArcData(h, cx, cy, r, a0, span) Then
                iArcs += 1
                ' The top runs from side top to side top (Y 9.25) through the middle at the full height.
                Assert.Equal(10, cy + r, 3)
            End If
            bMore = cad.Next(h)
        Loop
        Assert.Equal(1, iArcs)
    End Sub

    ''' <summary>
    ''' The half circle train godet of a train 20 long and 10 high: its hem is a half circle over its 60 wide base, an
    ''' arc of the full height (30) as radius.
    ''' </summary>
    <Fact>
    Public Sub TrainSemiCircleGodetHemIsAHalfCircleOverItsBase()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modStructures.udtText.PrintText = False
        modStructures.udtSetting.SeamAll = 0
        modStructures.udtSetting.GodetHeight = 10
        modStructures.udtSetting.TrainLength = 20
        modTrainStyles.DrawTrainSemiCircleGodet()
        Dim cad = modGlobals.gActiveCAD
        Dim h As Long = -1, bMore As Boolean = cad.First(h), iArcs As Integer
        Do While bMore
            Dim cx, cy, r, a0, span As Double
            If cad.GetLayer(h) = lyBTrain AndAlso cad.GetKind(h) = 8 AndAlso cad.GetArcData(h, cx, cy, r, a0, span) Then
                iArcs += 1
                Assert.Equal(30, r, 3)
            End If
            bMore = cad.Next(h)
        Loop
        Assert.True(iArcs > 0)
    End Sub

    <Fact>
    Public Sub PatiyalaSalwaarClosesItsHemAndCarriesItsLabel()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modStructures.udtText.PrintText = True
        modStructures.udtSetting.SeamAll = 0
        modStructures.udtMeas.HipCir = 38
        modStructures.udtSetting.HipEase = 2
        modStructures.udtSetting.PantsFinLength = 30
        modStructures.udtSetting.HipDepth = 8
        modStructures.udtSetting.PantHemCir = 16
        modGlobals.gdCrotchDepth = 10
        modEthnicPants.PatiyalaSalwaarPants()
        Dim cad = modGlobals.gActiveCAD
        Dim hems As Integer, texts As Integer
        Dim h As Long = -1, bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x1, y1, x2, y2 As Double
            If cad.GetLayer(h) = lyLFront AndAlso cad.GetTextString(h).StartsWith("Pattern: ") Then texts += 1
            ' The hem: a line along Y 0 from the side hem (X -20) to the hem point (X -12).
            If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x1, y1) AndAlso cad.GetPoint(h, 1, x2, y2) AndAlso
                Math.Abs(y1) < 0.001 AndAlso Math.Abs(y2) < 0.001 AndAlso Math.Abs(Math.Abs(x2 - x1) - 8) < 0.001 Then hems += 1
            bMore = cad.Next(h)
        Loop
        Assert.Equal(1, hems)
        Assert.Equal(1, texts)
    End Sub

    ''' <summary>
    ''' Knit pants with the stretch reducing them to 0.9: each grainline lies midway between the side hip and the
    ''' crotch point, whose widths are already reduced, not reduced a second time.
    ''' </summary>
    <Fact>
    Public Sub KnitPantGrainlinesLieMidwayAcrossTheReducedPiece()
        Dim oForms = SloperTests.OpenChart()
        Dim dReduction = modStructures.udtSetting.StretchReduction
        modStructures.udtSetting.StretchReduction = 0.9
        modStructures.udtSetting.SSMove = 0
        Dim cfWaist, cbWaist, fSideWaist, bSideWaist, fMidHip, bMidHip, fSideHip, bSideHip As modStructures.Point2d
        Dim fCrotch, bCrotch, fMidCrotch, bMidCrotch As modStructures.Point2d
        Dim dFWaist, dBWaist, dFGrain, dBGrain, dFHem, dBHem, dFExt, dBExt As Double
        modCalcPantDarts.GetKnitPantDimensions(cfWaist, cbWaist, fSideWaist, bSideWaist, fMidHip, bMidHip, fSideHip, bSideHip,
            fCrotch, bCrotch, fMidCrotch, bMidCrotch, dFWaist, dBWaist, dFGrain, dBGrain, dFHem, dBHem, dFExt, dBExt)
        modStructures.udtSetting.StretchReduction = dReduction
        Assert.Equal((fCrotch.X - fSideHip.X) / 2, dFGrain, 6)
        Assert.Equal((bSideHip.X - bCrotch.X) / 2, dBGrain, 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The Casual shirt sheath with a waist fit other than fitted (1) or straight (2): its skirt hangs from each piece's own side,
    ''' so neither piece spans more than the half body width the two share (the hip width was taken negative, so the skirt's
    ''' side ran out past the centre front and past the centre back).
    ''' </summary>
    <Fact>
    Public Sub CasualShirtSheathHangsItsSkirtFromEachPiecesSide()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSheaths
        modStartUp.ChangeGarmentType()
        Dim cad = modGlobals.gActiveCAD
        cad.ClearDrawing()
        modStructures.udtSetting.SeamAll = 0
        modStructures.udtStyle.WaistFit = 3
        modStructures.udtStyle.HemShape = 1
        modStructures.udtStyle.HemlineSweep = 1
        modShirtStyles.CasualShirtFront()
        Dim xMin As New Dictionary(Of Integer, Double), xMax As New Dictionary(Of Integer, Double)
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x1, y1, x2, y2 As Double
            Dim l = cad.GetLayer(h)
            If cad.GetTextString(h) = "" AndAlso cad.GetEntityExtents(h, x1, y1, x2, y2) Then
                xMin(l) = Math.Min(If(xMin.ContainsKey(l), xMin(l), Double.MaxValue), x1)
                xMax(l) = Math.Max(If(xMax.ContainsKey(l), xMax(l), Double.MinValue), x2)
            End If
            bMore = cad.Next(h)
        Loop
        Dim dChest = modGlobals.gdFrontChest
        Assert.Equal(dChest, modGlobals.gdFrontHip)
        Assert.Equal(modGlobals.gdBackChest, modGlobals.gdBackHip)
        ' Front and back share the half body width: neither piece spans it.
        Assert.InRange(xMax(lyUFront) - xMin(lyUFront), dChest, modGlobals.gdBodyWidth)
        Assert.InRange(xMax(lyUBack) - xMin(lyUBack), modGlobals.gdBackChest, modGlobals.gdBodyWidth)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmMain.MdiChildren.Single(Function(f) f.Name = "frmSheaths").Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>Opens the skirts screen, which drafts its first style, and starts a fresh CAD view.</summary>
    Private Shared Sub OpenSkirts()
        SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSkirts
        modStartUp.ChangeGarmentType()
        modStructures.udtSetting.SeamAll = 0
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
    End Sub

    ''' <summary>The height from the lowest to the highest end of the lines on a layer.</summary>
    Private Shared Function LineDepth(iLayer As Integer) As Double
        Dim cad = modGlobals.gActiveCAD
        Dim dLow As Double = Double.MaxValue, dHigh As Double = Double.MinValue
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetLayer(h) = iLayer AndAlso cad.GetKind(h) = 1 Then
                For i = 0 To 1
                    Dim x, y As Double
                    cad.GetPoint(h, i, x, y)
                    dLow = Math.Min(dLow, y) : dHigh = Math.Max(dHigh, y)
                Next
            End If
            bMore = cad.Next(h)
        Loop
        Return dHigh - dLow
    End Function

    ''' <summary>
    ''' The elastic yoke skirt: the yoke front and back each reach the yoke depth less its centre
    ''' drop, the back's lower edge level with the end of its centre back.
    ''' </summary>
    <Fact>
    Public Sub ElasticYokeFrontAndBackReachTheYokeDepth()
        OpenSkirts()
        ' Waist 4 pairs the elastic yoke front with its elastic back.
        modStructures.udtStyle.LWaist = 4
        modStructures.udtStyle.LClosure = 1
        modSkirtsYoked.DartedSkirtElasticYokeFront()
        With modStructures.udtSetting
            Assert.Equal(.LYokeDepth - .CfDrop, LineDepth(lyYFront), 6)
            Assert.Equal(.LYokeDepth - .CbDrop, LineDepth(lyYBack), 6)
        End With
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>
    ''' The yoked flared skirt back, drafted on its own: a hem flare of 2 swings the side seam's hem end 2
    ''' out from where it ends with no flare.
    ''' </summary>
    <Fact>
    Public Sub FlaredYokeBackFlaresItsSideSeamByTheHemFlare()
        OpenSkirts()
        Dim dSides As New List(Of Double)
        For Each dFlare In {0.0, 2.0}
            modStructures.udtSetting.HemFlare = dFlare
            modSkirtsFlared.FlaredYokeSkirtBack()
            ' The side seam ends at the hem's side end: the farthest line end near the hem line.
            Dim cad = modGlobals.gActiveCAD, dSide = Double.MinValue, h As Long = -1
            Dim bMore As Boolean = cad.First(h)
            Do While bMore
                Dim x0, y0, x1, y1 As Double
                If cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then
                    If y0 < 1 Then dSide = Math.Max(dSide, x0)
                    If y1 < 1 Then dSide = Math.Max(dSide, x1)
                End If
                bMore = cad.Next(h)
            Loop
            dSides.Add(dSide)
            cad.ClearDrawing()
        Next
        Assert.InRange(dSides(1) - dSides(0), 1.9, 2.1)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>The extents (left, bottom, right, top) of the entities on each layer.</summary>
    Private Shared Function LayerExtents() As Dictionary(Of Integer, Double())
        Dim cad = modGlobals.gActiveCAD
        Dim ext As New Dictionary(Of Integer, Double())
        Dim h As Long = -1
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            Dim x1, y1, x2, y2 As Double
            If cad.GetEntityExtents(h, x1, y1, x2, y2) Then
                Dim e As Double() = Nothing
                If ext.TryGetValue(cad.GetLayer(h), e) Then
                    ext(cad.GetLayer(h)) = {Math.Min(e(0), x1), Math.Min(e(1), y1), Math.Max(e(2), x2), Math.Max(e(3), y2)}
                Else
                    ext(cad.GetLayer(h)) = {x1, y1, x2, y2}
                End If
            End If
            bMore = cad.Next(h)
        Loop
        Return ext
    End Function

    ''' <summary>
    ''' A jumpsuit's princess seam pants: with no waistline (upper length 0) the four panels move as
    ''' for a waist length (1), only 3 less far down; with upper length 3 they move as for 1.
    ''' </summary>
    <Fact>
    Public Sub JumpsuitPrincessPantPanelsMoveForEachUpperLength()
        SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eJumpsuits
        modStartUp.ChangeGarmentType()
        modStructures.udtSetting.SeamAll = 0
        Dim drafts As New Dictionary(Of Integer, Dictionary(Of Integer, Double()))
        For Each iLength In {1, 0, 3}
            modStructures.udtStyle.ULength = iLength
            modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
            modSlackStyles.PrincessSeamPantFront()
            modSlackStyles.PrincessSeamPantBack()
            drafts(iLength) = LayerExtents()
        Next
        For Each iLayer In {lyLFront, lyLSFront, lyLBack, lyLSBack}
            For k = 0 To 3
                Assert.Equal(drafts(1)(iLayer)(k) + If(k Mod 2 = 1, 3, 0), drafts(0)(iLayer)(k), 6)
                Assert.Equal(drafts(1)(iLayer)(k), drafts(3)(iLayer)(k), 6)
            Next
        Next
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>
    ''' Hem shape 8 (dolman) cuts a slit from 2 right of the back elbow down to the hem, 2 in from the back
    ''' wrist, and swings the back and front wrists apart about its top: the loop marks 2 up each slit
    ''' edge sit level, on the sleeve and on its hem facing alike.
    ''' </summary>
    <Fact>
    Public Sub DolmanHemSlitMarksSitLevelAcrossTheSlit()
        modGlobals.gActiveCAD = New CADEngine.NET.CADControl()
        modStructures.udtText.PrintText = False
        modStructures.udtSetting.SeamAll = 0
        modStructures.udtSetting.SleeveLength = 20
        modStructures.udtSetting.SleeveHemCir = 10
        modStructures.udtSetting.FacingWidth = 2
        modStructures.udtStyle.SleeveSeam = 1
        modStructures.udtStyle.SleeveHemShape = 8
        modStructures.udtStyle.SleeveCuff = 0
        modStructures.udtStyle.SleeveDetachable = False
        modStructures.udtStyleText.UStyle = ""
        Dim tSleeves = GetType(modSleeves)
        Dim Pt = Function(x As Double, y As Double) New modStructures.Point2d With {.X = x, .Y = y}
        For Each kv In {("BBicep", CObj(7.0)), ("FBicep", CObj(6.0)), ("Bicep", CObj(13.0)),
                        ("BUArmPt", CObj(Pt(-7, 20))), ("FUarmPt", CObj(Pt(6, 20))),
                        ("BElbowPt", CObj(Pt(-5.5, 8))), ("FElbowPt", CObj(Pt(5.5, 8)))}
            tSleeves.GetField(kv.Item1, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, kv.Item2)
        Next
        ' The sleeve's underarm seam and hem, which draws the hem facing (layer 124) as well.
        modSleeves.DrawSleeveUnderarmSeam(20, 0)
        ' Each piece (the sleeve on its layer, the facing on 124) has its two marks level, 2 up the two
        ' edges of the slit that opened symmetrically about its top.
        Dim cad = modGlobals.gActiveCAD
        Dim marks As New Dictionary(Of Integer, List(Of Double))
        Dim h As Long = -1, bMore As Boolean = cad.First(h)
        Do While bMore
            Dim cx, cy As Double
            If cad.GetKind(h) = 3 AndAlso cad.GetPoint(h, 0, cx, cy) Then
                If Not marks.ContainsKey(cad.GetLayer(h)) Then marks(cad.GetLayer(h)) = New List(Of Double)
                marks(cad.GetLayer(h)).Add(cy)
            End If
            bMore = cad.Next(h)
        Loop
        Assert.NotEmpty(marks)
        For Each ys In marks.Values
            Assert.Equal(2, ys.Count)
            Assert.Equal(ys(0), ys(1), 3)
        Next
    End Sub

    ''' <summary>
    ''' Skirts, Dirndl and Crinoline with a seam allowance: the dirndl piece gets its allowance on the
    ''' layer it is drawn on (from the Skirts screen and as a historic petticoat alike), and so do the
    ''' crinoline's back and side back.
    ''' </summary>
    <Fact>
    Public Sub PetticoatPiecesGetTheirSeamAllowance()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.eSkirts
        modStartUp.ChangeGarmentType()
        Dim frm = oForms.frmMain.MdiChildren.Single(Function(f) f.Name = "frmSkirts")
        Dim Seams = Function(iLayer As Integer) As Integer
                        Dim n As Integer = 0
                        Dim h As Long = -1
                        Dim bMore As Boolean = modGlobals.gActiveCAD.First(h)
                        Do While bMore
                            Dim r, g, b As Integer
                            modGlobals.gActiveCAD.GetColorRGB(h, r, g, b)
                            If modGlobals.gActiveCAD.GetLayer(h) = iLayer AndAlso System.Drawing.Color.FromArgb(r, g, b).ToArgb() = colSeams.ToArgb() Then n += 1
                            bMore = modGlobals.gActiveCAD.Next(h)
                        Loop
                        Return n
                    End Function
        Pick(frm, "optStyle24")
        Assert.True(modStructures.udtSetting.SeamAll > 0)
        Assert.True(Seams(lyLFront) > 0)
        Pick(frm, "optStyle22")
        Assert.True(Seams(lyUBack) > 0)
        Assert.True(Seams(lyUSBack) > 0)
        ' The historic collection's dirndl is drawn on the upper front layer.
        modGlobals.giGarmentType = modGlobals.Garment.eHistoric
        modGlobals.gActiveCAD.ClearDrawing()
        modUnderSkirts.DirndlPetticoat()
        Assert.True(Seams(lyUFront) > 0)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
