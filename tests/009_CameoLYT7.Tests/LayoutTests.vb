Imports CameoLYT7
Imports System.Data.SqlServerCe
Imports System.Windows.Forms

''' <summary>
''' J2-J5: a new base layout of a two-piece style on a flat material, laid out and measured.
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
    Friend Shared Function NewLayout(sName As String, sStyle As String) As frmYardage
        StartTests.StartUp()
        ' the constraints saved with the program: pieces may be moved, 10 in a step, and turned 90
        Exec(gsStylesData, "UPDATE LayoutSettings SET AllowMove = 1, MoveIncrement = 10, AllowRotate = 1, RotateAngle = 90 WHERE ID = 0")
        modLoadLayouts.LoadLayoutSettings(gsStylesData)
        modLicense.StartProgram()
        AddStyle(sStyle)
        StartTests.Click(Forms.frmWelcome.btnCreate)

        Dim ls As frmLayoutSetup = Forms.frmLayoutSetup
        ls.txtLayoutName.Text = sName
        ClickNode(ls.tvStyles, sStyle)
        ls.chkSelectAll.Checked = True
        ls.btnAdd.PerformClick()
        ls.btnNext.PerformClick()

        Dim ms As frmMaterialSetup = Forms.frmMaterialSetup
        ms.cboGroup.SelectedIndex = ms.cboGroup.Properties.Items.IndexOf("Cotton")
        ClickNode(ms.tvMaterials, "DENIM")
        ms.txtFLength.Text = "100"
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
    ''' J5 tools through TrackUndo: Rotate turns the selected piece by the constraint's angle,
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

    Private Shared Function Scalar(sCon As String, sSQL As String) As Object
        Using cn As New SqlCeConnection(sCon)
            cn.Open()
            Using cmd As New SqlCeCommand(sSQL, cn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' J8, behind the licence check: Back, Yes to the save prompt; J7: Edit Markers reopens it.
    ''' </summary>
    <Fact>
    Public Sub SavedLayoutReopensForEditing()
        Dim y As frmYardage = NewLayout("LAYOUT2", "S200")
        gbRetailMode = True
        y.btnBack.PerformClick()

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

End Class
