''' <summary>
''' Lets the user pick a style and a grade rule table before grading, then hands off to the next
''' grading form. Filter combos (body type, garment, season, view) reload the rule table list and
''' style tree through one of three loader pairs, chosen by udtRuleTable.GradeMethod. Clicking a
''' style node runs OpenStyle, which loads the style, pattern and dart records, builds the pattern
''' tree and draws the style file in CAD1. Next checks the selections, loads the rule table and size
''' range, opens the matching form and disposes this one. State is shared through module-level
''' records such as udtStyle, udtRuleTable and udtShow, and bIsLoading makes handlers that fire
''' during Load return at once.
''' </summary>
Public Class frmGradeSetup

    Private sMsg As String = "'"
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Starts True so that handlers raised while Load sets control values return early; Load's
    ''' Finally block sets it back to False.
    ''' </summary>
    Private bIsLoading As Boolean = True
    ''' <summary>
    ''' Holds the width button from the most recent width click.
    ''' </summary>
    Private srcChkBtn As DevExpress.XtraEditors.CheckButton
    ''' <summary>
    ''' Nodx, RootNode and sBodySide are reused by every SetPatternTree call, so sBodySide keeps the
    ''' previous piece's text when a BodySide value is not 0, 1 or 2.
    ''' </summary>
    Dim Nodx As TreeNode
    Dim RootNode As TreeNode
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""


    Private Sub frmGradeSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim bMakeVisible As Boolean
        bMakeVisible = True

        Try
            bIsLoading = True
            'Use themed interface for this form
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' Clearing the style number means Next refuses to continue until a style node has been
            ' clicked.
            udtStyle.StyleNum = ""
            giPieceCounter = 0

            Call LoadGradeSetupArrays()
            Call LoadShowGarmentTypeCombo()
            Call LoadShowSeasonCombo()
            LoadShowViewCombo()

            ' Any body type other than men or children is shown as Women.
            Select Case udtGlobal.BodyType
                Case eBodyType.eMen
                    cboShowBodyType.Text = "Men"
                Case eBodyType.eChildren
                    cboShowBodyType.Text = "Children"
                Case Else
                    cboShowBodyType.Text = "Women"
            End Select

            udtShow.ShowBodyType = udtGlobal.BodyType

            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"
            udtShow.ShowGarmentType = "All"
            udtShow.ShowSeason = "All"

            ' Point grading uses the MGR loaders. Category grading uses the CALRAFEN loaders for
            ' both the table list and the styles. Any other method (pattern grading) uses the
            ' CALRAFEN table list with the PGR style loader. The filter handlers below repeat this
            ' same three-way choice.
            Select Case udtRuleTable.GradeMethod

                'point grading
                Case eGradeMethod.ePointGrade
                    LoadMGRRuleTablesComboBox()
                    LoadMGRStylesToGrade()

                    'category grading
                Case eGradeMethod.eCategoryGrade
                    LoadCALRAFENRuleTablesComboBox()
                    LoadCALRAFENStylesToGrade()

                Case Else '3  Pattern grading
                    LoadCALRAFENRuleTablesComboBox()
                    LoadPGRStylesToGrade()

            End Select


            ' Sets CAD1 up as a preview-only viewer.
            CAD1.SetAutoFocus(False)
            CAD1.SetConstructionPoint(False)
            CAD1.ShowScrollBars(False)
            CAD1.SetPreviewMode(True)

            chkShowDetails.Checked = udtShow.StylesExpand
            ' Because bMakeVisible is True, this Select acts as an If/Else: False collapses the
            ' tree and True expands it.
            Select Case CType(udtShow.StylesExpand, Boolean)
                Case False
                    tvPatterns.CollapseAll()
                Case bMakeVisible
                    tvPatterns.ExpandAll()
            End Select

            chkShowAllStyles.Checked = udtShow.ShowAllStyles
            Select Case CType(udtShow.ShowAllStyles, Boolean)
                Case False
                    tvStyles.CollapseAll()
                Case bMakeVisible
                    tvStyles.ExpandAll()
            End Select

            ' Reset again after the loaders run, so whatever they do to the counter does not carry
            ' into the next step.
            giPieceCounter = 0
            udtShow.ShowStylesFlag = eStylesFlag.eAll

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            ' Runs even if a loader throws, so the form's handlers are never left disabled and the
            ' cursors return to normal.
            bIsLoading = False
            frmMain.Cursor = Cursors.Default
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Handles both the control's resize and the form's resize, so the drawing is re-fitted to the
    ''' view whenever either size changes.
    ''' </summary>
    Private Sub CAD1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAD1.Resize, MyBase.Resize
        CAD1.ZoomAllTool()
    End Sub

    ''' <summary>
    ''' Item order matters: cboShowView_SelectedIndexChanged treats index 1 as the date range
    ''' choice.
    ''' </summary>
    Private Sub LoadShowViewCombo()
        cboShowView.Properties.Items.Add("Show All Active Styles")
        cboShowView.Properties.Items.Add("Show Date Range")
        cboShowView.Text = "Show All Active Styles"
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick

        ' The form is disposed first; gsFormFlag then tells ShowForm to open the welcome form.
        Me.Dispose()

        gsFormFlag = "frmWelcome"
        Call ShowForm()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.ItemClick

        Dim sTempFile As String = ""
        Dim iHandle As Integer = 0

        Try
            ' Each failed check shows a message and leaves this form open with its selections
            ' unchanged.
            If udtStyle.StyleNum = "" Then
                sMsg = "Please select a style to grade."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If udtRuleTable.TableName = "" Then
                sMsg = "Please select a grade rule table."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If udtStyle.StyleNum = "" Then
                sMsg = "Please select a style to grade."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            Select Case udtRuleTable.GradeMethod

                'pattern grading
                Case eGradeMethod.ePatternGrade
                    ' GradeMethod is switched to category grading for the LoadCALRAFENRuleTable
                    ' call only, then restored to pattern grading. This lets that call run as it
                    ' does for category grading, while the rest of the flow keeps pattern grading.
                    ' This branch opens frmPointGrade rather than frmGradeStyle.
                    udtRuleTable.GradeMethod = eGradeMethod.eCategoryGrade
                    LoadCALRAFENRuleTable()

                    udtRuleTable.GradeMethod = eGradeMethod.ePatternGrade
                    udtSizeRange.SizeRangeName = udtRuleTable.SizeRangeName
                    ' If the rule table's size range no longer exists, the user is told and the
                    ' handler exits before any form is opened.
                    If CheckForSizeRangeName() = False Then
                        sMsg = "The selected size range could not be found.  It may have been deleted from the system.  Please select a grade rule table with an existing size range."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    Else
                        LoadSizeRangeRecord()
                    End If

                    frmPointGrade.MdiParent = frmMain
                    frmPointGrade.Show()

                    'category grading
                Case eGradeMethod.eCategoryGrade
                    LoadCALRAFENRuleTable()

                    udtSizeRange.SizeRangeName = udtRuleTable.SizeRangeName
                    If CheckForSizeRangeName() = False Then
                        sMsg = "The selected size range could not be found.  It may have been deleted from the system.  Please select a grade rule table with an existing size range."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    LoadSizeRangeRecord()

                    frmGradeStyle.MdiParent = frmMain
                    frmGradeStyle.Show()

                Case Else 'point grading
                    LoadMGRRuleTable()

                    udtSizeRange.SizeRangeName = udtRuleTable.SizeRangeName
                    If CheckForSizeRangeName() = False Then
                        sMsg = "The selected size range could not be found.  It may have been deleted from the system.  Please select a grade rule table with an existing size range."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    LoadSizeRangeRecord()

                    frmGradeStyle.MdiParent = frmMain
                    frmGradeStyle.Show()

            End Select

            ' Reached only after a target form has been shown; every early Exit Sub keeps this
            ' form open.
            Me.Dispose()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick

        frmHelp.Show()

    End Sub

    ''' <summary>
    ''' The steps run in order. The style record is loaded first because the rule table names come
    ''' from it. The pattern and dart records come next, then the tree, and last the drawing file.
    ''' </summary>
    Private Sub OpenStyle()

        Dim sFile As String
        Dim i As Integer = 0

        Try


            ' Returns at once while the form is still loading.
            If bIsLoading = True Then Exit Sub

            'load style record
            LoadStyleRecord()

            'set rule table control text
            Select Case udtRuleTable.GradeMethod

                ' A stored table name replaces the combo text only when it is non-empty; otherwise
                ' the current choice stays.
                Case eGradeMethod.ePointGrade
                    If udtStyle.MGRTableName <> "" Then
                        cboRuleTable.Text = udtStyle.MGRTableName
                    End If

                Case Else
                    If udtStyle.CALRAFENTableName <> "" Then
                        cboRuleTable.Text = udtStyle.CALRAFENTableName
                    End If

            End Select

            LoadPatternRecord()
            LoadDartTypesRecord()

            'add pattern nodes
            tvPatterns.Nodes.Clear()
            ' Pieces are indexed 0 to NumPieces - 1. The first root node is selected once the tree
            ' is built, and nothing is selected when the style has no pieces.
            If udtPatterns.NumPieces > 0 Then
                For i = 0 To udtPatterns.NumPieces - 1
                    SetPatternTree(i)
                Next
                If tvPatterns.Nodes.Count > 0 Then tvPatterns.SelectedNode = tvPatterns.Nodes(0)
            End If

            ' Set to point grading whatever grading method is chosen, before the pattern file path
            ' is resolved.
            udtGlobal.GradingType = eGradeMethod.ePointGrade
            GetPatternFilePath()
            ' Path, style number and extension are joined directly with no separator inserted
            ' here.
            sFile = gsFilePath & udtStyle.StyleNum & gsFileExt

            ' The previous drawing is purged and cleared first, so the new file is not drawn over
            ' the last style's entities.
            CAD1.PurgeErased()
            CAD1.UnloadUnusedSymbolDefinitions()
            CAD1.ClearDrawing()
            CAD1.RedrawTool()

            CAD1.LoadLAS(sFile)
            CAD1.ZoomAllTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Private Sub tvStyles_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseClick

        ' Each style node's Tag holds its style number; a node whose Tag text is empty sets an
        ' empty style and opens nothing.
        udtStyle.StyleNum = e.Node.Tag.ToString
        If udtStyle.StyleNum <> "" Then OpenStyle()

    End Sub

    Private Sub chkLineTypes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLineTypes.CheckedChanged

        If bIsLoading = True Then Exit Sub
        ' The global line-type flag follows the checkbox, except while the form loads.
        gbUseLineTypes = chkLineTypes.Checked

    End Sub

    ''' <summary>
    ''' Adds one root node per piece, tagged with its upper-cased name. Beneath it go a Pattern Type
    ''' node and a Body Side node, plus one node for each dart kind whose count is above zero. Image
    ''' indexes 0 to 9 mark each kind of node. Only the dart nodes carry the piece name as their
    ''' Tag.
    ''' </summary>
    Private Sub SetPatternTree(ByVal i As Integer)

        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = udtPatterns.PieceNames(i).ToUpper
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        ' Maps 0 to Right, 1 to Left and 2 to Both; for example, BodySide 1 shows "Body Side:
        ' Left".
        Select Case (udtPatterns.BodySide(i))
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

        ' Each piece is expanded and scrolled into view as it is added, and the details checkbox
        ' is enabled once at least one piece exists.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        chkShowDetails.Enabled = True

    End Sub

    ''' <summary>
    ''' One handler serves all five width buttons; each button's Tag holds its width as text, which
    ''' CInt turns into glEWidth.
    ''' </summary>
    Private Sub chbtnWidth0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Width0.Click, Width1.Click, _
       Width2.Click, Width3.Click, Width4.Click

        srcChkBtn = CType(sender, DevExpress.XtraEditors.CheckButton)
        If Not srcChkBtn Is Nothing Then glEWidth = CInt(srcChkBtn.Tag)

    End Sub

    Private Sub cboRuleTable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboRuleTable.SelectedIndexChanged

        ' The combo text becomes the rule table name that Next checks and loads.
        udtRuleTable.TableName = cboRuleTable.Text

    End Sub

    Private Sub cboShowView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowView.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        ' Index 1 opens the date range filter dialog. Any other index reloads the table list and
        ' styles for the current grading method, without first clearing the trees or the selected
        ' style.
        udtShow.ShowView = cboShowView.SelectedIndex
        Select Case udtShow.ShowView
            Case 1
                frmFilter.ShowDialog()  'Filter for active styles with a date range

            Case Else
                Select Case udtRuleTable.GradeMethod

                    Case eGradeMethod.ePointGrade
                        LoadMGRRuleTablesComboBox()
                        LoadMGRStylesToGrade()

                    Case eGradeMethod.eCategoryGrade
                        LoadCALRAFENRuleTablesComboBox()
                        LoadCALRAFENStylesToGrade()

                    Case Else
                        LoadCALRAFENRuleTablesComboBox()
                        LoadPGRStylesToGrade()

                End Select

        End Select


    End Sub

    Private Sub cboShowBodyType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowBodyType.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        ' The combo's item index is stored as the body type, so its items must be in the same
        ' order as the eBodyType values.
        udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
        udtGlobal.BodyType = udtShow.ShowBodyType

        ' The style and pattern trees and the drawing are cleared before reloading, so no old
        ' style stays on screen under a new filter.
        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()

        CAD1.ClearDrawing()
        CAD1.RedrawTool()

        Select Case udtRuleTable.GradeMethod

            Case eGradeMethod.ePointGrade
                LoadMGRRuleTablesComboBox()
                LoadMGRStylesToGrade()

            Case eGradeMethod.eCategoryGrade
                LoadCALRAFENRuleTablesComboBox()
                LoadCALRAFENStylesToGrade()

            Case Else
                LoadCALRAFENRuleTablesComboBox()
                LoadPGRStylesToGrade()

        End Select

        ' Cleared after reloading, so Next again requires a style to be picked from the new list.
        udtStyle.StyleNum = ""


    End Sub

    Private Sub cboShowGarment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowGarment.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        ' Stores the chosen garment filter and clears the selected style before the trees and
        ' drawing are emptied and reloaded.
        udtShow.ShowGarmentType = cboShowGarment.SelectedItem.ToString
        udtStyle.StyleNum = ""

        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()
        CAD1.ClearDrawing()
        CAD1.RedrawTool()

        Select Case udtRuleTable.GradeMethod

            Case eGradeMethod.ePointGrade
                LoadMGRRuleTablesComboBox()
                LoadMGRStylesToGrade()

            Case eGradeMethod.eCategoryGrade
                LoadCALRAFENRuleTablesComboBox()
                LoadCALRAFENStylesToGrade()

            Case Else
                LoadCALRAFENRuleTablesComboBox()
                LoadPGRStylesToGrade()

        End Select

    End Sub

    Private Sub cboShowSeason_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowSeason.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        ' Same flow as the garment filter, applied to the season filter.
        udtShow.ShowSeason = cboShowSeason.SelectedItem.ToString
        udtStyle.StyleNum = ""

        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()
        CAD1.ClearDrawing()
        CAD1.RedrawTool()

        Select Case udtRuleTable.GradeMethod

            Case eGradeMethod.ePointGrade
                LoadMGRRuleTablesComboBox()
                LoadMGRStylesToGrade()

            Case eGradeMethod.eCategoryGrade
                LoadCALRAFENRuleTablesComboBox()
                LoadCALRAFENStylesToGrade()

            Case Else
                LoadCALRAFENRuleTablesComboBox()
                LoadPGRStylesToGrade()

        End Select
    End Sub

    ''' <summary>
    ''' Not guarded by bIsLoading, so it also runs when Load sets Checked; the collapse or expand it
    ''' does matches what Load does itself.
    ''' </summary>
    Private Sub chkShowDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowDetails.CheckedChanged

        Dim bMakeVisible As Boolean
        bMakeVisible = True

        Select Case CType(chkShowDetails.Checked, Boolean)
            Case False
                tvPatterns.CollapseAll()
            Case bMakeVisible
                tvPatterns.ExpandAll()
        End Select

    End Sub

    Private Sub chkShowAllStyles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowAllStyles.CheckedChanged

        Dim bMakeVisible As Boolean
        bMakeVisible = True

        ' Saves the choice in udtShow, so Load reads it the next time this form opens.
        udtShow.ShowAllStyles = chkShowAllStyles.Checked

        Select Case CType(chkShowAllStyles.Checked, Boolean)
            Case False
                tvStyles.CollapseAll()
            Case bMakeVisible
                tvStyles.ExpandAll()
        End Select

    End Sub

End Class
