' Drives the program's screens end to end: a test starts the program, reaches a screen through a
' home screen button or the toolbar dispatcher GarmentToolbars, works its controls, then checks
' the global structures, files under gsSystemPath and the drawing in a CAD control. Forms are the
' project's default instances, so a screen opened by one call is the object a later line reads.
' Done disposes every open form at the end, and every test but the help one finally asserts that
' no error log was written.
Imports CyriLia
Imports System.Windows.Forms

''' <summary>
''' The jobs that run in the screens the design screens and the home screen open: save, print,
''' full screen, catalog, measurements, defaults, help, collections, report and the error log.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' Invokes the protected Control.OnClick by reflection, so the Click handlers run for any
    ''' control type, without the visible and enabled checks Button.PerformClick makes.
    ''' </summary>
    Private Shared Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Home screen, then Activewear, which drafts its default style.
    ''' </summary>
    Private Shared Function Activewear() As frmActivewear
        StartTests.StartUp()
        ' The print paths are set from the program folder where modGlobals starts.
        modGlobals.gsReprintPath = modGlobals.gsSystemPath & "\Contents\Reprints\VELROVEX\"
        ' Both print paths must be set before StartProgram, since the print tests below read them.
        modGlobals.gsPrintHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
        modLicense.StartProgram()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        ' The main form is shown before the Activewear button is clicked, and that click drafts
        ' the default style into the design screen returned here.
        oForms.frmMain.Show()
        Click(oForms.frmWelcome.btnActivewear)
        Return oForms.frmActivewear
    End Function

    ''' <summary>
    ''' The open forms are copied to an array first, because disposing a form removes it from
    ''' Application.OpenForms and changing that collection while looping over it would throw.
    ''' </summary>
    Private Shared Sub Done()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' A test fails if this file exists, so an error logged anywhere along its path shows up as a
    ''' failure.
    ''' </summary>
    Private Shared Function ErrorLog() As String
        Return Path.Combine(modGlobals.gsSystemPath, "error.txt")
    End Function

    <Fact>
    Public Sub SaveWritesThePatternAndBothSketches()
        Activewear()
        ' The toolbar key opens the save screen, and the shared frmSave instance is read next.
        modMenuItems.GarmentToolbars("tbSave")
        Dim f = Global.CyriLia.My.MyProject.Forms.frmSave
        Assert.True(f.Visible)
        ' The pieces are laid out in the save screen's own view.
        Assert.False(f.CADAll.IsDrawingEmpty())
        f.txtStyleName.Text = "Lea Leotard"
        Click(f.btnSave)
        ' The typed name "Lea Leotard" becomes "Lea_Leotard" in every saved file name and in
        ' OpenStyleName; the pattern goes under Patterns\Women\Activewear, the two sketches under
        ' TechDrawings\Women.
        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Patterns\Women\Activewear\Lea_Leotard.pat")))
        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "TechDrawings\Women\Lea_Leotard_FrontView.tdr")))
        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "TechDrawings\Women\Lea_Leotard_BackView.tdr")))
        Assert.Equal("Lea_Leotard", modStructures.udtGlobal.OpenStyleName)
        ' Back on the design screen.
        Assert.Equal("frmActivewear", modGlobals.gsFormFlag)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Fact>
    Public Sub PrintSendsTheLaidOutPiecesToThePrinterWhenLicensed()
        Activewear()
        ' Only this flag and the dialog answer set this test apart from the evaluation mode test
        ' below.
        modGlobals.gbRetailMode = True
        ' The no-seam reminder waits for an answer: it is off, as a user may set it.
        modStructures.udtReminders.PrintNoSeams = False
        Dim sPrinter As String = Path.Combine(modGlobals.gsSystemPath, "printer")
        ' With this variable set, printed pages are expected as PNG files in the folder named.
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrinter)
        modMenuItems.GarmentToolbars("tbPrint")
        Dim f = Global.CyriLia.My.MyProject.Forms.frmPrint
        Assert.False(f.CADAll.IsDrawingEmpty())
        Click(f.btnPrint)
        ' The variable is process wide, so it is cleared straight away to keep later tests from
        ' printing into the folder.
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Nothing)
        ' Directory.GetFiles throws when the folder is missing, so the printer folder must also
        ' have been made by the print.
        Assert.NotEmpty(Directory.GetFiles(sPrinter, "*.png"))
        ' The print layout file is removed once printed.
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents\" & modStructures.udtStyle.StyleName & ".las")))
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Fact>
    Public Sub PrintInEvaluationModePrintsNothing()
        Activewear()
        modStructures.udtReminders.PrintNoSeams = False
        Dim sPrinter As String = Path.Combine(modGlobals.gsSystemPath, "printer")
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrinter)
        modMenuItems.GarmentToolbars("tbPrint")
        ' A box that comes up waits for its OK, as for a user.
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        ' A Windows Forms timer ticks on the UI thread's message loop, so it still fires while the
        ' print click waits on a box; every 100 ms it clicks btn0 if frmDialog is visible.
        Dim tmrOk As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tmrOk.Tick, Sub() If oForms.frmDialog.Visible Then oForms.frmDialog.btn0.PerformClick()
        tmrOk.Start()
        Click(oForms.frmPrint.btnPrint)
        ' Stopped at once, so the timer clicks no box a later step opens.
        tmrOk.Stop()
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Nothing)
        ' Not even the folder is made, so nothing went to the printer.
        Assert.False(Directory.Exists(sPrinter))
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Fact>
    Public Sub FullScreenLaysOutThePiecesAndDoneReturns()
        Activewear()
        modMenuItems.GarmentToolbars("tbFullScreen")
        Dim f = Global.CyriLia.My.MyProject.Forms.frmFullScreen
        Assert.False(f.CADAll.IsDrawingEmpty())
        ' The flag is set while the full screen view is up; Done clears it and returns gsFormFlag
        ' to the design screen.
        Assert.True(modGlobals.gbFullScreenFlag)
        Click(f.btnDone)
        Assert.False(modGlobals.gbFullScreenFlag)
        Assert.Equal("frmActivewear", modGlobals.gsFormFlag)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    ''' <summary>
    ''' A Little Boy leotard with a waistline: the princess panty front's centre front runs down the
    ''' centre front as far as the plain panty front's, not to a point an earlier draft left.
    ''' </summary>
    <Fact>
    Public Sub LittleBoyPrincessPantyFrontEndsItsCentreFrontWhereThePlainOneDoes()
        ' Style 11, leg style 5 and body length 1 give the plain panty front, whose centre front
        ' length is the reference.
        Dim f = Activewear()
        Click(f.optStyle11)
        Click(f.optLeotardLegStyle5)
        Click(f.optBodLength1)
        Dim dPlain As Double = CentreFrontLength(f.CAD1)
        Assert.True(dPlain > 0)
        ' The darts option must be enabled, or the click below would change a disabled option.
        Assert.True(f.optLDarts1.Enabled)
        Click(f.optLDarts1)
        Assert.Equal("Little Boy", modStructures.udtStyleText.LeotardLegStyle)
        Assert.Equal("Princess", modStructures.udtStyleText.LDarts)
        ' A precision of 6 compares both lengths rounded to six decimal places.
        Assert.Equal(dPlain, CentreFrontLength(f.CAD1), 6)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    ''' <summary>
    ''' The same on Swimwear, where a Maillot keeps a crotch panel ticked before Little Boy, so its
    ''' princess panty front is drafted with the panel.
    ''' </summary>
    <Fact>
    Public Sub LittleBoyMaillotPrincessPantyFrontWithAPanelEndsItsCentreFrontWhereThePlainOneDoes()
        ' Checked is set on the panel box directly before the leg style click, so the panel is
        ' already on when Little Boy is chosen.
        Click(Home().btnSwimwear)
        Dim f = Global.CyriLia.My.MyProject.Forms.frmSwimwear
        Click(f.optStyle1)
        f.chkCrotchPanel.Checked = True
        Click(f.optLeotardLegStyle5)
        Click(f.optBodLength1)
        Dim dPlain As Double = CentreFrontLength(f.CAD1)
        Assert.True(dPlain > 0)
        Click(f.optLDarts1)
        ' The panel is still on after the princess click, so the length compared below is that of
        ' the paneled princess draft.
        Assert.True(modStructures.udtStyle.CrotchPanel)
        Assert.Equal("Princess", modStructures.udtStyleText.LDarts)
        Assert.Equal(dPlain, CentreFrontLength(f.CAD1), 6)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    ''' <summary>The length of the panty front's lines on its centre front (layer 131, X = 0).</summary>
    Private Shared Function CentreFrontLength(cad As CADEngine.NET.CADControl) As Double
        ' Sums the vertical spans of the lines on layer 131 whose two endpoints both lie within
        ' 1e-6 of X = 0; lines from Y 0 to 5 and 5 to 8 give 8. Arcs, other layers and slanted
        ' lines add nothing, and an empty drawing gives 0.
        Dim h As Long, dSum As Double
        Dim bOK As Boolean = cad.First(h)
        While bOK
            Dim x0, y0, x1, y1 As Double
            If cad.GetLayer(h) = 131 AndAlso cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso cad.GetPoint(h, 1, x1, y1) Then
                If Math.Abs(x0) < 0.000001 And Math.Abs(x1) < 0.000001 Then dSum += Math.Abs(y1 - y0)
            End If
            bOK = cad.Next(h)
        End While
        Return dSum
    End Function

    ''' <summary>
    ''' Opens only the home screen, with no garment drafted, for tests that begin with another
    ''' button.
    ''' </summary>
    Private Shared Function Home() As frmWelcome
        StartTests.StartUp()
        modLicense.StartProgram()
        Global.CyriLia.My.MyProject.Forms.frmMain.Show()
        Return Global.CyriLia.My.MyProject.Forms.frmWelcome
    End Function

    <Fact>
    Public Sub CatalogListsTheLibraryStylesAndOpensOneInItsDesignScreen()
        Dim w = Home()
        ' The row goes into the library styles database before the catalog opens, so the catalog
        ' lists it; garment type 11 puts it in the Activewear bar, which the assertions check.
        Using cn As New SqlServerCe.SqlCeConnection(modGlobals.gsLibStylesData)
            cn.Open()
            ' A tank top (style 2) stored without its settings, which keep the garment's defaults.
            Dim cmd As New SqlServerCe.SqlCeCommand("INSERT INTO StyleOptions (StyleName, GarmentType, Active, ProgramFlag, UStyle) VALUES (@Name, 11, 1, 4, 2)", cn)
            cmd.Parameters.AddWithValue("@Name", "Lea Tank")
            cmd.ExecuteNonQuery()
        End Using
        Click(w.btnStyleCatalog)
        Dim f = Global.CyriLia.My.MyProject.Forms.frmCatalog
        Assert.True(f.barActivewear.Visible)
        Assert.False(f.barFoundation.Visible)
        ' The test relies on the inserted style being the first Activewear link; its Tag holds the
        ' style name.
        Dim oLink = f.barActivewear.ItemLinks(0)
        Assert.Equal("Lea Tank", oLink.Item.Tag)
        ' Calls the catalog's private link handler by reflection with arguments built on the link,
        ' as a click on it would.
        GetType(frmCatalog).GetMethod("navbarGarments_LinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.navbarGarments, New DevExpress.XtraNavBar.NavBarLinkEventArgs(oLink)})
        Dim d = Global.CyriLia.My.MyProject.Forms.frmActivewear
        Assert.Equal("frmActivewear", modGlobals.gsFormFlag)
        Assert.True(d.Visible)
        ' The stored style is drafted, not the garment's first style.
        Assert.Equal(2, modStructures.udtStyle.UStyle)
        Assert.Equal("Lea Tank", modStructures.udtStyle.StyleName)
        Assert.False(d.CAD1.IsDrawingEmpty())
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Fact>
    Public Sub CatalogOpensAStoredSkortWithItsPanelAndShape()
        Dim w = Home()
        Using cn As New SqlServerCe.SqlCeConnection(modGlobals.gsLibStylesData)
            cn.Open()
            ' Classic pants, fitted, on a waistband, with a diagonal skort panel.
            Dim cmd As New SqlServerCe.SqlCeCommand("INSERT INTO StyleOptions (StyleName, GarmentType, Active, ProgramFlag, LStyle, WaistFit, LWaist, SkortPanel, SkirtWrapShape) VALUES (@Name, 6, 1, 4, 1, 1, 2, 1, 2)", cn)
            cmd.Parameters.AddWithValue("@Name", "Lea Skort")
            cmd.ExecuteNonQuery()
            ' The StyleText row shares the name and garment type of the StyleOptions row, giving
            ' the option values their text.
            cmd.CommandText = "INSERT INTO StyleText (StyleName, GarmentType, LStyle, WaistFit, LWaistline, SkirtWrapShape) VALUES (@Name, 6, 'Classic', 'Fitted', 'Waistband', 'Diagonal')"
            cmd.ExecuteNonQuery()
        End Using
        Click(w.btnStyleCatalog)
        Dim f = Global.CyriLia.My.MyProject.Forms.frmCatalog
        ' Single throws when no link or more than one link has this tag, so a duplicate name fails
        ' here too.
        Dim oLink = f.barPants.ItemLinks.Cast(Of DevExpress.XtraNavBar.NavBarItemLink).Single(Function(l) CStr(l.Item.Tag) = "Lea Skort")
        GetType(frmCatalog).GetMethod("navbarGarments_LinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.navbarGarments, New DevExpress.XtraNavBar.NavBarLinkEventArgs(oLink)})
        Dim d = Global.CyriLia.My.MyProject.Forms.frmPants
        Assert.True(modStructures.udtStyle.SkortPanel)
        Assert.True(d.chkSkort.Checked)
        ' The wrap shape option must be both ticked and enabled, since a ticked but disabled
        ' option would not show the stored shape as usable.
        Assert.True(d.optWrapShape2.Checked)
        Assert.True(d.optWrapShape2.Enabled)
        Assert.Equal(2, modStructures.udtStyle.SkirtWrapShape)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Fact>
    Public Sub MeasurementsShowTheChartAndDoneTakesTheNewWaist()
        Dim w = Home()
        Click(w.btnMeasurements)
        Dim f = Global.CyriLia.My.MyProject.Forms.frmMeasure
        ' The box shows the chest times dUnits; with dUnits 1 a 36 chest shows as "36".
        Assert.Equal(CStr(modStructures.udtMeas.ChestCir * modStructures.udtGlobal.dUnits), f.txtChest.Text)
        f.txtWaist.Text = CStr(29 * modStructures.udtGlobal.dUnits)
        Click(f.btnDone)
        ' Done divides the entry by dUnits back again, so 29 times dUnits typed comes out as a
        ' waist of 29.
        Assert.Equal(29.0, modStructures.udtMeas.WaistCir)
        Assert.Equal("frmWelcome", modGlobals.gsFormFlag)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Fact>
    Public Sub SeatedFigureOfTheChartShowsAndReachesThePantDraft()
        ' The chart is changed before StartProgram, so the chart loaded at startup has Seated
        ' Figure ticked.
        StartTests.StartUp()
        ' The chart as a chart screen of the suite saves it with Seated Figure ticked.
        Using cn As New SqlServerCe.SqlCeConnection(modGlobals.gsStylesData)
            cn.Open()
            Dim cmd As New SqlServerCe.SqlCeCommand("UPDATE Charts SET SeatedFigure = 1 WHERE ChartName = @Name", cn)
            cmd.Parameters.AddWithValue("@Name", "Cameo_Sample_Client_Women")
            cmd.ExecuteNonQuery()
        End Using
        modLicense.StartProgram()
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        oForms.frmMain.Show()
        Click(oForms.frmWelcome.btnMeasurements)
        Assert.True(oForms.frmMeasure.chkSeated.Checked)
        Click(oForms.frmMeasure.btnDone)
        Click(oForms.frmWelcome.btnPants)
        ' The total drawn length serves as a fingerprint: a different total means a different
        ' draft.
        Dim dSeated As Double = DrawnLength(oForms.frmPants.CAD1)
        ' Unticked, the next pants are drafted for a standing figure.
        modMenuItems.GarmentToolbars("tbCharts")
        oForms.frmMeasure.chkSeated.Checked = False
        Click(oForms.frmMeasure.btnDone)
        Assert.False(modStructures.udtMeas.SeatedFigure)
        Click(oForms.frmWelcome.btnPants)
        Assert.NotEqual(dSeated, DrawnLength(oForms.frmPants.CAD1))
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    ''' <summary>
    ''' Adds up EntityLength over every entity whose length can be read; an empty drawing gives 0.
    ''' </summary>
    Friend Shared Function DrawnLength(cad As CADEngine.NET.CADControl) As Double
        Dim h As Long, dLength, dSum As Double
        Dim bOK As Boolean = cad.First(h)
        While bOK
            If cad.EntityLength(h, dLength) Then dSum += dLength
            bOK = cad.Next(h)
        End While
        Return dSum
    End Function

    <Fact>
    Public Sub DefaultsEditorSavesTheChestEaseAndArmholeOfTheGarment()
        Activewear()
        modMenuItems.GarmentToolbars("tbDefaults")
        Dim f = Global.CyriLia.My.MyProject.Forms.frmDefaults
        ' The box shows the ease times dUnits, the same scale the new value is typed in.
        Assert.Equal(CStr(modDefaultsStructures.udtDefault.ChestEase * modStructures.udtGlobal.dUnits), f.cmbChestEase.Text)
        f.cmbChestEase.Text = CStr(3 * modStructures.udtGlobal.dUnits)
        f.seFArmUpDown.Text = "0.5"
        Click(f.btnSave)
        ' The ease is zeroed in memory and the Activewear record reloaded, so the 3 read back can
        ' only come from the saved record.
        modDefaultsStructures.udtDefault.ChestEase = 0
        modFitDefaultsDBRecords.LoadFitDefaultsRecord(11)
        Assert.Equal(3.0, modDefaultsStructures.udtDefault.ChestEase)
        ' Done drafts a new style on the saved defaults; one up arrow steps the armhole from 0.5.
        Click(f.btnDone)
        Dim d = Global.CyriLia.My.MyProject.Forms.frmActivewear
        Dim dLength As Double = DrawnLength(d.CAD1)
        ' One up step takes the saved 0.5 to 0.6, and FChestLevel follows the box, so the draft
        ' changes length.
        d.seFArmUpDown.UpButton()
        Assert.Equal("0.6", d.seFArmUpDown.Text)
        Assert.Equal(0.6, modStructures.udtSetting.FChestLevel)
        Assert.NotEqual(dLength, DrawnLength(d.CAD1))
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Fact>
    Public Sub DefaultsWildCutStartsTheNextPantsStyleWithIt()
        Dim w = Home()
        Click(w.btnPants)
        Dim dLength As Double = DrawnLength(Global.CyriLia.My.MyProject.Forms.frmPants.CAD1)
        modMenuItems.GarmentToolbars("tbDefaults")
        Dim f = Global.CyriLia.My.MyProject.Forms.frmDefaults
        f.chkWildCut.Checked = True
        Click(f.btnSave)
        Click(f.btnDone)
        Dim d = Global.CyriLia.My.MyProject.Forms.frmPants
        ' Done starts the next pants style with Wild Cut from the saved defaults, and the draft
        ' differs from the one measured before.
        Assert.True(modStructures.udtStyle.WildCut)
        Assert.True(d.chkWildCut.Checked)
        Assert.NotEqual(dLength, DrawnLength(d.CAD1))
        ' The saved default reaches a pants screen opened afresh from Home.
        modMenuItems.GarmentToolbars("tbHome")
        Click(Global.CyriLia.My.MyProject.Forms.frmWelcome.btnPants)
        Assert.True(Global.CyriLia.My.MyProject.Forms.frmPants.chkWildCut.Checked)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Fact>
    Public Sub DefaultsLengthsAndWaistFitStartTheNextStyleAndShowAgain()
        ' The default form instances are reused across every screen this test opens, so each
        ' assertion reads the live controls.
        Dim oForms = Global.CyriLia.My.MyProject.Forms
        Click(Home().btnSkirts)
        modMenuItems.GarmentToolbars("tbDefaults")
        ' The design boxes show the factory values, the options their ticks.
        Assert.Equal(CStr(modDefaultsStructures.udtDefault.SkirtMidiLen), oForms.frmDefaults.cmbSkirtMidi.Text)
        Assert.True(oForms.frmDefaults.optSkirtLength2.Checked)
        Assert.True(oForms.frmDefaults.optWaistFit1.Checked)
        Click(oForms.frmDefaults.optSkirtLength3)
        ' With Midi ticked as the length, the 32 typed here becomes the next skirt's FinLength.
        oForms.frmDefaults.cmbSkirtMidi.Text = "32"
        Click(oForms.frmDefaults.btnSave)
        Click(oForms.frmDefaults.btnDone)
        Assert.True(oForms.frmSkirts.optSkirtLength3.Checked)
        Assert.Equal(32.0, modStructures.udtSetting.FinLength)
        ' A second garment type: Pants at Capri 24, Semi-Fitted.
        modMenuItems.GarmentToolbars("tbHome")
        Click(oForms.frmWelcome.btnPants)
        modMenuItems.GarmentToolbars("tbDefaults")
        Click(oForms.frmDefaults.optPantLength4)
        oForms.frmDefaults.cmbPantCapri.Text = "24"
        oForms.frmDefaults.cmbKneeDepth.Text = "25"
        oForms.frmDefaults.cmbKneeWidth.Text = "1"
        Click(oForms.frmDefaults.optWaistFit2)
        Click(oForms.frmDefaults.btnSave)
        Click(oForms.frmDefaults.btnDone)
        Assert.True(oForms.frmPants.optPantLength4.Checked)
        Assert.True(oForms.frmPants.optWaistFit2.Checked)
        Assert.Equal(24.0, modStructures.udtSetting.PantsFinLength)
        Assert.Equal(25.0, modStructures.udtSetting.KneeDepth)
        ' Reopening the defaults screen shows the saved Pants values again, in its options and in
        ' its text boxes.
        modMenuItems.GarmentToolbars("tbDefaults")
        Assert.True(oForms.frmDefaults.optPantLength4.Checked)
        Assert.True(oForms.frmDefaults.optWaistFit2.Checked)
        Assert.Equal("24", oForms.frmDefaults.cmbPantCapri.Text)
        Assert.Equal("25", oForms.frmDefaults.cmbKneeDepth.Text)
        Assert.Equal("1", oForms.frmDefaults.cmbKneeWidth.Text)
        ' The Skirts defaults stay with Skirts.
        Click(oForms.frmDefaults.btnDone)
        modMenuItems.GarmentToolbars("tbHome")
        Click(oForms.frmWelcome.btnSkirts)
        modMenuItems.GarmentToolbars("tbDefaults")
        ' The Pants save left the Skirts defaults at Midi and 32, as they were saved for Skirts.
        Assert.True(oForms.frmDefaults.optSkirtLength3.Checked)
        Assert.Equal("32", oForms.frmDefaults.cmbSkirtMidi.Text)
        ' A new Activewear style ticks the lengths it draws: Knee sheath and Three Qtr sleeves, and
        ' the Midi skirt and Capri pant the other garments saved.
        Click(oForms.frmDefaults.btnDone)
        modMenuItems.GarmentToolbars("tbHome")
        Click(oForms.frmWelcome.btnActivewear)
        modMenuItems.GarmentToolbars("tbDefaults")
        Click(oForms.frmDefaults.optSheathLength3)
        Click(oForms.frmDefaults.optSlvLength3)
        Click(oForms.frmDefaults.btnSave)
        Click(oForms.frmDefaults.btnDone)
        ' The new Activewear style takes its own saved sheath and sleeve lengths and the skirt and
        ' pant lengths saved from the other two garments.
        Assert.True(oForms.frmActivewear.optSheathLength3.Checked)
        Assert.True(oForms.frmActivewear.optSkirtLength3.Checked)
        Assert.True(oForms.frmActivewear.optPantLength4.Checked)
        Assert.True(oForms.frmActivewear.optSlvLength3.Checked)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Theory>
    <InlineData("tbMeasure", "frmMeasure")>
    <InlineData("tbDefaults", "frmDefaults")>
    <InlineData("tbSave", "frmSave")>
    Public Sub ScreenCaptionsEveryBoxAndScrollsToEveryControl(sTool As String, sForm As String)
        Activewear()
        ' The measurements screen is opened through ShowForm, the other two through the toolbar.
        If sTool = "tbMeasure" Then modStartUp.ShowForm(sForm) Else modMenuItems.GarmentToolbars(sTool)
        ' OpenForms looks the form up by its Name; if it is not open this gives Nothing, and the
        ' next line throws.
        Dim f As Form = Application.OpenForms(sForm)
        Dim oLabels = f.Controls.OfType(Of Label)()
        ' Only top level controls are walked, so boxes inside panels or group boxes are not
        ' checked.
        For Each c As Control In f.Controls
            If TypeOf c Is TextBox OrElse TypeOf c Is UpDownBase Then
                ' The caption sits on the box's row, to its left.
                Assert.True(oLabels.Any(Function(l) Math.Abs(l.Top - c.Top) < 6 And l.Left < c.Left And l.Text.EndsWith(":")), c.Name)
            End If
        Next
        ' A screen larger than the window scrolls to the controls below it.
        Assert.True(f.AutoScroll)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

    <Fact>
    Public Sub HelpOpensBesideTheHomeScreenAndWritesAClickedTopicsPage()
        Dim w = Home()
        ' The help page path is set before the click, since the topic page is written to that file
        ' and read back below.
        modGlobals.gsHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoHelp.htm"
        Click(w.btnHelp)
        Dim f = Global.CyriLia.My.MyProject.Forms.frmHelp
        Assert.True(f.Visible)
        ' The help form's player must be the one modControlArrays holds, the one the rest of the
        ' program reaches.
        Assert.Same(f.WPM1, modControlArrays.WMP)
        ' Contents opens on the pattern libraries; its fourth topic is this library's.
        f.tvContents.SelectedNode = f.tvContents.Nodes(0).Nodes(3)
        Assert.Contains("The Cameo Women's Body Library drafts patterns", File.ReadAllText(modGlobals.gsHelpHTML))
        ' Closing help through its Done button clears gbShowHelp.
        f.tbDone.PerformClick()
        Assert.False(modGlobals.gbShowHelp)
        Done()
    End Sub

    <Fact>
    Public Sub OpenFolderFailureIsLoggedWithoutADialog()
        Dim w = Home()
        ' No explorer.exe here: the error goes to messages.txt and no dialog waits.
        Click(w.btnOpen)
        ' ReadAllText throws if messages.txt is missing, so the log must exist, and it must name
        ' the handler that failed.
        Dim sLog As String = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "messages.txt"))
        Assert.Contains("btnOpen_Click", sLog)
        Assert.False(File.Exists(ErrorLog()))
        Done()
    End Sub

End Class
