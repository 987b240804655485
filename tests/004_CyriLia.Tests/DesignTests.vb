' Drives the program's design screens through their own controls, as a user would, and checks the
' shared module state and the drawings that result. A test usually calls Home, raises Click on a
' garment button of frmWelcome, and finds the opened screen by the name left in
' modGlobals.gsFormFlag. It then clicks options, sets box text or spins spinners, and reads back
' modStructures and modGlobals, the entities in the CAD views, or the Dimensions.htm and
' Summary.htm pages written under gsSystemPath. The screens share module-level state, so a test's
' steps run in a fixed order on one form, and most tests dispose both the garment form and frmMain
' at the end.
Imports CyriLia
Imports System.Windows.Forms

''' <summary>
''' The design jobs as the home screen starts them: a garment button opens its screen, which drafts
''' the default style of that garment from the sample chart into the pattern view; option buttons
''' then change what is drawn.
''' </summary>
Public Class DesignTests

    ''' <summary>
    ''' Control.OnClick is protected, so it is found by reflection with the NonPublic and Instance
    ''' flags and invoked with EventArgs.Empty. This raises the control's Click event on any
    ''' Control, including option and check editors that have no PerformClick, so the form's own
    ''' handlers run as they would for a mouse click.
    ''' </summary>
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Startup runs in a fixed order: test startup, then program start, then frmMain is shown
    ''' through its My.Forms default instance. The tests then reach frmWelcome and the garment forms
    ''' through the same default-instance collection.
    ''' </summary>
    Private Shared Sub Home()
        StartTests.StartUp()
        modLicense.StartProgram()
        Global.CyriLia.My.MyProject.Forms.frmMain.Show()
    End Sub

    ''' <summary>
    ''' Each row gives the welcome button, the garment type number it must leave in giGarmentType,
    ''' and the form name it must open. For example, btnPants must set gsFormFlag to "frmPants" and
    ''' giGarmentType to 6.
    ''' </summary>
    <Theory>
    <InlineData("btnFitGarments", 1, "frmSlopers")>
    <InlineData("btnPants", 6, "frmPants")>
    <InlineData("btnSkirts", 8, "frmSkirts")>
    <InlineData("btnFoundation", 10, "frmFoundation")>
    <InlineData("btnSwimwear", 12, "frmSwimwear")>
    <InlineData("btnAccessories", 9, "frmAccessories")>
    Public Sub GarmentButtonOpensItsScreenAndDraftsTheDefaultStyle(sButton As String, iGarment As Integer, sForm As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        ' Controls.Find with True searches nested containers too. Taking element 0 means a
        ' misspelt control name fails with IndexOutOfRangeException rather than with a failed
        ' assert.
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        Assert.Equal(sForm, modGlobals.gsFormFlag)
        ' The OpenForms string indexer looks a form up by its Name and gives Nothing if none is
        ' open, so the Visible check that follows would then throw.
        Dim f As Form = Application.OpenForms(sForm)
        Assert.True(f.Visible)
        Assert.Equal(iGarment, modGlobals.giGarmentType)
        ' The default style must be drafted into whichever CAD view is active, whatever the
        ' garment.
        Assert.False(modGlobals.gActiveCAD.IsDrawingEmpty())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        ' Both forms are disposed so that the next Home gets fresh My.Forms default instances; the
        ' getter makes a new form once the old one is disposed.
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Each row gives the garment button, the style option on its screen, and the StyleName the
    ''' redraft must store. For example, btnSkirts with optStyle2 must give "Circle".
    ''' </summary>
    <Theory>
    <InlineData("btnPants", "optStyle2", "Princess")>
    <InlineData("btnSkirts", "optStyle2", "Circle")>
    <InlineData("btnFitGarments", "optStyle3", "Fitting Top")>
    Public Sub StyleButtonRedraftsTheGarmentUnderItsName(sButton As String, sOption As String, sStyle As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        ' The garment button's handler sets gsFormFlag, so the screen is found without naming it
        ' in the row.
        Dim f As Form = Application.OpenForms(modGlobals.gsFormFlag)
        Click(f.Controls.Find(sOption, True)(0))
        Assert.Equal(sStyle, modStructures.udtStyle.StyleName)
        Assert.False(modGlobals.gActiveCAD.IsDrawingEmpty())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub SkirtOneSeamIsStoredAsItsOwnStyleAndShowsAgain()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        ' The typed default instance exposes the form's controls as members, so no Find is needed
        ' here.
        Click(oForms.frmWelcome.btnSkirts)
        Dim f = oForms.frmSkirts
        ' One click must set both the style text ("One Seam") and the style number (10) that the
        ' asserts read.
        Click(f.optStyle10)
        Assert.Equal("One Seam", modStructures.udtStyleText.LStyle)
        ' The style number is what a saved style keeps; reloading the screen checks its button.
        Assert.Equal(10, modStructures.udtStyle.LStyle)
        ' The load routine is called directly, without reopening the form. The check that follows
        ' therefore proves the button is set from udtStyle.LStyle alone.
        modLoadControls.LoadSkirtControls()
        Assert.True(f.optStyle10.Checked)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ActivewearDraftsTheBodiceThenTheChosenSleeveAndCuff()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        ' The classic bodice: front and back pieces on their layers, with seam allowances.
        Assert.True(f.CAD1.GetLayerHasData(lyUFront))
        Assert.True(f.CAD1.GetLayerHasData(lyUBack))
        ' Tab page index 2 is the third page. Changing SelectedTabPage raises the tab control's
        ' own events, and the test expects that alone to switch giComponentFlag to the sleeve
        ' pattern.
        f.tabAll.SelectedTabPage = f.tabAll.TabPages(2)
        Assert.Equal(PatternOptions.iSleevePattern, modGlobals.giComponentFlag)
        ' A fitted sleeve fills the sleeve layer but draws no cuff until a cuff option is picked.
        ' The cuff layer is checked empty first, so the later check proves the cuff click drew it.
        Click(f.optSleeve2)
        Assert.Equal(FITTED_SLEEVE, modStructures.udtStyle.SleeveStyle)
        Assert.True(f.CAD1.GetLayerHasData(lySleeve))
        Assert.False(f.CAD1.GetLayerHasData(lyCuff))
        Click(f.optSlvCuff1)
        Assert.Equal("Barrel", modStructures.udtStyleText.SleeveCuff)
        Assert.True(f.CAD1.GetLayerHasData(lyCuff))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Walks every entity from First until Next returns False and keeps the lowest y0 and the
    ''' highest y1 among those whose extents are returned. For example, entities spanning y from -32
    ''' to 0 and from -5 to 2 give 2 - (-32) = 34. An empty drawing returns Double.MinValue minus
    ''' Double.MaxValue, which is negative infinity.
    ''' </summary>
    Private Shared Function DrawingHeight(cad As CADEngine.NET.CADControl) As Double
        Dim h As Long, x0, y0, x1, y1 As Double, dLow As Double = Double.MaxValue, dHigh As Double = Double.MinValue
        Dim bMore As Boolean = cad.First(h)
        While bMore
            ' In a single-line If, both statements after Then, joined by the colon, run only when
            ' the extents were returned.
            If cad.GetEntityExtents(h, x0, y0, x1, y1) Then dLow = Math.Min(dLow, y0) : dHigh = Math.Max(dHigh, y1)
            bMore = cad.Next(h)
        End While
        Return dHigh - dLow
    End Function

    <Fact>
    Public Sub AccessoryStyleSizeAndPocketRedraw()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnAccessories)
        Dim f = oForms.frmAccessories
        ' The Garment Bag style is picked first, so the boxes below are the ones this style
        ' enables or disables.
        Click(f.optStyle14)
        ' The style's factory sizes fill the boxes it uses; the others are disabled.
        Assert.Equal("Garment Bag", modStructures.udtStyle.StyleName)
        Assert.Equal("30", f.cmbHeight.Text)
        Assert.False(f.cmbLength.Enabled)
        ' The height is taken before the change, so only the difference is tested: raising the box
        ' from 30 to 40 must stretch the drawing by 10, compared to one decimal place.
        Dim dHeight As Double = DrawingHeight(f.CAD1)
        ' Setting Text fires the box's change handling directly. The value must reach
        ' udtAccess.Height as the number 40.
        f.cmbHeight.Text = "40"
        Assert.Equal(40.0, modStructures.udtAccess.Height)
        Assert.Equal(10.0, DrawingHeight(f.CAD1) - dHeight, 1)
        ' A pocket is drafted on the back view at its default size.
        Assert.True(f.CAD3.IsDrawingEmpty())
        ' Choosing a pocket type must fill its height box with the default "7" and draft the
        ' pocket into CAD3, the view checked empty just before.
        f.cmbPocket1.Text = "Patch"
        Assert.Equal("7", f.cmbPktHeight1.Text)
        Assert.False(f.CAD3.IsDrawingEmpty())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Theory>
    <InlineData("btnPants")>
    <InlineData("btnSkirts")>
    Public Sub OverlayAndPocketTabRedraw(sButton As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        Dim f As Form = Application.OpenForms(modGlobals.gsFormFlag)
        ' The entity count before the toolbar click is the baseline. Toggling tbSloper must change
        ' it, whether entities are added or removed.
        Dim iCount As Integer = modGlobals.gActiveCAD.GetEntityCount()
        modControlArrays.tbSloper.PerformClick()
        Assert.NotEqual(iCount, modGlobals.gActiveCAD.GetEntityCount())
        ' CType throws InvalidCastException if tabAll is not a DevExpress XtraTabControl. Page
        ' index 1 is the second page, where the pocket boxes are expected to act.
        Dim tabAll = CType(f.Controls.Find("tabAll", True)(0), DevExpress.XtraTab.XtraTabControl)
        tabAll.SelectedTabPage = tabAll.TabPages(1)
        ' Index 1 of the cmbPocket array is the box that stores into udtStyleText.Pocket1, and
        ' cmbPocketHeight(1) is its height.
        modControlArrays.cmbPocket(1).Text = "Patch"
        Assert.Equal("Patch", modStructures.udtStyleText.Pocket1)
        Assert.Equal("7", modControlArrays.cmbPocketHeight(1).Text)
        Assert.False(modGlobals.gActiveCAD.IsDrawingEmpty())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub SkirtLengthBoxSetsTheSkirtLength()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnSkirts)
        Dim f = oForms.frmSkirts
        ' The height and FinLength are read before the box is changed, so the test needs no
        ' knowledge of the chart's values.
        Dim dHeight As Double = DrawingHeight(f.CAD1)
        Dim dLength As Double = modStructures.udtSetting.FinLength
        ' The box holds the skirt's own length, not a sheath length counted from the neck.
        f.cmbLength.Text = CStr(dLength + 4)
        Assert.Equal(dLength + 4, modStructures.udtSetting.FinLength)
        Assert.True(DrawingHeight(f.CAD1) > dHeight)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Theory>
    <InlineData("btnActivewear", "optStyle2")>
    <InlineData("btnFoundation", "optStyle2")>
    <InlineData("btnSwimwear", "optStyle2")>
    <InlineData("btnPants", "optStyle2")>
    <InlineData("btnSkirts", "optStyle3")>
    <InlineData("btnFitGarments", "optStyle4")>
    <InlineData("btnAccessories", "optStyle14")>
    Public Sub OpenedStyleShowsItsOptions(sButton As String, sOption As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        ' The form name is kept because the first form is disposed before the same screen is shown
        ' again.
        Dim sForm As String = modGlobals.gsFormFlag
        ' The option is clicked so the structures hold a non-default style when the screen is
        ' reopened.
        Click(Application.OpenForms(sForm).Controls.Find(sOption, True)(0))
        ' A disposed form leaves Application.OpenForms, so the later lookup by the same name finds
        ' the new form that ShowForm opens.
        Application.OpenForms(sForm).Dispose()
        ' A style loaded into the structures (as the catalog opens one) is shown, not reset.
        modGlobals.gbLoadStyle = True
        modStartUp.ShowForm(sForm)
        Dim f As Form = Application.OpenForms(sForm)
        ' The reopened form's option must be checked, which works only if loading took the style
        ' from the structures instead of resetting it.
        Assert.True(CType(f.Controls.Find(sOption, True)(0), DevExpress.XtraEditors.CheckEdit).Checked)
        Assert.False(modGlobals.gActiveCAD.IsDrawingEmpty())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub DolmanSleeveTabShowsTheCutOnSleeve()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        ' Style 10 is picked before the sleeve tab is opened, so the sleeve page shows the state
        ' that style forces.
        Click(f.optStyle10)
        f.tabAll.SelectedTabPage = f.tabAll.TabPages(2)
        ' The Dolman armhole ties the sleeve to style 33, whose button is checked and locked.
        Assert.Equal(33, modStructures.udtStyle.SleeveStyle)
        Assert.True(f.optSleeve33.Checked)
        Assert.False(f.optSleeve33.Enabled)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub FreshSkirtChecksTheLengthItDraws()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnSkirts)
        Dim f = oForms.frmSkirts
        Dim dHeight As Double = DrawingHeight(f.CAD1)
        ' Single throws unless exactly one of the five length buttons is checked, so a fresh skirt
        ' must start with one length chosen.
        Dim oChecked = {f.optSkirtLength1, f.optSkirtLength2, f.optSkirtLength3, f.optSkirtLength4, f.optSkirtLength5}.Single(Function(o) o.Checked)
        ' A click on the checked button draws what is already drawn.
        Click(oChecked)
        ' The height after the repeat click must match the first draft to three decimal places.
        Assert.Equal(dHeight, DrawingHeight(f.CAD1), 3)
        ' Each length button's Tag holds its option number, which must equal
        ' udtStyle.SkirtLenOption after the click.
        Assert.Equal(CInt(oChecked.Tag), modStructures.udtStyle.SkirtLenOption)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    Private Shared Function NeckLength(sSide As String) As String
        ' The page is reread on every call, so the value reflects the last draft that wrote
        ' Dimensions.htm.
        Dim sPage As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents", "HTML", "Dimensions.htm"))
        ' Captures the text in the textData cell that follows the "<side> Neck Length:" label. If
        ' the row is missing, the failed match gives an empty Value, and callers that pass it to
        ' CDbl then throw.
        Return Text.RegularExpressions.Regex.Match(sPage, sSide & " Neck Length:</div>\s*</td>\s*<td>\s*<div class=""textData"">([^<]*)<").Groups(1).Value
    End Function

    ''' <summary>
    ''' The lengths of the entities on one layer of the pattern view, in the order they were drawn.
    ''' </summary>
    Private Shared Function DrawnLengths(iLayer As Integer) As List(Of Double)
        ' Only entities on the given layer whose EntityLength call succeeds are added, so list
        ' indexes count just those entities. A layer with none gives an empty list, and indexing
        ' it throws ArgumentOutOfRangeException.
        Dim lst As New List(Of Double)
        Dim h As Long, dLength As Double
        Dim bOK As Boolean = modGlobals.gActiveCAD.First(h)
        While bOK
            If modGlobals.gActiveCAD.GetLayer(h) = iLayer AndAlso modGlobals.gActiveCAD.EntityLength(h, dLength) Then lst.Add(dLength)
            bOK = modGlobals.gActiveCAD.Next(h)
        End While
        Return lst
    End Function

    <Fact>
    Public Sub DimensionsGiveTheNeckLengthsOfTheNecklinesDrawn()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        ' Curved Vee first: a neckline that sets no length of its own would show its 8.9.
        Click(f.optFNeck5)
        Dim sJewelBack As String = ""
        ' The option clicked, the piece, and the places of its neckline's entities among those the
        ' piece draws (Sabrina starts with the shoulder stub; Funnel's neck edge is its second arc).
        For Each oCase In {("optFNeck6", "Front", {0}), ("optFNeck7", "Front", {0}), ("optFNeck8", "Front", {0, 1}),
                           ("optFNeck9", "Front", {0, 1}), ("optFNeck13", "Front", {0, 1}), ("optFNeck14", "Front", {1}),
                           ("optFNeck14", "Back", {1}), ("optFNeck16", "Front", {1}), ("optFNeck35", "Front", {0, 1, 2, 3}),
                           ("optFNeck15", "Back", {0}), ("optFNeck1", "Back", {0}), ("optBNeck4", "Back", {0}),
                           ("optBNeck6", "Back", {0, 1}), ("optBNeck2", "Back", {0, 1}), ("optStyle7", "Back", {0})}
            ' The cases run in order on one form, so each draft starts from the state the previous
            ' click left behind. The Jewel check after the loop depends on optStyle7 coming last.
            Click(f.Controls.Find(oCase.Item1, True)(0))
            ' The layer is picked from the piece name: lyUFront for "Front", lyUBack otherwise.
            Dim lst = DrawnLengths(If(oCase.Item2 = "Front", lyUFront, lyUBack))
            ' The page gives the whole neckline, twice the half drawn.
            Assert.Equal(2 * oCase.Item3.Sum(Function(i) lst(i)), CDbl(NeckLength(oCase.Item2)), 1)
            ' The back value is saved right after the Jewel back neckline (optFNeck1 on the back)
            ' is drafted, as the reference for the final style reset.
            If oCase.Item1 = "optFNeck1" Then sJewelBack = NeckLength("Back")
        Next
        ' The style set after the deep scoop back draws the Jewel back at the Jewel's own depth.
        Assert.Equal(1, modStructures.udtStyle.BNeckline)
        Assert.Equal(sJewelBack, NeckLength("Back"))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub StyleResetToJewelDraftsAndMeasuresTheJewelNeckline()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        Click(f.optStyle7)
        ' The Jewel front neck length is saved right after the style click, and the assert that
        ' follows guards against a missing row.
        Dim sJewel As String = NeckLength("Front")
        Assert.NotEqual("", sJewel)
        ' A deep neckline, then the style again: the style sets the Jewel and its own depth.
        Click(f.optFNeck35)
        Click(f.optStyle7)
        Assert.Equal(1, modStructures.udtStyle.FNeckline)
        ' Reclicking the style must restore both the neckline number and the default front neck
        ' depth, so the page shows the saved length again.
        Assert.Equal(modDefaultsStructures.udtDefault.FNeckDepth, modStructures.udtSetting.FNeckDepth)
        Assert.Equal(sJewel, NeckLength("Front"))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub MetricFlaredSkirtDimensionsGiveTheHemWidthsInCentimetres()
        Home()
        ' The unit factor is saved first because udtGlobal is shared module state that later tests
        ' read.
        Dim dUnits As Double = modStructures.udtGlobal.dUnits
        ' With 2.54 set before the garment button, both the opening draft and the Flared redraft
        ' run in centimetres.
        modStructures.udtGlobal.dUnits = 2.54
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnSkirts)
        Dim f = oForms.frmSkirts
        Click(f.optStyle9)
        ' The factor is restored right after the draft and before any assert can fail, so later
        ' tests see the original units.
        modStructures.udtGlobal.dUnits = dUnits
        Assert.Equal("Flared", modStructures.udtStyleText.LStyle)
        Dim sPage As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents", "HTML", "Dimensions.htm"))
        For Each oRow In {("Front", modGlobals.gdFHemline), ("Back", modGlobals.gdBHemline)}
            Dim sWidth As String = Text.RegularExpressions.Regex.Match(sPage, oRow.Item1 & " Hem Width:</div>\s*</td>\s*<td>\s*<div class=""textData"">([^<]*)<").Groups(1).Value
            ' The hemline globals are held unscaled, so the page must show them times 2.54,
            ' rounded to one decimal: a hemline of 20 must read exactly 50.8.
            Assert.Equal(Math.Round(oRow.Item2 * 2.54, 1), CDbl(sWidth))
        Next
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub DesignEaseRaisesTheBackShoulderWithTheFront()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        ' The test starts from a front with no darts, the state the asserts on shoulder heights
        ' assume.
        Assert.Equal(0, modStructures.udtStyle.FDarts)
        ' Chest ease above 3 adds design ease: half of it goes on both shoulder heights.
        f.cmbChestEase.SelectedIndex = f.cmbChestEase.Properties.Items.IndexOf("4")
        Assert.Equal(0.125, modGlobals.gdDesignEase)
        Assert.Equal(modGlobals.gdpFShldPt.Y, modGlobals.gdpBShldPt.Y)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub SweatshirtRuffleWidthIsStoredWithTheShownGathers()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        Click(f.optStyle13)
        ' The ruffle width box must be enabled by the sweatshirt style before text is put in it.
        Assert.True(f.cmbRuffleWidth.Enabled)
        f.cmbRuffleWidth.Text = "3"
        Assert.Equal(3.0, modStructures.udtSetting.RuffleWidth)
        ' Only the width is typed, yet 2.5 must be stored as the gathers along with it.
        Assert.Equal(2.5, modStructures.udtSetting.RuffleGathers)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub FittingTopDraftsASetInArmholeForItsSleeveCap()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnFitGarments)
        Click(oForms.frmSlopers.optStyle3)
        ' And evaluates both comparisons, and both the armhole length and the sleeve cap length
        ' must be positive.
        Assert.True(modGlobals.gdFArmLength > 0 And modGlobals.gdFCapLength > 0)
        Assert.Contains("Front Sleeve Cap Length", File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents", "HTML", "Dimensions.htm")))
        oForms.frmSlopers.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Theory>
    <InlineData("btnPants", "optStyle1", "seFPantUpDown")>
    <InlineData("btnFitGarments", "optStyle3", "seFArmUpDown")>
    <InlineData("btnFitGarments", "optStyle4", "seBPantLeftRight")>
    Public Sub SpinnerArrowMovesTheDraft(sButton As String, sOption As String, sSpinner As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        Dim f As Form = Application.OpenForms(modGlobals.gsFormFlag)
        Click(f.Controls.Find(sOption, True)(0))
        Dim s = CType(f.Controls.Find(sSpinner, True)(0), DevExpress.XtraEditors.SpinEdit)
        ' JobTests.DrawnLength reduces the active drawing to one number; the test only needs that
        ' number to change after a spin.
        Dim dLength As Double = JobTests.DrawnLength(modGlobals.gActiveCAD)
        s.UpButton()
        ' One UpButton must move the spinner from 0 to 0.1, so the spinner starts at 0 with a step
        ' of 0.1.
        Assert.Equal("0.1", s.Text)
        Assert.NotEqual(dLength, JobTests.DrawnLength(modGlobals.gActiveCAD))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Theory>
    <InlineData("btnPants", "optStyle1", "seFPantUpDown", "btnFPantReset")>
    <InlineData("btnPants", "optStyle1", "seBPantUpDown", "btnBPantReset")>
    <InlineData("btnFitGarments", "optStyle3", "seFArmLeftRight", "btnFArmReset")>
    <InlineData("btnFitGarments", "optStyle3", "seBArmUpDown", "btnBArmReset")>
    <InlineData("btnFitGarments", "optStyle4", "seFPantUpDown", "btnFPantReset")>
    <InlineData("btnFitGarments", "optStyle4", "seBPantLeftRight", "btnBPantReset")>
    Public Sub ResetTakesTheShapeBackToTheFirstDraft(sButton As String, sOption As String, sSpinner As String, sReset As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        Dim f As Form = Application.OpenForms(modGlobals.gsFormFlag)
        Click(f.Controls.Find(sOption, True)(0))
        Dim s = CType(f.Controls.Find(sSpinner, True)(0), DevExpress.XtraEditors.SpinEdit)
        ' The first draft's measure is the target the reset must return to.
        Dim dLength As Double = JobTests.DrawnLength(modGlobals.gActiveCAD)
        ' Two steps are taken, giving 0.2, so the reset must undo more than a single step.
        s.UpButton()
        s.UpButton()
        Assert.NotEqual(dLength, JobTests.DrawnLength(modGlobals.gActiveCAD))
        Click(f.Controls.Find(sReset, True)(0))
        ' The reset button must zero the spinner and redraw the original shape, compared to six
        ' decimal places.
        Assert.Equal(0D, s.Value)
        Assert.Equal(dLength, JobTests.DrawnLength(modGlobals.gActiveCAD), 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Theory>
    <InlineData("btnPants", "optStyle1")>
    <InlineData("btnPants", "optStyle2")>
    <InlineData("btnFitGarments", "optStyle4")>
    Public Sub WildCutRedraftsTheBackCrotchAndTheSummarySaysSo(sButton As String, sOption As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        Dim f As Form = Application.OpenForms(modGlobals.gsFormFlag)
        Click(f.Controls.Find(sOption, True)(0))
        Dim dLength As Double = JobTests.DrawnLength(modGlobals.gActiveCAD)
        Dim tab = CType(f.Controls.Find("tabPatterns", True)(0), DevExpress.XtraTab.XtraTabControl)
        Dim chk = CType(f.Controls.Find("chkWildCut", True)(0), DevExpress.XtraEditors.CheckEdit)
        ' Setting Checked in code fires the change handling, so the back crotch is redrafted
        ' without a click.
        chk.Checked = True
        Assert.NotEqual(dLength, JobTests.DrawnLength(modGlobals.gActiveCAD))
        ' Tab page index 1 is where the summary page is read, and it must then name the Wild Cut.
        tab.SelectedTabPage = tab.TabPages(1)
        Assert.Contains("Wild Cut", File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Summary.htm")))
        ' The pattern page is selected again before unchecking, so the redraft runs from the same
        ' page as the first one. The drawing must then match the first draft to six decimal
        ' places.
        tab.SelectedTabPage = tab.TabPages(0)
        chk.Checked = False
        Assert.Equal(dLength, JobTests.DrawnLength(modGlobals.gActiveCAD), 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub StretchYokeSummaryGivesTheYokeDepthChosen()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnPants)
        Dim f = oForms.frmPants
        Click(f.optStyle6)
        Assert.Equal("Stretch Yoke", modStructures.udtStyleText.LStyle)
        ' The yoke depth typed in the box must appear as exactly "3" in the summary's Yoke Depth
        ' cell once tab page index 1 is shown.
        f.cmbLYokeDepth.Text = "3"
        Dim tab = CType(f.Controls.Find("tabPatterns", True)(0), DevExpress.XtraTab.XtraTabControl)
        tab.SelectedTabPage = tab.TabPages(1)
        Dim sPage As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Summary.htm"))
        Assert.Matches("Yoke Depth:</div>\s*</td>\s*<td>\s*<div class=""textData"">3<", sPage)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub SkortPanelOpensItsShapesAndDraftsThePanel()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnPants)
        Dim f = oForms.frmPants
        ' The second waist option makes the skort check box available; the wrap shapes stay
        ' disabled until the skort is on.
        Click(f.optWaist2)
        Dim dLength As Double = JobTests.DrawnLength(f.CAD1)
        Assert.True(f.chkSkort.Enabled)
        Assert.False(f.optWrapShape2.Enabled)
        ' Setting Checked to True must set SkortPanel, enable the wrap shapes and change the
        ' drawing. The skort length is kept to compare with the shape that is clicked next.
        f.chkSkort.Checked = True
        Assert.True(modStructures.udtStyle.SkortPanel)
        Assert.True(f.optWrapShape2.Enabled)
        Dim dSkort As Double = JobTests.DrawnLength(f.CAD1)
        Assert.NotEqual(dLength, dSkort)
        ' A shape is drafted as picked, not put back to Straight.
        Click(f.optWrapShape2)
        Assert.Equal("Diagonal", modStructures.udtStyleText.SkirtWrapShape)
        Assert.NotEqual(dSkort, JobTests.DrawnLength(f.CAD1))
        f.tabPatterns.SelectedTabPage = f.tabPatterns.TabPages(1)
        Assert.Contains("Skort Panel:", File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Summary.htm")))
        f.tabPatterns.SelectedTabPage = f.tabPatterns.TabPages(0)
        ' Unchecking must bring back the drawing the waist option alone gave, compared to six
        ' decimal places.
        f.chkSkort.Checked = False
        Assert.Equal(dLength, JobTests.DrawnLength(f.CAD1), 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub LeggingsHangWholeLegsThePantLengthBelowTheCrotch()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnPants)
        Dim f = oForms.frmPants
        Click(f.optStyle7)
        Assert.Equal("Leggings", modStructures.udtStyleText.LStyle)
        ' The hem, with its seam allowance, lies the pant length below the crotch line.
        Dim h As Long, x0, y0, x1, y1 As Double, dLow As Double = Double.MaxValue
        Dim bMore As Boolean = f.CAD1.First(h)
        While bMore
            If f.CAD1.GetEntityExtents(h, x0, y0, x1, y1) Then dLow = Math.Min(dLow, y0)
            bMore = f.CAD1.Next(h)
        End While
        With modStructures.udtSetting
            ' The expected value puts the drawing's zero on the line the crotch depth is measured
            ' from, with y decreasing downward. For example, a depth of 10, ease of 0.5, length of
            ' 28 and seam allowance of 0.5 put the hem at -39.
            Assert.Equal(-(modGlobals.gdCrotchDepth + .CrotchEase + .PantsFinLength + .SeamAll), dLow, 3)
        End With
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub UnfittedLeggingsTakeTheHipAtTheWaistAndMeasureTheWaistDrawn()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnPants)
        Dim f = oForms.frmPants
        Click(f.optStyle7)
        ' The third waist fit makes the leggings unfitted, which the next assert confirms as
        ' WaistFit 3.
        Click(f.optWaistFit3)
        Assert.Equal(3, modStructures.udtStyle.WaistFit)
        ' The front waist runs from the side to centre front, then on to centre back.
        Dim lst = DrawnLengths(lyLFront)
        ' Place 1 of the front's length-bearing entities must be a quarter hip reduced for
        ' stretch. For example, a hip of 40 with a reduction of 0.9 gives 9.
        Assert.Equal(modStructures.udtMeas.HipCir / 4 * modStructures.udtSetting.StretchReduction, lst(1), 3)
        ' The stored front waist length must be the sum of places 1 and 2 in drawing order, not
        ' the whole layer.
        Assert.Equal(lst(1) + lst(2), modGlobals.gdFWaistLength, 3)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Sums x0 + 3·y0 + 5·x1 + 7·y1 over every entity whose extents are returned. For example,
    ''' extents (1, 2, 3, 4) add 1 + 6 + 15 + 28 = 50. The sum is used only to compare a drawing
    ''' before and after a change.
    ''' </summary>
    Private Shared Function DrawingSignature(cad As CADEngine.NET.CADControl) As Double
        Dim h As Long, x0, y0, x1, y1, dSum As Double
        Dim bMore As Boolean = cad.First(h)
        While bMore
            If cad.GetEntityExtents(h, x0, y0, x1, y1) Then dSum += x0 + 3 * y0 + 5 * x1 + 7 * y1
            bMore = cad.Next(h)
        End While
        Return dSum
    End Function

    ''' <summary>
    ''' Each row gives the garment button, the style, the combo box, the list item to pick, and the
    ''' udtSetting field that must then hold it. For example, btnPants, optStyle1, cmbLowWaist and
    ''' "27" must set LowWaist to 27.
    ''' </summary>
    <Theory>
    <InlineData("btnPants", "optStyle1", "cmbLowWaist", "27", "LowWaist")>
    <InlineData("btnPants", "optStyle1", "cmbSsMove", "-0.5", "SSMove")>
    <InlineData("btnPants", "optStyle1", "cmbHipShape", "1", "HipShape")>
    <InlineData("btnPants", "optStyle5", "cmbPanelWidth", "2", "PantPanelWidth")>
    <InlineData("btnPants", "optStyle2", "cmbFDartPosition", "2", "FDartPosition")>
    <InlineData("btnPants", "optStyle2", "cmbBDartPosition", "2", "BDartPosition")>
    <InlineData("btnPants", "optStyle6", "cmbLYokeDepth", "3", "LYokeDepth")>
    <InlineData("btnPants", "optStyle22", "cmbWaistband", "2", "WaistbandWidth")>
    <InlineData("btnSkirts", "optStyle1", "cmbSsMove", "0.5", "SSMove")>
    <InlineData("btnSkirts", "optStyle1", "cmbWaistband", "2", "WaistbandWidth")>
    <InlineData("btnSkirts", "optStyle7", "cmbPanelWidth", "2", "PantPanelWidth")>
    <InlineData("btnSkirts", "optStyle8", "cmbLYokeDepth", "3", "LYokeDepth")>
    <InlineData("btnFitGarments", "optStyle4", "cmbLowWaist", "27", "LowWaist")>
    <InlineData("btnFitGarments", "optStyle4", "cmbSsMove", "0.5", "SSMove")>
    <InlineData("btnFitGarments", "optStyle4", "cmbHipShape", "1", "HipShape")>
    Public Sub SettingPickedFromItsListRedraftsTheGarment(sButton As String, sOption As String, sCombo As String, sValue As String, sField As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        Dim f As Form = Application.OpenForms(modGlobals.gsFormFlag)
        Click(f.Controls.Find(sOption, True)(0))
        Dim c = CType(f.Controls.Find(sCombo, True)(0), DevExpress.XtraEditors.ComboBoxEdit)
        ' The combo box must be enabled by the chosen style, or picking an item would prove
        ' nothing.
        Assert.True(c.Enabled)
        Dim dDrawing As Double = DrawingSignature(modGlobals.gActiveCAD)
        ' The item is picked by its index in the list, as a user would pick it, and not by typing
        ' text.
        c.SelectedIndex = c.Properties.Items.IndexOf(sValue)
        ' The field is read by name through reflection on NewStyleSetting; GetValue boxes the
        ' udtSetting structure. GetField returns Nothing for a misspelt name, so such a row fails
        ' with an exception.
        Assert.Equal(CDbl(sValue), CDbl(GetType(NewStyleSetting).GetField(sField).GetValue(modStructures.udtSetting)))
        ' The signature taken before the pick must differ afterwards, so the setting must reach
        ' the drawing as well as the structure.
        Assert.NotEqual(dDrawing, DrawingSignature(modGlobals.gActiveCAD))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub StirrupsHemDraftsAStirrupUnderEachLeg()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnPants)
        Dim f = oForms.frmPants
        ' The stirrup's strap is the one arc below the hem of each leg piece.
        Dim Arcs = Function(iLayer As Integer) As Integer
                       Dim h As Long, n As Integer
                       Dim bMore As Boolean = f.CAD1.First(h)
                       While bMore
                           If f.CAD1.GetLayer(h) = iLayer And f.CAD1.GetKind(h) = 8 Then n += 1
                           bMore = f.CAD1.Next(h)
                       End While
                       Return n
                   End Function
        ' The counts for the default hem are the baseline, so the Stirrups hem must add exactly
        ' one such entity to each of the two leg layers.
        Dim iFront As Integer = Arcs(lyLFront), iBack As Integer = Arcs(lyLBack)
        Click(f.optHem1)
        Assert.Equal("Stirrups", modStructures.udtStyleText.HemlineTreatment)
        Assert.Equal(iFront + 1, Arcs(lyLFront))
        Assert.Equal(iBack + 1, Arcs(lyLBack))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub BodyShaperBraLiningsCarryTheirSideNotchesOnBothStylelines()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnFoundation)
        Dim f = oForms.frmFoundation
        ' Counts entities of kind 3 on the lyYFront layer of CAD1; the vee front's count is the
        ' reference for the straight front.
        Dim Circles = Function() As Integer
                          Dim h As Long, n As Integer
                          Dim bMore As Boolean = f.CAD1.First(h)
                          While bMore
                              If f.CAD1.GetLayer(h) = lyYFront And f.CAD1.GetKind(h) = 3 Then n += 1
                              bMore = f.CAD1.Next(h)
                          End While
                          Return n
                      End Function
        ' The body shaper style is picked before the stylelines, and the vee front must show at
        ' least two of these entities.
        Click(f.optStyle12)
        Click(f.optBraStyleline2)
        Assert.Equal("Vee Front", modStructures.udtStyleText.Styleline)
        Dim iVee As Integer = Circles()
        Assert.True(iVee >= 2)
        ' The straight front's lining has the same two side-seam notches as the vee front's.
        Click(f.optBraStyleline1)
        Assert.Equal("Straight", modStructures.udtStyleText.Styleline)
        Assert.Equal(iVee, Circles())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub ActivewearHemHangsTheFinBelowTheHipline()
        ' This test calls only test startup, not Home: no form is opened and none is disposed.
        StartTests.StartUp()
        ' The globals are set directly, so GetDressWaistLength works from a tee shirt with no
        ' length option and a fin length of 3.
        modGlobals.giGarmentType = gtActivewear
        modStructures.udtStyleText.UStyle = "Tee Shirt"
        modStructures.udtStyle.ULength = 0
        modStructures.udtSetting.FinLength = 3
        Dim dFront, dBack, dHem As Double
        ' The three values come back through ByRef arguments. Front and back must both be -3, the
        ' fin length below the hipline; the hem value is not checked.
        GetDressWaistLength(dFront, dBack, dHem)
        Assert.Equal(-3.0, dFront)
        Assert.Equal(-3.0, dBack)
    End Sub

    <Fact>
    Public Sub TankiniPanelHemsGoOnThePanelLayersNotTheFacing()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnSwimwear)
        Dim f = oForms.frmSwimwear
        ' Front darts option 1 is picked before the Tankini style, so the style is drafted with
        ' those darts already set.
        Click(f.optFDarts1)
        Click(f.optStyle3)
        ' Swimwear is garment 12, no petticoat: its princess hem allowances go with the front
        ' panel, none on the facing layer and none without a layer.
        Assert.Equal("Tankini", modStructures.udtStyleText.UStyle)
        Assert.True(f.CAD1.GetLayerHasData(lyUFront))
        Assert.False(f.CAD1.GetLayerHasData(lyFacingFront))
        ' Layer -1 is checked as well, so no hem allowance may be drawn without a layer.
        Assert.False(f.CAD1.GetLayerHasData(-1))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub MaillotPutsThePantyBackToBriefs()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnSwimwear)
        Dim f = oForms.frmSwimwear
        ' The second style is picked first so that a panty choice can be made; Shorty must be
        ' stored as its text.
        Click(f.optStyle2)
        Click(f.optPanties4)
        Assert.Equal("Shorty", modStructures.udtStyleText.PantyStyle)
        ' A Maillot takes no panty choice: its panty goes back to Briefs and the skirt is its own.
        Click(f.optStyle1)
        Assert.Equal(1, modStructures.udtStyle.PantyStyle)
        Assert.Equal("Briefs", modStructures.udtStyleText.PantyStyle)
        Assert.True(f.optPanties1.Checked)
        Assert.Equal("No Skirt", modStructures.udtStyleText.LStyle)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub TankiniWaistlineResetsTheLowerDartsItDisables()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnSwimwear)
        Dim f = oForms.frmSwimwear
        Click(f.optStyle3)
        Click(f.optPanties1)
        ' A lower dart choice is set first so that the waistline has something to reset.
        Click(f.optLDarts1)
        Assert.Equal(1, modStructures.udtStyle.LDarts)
        ' A Tankini with a waistline has no lower darts: the princess choice goes back to None.
        Click(f.optBodLength1)
        Assert.False(f.optLDarts1.Enabled)
        Assert.Equal(0, modStructures.udtStyle.LDarts)
        Assert.Equal("None", modStructures.udtStyleText.LDarts)
        Assert.True(f.optLDarts0.Checked)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>The early and tabbed corset fronts draft the same centre front piece before and after a 17th century front.</summary>
    <Theory>
    <InlineData("optStyle15")>
    <InlineData("optStyle21")>
    Public Sub EarlyCorsetFrontIsTheSameAfterASeventeenthCenturyFront(sOption As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnFoundation)
        Dim f = oForms.frmFoundation
        ' Builds one string from the extents of every layer-101 entity, each value formatted to
        ' four decimals. Two drafts of the front piece compare equal only when every line matches
        ' in order and to that precision.
        Dim Piece = Function() As String
                        Dim sLines As String = "", h As Long, x0, y0, x1, y1 As Double
                        Dim bMore As Boolean = f.CAD1.First(h)
                        While bMore
                            If f.CAD1.GetLayer(h) = 101 AndAlso f.CAD1.GetEntityExtents(h, x0, y0, x1, y1) Then sLines &= String.Format("{0:F4},{1:F4},{2:F4},{3:F4};", x0, y0, x1, y1)
                            bMore = f.CAD1.Next(h)
                        End While
                        Return sLines
                    End Function
        ' The corset module's front share as the program starts, whatever an earlier test drafted.
        GetType(modCorsets).GetField("Cwd", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, 0.0)
        Click(f.Controls.Find(sOption, True)(0))
        ' The first draft of the chosen front is the reference; an empty string would mean nothing
        ' was drawn on layer 101.
        Dim sFirst As String = Piece()
        Assert.NotEqual("", sFirst)
        ' A 17th century front is drafted in between, so any state it leaves behind would show in
        ' the second draft of the chosen front.
        Click(f.optStyle17)
        Assert.Equal("17th Corset 1", modStructures.udtStyleText.UStyle)
        Click(f.Controls.Find(sOption, True)(0))
        Assert.Equal(sFirst, Piece())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The Classic princess fronts take the bust in the arm depth as the plain front does, so their
    ''' side seam, which the back matches, is the plain front's: also after a bandeau princess, whose
    ''' armhole is turned by its side dart.
    ''' </summary>
    <Theory>
    <InlineData("optBodLength1", "optFDarts1")>
    <InlineData("optBodLength1", "optFDarts2")>
    <InlineData("optBodLength1", "optFDarts3")>
    <InlineData("optBodLength0", "optFDarts1")>
    <InlineData("optBodLength0", "optFDarts2")>
    <InlineData("optBodLength0", "optFDarts3")>
    Public Sub PrincessFrontKeepsThePlainSideSeamAfterABandeau(sLength As String, sDarts As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        ' The row's bodice length and no front darts are set first, and the Classic bodice is
        ' checked before the side seam is recorded.
        Click(f.Controls.Find(sLength, True)(0))
        Click(f.optFDarts0)
        Assert.Equal("Classic", modStructures.udtStyleText.BodiceStyle)
        Dim dSideSeam As Double = modGlobals.gdFSideseamLength
        ' A bandeau bodice with front darts option 1 is drafted and left, so its state is present
        ' when the Classic princess is drafted.
        Click(f.optBodiceStyle3)
        Click(f.optFDarts1)
        Click(f.optBodiceStyle1)
        ' The length and dart options are reclicked after returning to Classic, so the princess is
        ' drafted from the row's own choices.
        Click(f.Controls.Find(sLength, True)(0))
        Click(f.Controls.Find(sDarts, True)(0))
        ' The dart button's Tag holds its number, which udtStyle.FDarts must equal; the side seam
        ' must equal the plain front's to six decimal places.
        Assert.Equal(CInt(f.Controls.Find(sDarts, True)(0).Tag), modStructures.udtStyle.FDarts)
        Assert.Equal(dSideSeam, modGlobals.gdFSideseamLength, 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The Handkerchief hem adds the handkerchief flounce, a quarter circle whose arc, cut twice,
    ''' is the garment's hem: its radius is the whole hem with seams over pi.
    ''' </summary>
    <Theory>
    <InlineData("btnActivewear")>
    <InlineData("btnPants")>
    <InlineData("btnSkirts")>
    Public Sub HandkerchiefHemDraftsItsFlounceToTheHem(sButton As String)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.Controls.Find(sButton, True)(0))
        Dim f As Form = Application.OpenForms(modGlobals.gsFormFlag)
        Dim cad = modGlobals.gActiveCAD
        ' The ruffle layer is checked empty first, so everything found on it afterwards comes from
        ' the Handkerchief hem.
        Assert.False(cad.GetLayerHasData(lyRuffle))
        Click(f.Controls.Find("optHem7", True)(0))
        Assert.Equal("Handkerchief", modStructures.udtStyleText.HemlineTreatment)
        ' For example, front and back hemlines of 20 with a seam allowance of 0.5 give (2·40 + 1)
        ' / π, about 25.78.
        Dim dRadius As Double = (2 * (modGlobals.gdFHemline + modGlobals.gdBHemline) + 2 * modStructures.udtSetting.SeamAll) / Math.PI
        Dim sText As String = "", dArc As Double
        Dim h As Long, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = cad.First(h)
        While bMore
            ' On the ruffle layer, the text of kind 7 entities is collected, and the widest x
            ' extent among kind 8 entities is kept as the arc's span.
            If cad.GetLayer(h) = lyRuffle Then
                If cad.GetKind(h) = 7 Then sText &= cad.GetTextString(h) & ";"
                If cad.GetKind(h) = 8 AndAlso cad.GetEntityExtents(h, x0, y0, x1, y1) Then dArc = Math.Max(dArc, x1 - x0)
            End If
            bMore = cad.Next(h)
        End While
        Assert.Contains("Handkerchief Flounce", sText)
        ' The radius must exceed 5, so a near-zero hemline cannot pass by matching a tiny arc.
        Assert.True(dRadius > 5)
        ' For a quarter circle, the horizontal span of the arc equals the radius, so the two must
        ' agree to three decimal places.
        Assert.Equal(dRadius, dArc, 3)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A top's Straight hem shape turns up the hem width (2 on the sample chart) where the curved
    ''' shape takes a seam: the centre front extension and the centre back run down to the hem's cut
    ''' line (they stopped a seam below the hemline, short of it).
    ''' </summary>
    <Theory>
    <InlineData(lyUFront, True)>
    <InlineData(lyUBack, False)>
    Public Sub StraightHemShapeTurnsUpTheHemWidthToTheCentre(iLayer As Integer, bCentreRight As Boolean)
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        ' The curved shape is picked first and Straight after it, so the Straight draft follows a
        ' curved one.
        Click(f.optHemShape2)
        Click(f.optHemShape1)
        Assert.Equal("Straight", modStructures.udtStyleText.HemShape)
        ' The piece's lines; the hem's cut line is the lowest, its centre end the centre edge.
        Dim lines As New List(Of Double())
        Dim h As Long, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = f.CAD1.First(h)
        While bMore
            ' Only entities of kind 1 on the row's layer are kept, each stored as its extents x0,
            ' y0, x1 and y1.
            If f.CAD1.GetLayer(h) = iLayer AndAlso f.CAD1.GetKind(h) = 1 AndAlso f.CAD1.GetEntityExtents(h, x0, y0, x1, y1) Then lines.Add({x0, y0, x1, y1})
            bMore = f.CAD1.Next(h)
        End While
        ' The lowest y0 among the lines is taken as the hem's cut line.
        Dim dLow As Double = lines.Min(Function(l) l(1))
        ' Lines whose top y1 lies on that lowest level are horizontal there; they are the hem's
        ' cut lines.
        Dim hem = lines.Where(Function(l) l(3) - dLow < 0.000001)
        ' The centre edge is the right end of the hem on the front (largest x1) and the left end
        ' on the back (smallest x0).
        Dim dEdge As Double = If(bCentreRight, hem.Max(Function(l) l(2)), hem.Min(Function(l) l(0)))
        ' Among vertical lines at that edge, the lowest bottom must reach the cut line. If no
        ' vertical line is found there, Min throws InvalidOperationException.
        Dim dCentreLow As Double = lines.Where(Function(l) l(2) - l(0) < 0.000001 AndAlso Math.Abs(l(0) - dEdge) < 0.000001).Min(Function(l) l(1))
        Assert.Equal(dLow, dCentreLow, 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>The Spaghetti Strap bodice resets the back neckline to Scoop: its number, text and button agree.</summary>
    <Fact>
    Public Sub SpaghettiStrapBackNecklineIsScoopByNumberAndButton()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        Click(f.optBodiceStyle6)
        ' The back neckline's text, number and button must agree: the Tag of optBNeck2 gives the
        ' number udtStyle.BNeckline must hold.
        Assert.Equal("Scoop", modStructures.udtStyleText.BNeckline)
        Assert.Equal(CInt(f.optBNeck2.Tag), modStructures.udtStyle.BNeckline)
        Assert.True(f.optBNeck2.Checked)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>The tank shelf bra's lower armhole starts at the armscye point whatever the front darts.</summary>
    <Fact>
    Public Sub TankShelfBraLowerArmholeIsTheSameWithPrincessSeams()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        ' The style is set directly and TankShelfBra is called without a click, so only the front
        ' darts differ between the two drafts.
        modStructures.udtStyle.ArmholeType = ArmholeTypes.Straight
        modStructures.udtStyle.FDarts = FrontDartTypes.None
        modMaillotStyles.TankShelfBra()
        ' The lower armhole point from the draft without darts is the reference; the princess seam
        ' draft must give the same point to six decimal places.
        Dim dArmBot As Double = modGlobals.gdFArmBot
        modStructures.udtStyle.FDarts = FrontDartTypes.PrincessSeam
        modMaillotStyles.TankShelfBra()
        Assert.Equal(dArmBot, modGlobals.gdFArmBot, 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmActivewear.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' The wrist dart, elbow dart and flared seams of the activewear Set In sleeve, and its Wing
    ''' Tip hem, set the sleeve to the wrist length: the length box shows it, not the length
    ''' typed before.
    ''' </summary>
    <Fact>
    Public Sub ActivewearWristSeamsAndWingTipHemShowTheWristLengthTheySet()
        Home()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(oForms.frmWelcome.btnActivewear)
        Dim f = oForms.frmActivewear
        ' The sleeve tab is selected and the second sleeve drafted before the loop, so all four
        ' options are tried on that sleeve.
        f.tabAll.SelectedTabPage = f.tabAll.TabPages(2)
        Click(f.optSleeve2)
        ' Each pass sets the first underarm seam and a length of 20 again, so every option starts
        ' from the same state.
        For Each opt As Control In {f.optUnderarmSeam4, f.optUnderarmSeam5, f.optUnderarmSeam6, f.optSleeveHemShape8}
            Click(f.optUnderarmSeam1)
            f.cmbSleeveLength.Text = "20"
            Assert.Equal(20.0, modStructures.udtSetting.SleeveLength)
            ' The option must be enabled in that state; its name is passed as the assert's message
            ' to tell the four apart.
            Assert.True(opt.Enabled, opt.Name)
            Click(opt)
            ' The box must show the stored length times dUnits, rounded to one decimal. For
            ' example, a length of 23.456 with dUnits 1 must read "23.5", not the 20 typed before.
            Assert.Equal(Math.Round(modStructures.udtSetting.SleeveLength * modStructures.udtGlobal.dUnits, 1).ToString, f.cmbSleeveLength.Text)
        Next
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        f.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
