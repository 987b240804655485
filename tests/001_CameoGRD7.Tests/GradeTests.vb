Imports CameoGRD7
Imports System.Data.SqlServerCe
Imports System.Windows.Forms

''' <summary>
''' Coordinate rules attached to a style and the style graded, on a one-piece base pattern.
''' </summary>
Public Class GradeTests

    Private Shared Function Forms() As CameoGRD7.My.MyProject.MyForms
        Return Global.CameoGRD7.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' The style row and base pattern file as the pattern program leaves them: one
    ''' piece FRONT, a 10 x 20 rectangle whose lines carry the piece tag (index + 10) in XData 0.
    ''' </summary>
    Friend Shared Sub AddStyle(sStyle As String, Optional sPieceType As String = "PLT", Optional sGarment As String = "Skirt")
        Using cn As New SqlCeConnection(gsStylesData)
            cn.Open()
            Using cmd As New SqlCeCommand("INSERT INTO Styles (StyleNum, BodyType, StyleType, StyleName, Season, StyleActive, GarmentType, DateCreated, SizeRange, NumPieces, PieceNames, PieceTypes, BodySide, NumDarts, TagsDone, RulesDone, PatternSheet, CALRAFENGradingDone, MGRGradingDone, CALRAFENTableName, MGRTableName, Upgraded) VALUES ('" & sStyle & "', 0, 0, 'Skirt', 'Spring', 1, '" & sGarment & "', '12/14/2026', 'Misses', 1, 'FRONT,', '" & sPieceType & ",', '0,', '0,', 0, -1, 1, 0, 0, '', '', 0)", cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim cad As New CADEngine.NET.CADControl()
        Dim h As Integer = 0
        Dim pts(,) As Double = {{0, 0, 10, 0}, {10, 0, 10, 20}, {10, 20, 0, 20}, {0, 20, 0, 0}}
        For i As Integer = 0 To 3
            cad.AddLine(pts(i, 0), pts(i, 1), pts(i, 2), pts(i, 3))
            cad.Last(h)
            cad.SetXData(h, 0, 10)
        Next
        cad.SaveLAS(Path.Combine(gsSystemPath, "Styles", "Patterns", "Base", "Women", sStyle & ".gst"))
        cad.Dispose()
    End Sub

    Friend Shared Sub PickStyle(tv As TreeView, sStyle As String)
        Dim node As TreeNode = tv.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = sStyle)
        GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tv, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
    End Sub

    ''' <summary>
    ''' Welcome screen, Attach Tags/Rules, Coordinate Grading, the style and its table, then one
    ''' rule on every point of the piece and Save.
    ''' </summary>
    Friend Shared Function AttachRules(iRule As Integer, sStyle As String, Optional bSkip As Boolean = False) As frmRules
        RuleTableTests.CreateTable("SkirtRules", "Skirt").Dispose()
        AddStyle(sStyle)
        giWelcomeFlag = 1
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod2.Checked = True
        StartTests.Click(gm.btnNext)

        Dim ts As frmTagsSetup = Forms.frmTagsSetup
        ts.chkShowTags1.Checked = True
        PickStyle(ts.tvStyles, sStyle)
        ts.cboRuleTable.SelectedIndex = ts.cboRuleTable.Properties.Items.IndexOf("SkirtRules")
        ts.btnNext.PerformClick()

        Dim fr As frmRules = Forms.frmRules
        fr.lstRules.SelectedIndex = fr.lstRules.Items.Cast(Of Object).ToList.FindIndex(Function(o) CStr(o).StartsWith(iRule & " "))
        If bSkip Then fr.btnSkip.PerformClick()
        For i As Integer = 1 To 8
            fr.btnAttach.PerformClick()
        Next
        fr.btnSave.PerformClick()
        Return fr
    End Function

    ''' <summary>
    ''' Welcome screen, Grade Patterns, Coordinate Grading, the ruled style and its table, Next.
    ''' </summary>
    Friend Shared Function OpenGradeStyle(sStyle As String) As frmGradeStyle
        giWelcomeFlag = 4
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod2.Checked = True
        StartTests.Click(gm.btnNext)
        Dim gs As frmGradeSetup = Forms.frmGradeSetup
        PickStyle(gs.tvStyles, sStyle)
        gs.cboRuleTable.SelectedIndex = gs.cboRuleTable.Properties.Items.IndexOf("SkirtRules")
        gs.btnNext.PerformClick()

        Return Forms.frmGradeStyle
    End Function

    <Fact>
    Public Sub AttachRulesSavesRulePattern()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        Dim fr = AttachRules(1, "ST101")

        Dim sFile As String = Path.Combine(gsSystemPath, "Styles", "Patterns", "Rules", "Women", "ST101.rul")
        Assert.True(File.Exists(sFile))
        Assert.Equal(1L, CLng(SizeRangeTests.Scalar(gsStylesData, "SELECT RulesDone FROM Styles WHERE StyleNum = 'ST101'")))
        Assert.Equal("SkirtRules", CStr(SizeRangeTests.Scalar(gsStylesData, "SELECT CALRAFENTableName FROM Styles WHERE StyleNum = 'ST101'")))
        StartTests.AssertNoErrors()
        fr.Dispose()
    End Sub

    ''' <summary>
    ''' Skip puts the zero rule on every point, whatever rule is picked in the list.
    ''' </summary>
    <Fact>
    Public Sub SkipAttachesZeroRule()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachRules(2, "ST109", True).Dispose()
        Dim cad As New CADEngine.NET.CADControl()
        cad.LoadLAS(Path.Combine(gsSystemPath, "Styles", "Patterns", "Rules", "Women", "ST109.rul"))
        Dim h As Integer = 0
        Dim bOK As Boolean = cad.First(h)
        Do While bOK
            If cad.GetKind(h) = 1 Then Assert.Equal({0, 0}, {cad.GetXData(h, 1), cad.GetXData(h, 2)})
            bOK = cad.Next(h)
        Loop
        StartTests.AssertNoErrors()
    End Sub

    ''' <summary>
    ''' Grade Patterns, Coordinate Grading, the ruled style and its table; Grade puts one
    ''' copy of the piece per size on the size layers 50+, Save writes the nest, its picture and
    ''' the style's grading flag.
    ''' </summary>
    <Fact>
    Public Sub GradeSavesGradedNest()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachRules(1, "ST102").Dispose()

        Dim st As frmGradeStyle = OpenGradeStyle("ST102")
        st.btnGrade.PerformClick()
        ' four graded lines carry each size's layer number in XData 4
        Dim h As Integer = 0
        Dim iCount(2) As Integer
        Dim bOK As Boolean = st.CAD1.First(h)
        Do While bOK
            Dim iSize As Integer = st.CAD1.GetXData(h, 4) - 50
            If iSize >= 0 And iSize <= 2 And st.CAD1.GetKind(h) = 1 Then iCount(iSize) += 1
            bOK = st.CAD1.Next(h)
        Loop
        Assert.Equal({4, 4, 4}, iCount)
        st.btnSave.PerformClick()

        Assert.True(File.Exists(Path.Combine(gsSystemPath, "Styles", "Patterns", "Nests", "Women", "ST102.grd")))
        Assert.True(File.Exists(Path.Combine(gsSystemPath, "Styles", "Images", "Nests", "Women", "ST102_Nest.png")))
        Assert.True(CBool(SizeRangeTests.Scalar(gsStylesData, "SELECT CALRAFENGradingDone FROM Styles WHERE StyleNum = 'ST102'")))
        StartTests.AssertNoErrors()
        st.Dispose()
    End Sub

    ''' <summary>
    ''' A line whose rule is no longer in the table is graded by no rule: each size's copy of
    ''' the piece's right edge stays where it is, and does not move by the bottom edge's rule.
    ''' </summary>
    <Fact>
    Public Sub LineWithRuleMissingFromTableIsNotMoved()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachRules(1, "ST123").Dispose()
        Dim sRules As String = Path.Combine(gsSystemPath, "Styles", "Patterns", "Rules", "Women", "ST123.rul")
        Dim cad As New CADEngine.NET.CADControl()
        cad.LoadLAS(sRules)
        Dim h As Integer = 0
        Dim x0, y0, x1, y1 As Double
        Dim bOK As Boolean = cad.First(h)
        Do While bOK
            cad.GetPoint(h, 0, x0, y0)
            cad.GetPoint(h, 1, x1, y1)
            If cad.GetKind(h) = 1 AndAlso x0 = 10 AndAlso x1 = 10 Then
                cad.SetXData(h, 1, 99)
                cad.SetXData(h, 2, 99)
            End If
            bOK = cad.Next(h)
        Loop
        cad.SaveLAS(sRules)
        cad.Dispose()

        Dim st As frmGradeStyle = OpenGradeStyle("ST123")
        st.btnGrade.PerformClick()
        Dim iUnmoved(2) As Integer
        bOK = st.CAD1.First(h)
        Do While bOK
            Dim iSize As Integer = st.CAD1.GetXData(h, 4) - 50
            st.CAD1.GetPoint(h, 0, x0, y0)
            st.CAD1.GetPoint(h, 1, x1, y1)
            If iSize >= 0 And iSize <= 2 And st.CAD1.GetKind(h) = 1 AndAlso x0 = 10 AndAlso x1 = 10 AndAlso y0 = 0 AndAlso y1 = 20 Then iUnmoved(iSize) += 1
            bOK = st.CAD1.Next(h)
        Loop
        Assert.Equal({1, 1, 1}, iUnmoved)
        StartTests.AssertNoErrors()
        st.Dispose()
    End Sub

    ''' <summary>
    ''' Grade Rule Table tab: Copy Rule on one row, Reverse Signs on another, then Paste Rule pastes the copied row.
    ''' </summary>
    <Fact>
    Public Sub PasteAfterReverseWritesCopiedRule()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachRules(1, "ST121").Dispose()

        Dim st As frmGradeStyle = OpenGradeStyle("ST121")
        st.tabAll.SelectedTabPage = st.tabTable
        Dim r0 As DataRow = st.GridView1.GetDataRow(0)
        Dim r1 As DataRow = st.GridView1.GetDataRow(1)
        For i As Integer = 3 To 5
            r0(i) = i
            r1(i) = 10 * i
        Next
        st.GridView1.FocusedRowHandle = 0
        st.btnCopy.PerformClick()
        st.GridView1.FocusedRowHandle = 1
        st.btnReverse.PerformClick()
        st.GridView1.FocusedRowHandle = 2
        st.btnCopy.PerformClick()

        Dim r2 As DataRow = st.GridView1.GetDataRow(2)
        Assert.Equal({3.0, 4.0, 5.0}, {CDbl(r2(3)), CDbl(r2(4)), CDbl(r2(5))})
        Assert.Equal({-30.0, -40.0, -50.0}, {CDbl(r1(3)), CDbl(r1(4)), CDbl(r1(5))})
        StartTests.AssertNoErrors()
        st.Dispose()
    End Sub

    ''' <summary>
    ''' The graded nest opened from the welcome screen's Edit and Print buttons; Edit saves
    ''' it back as LAS and DXF, Print sends it to the printer (the stand-in writes a PNG page).
    ''' </summary>
    <Fact>
    Public Sub EditAndPrintGradedNest()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachRules(1, "ST103").Dispose()
        Dim st As frmGradeStyle = OpenGradeStyle("ST103")
        st.btnGrade.PerformClick()
        st.btnSave.PerformClick()
        st.Dispose()

        Dim sNest As String = Path.Combine(gsSystemPath, "Styles", "Patterns", "Nests", "Women", "ST103")
        Dim es As frmEditSetup = Forms.frmEditSetup
        es.Show()
        es.tvStyles.SelectedNode = es.tvStyles.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "ST103")
        StartTests.Click(es.btnEdit)
        Dim ed As frmEdit = Forms.frmEdit
        Assert.Equal(3, ed.lstSizes.Items.Count)
        File.Delete(sNest & ".grd")
        ed.btnSave.PerformClick()
        Dim cad As New CADEngine.NET.CADControl()
        Assert.True(cad.LoadLAS(sNest & ".grd"))
        Assert.True(cad.GetLayerHasData(50) And cad.GetLayerHasData(52))
        cad.Dispose()
        ed.Dispose()

        ' the DXF export from a freshly opened editor
        es = Forms.frmEditSetup
        es.Show()
        es.tvStyles.SelectedNode = es.tvStyles.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "ST103")
        StartTests.Click(es.btnEdit)
        ed = Forms.frmEdit
        ed.btnDXF.PerformClick()
        Assert.True(File.Exists(sNest & ".dxf"))
        ed.Dispose()

        Dim sPrintDir As String = Path.Combine(gsSystemPath, "Printed")
        Directory.CreateDirectory(sPrintDir)
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrintDir)
        es = Forms.frmEditSetup
        es.Show()
        es.tvStyles.SelectedNode = es.tvStyles.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "ST103")
        StartTests.Click(es.btnPrint)
        Dim pr As frmPrint = Forms.frmPrint
        pr.btnPrint.PerformClick()
        Assert.NotEmpty(Directory.GetFiles(sPrintDir, "*.png"))
        StartTests.AssertNoErrors()
        pr.Dispose()
    End Sub

    ''' <summary>
    ''' Labels on the edit screen writes the label text on the piece once per size, each copy
    ''' on its size layer.
    ''' </summary>
    <Fact>
    Public Sub LabelsWriteTextOnEverySize()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachRules(1, "ST104").Dispose()
        Dim st As frmGradeStyle = OpenGradeStyle("ST104")
        st.btnGrade.PerformClick()
        st.btnSave.PerformClick()
        st.Dispose()
        Dim es As frmEditSetup = Forms.frmEditSetup
        es.Show()
        es.tvStyles.SelectedNode = es.tvStyles.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "ST104")
        StartTests.Click(es.btnEdit)
        Dim ed As frmEdit = Forms.frmEdit

        StartTests.OnDialog = Sub(f)
                                  Dim lb As frmLabels = CType(f, frmLabels)
                                  lb.txtLabel0.Text = "CUT 2"
                                  lb.lstPatterns.SetSelected(0, True)
                                  lb.btnApply.PerformClick()
                                  lb.btnDone.PerformClick()
                              End Sub
        ed.btnLabels.PerformClick()

        ' the labels go into the graded blocks of each size
        ed.CAD1.SelectAll()
        ed.CAD1.ExplodeTool()
        Dim h As Integer = 0
        Dim sizes As New List(Of Integer)
        Dim bOK As Boolean = ed.CAD1.First(h)
        Do While bOK
            If ed.CAD1.GetKind(h) = 7 AndAlso ed.CAD1.GetTextString(h) = "CUT 2" Then sizes.Add(ed.CAD1.GetLayer(h))
            bOK = ed.CAD1.Next(h)
        Loop
        Assert.Equal({50, 51, 52}, sizes.OrderBy(Function(x) x).ToArray())
        StartTests.AssertNoErrors()
        ed.Dispose()
    End Sub

    ''' <summary>
    ''' A label in the third box with the second box left empty is still written on
    ''' every size.
    ''' </summary>
    <Fact>
    Public Sub LabelsAfterAnEmptyBoxAreWritten()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachRules(1, "ST120").Dispose()
        Dim st As frmGradeStyle = OpenGradeStyle("ST120")
        st.btnGrade.PerformClick()
        st.btnSave.PerformClick()
        st.Dispose()
        Dim es As frmEditSetup = Forms.frmEditSetup
        es.Show()
        es.tvStyles.SelectedNode = es.tvStyles.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "ST120")
        StartTests.Click(es.btnEdit)
        Dim ed As frmEdit = Forms.frmEdit

        StartTests.OnDialog = Sub(f)
                                  Dim lb As frmLabels = CType(f, frmLabels)
                                  lb.txtLabel0.Text = "CUT 2"
                                  lb.txtLabel1.Text = ""
                                  lb.txtLabel2.Text = "SELF"
                                  lb.lstPatterns.SetSelected(0, True)
                                  lb.btnApply.PerformClick()
                                  lb.btnDone.PerformClick()
                              End Sub
        ed.btnLabels.PerformClick()

        ed.CAD1.SelectAll()
        ed.CAD1.ExplodeTool()
        Dim h As Integer = 0
        Dim sizes As New List(Of Integer)
        Dim bOK As Boolean = ed.CAD1.First(h)
        Do While bOK
            If ed.CAD1.GetKind(h) = 7 AndAlso ed.CAD1.GetTextString(h) = "SELF" Then sizes.Add(ed.CAD1.GetLayer(h))
            bOK = ed.CAD1.Next(h)
        Loop
        Assert.Equal({50, 51, 52}, sizes.OrderBy(Function(x) x).ToArray())
        StartTests.AssertNoErrors()
        ed.Dispose()
    End Sub

    ''' <summary>
    ''' The print screen's Save writes the nest again on a second click.
    ''' </summary>
    <Fact>
    Public Sub PrintScreenSavesAgain()
        OpenEditor("ST121").Dispose()
        Dim sNest As String = Path.Combine(gsSystemPath, "Styles", "Patterns", "Nests", "Women", "ST121")
        Dim es As frmEditSetup = Forms.frmEditSetup
        es.Show()
        es.tvStyles.SelectedNode = es.tvStyles.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = "ST121")
        StartTests.Click(es.btnPrint)
        Dim pr As frmPrint = Forms.frmPrint
        pr.btnSave.PerformClick()
        File.Delete(sNest & ".grd")
        pr.btnSave.PerformClick()
        Assert.True(File.Exists(sNest & ".grd"))
        StartTests.AssertNoErrors()
        pr.Dispose()
    End Sub

    ''' <summary>
    ''' The ruled style graded and saved, opened from Edit Patterns, with the FRONT of size 0 selected.
    ''' </summary>
    Friend Shared Function OpenEditor(sStyle As String) As frmEdit
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachRules(1, sStyle).Dispose()
        Dim st As frmGradeStyle = OpenGradeStyle(sStyle)
        st.btnGrade.PerformClick()
        st.btnSave.PerformClick()
        st.Dispose()
        Dim es As frmEditSetup = Forms.frmEditSetup
        es.Show()
        es.tvStyles.SelectedNode = es.tvStyles.Nodes.Cast(Of TreeNode).First(Function(n) CStr(n.Tag) = sStyle)
        StartTests.Click(es.btnEdit)
        Dim ed As frmEdit = Forms.frmEdit
        ed.lstSizes.SelectedIndex = 0
        PickStyle(ed.tvPatterns, "0")
        Return ed
    End Function

    ''' <summary>The texts of the drawing with their heights; iLines gets its count of lines.</summary>
    Private Shared Function Drawn(ed As frmEdit, ByRef iLines As Integer) As String()
        Dim h As Integer = 0
        Dim texts As New List(Of String)
        iLines = 0
        Dim bOK As Boolean = ed.CAD1.First(h)
        Do While bOK
            If ed.CAD1.GetKind(h) = 1 Then iLines += 1
            If ed.CAD1.GetKind(h) = 7 Then texts.Add(ed.CAD1.GetTextString(h) & " " & ed.CAD1.GetTextHeight(h))
            bOK = ed.CAD1.Next(h)
        Loop
        Return texts.ToArray()
    End Function

    ''' <summary>
    ''' Text with the FRONT of a size selected places two texts, both 0.5
    ''' high, and leaves the piece whole; with Select on, the second text added to the piece's
    ''' selection and changed, the piece stays whole and the new text stands at the old one's
    ''' point; Select off, a click on the first text selects it alone, and Text changes it
    ''' without erasing the piece.
    ''' </summary>
    <Fact>
    Public Sub TextKeepsSelectedPieceAndReplacesChangedText()
        Dim ed As frmEdit = OpenEditor("ST114")
        Assert.True(ed.CAD1.IsAnythingSelected())
        Dim iLines As Integer = 0
        For Each sText As String In {"CUT 1", "CUT 2"}
            ed.btnText.PerformClick()
            ed.CAD1.ClickAt(100, If(sText = "CUT 1", 100, 110))
            Forms.frmTextEditor.txtText.Text = sText
            Forms.frmTextEditor.btnApply.PerformClick()
        Next
        Assert.Equal({"CUT 1 0.5", "CUT 2 0.5"}, Drawn(ed, iLines))

        ed.btnSelect.PerformClick()
        ed.CAD1.ClickAt(100, 110)
        ed.btnText.PerformClick()
        Forms.frmTextEditor.txtText.Text = "CUT 4"
        Forms.frmTextEditor.btnApply.PerformClick()
        Assert.Equal({"CUT 1 0.5", "CUT 4 0.5"}, Drawn(ed, iLines))
        Assert.Equal(4, iLines)
        Dim h As Integer = 0
        ed.CAD1.Last(h)
        Dim dX As Double = 0, dY As Double = 0
        ed.CAD1.GetPoint(h, 0, dX, dY)
        Assert.Equal({100.0, 110.0}, {dX, dY})
        ed.btnSelect.PerformClick()

        ed.CAD1.ClickAt(100, 100)
        ed.btnText.PerformClick()
        Assert.Equal("CUT 1", Forms.frmTextEditor.txtText.Text)
        Forms.frmTextEditor.txtText.Text = "CUT 3"
        Forms.frmTextEditor.btnApply.PerformClick()

        Assert.Equal({"CUT 4 0.5", "CUT 3 0.5"}, Drawn(ed, iLines))
        Assert.Equal(4, iLines)
        StartTests.AssertNoErrors()
        ed.Dispose()
    End Sub

    ''' <summary>
    ''' A text placed, its undo snapshot gone (temp files deleted), then Undo: the
    ''' drawing stays as it is instead of being cleared.
    ''' </summary>
    <Fact>
    Public Sub UndoWithoutSnapshotKeepsDrawing()
        Dim ed As frmEdit = OpenEditor("ST117")
        Dim iLines As Integer = 0
        Drawn(ed, iLines)
        Assert.True(iLines > 0)
        ed.btnText.PerformClick()
        ed.CAD1.ClickAt(100, 100)
        Forms.frmTextEditor.txtText.Text = "CUT 1"
        Forms.frmTextEditor.btnApply.PerformClick()
        Dim sUndo As String = gsSystemPath & "\Contents\Undo\TempUndo" & (giUndoLevel - 1) & ".las"
        Assert.True(File.Exists(sUndo))
        File.Delete(sUndo)

        ed.btnUndo.PerformClick()
        Dim iAfter As Integer = 0
        Assert.Equal({"CUT 1 0.5"}, Drawn(ed, iAfter))
        Assert.Equal(iLines, iAfter)
        StartTests.AssertNoErrors()
        ed.Dispose()
    End Sub

    ''' <summary>
    ''' Copy with the FRONT selected opens its panel; 2 copies, Apply and the offset's
    ''' two picks give two more outlines.
    ''' </summary>
    <Fact>
    Public Sub CopyFinishesFromItsPanel()
        Dim ed As frmEdit = OpenEditor("ST116")
        ed.btnCopy.PerformClick()
        Forms.frmDocker.txtCO.Text = "2"
        Forms.frmDocker.cmdCOApply.PerformClick()
        ed.CAD1.ClickAt(0, 0)
        ed.CAD1.ClickAt(20, 0)

        Dim iLines As Integer = 0
        Drawn(ed, iLines)
        Assert.Equal(12, iLines)
        ' the next tool starts: its panel opens
        ed.btnCopy.PerformClick()
        Assert.Equal(2035, CInt(glCurrUserTool))
        Assert.True(Forms.frmDocker.Visible)
        StartTests.AssertNoErrors()
        ed.Dispose()
    End Sub

    ''' <summary>
    ''' Notches with the FRONT selected: the end point picked opens its panel; without a
    ''' type Apply gives the code's message, a T notch 2 along the outline adds its lines.
    ''' </summary>
    <Fact>
    Public Sub NotchesFinishFromTheirPanel()
        Dim ed As frmEdit = OpenEditor("ST118")
        ' the notches' layer
        Dim OnLayer4 = Function()
                           Dim h As Integer = 0, iCount As Integer = 0
                           Dim bOK As Boolean = ed.CAD1.First(h)
                           Do While bOK
                               If ed.CAD1.GetLayer(h) = 4 Then iCount += 1
                               bOK = ed.CAD1.Next(h)
                           Loop
                           Return iCount
                       End Function
        Assert.Equal(0, OnLayer4())
        ed.btnNotches.PerformClick()
        ed.CAD1.ClickAt(0, 0)
        Forms.frmDocker.txtNTDist.Text = "2"
        Forms.frmDocker.cmdNTApply.PerformClick()
        Assert.Contains("Please select the notch type.", StartTests.Messages)
        StartTests.Click(Forms.frmDocker.optNT1)
        Forms.frmDocker.cmdNTApply.PerformClick()
        Assert.True(OnLayer4() > 0)
        StartTests.AssertNoErrors()
        ed.Dispose()
    End Sub

    ''' <summary>
    ''' On the opened FRONT, Symbols places a Circle and a Drill Hole, diameter 1, each a
    ''' symbol of one circle round its pick, and two Vertical Buttonholes 1 long down from its pick, 1 apart, each on
    ''' its symbol layer; FRONT keeps its four lines and opens again from the tree.
    ''' </summary>
    <Fact>
    Public Sub SymbolsPlacedOnOpenedPieceKeepIt()
        Dim ed As frmEdit = OpenEditor("ST119")
        ed.btnSymbols.PerformClick()
        Dim dk As frmDocker = Forms.frmDocker
        Dim iX As Integer = 0
        For Each sSymbol As String In {"Circle", "Drill Hole", "Vertical Buttonhole"}
            dk.cboYP.SelectedIndex = dk.cboYP.Properties.Items.IndexOf(sSymbol)
            If sSymbol.EndsWith("Buttonhole") Then
                dk.txtYPLength.Text = "1"
                dk.txtYPOffset.Text = "1"
            Else
                Assert.True(dk.txtYPDiam.Enabled)
                dk.txtYPDiam.Text = "1"
            End If
            dk.txtYPCopies.Text = If(sSymbol.EndsWith("Buttonhole"), "2", "1")
            StartTests.Click(dk.optYPDirection0)
            dk.cmdYPApply.PerformClick()
            iX += 3
            ed.CAD1.ClickAt(iX, 5)
        Next

        Dim h As Integer = 0, sSymbols As New List(Of String)
        Dim bOK As Boolean = ed.CAD1.First(h)
        Do While bOK
            Dim dMinX, dMinY, dMaxX, dMaxY As Double
            ed.CAD1.GetEntityExtents(h, dMinX, dMinY, dMaxX, dMaxY)
            If ed.CAD1.GetKind(h) = 14 Then sSymbols.Add(ed.CAD1.GetSymbolName(h) & String.Format(Globalization.CultureInfo.InvariantCulture, " {0:0.##},{1:0.##} {2:0.##} L{3}", (dMinX + dMaxX) / 2, (dMinY + dMaxY) / 2, dMaxX - dMinX, ed.CAD1.GetLayer(h)))
            bOK = ed.CAD1.Next(h)
        Loop
        ' the other sizes' pieces, then the two placed
        Assert.Equal({"FRONT10 5,10 10 L51", "FRONT12 5,10.06 10 L52", "Circle0 3,5 1 L16", "Drill Holes0 6,5 1 L13", "VButtonhole0 9,4.5 0.25 L16", "VButtonhole1 9,2.5 0.25 L16"}, sSymbols)
        PickStyle(ed.tvPatterns, "0")
        Dim iLines As Integer = 0
        Drawn(ed, iLines)
        Assert.Equal(4, iLines)
        StartTests.AssertNoErrors()
        ed.Dispose()
    End Sub

    ''' <summary>
    ''' Grade Patterns, Point Grading: one line of the base pattern picked, its offsets per
    ''' size typed in (X 0/0/0, Y -1/0/1), Attach, Grade and Save give a graded nest.
    ''' </summary>
    <Fact>
    Public Sub PointGradeSavesGradedNest()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        RuleTableTests.CreateTable("SkirtRules", "Skirt").Dispose()
        AddStyle("ST105")

        giWelcomeFlag = 4
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod3.Checked = True
        StartTests.Click(gm.btnNext)
        Dim gs As frmGradeSetup = Forms.frmGradeSetup
        PickStyle(gs.tvStyles, "ST105")
        gs.cboRuleTable.SelectedIndex = gs.cboRuleTable.Properties.Items.IndexOf("SkirtRules")
        gs.btnNext.PerformClick()

        Dim pg As frmPointGrade = Forms.frmPointGrade
        Dim h As Integer = 0
        pg.CAD1.First(h)
        pg.CAD1.SetSelected(h, True)
        pg.btnStart.PerformClick()
        Dim dY() As String = {"-1", "0", "1"}
        For i As Integer = 0 To 2
            modControlArrays.txtXCoor(i).Text = "0"
            modControlArrays.txtYCoor(i).Text = dY(i)
        Next
        ' the offsets go on both ends of the line
        pg.btnAttach.PerformClick()
        pg.btnAttach.PerformClick()
        pg.btnGrade.PerformClick()
        pg.btnSave.PerformClick()

        Assert.True(File.Exists(Path.Combine(gsSystemPath, "Styles", "Patterns", "Nests", "Women", "ST105.grd")))
        Assert.True(CBool(SizeRangeTests.Scalar(gsStylesData, "SELECT CALRAFENGradingDone FROM Styles WHERE StyleNum = 'ST105'")))
        StartTests.AssertNoErrors()
        pg.Dispose()
    End Sub

    ''' <summary>
    ''' Attach Tags/Rules, Measurement Grading: tag 1 (Center at Hem) on every point of a skirt
    ''' front, Save writes the tagged pattern and the style's TagsDone.
    ''' </summary>
    ''' <summary>
    ''' Welcome screen, Attach Tags/Rules, Measurement Grading, the style, one tag on every point, Save.
    ''' </summary>
    Friend Shared Function AttachTags(sStyle As String, sTag As String, Optional sGarment As String = "Skirt", Optional sPieceType As String = "Skirt Front") As frmTags
        AddStyle(sStyle, sPieceType, sGarment)
        giWelcomeFlag = 1
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod1.Checked = True
        StartTests.Click(gm.btnNext)
        Dim ts As frmTagsSetup = Forms.frmTagsSetup
        ts.chkShowTags1.Checked = True
        PickStyle(ts.tvStyles, sStyle)
        ts.btnNext.PerformClick()

        Dim tg As frmTags = Forms.frmTags
        Dim node As TreeNode = tg.tvTags.Nodes.Cast(Of TreeNode).First(Function(n) n.Text.EndsWith(sTag))
        GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tg.tvTags, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
        For i As Integer = 1 To 8
            tg.btnAttach.PerformClick()
        Next
        tg.btnSave.PerformClick()

        Return tg
    End Function

    <Fact>
    Public Sub AttachTagsSavesTaggedPattern()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        StartTests.ShowMain()
        Dim tg As frmTags = AttachTags("ST106", "Center at Hem")

        Dim sFile As String = Path.Combine(gsSystemPath, "Styles", "Patterns", "Tags", "Women", "ST106.tag")
        Assert.True(File.Exists(sFile))
        Assert.Equal(1L, CLng(SizeRangeTests.Scalar(gsStylesData, "SELECT TagsDone FROM Styles WHERE StyleNum = 'ST106'")))
        Dim cad As New CADEngine.NET.CADControl()
        cad.LoadLAS(sFile)
        Dim h As Integer = 0
        Dim iTagged As Integer = 0
        Dim bOK As Boolean = cad.First(h)
        Do While bOK
            If cad.GetKind(h) = 1 AndAlso cad.GetXData(h, 1) = 1 Then iTagged += 1
            bOK = cad.Next(h)
        Loop
        Assert.True(iTagged > 0)
        StartTests.AssertNoErrors()
        tg.Dispose()
    End Sub

    ''' <summary>
    ''' An MGR size table made from the base chart (hip 36/38/40 over sizes 8/10/12).
    ''' </summary>
    Friend Shared Sub CreateMGRTable(sTable As String)
        RuleTableTests.AddSizeRange()
        MGRTableTests.AddBaseChart()
        StartTests.ShowMain()
        Dim mg As frmCreateMGRTable = Forms.frmCreateMGRTable
        mg.Show()
        mg.cboSizeRange.SelectedIndex = mg.cboSizeRange.Properties.Items.IndexOf("Misses")
        mg.cboBaseChart.SelectedIndex = mg.cboBaseChart.Properties.Items.IndexOf("Base10")
        mg.txtTableName.Text = sTable
        mg.btnSave.PerformClick()
        mg.Dispose()
    End Sub

    ''' <summary>
    ''' Grade Patterns, Measurement Grading, the tagged style and the table, Grade: the largest X of
    ''' the graded lines of each size.
    ''' </summary>
    Friend Shared Function GradeMGR(sStyle As String, sTable As String) As Double()
        giWelcomeFlag = 4
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod1.Checked = True
        StartTests.Click(gm.btnNext)
        Dim gs As frmGradeSetup = Forms.frmGradeSetup
        PickStyle(gs.tvStyles, sStyle)
        gs.cboRuleTable.SelectedIndex = gs.cboRuleTable.Properties.Items.IndexOf(sTable)
        gs.btnNext.PerformClick()
        Dim st As frmGradeStyle = Forms.frmGradeStyle
        st.btnGrade.PerformClick()
        Dim dMaxX(2) As Double
        Dim h As Integer = 0
        Dim x As Double, y As Double
        Dim bOK As Boolean = st.CAD1.First(h)
        Do While bOK
            Dim iSize As Integer = st.CAD1.GetXData(h, 4) - 50
            If iSize >= 0 And iSize <= 2 And st.CAD1.GetKind(h) = 1 Then
                st.CAD1.GetPoint(h, 0, x, y)
                dMaxX(iSize) = Math.Max(dMaxX(iSize), x)
            End If
            bOK = st.CAD1.Next(h)
        Loop
        Return dMaxX
    End Function

    ''' <summary>
    ''' Grading by measurements: a pants front tagged at the side hip, graded with an MGR size table
    ''' made from the base chart (hip 36/38/40), moves out by a quarter of the hip growth per size.
    ''' </summary>
    <Fact>
    Public Sub MeasurementGradeSavesGradedNest()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        CreateMGRTable("GradeMGR")
        AttachTags("ST107", "Sideseam at Hip", "Pants", "Front").Dispose()

        Assert.Equal({9.5, 10.0, 10.5}, GradeMGR("ST107", "GradeMGR"))
        Dim st As frmGradeStyle = Forms.frmGradeStyle
        st.btnSave.PerformClick()

        Assert.True(File.Exists(Path.Combine(gsSystemPath, "Styles", "Patterns", "Nests", "Women", "ST107.grd")))
        Assert.True(CBool(SizeRangeTests.Scalar(gsStylesData, "SELECT MGRGradingDone FROM Styles WHERE StyleNum = 'ST107'")))
        StartTests.AssertNoErrors()
        st.Dispose()
    End Sub

    ''' <summary>
    ''' Grading by measurements drafts skirts and bodices with 010's garment drafts: a skirt front and
    ''' a blouse front tagged at the side hip each move out by a quarter of the hip growth per size.
    ''' </summary>
    <Fact>
    Public Sub MeasurementGradeDraftsSkirtAndBodice()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        CreateMGRTable("DraftMGR")
        AttachTags("ST111", "Sideseam at Hip", "Skirt", "Front").Dispose()
        SizeRangeTests.Scalar(gsStylesData, "UPDATE Styles SET NumDarts = '1,' WHERE StyleNum = 'ST111'")
        Assert.Equal({9.5, 10.0, 10.5}, GradeMGR("ST111", "DraftMGR"))
        Forms.frmGradeStyle.Dispose()
        AttachTags("ST112", "Sideseam at Hip", "Blouse", "Front").Dispose()
        Assert.Equal({9.5, 10.0, 10.5}, GradeMGR("ST112", "DraftMGR"))
        StartTests.AssertNoErrors()
        Forms.frmGradeStyle.Dispose()
    End Sub

    ''' <summary>
    ''' Grading by measurements: a pants front without darts, graded after one with darts, tagged at
    ''' the side waist, moves out by a quarter of the hip growth per size, whatever the waist does.
    ''' </summary>
    <Fact>
    Public Sub MeasurementGradePantsWithoutDartsAfterDarted()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        CreateMGRTable("PantsMGR")
        ' The waist grows 1 a size where the hip grows 2, so the side dart differs by size.
        SizeRangeTests.Scalar(gsGradingData, "UPDATE [PantsMGR] SET [Size_8] = [Size_8] + 1, [Size_12] = [Size_12] - 1 WHERE Measurement = 'Waist Circumference'")
        AttachTags("ST130", "Sideseam at Waist", "Pants", "Front").Dispose()
        SizeRangeTests.Scalar(gsStylesData, "UPDATE Styles SET NumDarts = '1,' WHERE StyleNum = 'ST120'")
        GradeMGR("ST130", "PantsMGR")
        Forms.frmGradeStyle.Dispose()
        AttachTags("ST131", "Sideseam at Waist", "Pants", "Front").Dispose()
        Assert.Equal({9.5, 10.0, 10.5}, GradeMGR("ST131", "PantsMGR"))
        StartTests.AssertNoErrors()
        Forms.frmGradeStyle.Dispose()
    End Sub

    ''' <summary>
    ''' Attach Tags/Rules, Coordinate Grading, a style and no table picked: Next asks for a
    ''' table, whatever table an earlier screen of the run used, and opens no rules screen.
    ''' </summary>
    <Fact>
    Public Sub TagsSetupAsksForTableNotPicked()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        CreateMGRTable("StaleMGR")
        AddStyle("ST115")
        giWelcomeFlag = 1
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod2.Checked = True
        StartTests.Click(gm.btnNext)
        Dim ts As frmTagsSetup = Forms.frmTagsSetup
        ts.chkShowTags1.Checked = True
        PickStyle(ts.tvStyles, "ST115")
        ts.btnNext.PerformClick()

        Assert.Contains("Please select a grade rule table.", StartTests.Messages)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is frmRules)
        Assert.Equal("", CStr(SizeRangeTests.Scalar(gsStylesData, "SELECT CALRAFENTableName FROM Styles WHERE StyleNum = 'ST115'")))
        StartTests.AssertNoErrors()
        ts.Dispose()
    End Sub

    ''' <summary>
    ''' A style picked, then the season filter changed so the style is no longer listed: Next
    ''' asks for a style and opens no rules screen on the hidden one.
    ''' </summary>
    <Fact>
    Public Sub TagsSetupAsksForStyleAfterFilterChange()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        RuleTableTests.CreateTable("SkirtRules", "Skirt").Dispose()
        AddStyle("ST120")
        SizeRangeTests.Scalar(gsStylesData, "INSERT INTO Seasons (Season) VALUES ('Fall')")
        giWelcomeFlag = 1
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod2.Checked = True
        StartTests.Click(gm.btnNext)
        Dim ts As frmTagsSetup = Forms.frmTagsSetup
        ts.chkShowTags1.Checked = True
        PickStyle(ts.tvStyles, "ST120")
        ts.cboRuleTable.SelectedIndex = ts.cboRuleTable.Properties.Items.IndexOf("SkirtRules")
        ts.cboShowSeason.SelectedIndex = ts.cboShowSeason.Properties.Items.IndexOf("Fall")
        ts.btnNext.PerformClick()

        Assert.Equal("Please select a style.", Forms.frmDialog.lblInfo.Text)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is frmRules)
        StartTests.AssertNoErrors()
        ts.Dispose()
    End Sub

    ''' <summary>
    ''' Grade Patterns, Point Grading, the style and a table: the zero rule put on the first line
    ''' of the pattern with Skip (a grading that leaves fewer handles than the pattern has).
    ''' </summary>
    Friend Shared Sub PointGradeSkip(sStyle As String)
        giWelcomeFlag = 4
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod3.Checked = True
        StartTests.Click(gm.btnNext)
        Dim gs As frmGradeSetup = Forms.frmGradeSetup
        PickStyle(gs.tvStyles, sStyle)
        gs.cboRuleTable.SelectedIndex = gs.cboRuleTable.Properties.Items.IndexOf("SkirtRules")
        gs.btnNext.PerformClick()
        Dim pg As frmPointGrade = Forms.frmPointGrade
        Dim h As Integer = 0
        pg.CAD1.First(h)
        pg.CAD1.SetSelected(h, True)
        pg.btnSkip.PerformClick()
        pg.Dispose()
    End Sub

    ''' <summary>
    ''' After a grading in the same run: Attach Tags/Rules on the tagged style opens
    ''' frmChangeTags; the tag picked on the drawing is changed to tag 1 (Center at Waist) and saved.
    ''' </summary>
    <Fact>
    Public Sub ChangeTagsAfterGrading()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachTags("ST113", "Sideseam at Hip", "Pants", "Front").Dispose()
        RuleTableTests.CreateTable("SkirtRules", "Skirt").Dispose()
        PointGradeSkip("ST113")

        giWelcomeFlag = 1
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod1.Checked = True
        StartTests.Click(gm.btnNext)
        Dim ts As frmTagsSetup = Forms.frmTagsSetup
        ts.chkShowTags0.Checked = True
        PickStyle(ts.tvStyles, "ST113")
        ts.btnNext.PerformClick()

        Dim ct As frmChangeTags = Forms.frmChangeTags
        PickStyle(ct.tvPatterns, "0")
        Dim h As Integer = 0
        Dim bOK As Boolean = ct.CAD1.First(h)
        Do Until ct.CAD1.GetKind(h) = 7
            bOK = ct.CAD1.Next(h)
        Loop
        ct.CAD1.SetSelected(h, True)
        Dim node As TreeNode = ct.tvTags.Nodes.Cast(Of TreeNode).First(Function(n) n.Text.EndsWith("Center at Waist"))
        GetType(TreeView).GetMethod("OnNodeMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ct.tvTags, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 1, 0, 0)})
        ct.btnChange.PerformClick()
        ct.btnSave.PerformClick()

        Dim cad As New CADEngine.NET.CADControl()
        cad.LoadLAS(Path.Combine(gsSystemPath, "Styles", "Patterns", "Tags", "Women", "ST113.tag"))
        Dim iTag1 As Integer = 0
        bOK = cad.First(h)
        Do While bOK
            If cad.GetKind(h) = 1 AndAlso (cad.GetXData(h, 1) = 1 Or cad.GetXData(h, 2) = 1) Then iTag1 += 1
            bOK = cad.Next(h)
        Loop
        Assert.True(iTag1 > 0)
        StartTests.AssertNoErrors()
        ct.Dispose()
    End Sub

    ''' <summary>
    ''' After a grading in the same run: on a style whose rules are all attached, Attach
    ''' Tags/Rules opens frmChangeRules; the rule number picked on the drawing is changed to rule 2
    ''' and saved.
    ''' </summary>
    <Fact>
    Public Sub ChangeRulesSavesNewRuleNumber()
        StartTests.StartUp()
        modGlobals.gbRetailMode = True
        RuleTableTests.AddSizeRange()
        StartTests.ShowMain()
        AttachRules(1, "ST108").Dispose()
        PointGradeSkip("ST108")

        giWelcomeFlag = 1
        Dim gm As frmGradeMethod = Forms.frmGradeMethod
        gm.Show()
        gm.optGradeMethod2.Checked = True
        StartTests.Click(gm.btnNext)
        Dim ts As frmTagsSetup = Forms.frmTagsSetup
        ts.chkShowTags0.Checked = True
        PickStyle(ts.tvStyles, "ST108")
        ts.cboRuleTable.SelectedIndex = ts.cboRuleTable.Properties.Items.IndexOf("SkirtRules")
        ts.btnNext.PerformClick()

        Dim cr As frmChangeRules = Forms.frmChangeRules
        Dim h As Integer = 0
        Dim bOK As Boolean = cr.CAD1.First(h)
        Do Until cr.CAD1.GetKind(h) = 7
            bOK = cr.CAD1.Next(h)
        Loop
        cr.CAD1.SetSelected(h, True)
        cr.lstRules.SelectedIndex = 2
        cr.btnChange.PerformClick()
        cr.btnSave.PerformClick()

        Dim cad As New CADEngine.NET.CADControl()
        cad.LoadLAS(Path.Combine(gsSystemPath, "Styles", "Patterns", "Rules", "Women", "ST108.rul"))
        Dim iRule2 As Integer = 0
        bOK = cad.First(h)
        Do While bOK
            If cad.GetKind(h) = 1 AndAlso (cad.GetXData(h, 1) = 2 Or cad.GetXData(h, 2) = 2) Then iRule2 += 1
            bOK = cad.Next(h)
        Loop
        Assert.True(iRule2 > 0)
        StartTests.AssertNoErrors()
        cr.Dispose()
    End Sub

End Class
