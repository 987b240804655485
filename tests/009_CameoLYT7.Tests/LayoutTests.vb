Imports CameoLYT7
Imports System.Data.SqlServerCe
Imports System.Windows.Forms

''' <summary>
''' A new base layout of a two-piece style on a flat material, laid out and measured.
''' </summary>
Public Class LayoutTests

    Private Shared Function Forms() As CameoLYT7.My.MyProject.MyForms
        Return Global.CameoLYT7.My.MyProject.Forms
    End Function

    Private Shared Sub Exec(sCon As String, sSQL As String)
        Using cn As New SqlCeConnection(sCon)
            cn.Open()
            Using cmd As New SqlCeCommand(sSQL, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The style row and base pattern file as the pattern program leaves them: pieces FRONT
    ''' (10 x 20) and BACK (12 x 20) as symbol definitions of the .gst file, hanging below their
    ''' base point so a piece placed at the fabric's top edge lies on the fabric.
    ''' </summary>
    Friend Shared Sub AddStyle(sStyle As String)
        Exec(gsStylesData, "INSERT INTO Styles (StyleNum, BodyType, StyleType, StyleName, Season, StyleActive, GarmentType, DateCreated, SizeRange, NumPieces, PieceNames, PieceTypes, BodySide, PatternSheet, CALRAFENGradingDone, MGRGradingDone, MTFDone, Upgraded, LayoutSaved) VALUES ('" & sStyle & "', 0, 0, 'Skirt', 'Spring', 1, 'Skirt', '12/14/2026', 'Misses', 2, 'FRONT,BACK,', 'PLT,PLT,', '0,0,', 1, 0, 0, 0, 0, 0)")
        Exec(gsMaterialsData, "INSERT INTO MaterialGroups (Name, Type) VALUES ('Cotton', 'Material')")
        Exec(gsMaterialsData, "INSERT INTO Materials (Name, CodeNum, Type, MaterialGroup, Direction, SpreadType, Width, TSelvage, BSelvage, StripePlaidName, Active) VALUES ('DENIM', 'D1', 'Woven', 'Cotton', 'One Way', 'Flat', 60, 0.5, 0.5, '', 1)")
        Dim cad As New CADEngine.NET.CADControl()
        For Each p As KeyValuePair(Of String, Double) In {New KeyValuePair(Of String, Double)("FRONT", 10), New KeyValuePair(Of String, Double)("BACK", 12)}
            Dim w As Double = p.Value
            cad.AddLine(0, 0, w, 0) : cad.AddLine(w, 0, w, -20) : cad.AddLine(w, -20, 0, -20) : cad.AddLine(0, -20, 0, 0)
            cad.SelectAll()
            cad.SymbolCreate(p.Key, 0, 0)
            cad.ClearDrawing()
        Next
        cad.SaveLAS(Path.Combine(gsSystemPath, "Styles", "Patterns", "Base", "Women", sStyle & ".gst"))
        cad.Dispose()
    End Sub

    Friend Shared Sub ClickNode(tv As TreeView, sTag As String)
        Dim node As TreeNode = Nothing
        Dim q As New Queue(Of TreeNode)(tv.Nodes.Cast(Of TreeNode))
        Do While q.Count > 0
            Dim n As TreeNode = q.Dequeue()
            If CStr(n.Tag) = sTag Then node = n : Exit Do
            For Each c As TreeNode In n.Nodes : q.Enqueue(c) : Next
        Loop
        GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tv, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
    End Sub

    ''' <summary>
    ''' Welcome, Create: the style and both pieces, the material at 60 x 100, every piece laid,
    ''' then Calculate.
    ''' </summary>
    Friend Shared Function NewLayout(sName As String, sStyle As String, Optional sSpread As String = "", Optional sStyle2 As String = "") As frmYardage
        StartTests.StartUp()
        ' the constraints saved with the program: pieces may be moved, 10 in a step, and turned 90
        Exec(gsStylesData, "UPDATE LayoutSettings SET AllowMove = 1, MoveIncrement = 10, AllowRotate = 1, RotateAngle = 1 WHERE ID = 0")
        modLoadLayouts.LoadLayoutSettings(gsStylesData)
        modLicense.StartProgram()
        AddStyle(sStyle)
        If sStyle2 <> "" Then AddStyle(sStyle2)
        StartTests.Click(Forms.frmWelcome.btnCreate)

        Dim ls As frmLayoutSetup = Forms.frmLayoutSetup
        ls.txtLayoutName.Text = sName
        ClickNode(ls.tvStyles, sStyle)
        ls.chkSelectAll.Checked = True
        ls.btnAdd.PerformClick()
        If sStyle2 <> "" Then
            ClickNode(ls.tvStyles, sStyle2)
            ls.chkSelectAll.Checked = True
            ls.btnAdd.PerformClick()
        End If
        ls.btnNext.PerformClick()

        Dim ms As frmMaterialSetup = Forms.frmMaterialSetup
        ms.cboGroup.SelectedIndex = ms.cboGroup.Properties.Items.IndexOf("Cotton")
        ClickNode(ms.tvMaterials, "DENIM")
        ms.txtFLength.Text = "100"
        If sSpread <> "" Then ms.cboSpreadType.Text = sSpread
        ms.btnNext.PerformClick()

        Dim mk As frmMarkerSetup = Forms.frmMarkerSetup
        mk.chkLayAll.Checked = True
        mk.btnNext.PerformClick()
        Return Forms.frmYardage
    End Function

    <Fact>
    Public Sub NewLayoutPlacesPiecesAndMeasuresLength()
        Dim y As frmYardage = NewLayout("Test Layout", "S100")

        Assert.Equal("", String.Join(" | ", StartTests.Messages))
        Assert.Equal(60.0, udtLayout.FWidth)
        Assert.Equal(2, y.tvPatterns.Nodes(0).Nodes.Count)
        y.btnCalculate.PerformClick()
        GetSymbolCount()
        Assert.Equal(2, udtLayout.TotalPlaced)
        ' the pieces lie side by side from x 13 to 36 in
        Assert.Equal("Current Length: 36 Inches / 1 yds", y.lblCurrLengthIns.Caption)

        ' the back piece moved right three steps of 10 in: the length follows it
        Dim h As Long = 0
        Dim bMore As Boolean = y.CAD1.First(h)
        Do While bMore
            If y.CAD1.GetKind(h) = 14 AndAlso y.CAD1.GetSymbolName(h) = "BACK_1" Then y.CAD1.SetSelected(h, True)
            bMore = y.CAD1.Next(h)
        Loop
        For i As Integer = 1 To 3
            y.btnRight.PerformClick()
        Next
        y.btnCalculate.PerformClick()
        Assert.Equal("Current Length: 66 Inches / 1.83 yds", y.lblCurrLengthIns.Caption)
        StartTests.AssertNoErrors()
    End Sub

    Friend Shared Function Piece(y As frmYardage, sName As String) As Long
        Dim h As Long = 0
        Dim bMore As Boolean = y.CAD1.First(h)
        Do While bMore
            If y.CAD1.GetKind(h) = 14 AndAlso y.CAD1.GetSymbolName(h) = sName Then Return h
            bMore = y.CAD1.Next(h)
        Loop
        Return -1
    End Function

    ''' <summary>
    ''' The layout tools through TrackUndo: Rotate turns the selected piece by the constraint's angle,
    ''' Undo brings back the layout saved before it.
    ''' </summary>
    <Fact>
    Public Sub RotateAndUndo()
        Dim y As frmYardage = NewLayout("LAYOUT3", "S300")
        y.CAD1.SetSelected(Piece(y, "FRONT_1"), True)
        y.btnRotate.PerformClick()
        Assert.Equal(Math.PI / 2, y.CAD1.GetSymAngle(Piece(y, "FRONT_1")), 6)
        y.btnUndo.PerformClick()
        Assert.Equal(0.0, y.CAD1.GetSymAngle(Piece(y, "FRONT_1")), 6)
        StartTests.AssertNoErrors()
    End Sub

    Private Shared Sub ClickPiece(y As frmYardage, sName As String)
        Dim x0, y0, x1, y1 As Double
        y.CAD1.GetEntityExtents(Piece(y, sName), x0, y0, x1, y1)
        y.CAD1.ClickAt((x0 + x1) / 2, (y0 + y1) / 2)
    End Sub

    ''' <summary>
    ''' With the Select toggle on, clicked pieces add up and Rotate turns them all; with it off,
    ''' a click replaces the selection.
    ''' </summary>
    <Fact>
    Public Sub SelectToggleAddsClickedPieces()
        Dim y As frmYardage = NewLayout("LAYOUT74", "S7400")
        y.btnSelect.PerformClick()
        ClickPiece(y, "FRONT_1")
        ClickPiece(y, "BACK_1")
        Assert.Equal(2, y.CAD1.GetSelectionCount())
        y.btnRotate.PerformClick()
        Assert.Equal(Math.PI / 2, y.CAD1.GetSymAngle(Piece(y, "FRONT_1")), 6)
        Assert.Equal(Math.PI / 2, y.CAD1.GetSymAngle(Piece(y, "BACK_1")), 6)
        y.btnSelect.PerformClick()
        ClickPiece(y, "FRONT_1")
        Assert.Equal(1, y.CAD1.GetSelectionCount())
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Behind the licence check: Save As writes the layout as DXF, Print sends it to
    ''' the printer (a PNG per page in SUITE_PRINT_DIR).
    ''' </summary>
    <Fact>
    Public Sub SaveAsDxfAndPrint()
        Dim sPrintDir As String = Path.Combine(Path.GetTempPath(), "lytprint-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sPrintDir)
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrintDir)
        Dim y As frmYardage = NewLayout("LAYOUT4", "S400")
        gbRetailMode = True

        y.btnSaveAs.PerformClick()
        Dim sDxf As String = Path.Combine(gsSystemPath, "Styles", "Layouts", "Women", "LAYOUT4.dxf")
        Assert.True(File.Exists(sDxf))
        Assert.Contains("FRONT_1", File.ReadAllText(sDxf))

        y.btnPrint.PerformClick()
        Assert.NotEmpty(Directory.GetFiles(sPrintDir, "*.png"))
        StartTests.AssertNoErrors()
        gbRetailMode = False
    End Sub

    ''' <summary>
    ''' Behind the licence check: a printed layout is kept for reprinting; Print
    ''' Markers, Reprint reminds of the marks turned off and of the PDF driver, then prints it again.
    ''' </summary>
    <Fact>
    Public Sub PrintedLayoutIsReprinted()
        Dim sPrintDir As String = Path.Combine(Path.GetTempPath(), "lytreprint-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrintDir)
        Dim y As frmYardage = NewLayout("LAYOUT11", "S1100")
        gbRetailMode = True
        y.btnPrint.PerformClick()
        y.btnPrintMarks.PerformClick()
        y.btnBack.PerformClick()
        Forms.frmLayoutSetup.btnBack.PerformClick()
        Directory.Delete(sPrintDir, True)
        StartTests.Messages.Clear()

        StartTests.Click(Forms.frmWelcome.btnPrint)
        StartTests.OnDialog = Sub(f)
                                  Dim rp As frmReprint = CType(f, frmReprint)
                                  rp.lstPrintFiles.SelectedItem = "LAYOUT11.lyt"
                                  rp.BeginInvoke(Sub()
                                                     rp.btnPrint.PerformClick()
                                                     rp.btnDone.PerformClick()
                                                 End Sub)
                              End Sub
        Forms.frmLayoutEdit.btnReprint.PerformClick()

        Assert.Equal(2, StartTests.Messages.Count)
        Assert.StartsWith("Printing registration marks", StartTests.Messages(0))
        Assert.True(udtPrint.PrintMarks)
        Assert.NotEmpty(Directory.GetFiles(sPrintDir, "*.png"))
        StartTests.AssertNoErrors()
        gbRetailMode = False
    End Sub

    ''' <summary>
    ''' Piece Constraints, flipping allowed (both ways) and applied: the editor's flip tools
    ''' come on and the constraints are kept in LayoutSettings.
    ''' </summary>
    <Fact>
    Public Sub ConstraintsAllowFlipping()
        Dim y As frmYardage = NewLayout("LAYOUT5", "S500")
        StartTests.OnDialog = Sub(f)
                                  Dim pc As frmPieceContraints = CType(f, frmPieceContraints)
                                  pc.chkAllowFlip.Checked = True
                                  pc.chkAllowFlipH.Checked = True
                                  pc.chkAllowFlipV.Checked = True
                                  pc.btnApply.PerformClick()
                                  pc.btnDone.PerformClick()
                              End Sub
        y.btnConstraints.PerformClick()

        Assert.True(udtConstraint.AllowFlip)
        Assert.True(y.btnFlipH.Enabled)
        Assert.True(CBool(Scalar(gsStylesData, "SELECT AllowFlip FROM LayoutSettings WHERE ID = 0")))
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' A folded spread lays the pieces on half the fabric width, and the fold is labelled.
    ''' </summary>
    <Fact>
    Public Sub FoldedSpreadHalvesTheWidth()
        Dim y As frmYardage = NewLayout("LAYOUT6", "S600", "Folded")
        Assert.Equal(30.0, udtLayout.FWidth)
        Assert.Equal(60.0, udtLayout.DisplayWidth)
        Dim h As Long = 0, bFold As Boolean = False
        Dim bMore As Boolean = y.CAD1.First(h)
        Do While bMore
            If y.CAD1.GetKind(h) = 7 AndAlso y.CAD1.GetLayer(h) = 20 Then bFold = True
            bMore = y.CAD1.Next(h)
        Loop
        Assert.True(bFold)
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' A graded style in sizes S, M, L (one of each) lays six pieces, each named
    ''' piece_size_style, from the style's nest file; Select All by Size selects them.
    ''' </summary>
    <Fact>
    Public Sub GradedLayoutLaysEverySize()
        StartTests.StartUp()
        modLicense.StartProgram()
        Exec(gsGradingData, "INSERT INTO SizeRanges (SizeRangeName, BodyType, SizeCount, Size0, Size1, Size2, BaseSize, iBaseSize) VALUES ('Misses', 0, 3, 'S', 'M', 'L', 'M', 1)")
        AddStyle("S700")
        Exec(gsStylesData, "UPDATE Styles SET CALRAFENGradingDone = 1 WHERE StyleNum = 'S700'")
        Dim cad As New CADEngine.NET.CADControl()
        For Each sPiece As String In {"FRONTS", "FRONTM", "FRONTL", "BACKS", "BACKM", "BACKL"}
            cad.AddLine(0, 0, 10, 0) : cad.AddLine(10, 0, 10, -20)
            cad.SelectAll()
            cad.SymbolCreate(sPiece, 0, 0)
            cad.ClearDrawing()
        Next
        cad.SaveLAS(Path.Combine(gsSystemPath, "Styles", "Patterns", "Nests", "Women", "S700.grd"))
        cad.Dispose()

        StartTests.Click(Forms.frmWelcome.btnCreate)
        Dim ls As frmLayoutSetup = Forms.frmLayoutSetup
        ls.txtLayoutName.Text = "LAYOUT7"
        StartTests.Click(ls.optLayoutType2)
        ClickNode(ls.tvStyles, "S700")
        Assert.Equal(3, ls.lstSizes.Items.Count)
        ls.chkSelectAll.Checked = True
        ls.btnAdd.PerformClick()
        ls.btnNext.PerformClick()
        Dim ms As frmMaterialSetup = Forms.frmMaterialSetup
        ms.cboGroup.SelectedIndex = ms.cboGroup.Properties.Items.IndexOf("Cotton")
        ClickNode(ms.tvMaterials, "DENIM")
        ms.btnNext.PerformClick()
        Dim mk As frmMarkerSetup = Forms.frmMarkerSetup
        mk.chkLayAll.Checked = True
        mk.btnNext.PerformClick()

        Dim y As frmYardage = Forms.frmYardage
        Assert.True(Piece(y, "BACK_L_1") <> -1)
        GetSymbolCount()
        Assert.Equal(6, udtLayout.TotalPlaced)

        ' Select All by Size: size M selects its two pieces
        StartTests.OnDialog = Sub(f)
                                  Dim ss As frmSizeSelect = CType(f, frmSizeSelect)
                                  ss.lstSizes.SelectedIndex = 1
                                  ss.btnSelect.PerformClick()
                                  ss.btnDone.PerformClick()
                              End Sub
        y.btnSizeSelect.PerformClick()
        Dim n As Integer = 0, h As Long = 0
        Dim bSel As Boolean = y.CAD1.FirstSelected(h)
        Do While bSel
            Assert.Contains("_M_", y.CAD1.GetSymbolName(h))
            n += 1
            bSel = y.CAD1.NextSelected(h)
        Loop
        Assert.Equal(2, n)
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Layout Text with the layout data on writes the layout name onto the layout (layer 19);
    ''' the fabric rectangle turned off hides the fabric, not the pieces.
    ''' </summary>
    <Fact>
    Public Sub LayoutTextIsWritten()
        Dim y As frmYardage = NewLayout("LAYOUT12", "S1200")
        StartTests.OnDialog = Sub(f)
                                  Dim ps As frmPrintSettings = CType(f, frmPrintSettings)
                                  ps.chkPrintRect.Checked = False
                                  ps.chkPrintData.Checked = True
                                  ps.chkPrintName.Checked = True
                                  ps.BeginInvoke(Sub()
                                                     ps.btnApply.PerformClick()
                                                     ps.btnDone.PerformClick()
                                                 End Sub)
                              End Sub
        y.btnLayoutText.PerformClick()

        Dim h As Long = 0, sText As String = ""
        Dim bMore As Boolean = y.CAD1.First(h)
        Do While bMore
            If y.CAD1.GetLayer(h) = 19 Then sText &= y.CAD1.GetTextString(h)
            bMore = y.CAD1.Next(h)
        Loop
        Assert.Contains("LAYOUT12", sText)
        Assert.True(y.CAD1.GetLayerDisplay(16))
        Assert.False(y.CAD1.GetLayerDisplay(46))
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Change Setup to a 45 in fabric under a new name redraws the fabric and the status bar.
    ''' </summary>
    <Fact>
    Public Sub ChangeSetupRedrawsTheFabric()
        Dim y As frmYardage = NewLayout("LAYOUT8", "S800")
        StartTests.OnDialog = Sub(f)
                                  Dim cs As frmChangeSetup = CType(f, frmChangeSetup)
                                  cs.txtLayoutName.Text = "LAYOUT8B"
                                  cs.txtFWidth.Text = "45"
                                  cs.btnApply.PerformClick()
                              End Sub
        y.btnChange.PerformClick()

        Assert.Equal(45.0, udtLayout.FWidth)
        Assert.Equal("Width: 45 Inches", y.lblCurrWidth.Caption)
        Assert.Equal("Layout Name: LAYOUT8B", y.sbStyleNum.Caption)
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Marker Guides, a horizontal guide 12 in down: one line across the fabric on layer 22.
    ''' </summary>
    <Fact>
    Public Sub MarkerGuideIsDrawn()
        Dim y As frmYardage = NewLayout("LAYOUT9", "S900")
        StartTests.OnDialog = Sub(f)
                                  Dim mg As frmMarkerGuides = CType(f, frmMarkerGuides)
                                  mg.txtXGuide.Text = "12"
                                  mg.txtYGuide.Text = "0"
                                  StartTests.Click(mg.btnApplyGuide)
                                  StartTests.Click(mg.btnDone)
                              End Sub
        y.btnGuides.PerformClick()

        Dim h As Long = 0, n As Integer = 0, dY As Double = 0
        Dim bMore As Boolean = y.CAD1.First(h)
        Do While bMore
            If y.CAD1.GetLayer(h) = 22 Then
                n += 1
                Dim p As New Point2d
                GetPointBP(h, 0, p)
                dY = p.Y
            End If
            bMore = y.CAD1.Next(h)
        Loop
        Assert.Equal(1, n)
        Assert.Equal(-12.0, dY)
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Delete Guides with a guide and a piece selected erases the guide only.
    ''' </summary>
    <Fact>
    Public Sub DeleteGuidesKeepsTheSelectedPiece()
        Dim y As frmYardage = NewLayout("LAYOUT16", "S1600")
        StartTests.OnDialog = Sub(f)
                                  Dim mg As frmMarkerGuides = CType(f, frmMarkerGuides)
                                  mg.txtXGuide.Text = "12"
                                  mg.txtYGuide.Text = "0"
                                  StartTests.Click(mg.btnApplyGuide)
                                  StartTests.Click(mg.btnDone)
                              End Sub
        y.btnGuides.PerformClick()
        Dim h As Long = 0
        Dim bMore As Boolean = y.CAD1.First(h)
        Do While bMore
            If y.CAD1.GetLayer(h) = 22 Then y.CAD1.SetSelected(h, True)
            bMore = y.CAD1.Next(h)
        Loop
        y.CAD1.SetSelected(Piece(y, "FRONT_1"), True)
        y.btnDeleteGuides.PerformClick()

        Assert.False(y.CAD1.GetLayerHasData(22))
        Assert.True(Piece(y, "FRONT_1") <> -1)
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Behind the licence check: Back, Yes to the save prompt, when the layout file cannot be
    ''' written: the user is told and stays on the layout.
    ''' </summary>
    <Fact>
    Public Sub FailedSaveOnLeavingKeepsTheLayout()
        Dim y As frmYardage = NewLayout("LAYOUT17", "S1700")
        gbRetailMode = True
        Dim sBlocked As String = Path.Combine(gsSystemPath, "Styles", "Layouts", "Women", "LAYOUT17.lyt")
        Directory.CreateDirectory(sBlocked)
        y.btnBack.PerformClick()
        gbRetailMode = False
        Directory.Delete(sBlocked)

        Assert.Contains("Layout LAYOUT17 could not be saved.", StartTests.Messages)
        Assert.DoesNotContain("Layout LAYOUT17 has been saved.", StartTests.Messages)
        Assert.False(y.IsDisposed)
        Assert.Null(Scalar(gsStylesData, "SELECT LayoutName FROM Layouts WHERE LayoutName = 'LAYOUT17'"))
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' The client's made-to-fit file of the style lays each piece once for her.
    ''' </summary>
    <Fact>
    Public Sub ClientLayoutLaysTheClientsPieces()
        StartTests.StartUp()
        modLicense.StartProgram()
        AddStyle("S1000")
        Exec(gsStylesData, "UPDATE Styles SET MTFDone = 1 WHERE StyleNum = 'S1000'")
        File.Copy(Path.Combine(gsSystemPath, "Styles", "Patterns", "Base", "Women", "S1000.gst"), Path.Combine(gsSystemPath, "Styles", "Patterns", "Clients", "Women", "S1000_Ann.mtf"))

        StartTests.Click(Forms.frmWelcome.btnCreate)
        Dim ls As frmLayoutSetup = Forms.frmLayoutSetup
        ls.txtLayoutName.Text = "LAYOUT10"
        StartTests.Click(ls.optLayoutType1)
        ClickNode(ls.tvStyles, "S1000")
        ls.lstClients.SelectedIndex = 0
        ls.chkSelectAll.Checked = True
        ls.btnAdd.PerformClick()
        ls.btnNext.PerformClick()
        Dim ms As frmMaterialSetup = Forms.frmMaterialSetup
        ms.cboGroup.SelectedIndex = ms.cboGroup.Properties.Items.IndexOf("Cotton")
        ClickNode(ms.tvMaterials, "DENIM")
        ms.btnNext.PerformClick()
        Dim mk As frmMarkerSetup = Forms.frmMarkerSetup
        mk.chkLayAll.Checked = True
        mk.btnNext.PerformClick()

        Dim y As frmYardage = Forms.frmYardage
        Assert.True(Piece(y, "FRONT_S1000_Ann1") <> -1)
        GetSymbolCount()
        Assert.Equal(2, udtLayout.TotalPlaced)
        StartTests.AssertNoErrors()
    End Sub

    Private Shared Function Scalar(sCon As String, sSQL As String) As Object
        Using cn As New SqlCeConnection(sCon)
            cn.Open()
            Using cmd As New SqlCeCommand(sSQL, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Behind the licence check: Back, Yes to the save prompt; Edit Markers reopens it.
    ''' </summary>
    <Fact>
    Public Sub SavedLayoutReopensForEditing()
        Dim y As frmYardage = NewLayout("LAYOUT2", "S200")
        gbRetailMode = True
        y.btnBack.PerformClick()

        Assert.Contains("This layout has changes that are not saved. Save the layout before leaving?", StartTests.Messages)
        Assert.Contains("Layout LAYOUT2 has been saved.", StartTests.Messages)
        Assert.True(File.Exists(Path.Combine(gsSystemPath, "Styles", "Layouts", "Women", "LAYOUT2.lyt")))
        Assert.Equal("S200,", CStr(Scalar(gsStylesData, "SELECT StylesList FROM Layouts WHERE LayoutName = 'LAYOUT2'")))
        Assert.True(CBool(Scalar(gsStylesData, "SELECT LayoutSaved FROM Styles WHERE StyleNum = 'S200'")))

        Forms.frmLayoutSetup.Dispose()
        StartTests.Click(Forms.frmWelcome.btnEdit)
        Dim le As frmLayoutEdit = Forms.frmLayoutEdit
        ClickNode(le.tvLayouts, "LAYOUT2")
        le.btnEdit.PerformClick()
        y = Forms.frmYardage
        Assert.True(udtLayout.LayoutEditFlag)
        y.btnCalculate.PerformClick()
        Assert.Equal("Current Length: 36 Inches / 1 yds", y.lblCurrLengthIns.Caption)
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Units switches the editor's length and width figures to centimetres and back to inches.
    ''' </summary>
    <Fact>
    Public Sub UnitsSwitchesTheFiguresBetweenInchesAndCentimetres()
        Dim y As frmYardage = NewLayout("LAYOUT13", "S1300")
        y.btnCalculate.PerformClick()
        y.btnUnits.PerformClick()
        Assert.Equal("Units: CM", y.btnUnits.Caption)
        Assert.Equal("Current Length: 91.44 Centimeters / 0.91 m", y.lblCurrLengthIns.Caption)
        Assert.Equal("Width: 152.4 Centimeters", y.lblCurrWidth.Caption)
        y.btnUnits.PerformClick()
        Assert.Equal("Units: IN", y.btnUnits.Caption)
        Assert.Equal("Current Length: 36 Inches / 1 yds", y.lblCurrLengthIns.Caption)
        Assert.Equal("Width: 60 Inches", y.lblCurrWidth.Caption)
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Layout Information lists every placed piece of a layout of two styles.
    ''' </summary>
    <Fact>
    Public Sub LayoutInformationListsThePlacedPiecesOfTwoStyles()
        Dim y As frmYardage = NewLayout("LAYOUT14", "S1400", "", "S1401")
        Dim sInfo As String = ""
        StartTests.OnDialog = Sub(f)
                                  sInfo = CType(f, frmObjectInfo).txtObjectInfo.Text
                                  StartTests.Click(CType(f, frmObjectInfo).btnDone)
                              End Sub
        y.btnOI.PerformClick()
        For Each sPiece As String In {"FRONT_1", "BACK_1", "FRONT_2", "BACK_2"}
            Assert.Contains("Pattern Name: " & vbTab & sPiece, sInfo)
        Next
        Assert.Contains("# 4", sInfo)
        Assert.DoesNotContain("# 5", sInfo)
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Clicking a style's node in the piece tree previews nothing and raises no error; a piece's
    ''' node previews that piece.
    ''' </summary>
    <Fact>
    Public Sub StyleAndPieceNodesAreClickedWithoutError()
        Dim y As frmYardage = NewLayout("LAYOUT15", "S1500")
        y.tvPatterns.SelectedNode = y.tvPatterns.Nodes(0).Nodes(0)
        Assert.Equal(1, y.CADPatterns.GetEntityCount())
        y.tvPatterns.SelectedNode = y.tvPatterns.Nodes(0)
        Assert.Equal(0, y.CADPatterns.GetEntityCount())
        Assert.Equal("", String.Join(" | ", StartTests.Messages))
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Deleting a saved layout clears the saved flag of its style, so the style may be laid again.
    ''' </summary>
    <Fact>
    Public Sub DeletedLayoutFreesItsStyle()
        Dim y As frmYardage = NewLayout("LAYOUT16", "S1600")
        gbRetailMode = True
        y.btnBack.PerformClick()
        Assert.True(CBool(Scalar(gsStylesData, "SELECT LayoutSaved FROM Styles WHERE StyleNum = 'S1600'")))

        Forms.frmLayoutSetup.Dispose()
        StartTests.Click(Forms.frmWelcome.btnEdit)
        Dim le As frmLayoutEdit = Forms.frmLayoutEdit
        ClickNode(le.tvLayouts, "LAYOUT16")
        le.btnDelete.PerformClick()

        Assert.Contains("This command CANNOT be undone.  Delete layout LAYOUT16?", StartTests.Messages)
        Assert.Equal(0, CInt(Scalar(gsStylesData, "SELECT COUNT(*) FROM Layouts WHERE LayoutName = 'LAYOUT16'")))
        Assert.False(CBool(Scalar(gsStylesData, "SELECT LayoutSaved FROM Styles WHERE StyleNum = 'S1600'")))
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Change Setup of a faced layout of 100 in, applied twice under new names, keeps the length.
    ''' </summary>
    <Fact>
    Public Sub ChangeSetupKeepsTheLengthOfAFacedSpread()
        Dim y As frmYardage = NewLayout("LAYOUT17", "S1700", "Faced")
        Assert.Equal(50.0, udtLayout.FLength)
        Dim sShown As String = ""
        For Each sName As String In {"LAYOUT17B", "LAYOUT17C"}
            StartTests.OnDialog = Sub(f)
                                      Dim cs As frmChangeSetup = CType(f, frmChangeSetup)
                                      sShown &= cs.txtFLength.Text & " "
                                      cs.txtLayoutName.Text = sName
                                      cs.btnApply.PerformClick()
                                  End Sub
            y.btnChange.PerformClick()
        Next

        Assert.Equal("100 100 ", sShown)
        Assert.Equal(50.0, udtLayout.FLength)
        Assert.Equal("Current Length: 100 Inches / 2.78 yds", y.lblCurrLengthIns.Caption)
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Of two styles added, the first deleted and a third added, the layout lays the second and third.
    ''' </summary>
    <Fact>
    Public Sub StyleAddedAfterADeleteKeepsTheOthers()
        StartTests.StartUp()
        modLicense.StartProgram()
        For Each sStyle As String In {"S1800", "S1801", "S1802"}
            AddStyle(sStyle)
        Next
        StartTests.Click(Forms.frmWelcome.btnCreate)
        Dim ls As frmLayoutSetup = Forms.frmLayoutSetup
        ls.txtLayoutName.Text = "LAYOUT18"
        For Each sStyle As String In {"S1800", "S1801"}
            ClickNode(ls.tvStyles, sStyle)
            ls.chkSelectAll.Checked = True
            ls.btnAdd.PerformClick()
        Next
        ls.lstSelectedStyles.SelectedIndex = 0
        ls.btnDelete.PerformClick()
        ClickNode(ls.tvStyles, "S1802")
        ls.chkSelectAll.Checked = True
        ls.btnAdd.PerformClick()
        ls.btnNext.PerformClick()
        Dim ms As frmMaterialSetup = Forms.frmMaterialSetup
        ms.cboGroup.SelectedIndex = ms.cboGroup.Properties.Items.IndexOf("Cotton")
        ClickNode(ms.tvMaterials, "DENIM")
        ms.btnNext.PerformClick()
        Dim mk As frmMarkerSetup = Forms.frmMarkerSetup
        mk.chkLayAll.Checked = True
        mk.btnNext.PerformClick()

        Dim y As frmYardage = Forms.frmYardage
        Assert.Equal("S1801 S1802", String.Join(" ", y.tvPatterns.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text)))
        StartTests.AssertNoErrors()
    End Sub

End Class
