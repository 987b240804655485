Imports AltaTia

''' <summary>
''' Jobs on a drafted style: its summary, defaults and dimensions pages, save, print, full screen,
''' the toolbar's overlay and zoom, a clicked line's length, defaults, exit, and a princess Little Boy redraft. Each starts from the swimwear screen (a band neck facing from the dress screen) on the
''' child chart, as the home screen opens it.
''' </summary>
Public Class StyleJobTests

    ''' <summary>Home, the child chart, then Swimwear, which drafts the Maillot.</summary>
    Private Shared Function OpenSwimwear() As Global.AltaTia.My.MyProject.MyForms
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        ' Set with gsSystemPath when the program starts from its own folder.
        modGlobals.gsReprintPath = modGlobals.gsSystemPath & "\Contents\Reprints\VELROVEX\"
        modGlobals.gsPrintHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\CameoPrintHelp.htm"
        oForms.frmWelcome.btnSwimwear.PerformClick()
        Return oForms
    End Function

    Private Shared Sub CloseAll(oForms As Global.AltaTia.My.MyProject.MyForms)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmSwimwear.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub StyleTabsWriteSummaryDefaultsAndDimensionsPages()
        Dim oForms = OpenSwimwear()
        Dim tab = oForms.frmSwimwear.tabPatterns
        For i As Integer = 1 To 3
            tab.SelectedTabPage = tab.TabPages(i)
        Next
        Dim sHTML As String = Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\")
        Assert.Contains("Maillot", File.ReadAllText(sHTML & "Summary.htm"))
        Assert.True(File.Exists(sHTML & "PMDefaults.htm"))
        Assert.True(File.Exists(sHTML & "Dimensions.htm"))
        CloseAll(oForms)
    End Sub

    <Fact>
    Public Sub SaveWritesPatternAndSketchesUnderTheStyleName()
        Dim oForms = OpenSwimwear()
        modMenuItems.GarmentToolbars("tbSave")
        Assert.True(oForms.frmSave.Visible)
        Assert.True(JobTests.EntityCount(oForms.frmSave.CADAll) > 0)
        ' The draft names the style after its style and garment; the user renames it.
        Assert.StartsWith("Maillot_", oForms.frmSave.txtStyleName.Text)
        oForms.frmSave.txtStyleName.Text = "Summer Maillot"
        oForms.frmSave.btnSave.PerformClick()
        Dim sPat As String = Path.Combine(modGlobals.gsSystemPath, "Patterns\Children\Swimwear\Summer_Maillot.pat")
        Assert.True(File.Exists(sPat))
        Assert.True(File.Exists(Path.Combine(modGlobals.gsSystemPath, "TechDrawings\Children\Summer_Maillot_FrontView.tdr")))
        Assert.Equal("Summer_Maillot", modStructures.udtGlobal.OpenStyleName)
        Assert.Equal("Style Name: Summer_Maillot", oForms.frmMain.sbStyleName.Caption)
        ' Back on the design screen.
        Assert.True(oForms.frmSwimwear.Visible)
        CloseAll(oForms)
    End Sub

    <Fact>
    Public Sub PrintIsRefusedInEvaluationModeAndPrintsWhenLicensed()
        Dim sOut As String = Path.Combine(Path.GetTempPath(), "AltaTia_print_" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sOut)
        Dim oForms = OpenSwimwear()
        modStructures.udtReminders.PrintNoSeams = False
        modMenuItems.GarmentToolbars("tbPrint")
        Assert.True(JobTests.EntityCount(oForms.frmPrint.CADAll) > 0)
        oForms.frmPrint.btnPrint.PerformClick()
        Assert.False(Directory.Exists(sOut) AndAlso Directory.GetFiles(sOut).Length > 0)
        modGlobals.gbRetailMode = True
        oForms.frmPrint.btnPrint.PerformClick()
        modGlobals.gbRetailMode = False
        Assert.NotEmpty(Directory.GetFiles(sOut))
        oForms.frmPrint.btnDone.PerformClick()
        Assert.True(oForms.frmSwimwear.Visible)
        CloseAll(oForms)
    End Sub

    <Fact>
    Public Sub PrintLayoutLeavesNoPieceFilesAndReprintListsNoPlaceholder()
        Dim oForms = OpenSwimwear()
        modMenuItems.GarmentToolbars("tbPrint")
        Assert.True(JobTests.EntityCount(oForms.frmPrint.CADAll) > 0)
        ' The piece files merged into the layout are gone, so the next garment's layout holds only its own.
        For Each sName As String In {"Torso", "Sleeve", "Collar", "Lower", "Pocket", "Facing"}
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "Contents", sName & ".las")), sName)
        Next
        oForms.frmPrint.btnReprint.PerformClick()
        Assert.Equal(0, oForms.frmReprint.lstPrintFiles.Items.Count)
        oForms.frmReprint.Dispose()
        CloseAll(oForms)
    End Sub

    <Fact>
    Public Sub FullScreenLaysOutThePiecesAndDoneReturns()
        Dim oForms = OpenSwimwear()
        modMenuItems.GarmentToolbars("tbFullScreen")
        Assert.True(JobTests.EntityCount(oForms.frmFullScreen.CADAll) > 0)
        oForms.frmFullScreen.btnDone.PerformClick()
        Assert.Equal("frmSwimwear", modGlobals.gsFormFlag)
        Assert.True(oForms.frmSwimwear.Visible)
        CloseAll(oForms)
    End Sub

    <Fact>
    Public Sub OverlayButtonTogglesTheSloperAndRedraws()
        Dim oForms = OpenSwimwear()
        Dim bShown As Boolean = modStructures.udtGlobal.ShowSloper
        modMenuItems.GarmentToolbars("tbSloper")
        Assert.NotEqual(bShown, modStructures.udtGlobal.ShowSloper)
        Assert.Equal(If(bShown, "Show Overlay", "Hide Overlay"), oForms.frmSwimwear.tbSloper.Caption)
        Assert.True(JobTests.EntityCount(oForms.frmSwimwear.CAD1) > 0)
        modMenuItems.GarmentToolbars("tbZoomAll")
        modMenuItems.GarmentToolbars("tbSloper")
        Assert.Equal(bShown, modStructures.udtGlobal.ShowSloper)
        CloseAll(oForms)
    End Sub

    <Fact>
    Public Sub DecimalAndEaseChartsCloseAndReturn()
        Dim oForms = OpenSwimwear()
        ' Close is clicked as a user would, once the chart shows.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If oForms.frmDecimal.Visible Then oForms.frmDecimal.btnClose.PerformClick()
                               If oForms.frmEase.Visible Then oForms.frmEase.btnClose.PerformClick()
                           End Sub
        t.Start()
        modMenuItems.GarmentToolbars("tbDecimal")
        modMenuItems.GarmentToolbars("tbEase")
        t.Stop()
        Assert.False(oForms.frmDecimal.Visible Or oForms.frmEase.Visible)
        Assert.True(oForms.frmMain.Enabled)
        oForms.frmDecimal.Dispose()
        oForms.frmEase.Dispose()
        CloseAll(oForms)
    End Sub

    <Fact>
    Public Sub AdminCodeFromTheStatusBarUnlocksTheAdminTools()
        Dim oForms = OpenSwimwear()
        modGlobals.gbReleaseMode = True
        ' The code is typed into the prompt and OK clicked, as a user would.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                                   If f.Modal AndAlso f.Visible Then
                                       For Each c As System.Windows.Forms.Control In f.Controls
                                           If TypeOf c Is System.Windows.Forms.TextBox Then c.Text = "1961"
                                       Next
                                       CType(f.AcceptButton, System.Windows.Forms.IButtonControl).PerformClick()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        oForms.frmMain.sbAdmin.PerformClick()
        t.Stop()
        Assert.True(modGlobals.gbSaveClickedFlag)
        Assert.False(modGlobals.gbReleaseMode)
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, oForms.frmMain.btnSeams.Visibility)
        modGlobals.gbSaveClickedFlag = False
        CloseAll(oForms)
    End Sub

    <Fact>
    Public Sub ClickedLineLengthShowsInTheStatusBar()
        Dim oForms = OpenSwimwear()
        ' As the status bar's admin item sets them once unlocked.
        modGlobals.gbSaveClickedFlag = True
        Dim cad = oForms.frmSwimwear.CAD1
        cad.SetPreviewMode(False)
        Dim h As Long = -1, bMore As Boolean = cad.First(h)
        Do While bMore AndAlso cad.GetKind(h) <> 1
            bMore = cad.Next(h)
        Loop
        Dim x0, y0, x1, y1 As Double
        cad.GetPoint(h, 0, x0, y0)
        cad.GetPoint(h, 1, x1, y1)
        ' The screen's CAD1_SelectObjectEvent measures the selection while the flag is set.
        cad.ClickAt((x0 + x1) / 2, (y0 + y1) / 2)
        Dim dLength As Double = Math.Sqrt((x1 - x0) ^ 2 + (y1 - y0) ^ 2)
        Assert.StartsWith(Math.Round(dLength, 3).ToString & " in", oForms.frmMain.sbShowMeas.Caption)
        modGlobals.gbSaveClickedFlag = False
        CloseAll(oForms)
    End Sub

    <Fact>
    Public Sub ExitDeletesTheTemporarySummaryPage()
        Dim oForms = OpenSwimwear()
        Dim tab = oForms.frmSwimwear.tabPatterns
        tab.SelectedTabPage = tab.TabPages(1)
        Dim sSummary As String = Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Summary.htm")
        Assert.True(File.Exists(sSummary))
        oForms.frmMain.Close()
        Dim sError As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sError), If(File.Exists(sError), File.ReadAllText(sError), ""))
        Assert.False(File.Exists(sSummary))
    End Sub

    <Fact>
    Public Sub DefaultsSaveAndFactoryResetTheChartsFitRecord()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        ' Each question is answered YES, as a user would click it.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If oForms.frmDialog.Visible Then
                                   If oForms.frmDialog.btn2.Visible Then oForms.frmDialog.btn2.PerformClick() Else oForms.frmDialog.btn0.PerformClick()
                               End If
                           End Sub
        t.Start()
        ' At a fresh start no body has been worked out yet.
        modGlobals.giInseam = 0
        oForms.frmWelcome.btnDefaults.PerformClick()
        ' Opened from Home, the garment ticked (Dresses) is the one shown and saved.
        oForms.frmDefaults.chkGarment3.Checked = True
        Assert.Equal(3, modDefaultsStructures.udtDefault.GarmentType)
        Assert.Equal("2", oForms.frmDefaults.cmbChestEase.Text)
        ' The pant length comes from the chart's inseam, as on Defaults opened after Pants.
        Assert.Equal("22", oForms.frmDefaults.cmbPantAnkle.Text)
        oForms.frmDefaults.btnSave.PerformClick()
        Dim sErr As String = Path.Combine(modGlobals.gsSystemPath, "error.txt")
        Assert.False(File.Exists(sErr), If(File.Exists(sErr), File.ReadAllText(sErr), ""))
        Assert.True(modFitDefaultsDBRecords.CheckforFitDefaultsRecord())
        Using cn As New System.Data.SqlServerCe.SqlCeConnection(modGlobals.gsLibStylesData)
            cn.Open()
            Dim cm As New System.Data.SqlServerCe.SqlCeCommand("SELECT ChestEase FROM FitDefaults WHERE GarmentType = 3", cn)
            Assert.Equal(2.0, CDbl(cm.ExecuteScalar()))
        End Using
        oForms.frmDefaults.btnReset.PerformClick()
        Assert.False(modFitDefaultsDBRecords.CheckforFitDefaultsRecord())
        ' Done goes back Home.
        oForms.frmDefaults.btnDone.PerformClick()
        t.Stop()
        Assert.True(oForms.frmWelcome.Visible)
        oForms.frmWelcome.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A front armhole Up/Down of 0.5 saved in Defaults for tops shows on the tops screen, and its up arrow
    ''' makes it 0.6 in the spinner and the settings.
    ''' </summary>
    <Fact>
    Public Sub SavedArmholeDefaultStepsUpByOneClick()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If oForms.frmDialog.Visible Then
                                   If oForms.frmDialog.btn2.Visible Then oForms.frmDialog.btn2.PerformClick() Else oForms.frmDialog.btn0.PerformClick()
                               End If
                           End Sub
        t.Start()
        oForms.frmWelcome.btnDefaults.PerformClick()
        oForms.frmDefaults.chkGarment2.Checked = True
        oForms.frmDefaults.seFArmUpDown.Text = "0.5"
        oForms.frmDefaults.btnSave.PerformClick()
        oForms.frmDefaults.btnDone.PerformClick()
        t.Stop()
        oForms.frmWelcome.btnBlouses.PerformClick()
        Assert.Equal("0.5", oForms.frmBlouses.seFArmUpDown.Text)
        oForms.frmBlouses.seFArmUpDown.UpButton()
        Assert.Equal("0.6", oForms.frmBlouses.seFArmUpDown.Text)
        Assert.Equal(0.6, modStructures.udtSetting.FChestLevel, 6)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmBlouses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Defaults, then Done, opens the garment screen again and its loader redraws it: no error (fit
    ''' garments too), the same pieces as the first visit (infants; tops and jackets keep their
    ''' Straight hem sweep), dresses keep their length, straight skirts keep Flare off, swimwear
    ''' after the toddler screen too.
    ''' </summary>
    <Theory>
    <InlineData("Child", 1)>
    <InlineData("Child", 2)>
    <InlineData("Child", 3)>
    <InlineData("Child", 4)>
    <InlineData("Child", 8)>
    <InlineData("Child", 12)>
    <InlineData("Child", 9)>
    <InlineData("Infant", 13)>
    <InlineData("Toddler", 14)>
    Public Sub DefaultsDoneRedrawsTheScreen(sChart As String, iGarment As Integer)
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_" & sChart)
        Select Case iGarment
            Case 1 : oForms.frmWelcome.btnSlopers.PerformClick()
            Case 2 : oForms.frmWelcome.btnBlouses.PerformClick()
            Case 3 : oForms.frmWelcome.btnDresses.PerformClick()
            Case 4 : oForms.frmWelcome.btnJackets.PerformClick()
            Case 8 : oForms.frmWelcome.btnSkirts.PerformClick()
            Case 12 : oForms.frmWelcome.btnSwimwear.PerformClick()
            Case 9 : oForms.frmWelcome.btnAccessories.PerformClick()
            Case 13 : oForms.frmWelcome.btnInfants.PerformClick()
            Case 14
                oForms.frmWelcome.btnToddlers.PerformClick()
                oForms.frmToddlers.btnSwimwear.PerformClick()
        End Select
        Dim n As Integer = JobTests.EntityCount(modGlobals.gActiveCAD)
        ' Done asks whether to leave unsaved settings: YES; an error box gets its OK.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub() If oForms.frmDialog.Visible Then oForms.frmDialog.btn2.PerformClick() : oForms.frmDialog.btn0.PerformClick()
        t.Start()
        modMenuItems.GarmentToolbars("tbDefaults")
        oForms.frmDefaults.btnDone.PerformClick()
        t.Stop()
        For Each sLog As String In {"error.txt", "messages.txt"}
            Dim sFile As String = Path.Combine(modGlobals.gsSystemPath, sLog)
            Assert.False(File.Exists(sFile), If(File.Exists(sFile), File.ReadAllText(sFile), ""))
        Next
        If sChart = "Infant" Then Assert.Equal(n, JobTests.EntityCount(oForms.frmInfants.CAD1))
        If iGarment = 2 Then Assert.True(oForms.frmBlouses.optHemSweep1.Checked)
        If iGarment = 2 Then Assert.Equal(n, JobTests.EntityCount(oForms.frmBlouses.CAD1))
        If iGarment = 4 Then Assert.True(oForms.frmJackets.optHemSweep1.Checked)
        If iGarment = 4 Then Assert.Equal(n, JobTests.EntityCount(oForms.frmJackets.CAD1))
        If iGarment = 8 Then Assert.False(oForms.frmSkirts.cmbFlare.Enabled)
        ' The dress's Cb/hem length on its dimensions page: the chart's Cb 11 plus the dress's 14.
        If iGarment = 3 Then Assert.Matches("Cb/Hem Length:\D+25<", File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "Contents\HTML\Dimensions.htm")))
        Assert.True(JobTests.EntityCount(modGlobals.gActiveCAD) > 0)
        For Each frm As System.Windows.Forms.Form In oForms.frmMain.MdiChildren
            frm.Dispose()
        Next
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A pocket picked on the Pocket tab of tops, dresses, jackets, jumpsuits, infants and toddlers, or
    ''' on accessories, is drawn from the sizes its screen shows (accessories on CAD3).
    ''' </summary>
    <Theory>
    <InlineData(2)>
    <InlineData(3)>
    <InlineData(4)>
    <InlineData(5)>
    <InlineData(9)>
    <InlineData(13)>
    <InlineData(14)>
    Public Sub PickedPocketIsDrawn(iGarment As Integer)
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_" & If(iGarment = 13, "Infant", If(iGarment = 14, "Toddler", "Child")))
        Dim cad As CADEngine.NET.CADControl = Nothing
        Select Case iGarment
            Case 2
                oForms.frmWelcome.btnBlouses.PerformClick()
                oForms.frmBlouses.tabAll.SelectedTabPage = oForms.frmBlouses.tabPocket
                cad = oForms.frmBlouses.CAD1
            Case 3
                oForms.frmWelcome.btnDresses.PerformClick()
                oForms.frmDresses.tabAll.SelectedTabPage = oForms.frmDresses.tabPocket
                cad = oForms.frmDresses.CAD1
            Case 4
                oForms.frmWelcome.btnJackets.PerformClick()
                oForms.frmJackets.tabAll.SelectedTabPage = oForms.frmJackets.tabPocket
                cad = oForms.frmJackets.CAD1
            Case 13
                oForms.frmWelcome.btnInfants.PerformClick()
                oForms.frmInfants.tabAll.SelectedTabPage = oForms.frmInfants.tabPocket
                cad = oForms.frmInfants.CAD1
            Case 14
                oForms.frmWelcome.btnToddlers.PerformClick()
                oForms.frmToddlers.tabAll.SelectedTabPage = oForms.frmToddlers.tabPocket
                cad = oForms.frmToddlers.CAD1
            Case 5
                oForms.frmWelcome.btnJumpsuits.PerformClick()
                oForms.frmJumpsuits.tabAll.SelectedTabPage = oForms.frmJumpsuits.tabPocket
                cad = oForms.frmJumpsuits.CAD1
            Case 9
                oForms.frmWelcome.btnAccessories.PerformClick()
                cad = oForms.frmAccessories.CAD3
        End Select
        Assert.Equal(0, JobTests.EntityCount(cad))
        modControlArrays.cmbPocket(1).SelectedIndex = modControlArrays.cmbPocket(1).Properties.Items.IndexOf("Pointed")
        For Each sLog As String In {"error.txt", "messages.txt"}
            Dim sFile As String = Path.Combine(modGlobals.gsSystemPath, sLog)
            Assert.False(File.Exists(sFile), If(File.Exists(sFile), File.ReadAllText(sFile), ""))
        Next
        Assert.True(JobTests.EntityCount(cad) > 0)
        For Each frm As System.Windows.Forms.Form In oForms.frmMain.MdiChildren
            frm.Dispose()
        Next
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>A dress with the Band front neckline lays out its band neck facing in full screen.</summary>
    <Fact>
    Public Sub FullScreenLaysOutTheBandNeckFacingOfADress()
        Dim oForms = JobTests.OpenChart("Cameo_Sample_Client_Child")
        oForms.frmWelcome.btnDresses.PerformClick()
        Dim opt = oForms.frmDresses.optFNeck14
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(opt, New Object() {EventArgs.Empty})
        Assert.Equal(14, modStructures.udtStyle.FNeckline)
        modMenuItems.GarmentToolbars("tbFullScreen")
        Assert.True(oForms.frmFullScreen.CADAll.GetLayerHasData(129))
        oForms.frmFullScreen.btnDone.PerformClick()
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmDresses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A princess Maillot given the Little Boy leg (clicking Maillot again offers it) ends the
    ''' centre front line its leg cut draws where the plain Little Boy front's ends, not at a point
    ''' of the back drafted before.
    ''' </summary>
    <Fact>
    Public Sub PrincessLittleBoyCentreFrontEndsWhereThePlainOnesDoes()
        Dim oForms = OpenSwimwear()
        Dim f = oForms.frmSwimwear
        Dim mClick = GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        mClick.Invoke(f.optLegCut5, New Object() {EventArgs.Empty})
        Dim lPlain = WaistLineEnds(f.CAD1)
        For Each opt In {f.optStyleline2, f.optStyle1, f.optLegCut5}
            mClick.Invoke(opt, New Object() {EventArgs.Empty})
        Next
        Assert.Equal("Princess", modStructures.udtStyleText.Styleline)
        Assert.Equal(5, modStructures.udtStyle.LeotardLegStyle)
        Dim lPrincess = WaistLineEnds(f.CAD1)
        Assert.All(lPrincess, Sub(p) Assert.Equal(0, p.X, 4))
        Assert.Contains(lPrincess, Function(p) Math.Abs(p.Y - lPlain(0).Y) < 0.0001)
        CloseAll(oForms)
    End Sub

    ''' <summary>The ends of the front's lines (layer 100) that start at the centre front waist.</summary>
    Private Shared Function WaistLineEnds(cad As CADEngine.NET.CADControl) As List(Of Drawing.PointF)
        Dim l As New List(Of Drawing.PointF)
        Dim h As Long = -1, x0, y0, x1, y1 As Double
        Dim bMore As Boolean = cad.First(h)
        Do While bMore
            If cad.GetLayer(h) = 100 AndAlso cad.GetKind(h) = 1 AndAlso cad.GetPoint(h, 0, x0, y0) AndAlso x0 = 0 AndAlso y0 = 0 Then
                cad.GetPoint(h, 1, x1, y1)
                l.Add(New Drawing.PointF(CSng(x1), CSng(y1)))
            End If
            bMore = cad.Next(h)
        Loop
        Return l
    End Function

End Class
