' Collects what is needed to open frmAlter: one style, one or more client charts, a batch type
' when there are several charts, and a base size chart, all kept in shared globals (udtStyle,
' udtShow, giBatchType, giClientCount, gsClientNames, gsBaseSizeName, glEWidth, gbDeleteCharts).
' Load resets those globals, fills the filter combos and the style and chart lists, and puts the
' shared CAD control into preview mode. Clicking a style node stores its tag in udtStyle.StyleNum,
' and OpenStyle then loads the records, rebuilds the pattern tree and loads the drawing. Each
' filter change clears the trees, the chart selection, the base size and the drawing, reloads the
' lists, and forgets the chosen style. btnNext checks the globals in a fixed order before it hands
' control to frmAlter.
Imports DevExpress.XtraEditors
Public Class frmAlterSetup

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' True from the start of Load until its Finally block; the change handlers and OpenStyle test
    ''' it so that combo text and check states set by Load do not trigger reloads or file loads.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    ''' <summary>
    ''' Scratch nodes reused by SetPatternTree for each piece it adds.
    ''' </summary>
    Dim Nodx, RootNode As TreeNode
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""

    Private Sub frmAlterSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Set before any control is touched so that handlers fired by the assignments below
            ' return at once.
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' Clears the style, piece count, base size and client count so that nothing chosen in
            ' an earlier visit carries into this one.
            TorreVan.LoadAlterSetupArrays()
            udtStyle.StyleNum = ""
            giPieceCounter = 0
            gsBaseSizeName = ""
            giClientCount = 0

            ' Body type 1 shows Men and 2 shows Children; any other value, 0 included, falls to
            ' Women, and the matching garment combo is loaded.
            Select Case udtGlobal.BodyType
                Case 1
                    cboShowBodyType.Text = "Men"
                    Call TorreVan.LoadMenGarmentCombo()
                Case 2
                    cboShowBodyType.Text = "Children"
                    Call TorreVan.LoadChildrenGarmentCombo()
                Case Else
                    cboShowBodyType.Text = "Women"
                    Call TorreVan.LoadWomenGarmentCombo()
            End Select

            ' The show filters start from the stored body type with garment and season set to All,
            ' so the first list load is unfiltered by garment and season.
            udtShow.ShowBodyType = udtGlobal.BodyType
            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"
            udtShow.ShowGarmentType = "All"
            udtShow.ShowSeason = "All"
            Call TorreVan.LoadShowSeasonCombo()
            Call LoadShowViewCombo()
            Call LoadAlterStylesListBox()
            Call LoadAlterChartListBox()
            Call LoadBaseSizeComboBox()
            ' Preview settings for the shared CAD control: no auto focus, no construction points
            ' and no scroll bars.
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.SetConstructionPoint(False)
            gActiveCAD.ShowScrollBars(False)
            gActiveCAD.SetPreviewMode(True)

            ' Restores the last expand state of both trees from udtShow.
            chkShowDetails.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case False
                    tvPatterns.CollapseAll()
                Case True
                    tvPatterns.ExpandAll()
            End Select


            chkShowAllStyles.Checked = udtShow.ShowAllStyles
            Select Case udtShow.ShowAllStyles
                Case False
                    tvStyles.CollapseAll()
                Case True
                    tvStyles.ExpandAll()
            End Select

            ' Setting Checked from code does not raise Click, so glEWidth is set here to match
            ' Width0, and gbDeleteCharts to match the unticked delete box.
            giBatchType = -1
            glEWidth = 0
            gbDeleteCharts = False
            Width0.Checked = True
            ' If this changes the selection, the chart handler runs (it has no bIsLoading check)
            ' and disables and clears the batch options.
            lstCharts.SelectedIndex = -1

            ' Repeated after the list loads so that Load always ends with no style and no base
            ' size chosen; ReDim gsClientNames(1) leaves two empty slots, indices 0 and 1.
            giPieceCounter = 0
            udtShow.ShowStylesFlag = 0
            udtStyle.StyleNum = ""
            gsBaseSizeName = ""
            ReDim gsClientNames(1)

        Catch ex As Exception
            ' Reports the failure under this method's name instead of letting the form fail to
            ' open.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' In Finally so that an error during Load cannot leave every change handler muted.
            bIsLoading = False
        End Try
    End Sub

    Private Sub CAD1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAD1.Resize
        'Redraw this when the window is resized
        If frmMain.WindowState = FormWindowState.Minimized Then Exit Sub
        CAD1.ZoomAllTool()
    End Sub

    Private Sub LoadShowViewCombo()
        ' Item order matters: index 1, Show Date Range, is the case
        ' cboShowView_SelectedIndexChanged handles by opening frmFilter.
        cboShowView.Properties.Items.Add("Show All Active Styles")
        cboShowView.Properties.Items.Add("Show Date Range")
        cboShowView.Text = "Show All Active Styles"
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
        ' The form is disposed first, then ShowForm is called with gsFormFlag set to frmWelcome.
        Dispose()

        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.ItemClick
        'Make sure that a pattern is selected and open the Alter form

        Try
            ' Checks run in order (style, charts, batch type, base size), and the first one that
            ' fails shows a message and stops.
            If udtStyle.StyleNum = "" Then
                sMsg = "Please select a style to alter."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            giClientCount = lstCharts.SelectedItems.Count
            ' A single chart needs no batch choice, so the type is forced to 0; with several
            ' charts giBatchType stays -1 until an optBatch box is clicked.
            If giClientCount = 1 Then giBatchType = 0

            If giClientCount = 0 Then
                sMsg = "Please select a client chart."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                ' ReDim with the count gives count + 1 slots and the loop fills only the first
                ' count; for example 3 charts give indices 0 to 3 with 0 to 2 filled.
                ReDim gsClientNames(giClientCount)
                For I = 0 To giClientCount - 1
                    gsClientNames(I) = lstCharts.SelectedItems(I).ToString
                Next
            End If

            If giBatchType = -1 Then
                sMsg = "Please select a batch type."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' gsBaseSizeName is set by the base size combo handler; once it is non-empty it is
            ' replaced here by the trimmed combo text.
            If gsBaseSizeName = "" Then
                sMsg = "Please select a base size chart."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                gsBaseSizeName = Trim(cboBaseSize.Text)
            End If

            ' The form is disposed before frmAlter opens; frmAlter is left with the globals set
            ' above.
            Dispose()

            frmAlter.MdiParent = frmMain
            frmAlter.Show()

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub OpenStyle()
        'Load the Style record
        'Load the patterns for the style
        'Fill patterns tree view with patterns for style
        'Load the CAD Drawing

        Dim sFullFilePath As String

        Try
            ' Skipped during Load so that no records or drawing load before the form is ready.
            If bIsLoading Then Exit Sub
            Call LoadStyleRecord()
            Call LoadPatternRecord()
            Call LoadDartTypesRecord()

            ' One root node is built per piece; with NumPieces 0 the tree stays empty and nothing
            ' is selected.
            tvPatterns.Nodes.Clear()
            For I = 0 To udtPatterns.NumPieces - 1
                Call SetPatternTree(I)
            Next I
            If tvPatterns.Nodes.Count > 0 Then
                tvPatterns.SelectedNode = tvPatterns.Nodes(0)
            End If

            ' ModuleType is set to 1 before GetPatternFilePath is called.
            udtGlobal.ModuleType = 1
            Call GetPatternFilePath()
            ' The drawing path is gsFilePath followed by the style number and gsFileExt.
            sFullFilePath = gsFilePath & udtStyle.StyleNum & gsFileExt

            ' The previous drawing is purged, its unused symbols unloaded, and the view cleared
            ' and redrawn before the new file loads, then zoomed to fit.
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            gActiveCAD.LoadLAS(sFullFilePath)
            gActiveCAD.ZoomAllTool()

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub tvStyles_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseClick
        'Open the selected Style and Grade
        udtStyle.StyleNum = e.Node.Tag.ToString
        ' Only a node whose Tag gives non-empty text opens a style.
        If udtStyle.StyleNum <> "" Then
            Call OpenStyle()
        End If
    End Sub

    ''' <summary>
    ''' Adds one root node per piece, tagged with piece index i, with child nodes for pattern type,
    ''' body side and each dart kind. Type and side children carry the index as their tag, while
    ''' dart children carry the upper-case piece name. Image indexes are 0 for the root, 1 and 2 for
    ''' type and side, and 3 to 9 for the seven dart kinds; a dart node is added only when its count
    ''' is above zero. For example, a piece with CenterDart 2 and no other darts gets three
    ''' children. The root is expanded and scrolled into view, and chkShowDetails is enabled once
    ''' any piece is shown.
    ''' </summary>
    Private Sub SetPatternTree(ByVal i As Integer)
        'Fill pieces tree view
        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = i
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0
        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = i

        Select Case udtPatterns.BodySide(i)
            Case 0
                sBodySide = "Right"
            Case 1
                sBodySide = "Left"
            Case 2
                sBodySide = "Both"
        End Select
        Nodx = RootNode.Nodes.Add("Body Side: " & sBodySide)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = i

        If udtPatterns.CenterDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Center Darts: " & udtPatterns.CenterDart(i))
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If
        If udtPatterns.NeckDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Neck Darts: " & udtPatterns.NeckDart(i))
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If
        If udtPatterns.ShoulderDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Shoulder Darts: " & udtPatterns.ShoulderDart(i))
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 5
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If
        If udtPatterns.ArmscyeDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Armscye Darts: " & udtPatterns.ArmscyeDart(i))
            Nodx.ImageIndex = 6
            Nodx.SelectedImageIndex = 6
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If
        If udtPatterns.SideDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Side Darts: " & udtPatterns.SideDart(i))
            Nodx.ImageIndex = 7
            Nodx.SelectedImageIndex = 7
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If
        If udtPatterns.AboveWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Above Waist Darts: " & udtPatterns.AboveWaistDart(i))
            Nodx.ImageIndex = 8
            Nodx.SelectedImageIndex = 8
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If
        If udtPatterns.BelowWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Below Waist Darts: " & udtPatterns.BelowWaistDart(i))
            Nodx.ImageIndex = 9
            Nodx.SelectedImageIndex = 9
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper
        End If

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        chkShowDetails.Enabled = True
    End Sub

    Private Sub chbtnSFWidth0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Width0.Click, Width1.Click, Width2.Click, Width3.Click, Width4.Click
        ' Each width button's Tag holds its width value; the handler is bound to Click, so the
        ' Checked set in Load does not run it.
        glEWidth = CInt(DirectCast(sender, CheckButton).Tag)

    End Sub

    Private Sub cboBaseSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBaseSize.SelectedIndexChanged
        ' Any selection sets the base size name that btnNext requires.
        gsBaseSizeName = cboBaseSize.Text
    End Sub

    Private Sub cboShowView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShowView.SelectedIndexChanged

        If bIsLoading Then Exit Sub

        ' The selected index is the view mode; index 1 opens the filter dialog modally instead of
        ' reloading the lists here.
        udtShow.ShowView = cboShowView.SelectedIndex
        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()
        lstCharts.SelectedIndex = -1
        cboBaseSize.Text = ""

        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()

        Select Case udtShow.ShowView
            Case 1
                frmFilter.ShowDialog()
            Case Else
                Call LoadBaseSizeComboBox()
                Call LoadAlterStylesListBox()
                Call LoadAlterChartListBox()
        End Select

        ' Cleared last so that btnNext asks for a style again after any view change.
        udtStyle.StyleNum = ""

    End Sub

    Private Sub cboShowBodyType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowBodyType.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The index becomes the body type in both udtShow and udtGlobal, so the next Load starts
        ' from this choice.
        udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
        udtGlobal.BodyType = udtShow.ShowBodyType

        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()
        lstCharts.SelectedIndex = -1
        cboBaseSize.Text = ""

        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()

        Call LoadBaseSizeComboBox()
        Call LoadAlterStylesListBox()
        Call LoadAlterChartListBox()

        udtStyle.StyleNum = ""
    End Sub

    Private Sub cboShowGarment_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShowGarment.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The garment filter is stored as the item text, not its index.
        udtShow.ShowGarmentType = cboShowGarment.SelectedItem.ToString

        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()
        lstCharts.SelectedIndex = -1
        cboBaseSize.Text = ""

        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()

        Call LoadBaseSizeComboBox()
        Call LoadAlterStylesListBox()
        Call LoadAlterChartListBox()

        udtStyle.StyleNum = ""
    End Sub

    Private Sub cboShowSeason_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShowSeason.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtShow.ShowSeason = cboShowSeason.SelectedItem.ToString

        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()
        lstCharts.SelectedIndex = -1
        cboBaseSize.Text = ""

        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()

        ' Unlike the other filters, a season change reloads the base sizes and styles but not the
        ' chart list, which keeps its items with no selection.
        Call LoadBaseSizeComboBox()
        Call LoadAlterStylesListBox()
        udtStyle.StyleNum = ""

    End Sub

    Private Sub chkShowDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDetails.CheckedChanged

        ' Also fires when Load sets Checked; it then repeats the same expand or collapse.
        Select Case chkShowDetails.Checked
            Case False
                tvPatterns.CollapseAll()
            Case True
                tvPatterns.ExpandAll()
        End Select

    End Sub

    Private Sub chkShowAllStyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowAllStyles.CheckedChanged

        Select Case chkShowAllStyles.Checked
            Case False
                tvStyles.CollapseAll()
            Case True
                tvStyles.ExpandAll()
        End Select

    End Sub

    Private Sub lstClients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCharts.SelectedIndexChanged
        ' Batch options are only offered for more than one chart; with zero or one they are
        ' disabled, unticked, and giBatchType goes back to -1.
        giClientCount = lstCharts.SelectedItems.Count
        If giClientCount > 1 Then
            optBatch0.Enabled = True
            optBatch1.Enabled = True
        Else
            optBatch0.Enabled = False
            optBatch1.Enabled = False
            optBatch0.Checked = False
            optBatch1.Checked = False
            giBatchType = -1
        End If
    End Sub

    Private Sub optBatch0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBatch1.Click, optBatch0.Click
        ' Each batch box's Tag holds its batch type number.
        giBatchType = CInt(DirectCast(sender, CheckEdit).Tag)
    End Sub

    Private Sub chkSelectAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelectAll.CheckedChanged
        If bIsLoading Then Exit Sub
        ' Ticking selects every chart; unticking leaves the current selection as it is.
        If chkSelectAll.Checked Then
            lstCharts.SelectAll()
        End If
    End Sub

    Private Sub chkDeleteCharts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDeleteCharts.CheckedChanged
        If bIsLoading Then Exit Sub

        Select Case chkDeleteCharts.Checked
            Case False
                gbDeleteCharts = False
            Case True
                sMsg = "This command CANNOT be undone.  Delete charts?"
                ' Only a reply of 2 turns deletion on; any other reply turns it off and unticks
                ' the box, which re-enters this handler and takes the False branch.
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 2 Then
                    gbDeleteCharts = True
                Else
                    gbDeleteCharts = False
                    chkDeleteCharts.Checked = False
                End If
        End Select
    End Sub

End Class
