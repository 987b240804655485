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
    ''' (10 x 20) and BACK (12 x 20) as symbol definitions of the .gst file.
    ''' </summary>
    Friend Shared Sub AddStyle(sStyle As String)
        Exec(gsStylesData, "INSERT INTO Styles (StyleNum, BodyType, StyleType, StyleName, Season, StyleActive, GarmentType, DateCreated, SizeRange, NumPieces, PieceNames, PieceTypes, BodySide, PatternSheet, CALRAFENGradingDone, MGRGradingDone, MTFDone, Upgraded, LayoutSaved) VALUES ('" & sStyle & "', 0, 0, 'Skirt', 'Spring', 1, 'Skirt', '12/14/2026', 'Misses', 2, 'FRONT,BACK,', 'PLT,PLT,', '0,0,', 1, 0, 0, 0, 0, 0)")
        Exec(gsMaterialsData, "INSERT INTO MaterialGroups (Name, Type) VALUES ('Cotton', 'Material')")
        Exec(gsMaterialsData, "INSERT INTO Materials (Name, CodeNum, Type, MaterialGroup, Direction, SpreadType, Width, TSelvage, BSelvage, StripePlaidName, Active) VALUES ('Denim', 'D1', 'Woven', 'Cotton', 'One Way', 'Flat', 60, 0.5, 0.5, '', 1)")
        Dim cad As New CADEngine.NET.CADControl()
        For Each p As KeyValuePair(Of String, Double) In {New KeyValuePair(Of String, Double)("FRONT", 10), New KeyValuePair(Of String, Double)("BACK", 12)}
            Dim w As Double = p.Value
            cad.AddLine(0, 0, w, 0) : cad.AddLine(w, 0, w, 20) : cad.AddLine(w, 20, 0, 20) : cad.AddLine(0, 20, 0, 0)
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

        Assert.Equal(60.0, udtLayout.FWidth)
        Assert.Equal(2, y.tvPatterns.Nodes(0).Nodes.Count)
        y.btnCalculate.PerformClick()
        GetSymbolCount()
        Assert.Equal(2, udtLayout.TotalPlaced)
        Assert.Contains("Current Length:", y.lblCurrLengthIns.Caption)
        StartTests.AssertNoErrors()
    End Sub

End Class
