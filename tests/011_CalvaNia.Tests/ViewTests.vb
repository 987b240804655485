Imports System.Windows.Forms
Imports CalvaNia

''' <summary>
''' The View menu: Full Screen lays the style's pieces out in one view, Done back to the screen; the
''' Decimal and Ease Charts show their values, Close back to the screen.
''' </summary>
Public Class ViewTests

    <Fact>
    Public Sub FullScreenLaysOutThePiecesAndDoneReturnsToTheScreen()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.gsPrevFormLoadedFlag = "frmWelcome"
        modGlobals.giGarmentType = modGlobals.Garment.ePants
        modStartUp.ChangeGarmentType()

        modMenuItems.GarmentToolbars("tbFullScreen")
        Dim frm = oForms.frmFullScreen
        Assert.True(frm.Visible)
        ' Front, back and waistband are merged into the one view.
        Dim counts = SloperTests.LayerCounts(frm.CADAll)
        Assert.Contains(lyLFront, counts.Keys)
        Assert.Contains(lyLBack, counts.Keys)

        frm.btnDone.PerformClick()
        Assert.Equal("frmPants", modGlobals.gsFormFlag)
        Assert.Same(oForms.frmPants.CAD1, modGlobals.gActiveCAD)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmPants.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub FullScreenLineAlignMeasureAngleAndTextRunFromTheToolBarAndTheirPicks()
        Dim oForms = SloperTests.OpenChart()
        oForms.frmWelcome.btnBlouses.PerformClick()
        oForms.frmBlouses.tbFullScreen.PerformClick()
        Dim frm = oForms.frmFullScreen
        Dim cad = frm.CADAll
        Dim n As Integer = cad.GetEntityCount()

        frm.btnLine.PerformClick()
        Assert.StartsWith("Draw Line:", frm.lblCmd.Text)
        cad.ClickAt(200, 200)
        cad.ClickAt(210, 200)
        ' The tool's completion clears the command line.
        Assert.Equal("", frm.lblCmd.Text)
        Assert.Equal(n + 1, cad.GetEntityCount())

        ' Align turns the selected line from its two picked points onto the two target picks.
        Dim h As Long
        cad.Last(h)
        cad.ClickAt(205, 200)
        frm.btnAlign.PerformClick()
        Assert.StartsWith("Align (AL):", frm.lblCmd.Text)
        cad.ClickAt(200, 200)
        cad.ClickAt(210, 200)
        cad.ClickAt(200, 220)
        cad.ClickAt(200, 230)
        Dim x0, y0, x1, y1 As Double
        cad.GetEntityExtents(h, x0, y0, x1, y1)
        Assert.Equal({200.0, 220.0, 200.0, 230.0}, {Math.Round(x0, 6), Math.Round(y0, 6), Math.Round(x1, 6), Math.Round(y1, 6)})

        ' Measure Angle shows the angle at the first pick, in degrees: a right angle, then 45.
        frm.btnMeasAngle.PerformClick()
        cad.ClickAt(200, 220) : cad.ClickAt(210, 220) : cad.ClickAt(200, 230)
        Assert.Equal("Angle: 90 deg.", frm.lblCmd.Text)
        frm.btnMeasAngle.PerformClick()
        cad.ClickAt(200, 220) : cad.ClickAt(210, 220) : cad.ClickAt(210, 230)
        Assert.Equal("Angle: 45 deg.", frm.lblCmd.Text)

        ' Add Text asks for the text of each pick and places it there. The drawing keeps the focus,
        ' so the Escape key that ends the tool reaches it.
        Dim iAsked As Integer = 0
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Modal AndAlso o.Visible)
                               If box Is Nothing Then Return
                               iAsked += 1
                               box.Controls.OfType(Of TextBox)().First().Text = "CUT " & iAsked
                               box.AcceptButton.PerformClick()
                           End Sub
        t.Start()
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.picIcon, {EventArgs.Empty})
        cad.ClickAt(300, 300)
        cad.ClickAt(300, 320)
        t.Stop()
        cad.Last(h)
        Assert.Equal("CUT 2", cad.GetTextString(h))
        Assert.True(cad.Focused)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.btnDone.PerformClick()
        oForms.frmBlouses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub FullScreenChangeSetsTheCheckedStyleAndWidthOfTheSelection()
        Dim oForms = SloperTests.OpenChart()
        oForms.frmWelcome.btnBlouses.PerformClick()
        oForms.frmBlouses.tbFullScreen.PerformClick()
        Dim frm = oForms.frmFullScreen
        Dim cad = frm.CADAll
        ' A line and an arc, both picked with Select down.
        Dim hLine, hArc As Long
        frm.btnLine.PerformClick()
        cad.ClickAt(200, 200) : cad.ClickAt(210, 200)
        cad.Last(hLine)
        frm.btnArc.PerformClick()
        cad.ClickAt(220, 200) : cad.ClickAt(225, 205) : cad.ClickAt(230, 200)
        cad.Last(hArc)
        cad.ClickAt(250, 250)
        frm.btnSelect.Checked = True
        cad.ClickAt(205, 200) : cad.ClickAt(220, 200)
        frm.btnSelect.Checked = False
        Dim Props = Function(h As Long)
                        Dim r, g, b As Integer
                        cad.GetColorRGB(h, r, g, b)
                        Return {r, g, b, cad.GetLineType(h), cad.GetLineWidth(h)}
                    End Function
        Dim line0 = Props(hLine), arc0 = Props(hArc)

        frm.btnChange.PerformClick()
        Dim chg = oForms.frmChange
        Assert.True(chg.Visible)
        ' Nothing checked: Apply changes nothing.
        chg.cboColor.Color = Drawing.Color.Blue
        chg.btnApply.PerformClick()
        Assert.Equal(line0, Props(hLine))
        Assert.Equal(arc0, Props(hArc))
        ' Style and Width checked: both take the style and width picked, and keep their colour.
        chg.chkStyle.Checked = True
        chg.chkWidth.Checked = True
        Assert.False(chg.cboColor.Enabled)
        Assert.True(chg.cboStyle.Enabled And chg.spnWidth.Enabled)
        chg.cboStyle.SelectedIndex = chg.cboStyle.Properties.Items.IndexOf("Dashed")
        chg.spnWidth.Text = "3"
        chg.btnApply.PerformClick()
        Assert.Equal({line0(0), line0(1), line0(2), 41, 3}, Props(hLine))
        Assert.Equal({arc0(0), arc0(1), arc0(2), 41, 3}, Props(hArc))
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        chg.Close()
        frm.btnDone.PerformClick()
        oForms.frmBlouses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub FullScreenOpenAddsThePickedPatternBesideThePieces()
        Dim oForms = SloperTests.OpenChart()
        oForms.frmWelcome.btnBlouses.PerformClick()
        oForms.frmBlouses.tbFullScreen.PerformClick()
        Dim cad = oForms.frmFullScreen.CADAll
        Dim n As Integer = cad.GetEntityCount()
        ' The left and right edges of each entity.
        Dim Edges = Function()
                        Dim l As New List(Of Double()), h As Long, x0, y0, x1, y1 As Double
                        Dim bMore As Boolean = cad.First(h)
                        Do While bMore
                            If cad.GetEntityExtents(h, x0, y0, x1, y1) Then l.Add({x0, x1})
                            bMore = cad.Next(h)
                        Loop
                        Return l
                    End Function
        Dim xMax As Double = Edges().Max(Function(o) o(1))
        Dim sFolder As String = Path.Combine(modGlobals.gsSystemPath, "Patterns", "Women", "Blouses")
        cad.SaveLAS(Path.Combine(sFolder, "Pieces.pat"))

        ' The folder tree is opened level by level from the drive down, the file picked and opened.
        AddHandler oForms.frmOpen.Shown, Sub(s, e)
                                             Dim f = oForms.frmOpen
                                             Dim node As TreeNode = f.TreeView.Nodes(2).Nodes(0)
                                             f.TreeView.SelectedNode = node
                                             Do Until node.Tag.ToString() = sFolder
                                                 node = node.Nodes.Cast(Of TreeNode)().First(Function(c) (sFolder & "/").StartsWith(c.Tag.ToString().TrimEnd("/"c) & "/"))
                                                 f.TreeView.SelectedNode = node
                                             Loop
                                             f.lvwFiles.Items.Cast(Of ListViewItem)().First(Function(o) o.Text = "Pieces.pat").Selected = True
                                             f.btnOpen.PerformClick()
                                         End Sub
        oForms.frmFullScreen.btnOpen.PerformClick()
        Assert.Equal(2 * n, cad.GetEntityCount())
        Assert.Equal(n, Edges().Where(Function(o) o(0) > xMax).Count())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmFullScreen.btnDone.PerformClick()
        oForms.frmBlouses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub DecimalChartListsEachSixteenthWithItsDecimalAndCloses()
        Dim oForms = SloperTests.OpenChart()
        oForms.frmWelcome.btnBlouses.PerformClick()
        AddHandler oForms.frmDecimal.Shown, Sub(s, e) oForms.frmDecimal.btnClose.PerformClick()
        oForms.frmBlouses.tbDecimal.PerformClick()
        Dim rows = oForms.frmDecimal.lvwDecimal.Items.Cast(Of ListViewItem).Select(Function(o) o.Text & "=" & o.SubItems(1).Text).ToList()
        Assert.Equal(16, rows.Count)
        Assert.Equal({"1/16=0.0625", "3/8=0.3750", "3/4=0.7500", "1=1.0000"}, {rows(0), rows(5), rows(11), rows(15)})
        Assert.True(oForms.frmBlouses.Visible)
        oForms.frmDecimal.Dispose()
        oForms.frmBlouses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    <Fact>
    Public Sub EaseChartShowsTheChestEaseSavedOnTheDefaultsScreen()
        Dim oForms = SloperTests.OpenChart()
        oForms.frmWelcome.btnBlouses.PerformClick()
        ' Save's questions are answered YES, its notes OK; the chart is closed once shown.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If oForms.frmDialog.Visible Then
                                   If oForms.frmDialog.btn2.Visible Then oForms.frmDialog.btn2.PerformClick() Else oForms.frmDialog.btn0.PerformClick()
                               End If
                           End Sub
        AddHandler oForms.frmEase.Shown, Sub(s, e) oForms.frmEase.btnClose.PerformClick()
        t.Start()
        oForms.frmBlouses.tbDefaults.PerformClick()
        oForms.frmDefaults.cmbChestEase.Text = "3"
        oForms.frmDefaults.btnSave.PerformClick()
        oForms.frmDefaults.btnDone.PerformClick()
        oForms.frmBlouses.tbEase.PerformClick()
        t.Stop()
        Dim rows = oForms.frmEase.lvwEase.Items.Cast(Of ListViewItem).ToDictionary(Function(o) o.Text, Function(o) o.SubItems(1).Text & "," & o.SubItems(2).Text & "," & o.SubItems(3).Text)
        Assert.Equal("3,2.5,2.5", rows("Blouse"))
        Assert.Equal("2.5,0.75,2.5", rows("Dress"))
        Assert.Equal(9, rows.Count)
        Assert.True(oForms.frmBlouses.Visible)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmEase.Dispose()
        oForms.frmBlouses.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>The defaults screen opened from Home offers the chart's pant lengths and goes back Home on Done.</summary>
    <Fact>
    Public Sub DefaultsOpenedFromHomeReturnHomeOnDone()
        Dim oForms = SloperTests.OpenChart()
        ' No garment drawn yet, as at a fresh start.
        modGlobals.giInseam = 0
        ' Done asks whether to leave unsaved settings: YES.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub() If oForms.frmDialog.Visible Then oForms.frmDialog.btn2.PerformClick()
        t.Start()
        oForms.frmWelcome.btnDefaults.PerformClick()
        ' The sample chart's inseam is 29; the lengths offered run to 4 past it.
        Dim cmb = oForms.frmDefaults.cmbPantAnkle
        Assert.Equal("29", cmb.Text)
        Assert.Equal(33.0, CDbl(cmb.Properties.Items(cmb.Properties.Items.Count - 1)))
        oForms.frmDefaults.btnDone.PerformClick()
        t.Stop()
        Assert.True(oForms.frmWelcome.Visible)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmWelcome.Dispose()
        oForms.frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' A sheath length option picked on the defaults screen takes the length of the box it names:
    ''' Floor the floor box, Short the short box.
    ''' </summary>
    <Fact>
    Public Sub DefaultsSheathLengthOptionTakesItsOwnLengthBox()
        Dim oForms = SloperTests.OpenChart()
        modGlobals.giInseam = 0
        ' Done asks whether to leave unsaved settings: YES.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub() If oForms.frmDialog.Visible Then oForms.frmDialog.btn2.PerformClick()
        t.Start()
        oForms.frmWelcome.btnDefaults.PerformClick()
        Dim frm = oForms.frmDefaults
        Dim onClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onClick.Invoke(frm.optSheathLength6, New Object() {EventArgs.Empty})
        Assert.Equal(6, modDefaultsStructures.udtDefault.SheathLenOption)
        Assert.Equal(CInt(frm.cmbSheathFloor.Text), modDefaultsStructures.udtDefault.SheathFinLength)
        onClick.Invoke(frm.optSheathLength1, New Object() {EventArgs.Empty})
        Assert.Equal(CInt(frm.cmbSheathShort.Text), modDefaultsStructures.udtDefault.SheathFinLength)
        frm.btnDone.PerformClick()
        t.Stop()
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        oForms.frmWelcome.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
