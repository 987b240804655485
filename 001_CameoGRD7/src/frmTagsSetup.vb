''' <summary>
''' Runs the setup screen where the user picks a style before attaching grading tags or grading
''' rules, and udtRuleTable.GradeMethod decides which style list, captions and next form are used.
''' The filter combos and check boxes write their choice into udtShow and reload the style list;
''' most of them also clear the chosen style, the piece tree and the CAD1 drawing. Clicking a style
''' node calls OpenStyle, which loads the style's records, rebuilds tvPatterns through
''' SetPatternTree and loads the style's drawing into CAD1. Handlers check bIsLoading so that
''' control values set during Load don't trigger reloads. Next checks the selection, saves settings,
''' opens the tags or rules form and disposes this form.
''' </summary>
Public Class frmTagsSetup
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Starts True so that any handler fired before or during Load exits early; the Finally block
    ''' in Load sets it to False.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim bBodyTypeClickedFlag As Boolean = False
    Dim bStyleTypeClickedFlag As Boolean = False

    ''' <summary>
    ''' RootNode and Nodx are shared working references that SetPatternTree reassigns for each piece
    ''' and each detail line it adds.
    ''' </summary>
    Private Nodx As TreeNode
    Private RootNode As TreeNode
    ''' <summary>
    ''' Kept between SetPatternTree calls, so it holds the text last set by the BodySide Select
    ''' Case.
    ''' </summary>
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""

    Private Sub frmTagSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Setting the combo text and check states below can raise their changed events, which
            ' return at once while this flag is set.
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gActiveCAD = CAD1

            LoadTagsSetupArrays()

            LoadShowSeasonCombo()
            LoadShowViewCombo()

            ' The body-type combo is set from udtGlobal.BodyType, and any value that is not Men or
            ' Children shows as Women.
            Select Case udtGlobal.BodyType
                Case eBodyType.bdyMen
                    cboShowBodyType.Text = "Men"
                Case eBodyType.bdyChildren
                    cboShowBodyType.Text = "Children"
                Case Else
                    cboShowBodyType.Text = "Women"
            End Select
            udtShow.ShowBodyType = udtGlobal.BodyType

            ' Under the grade-rule method, the garment list depends on body type; any other method
            ' uses one shared garment-type list.
            Select Case udtRuleTable.GradeMethod

                Case eGradeMethod.gdeGradeRule

                    Select Case udtGlobal.BodyType
                        Case eBodyType.bdyMen
                            LoadMenGarmentCombo()
                        Case eBodyType.bdyChildren
                            LoadChildrenGarmentCombo()
                        Case Else
                            LoadWomenGarmentCombo()
                    End Select

                Case Else
                    LoadShowGarmentTypeCombo()
            End Select

            ' The filters start at "All" on every load, while the tag-status check boxes keep the
            ' values saved in udtShow.
            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"
            udtShow.ShowSeason = "All"
            udtShow.ShowGarmentType = "All"

            chkShowTags0.Checked = udtShow.ShowTagsDone
            chkShowTags1.Checked = udtShow.ShowNoTagsDone

            ' Captions, the visibility of the rule-table group and the style list loader follow
            ' the grade method; the coordinates branch also fills the rule-table combo before it
            ' lists styles.
            Select Case udtRuleTable.GradeMethod
                Case eGradeMethod.gdeGradeRule
                    Text = "Attach Tags Setup"
                    lblScreen.Caption = "Tags Setup"
                    chkShowTags0.Text = "Show styles with tags done"
                    chkShowTags1.Text = "Show styles without tags done"
                    grpGradeRuleTable.Visible = False
                    udtGlobal.GradingType = 1
                    LoadTagsSetupListBox()

                Case eGradeMethod.gdeCoordinates
                    Text = "Attach Rules Setup"
                    lblScreen.Caption = "Rules Setup"
                    chkShowTags0.Text = "Show styles with rules done"
                    chkShowTags1.Text = "Show styles without rules done"
                    udtGlobal.GradingType = 1
                    LoadCALRAFENRuleTablesComboBox()
                    LoadRulesSetupListBox()

            End Select

            CAD1.SetAutoFocus(False)
            CAD1.SetConstructionPoint(False)
            CAD1.ShowScrollBars(False)
            CAD1.SetPreviewMode(True)

            ' The saved expand states are applied by hand here because the CheckedChanged handlers
            ' run the same expand or collapse code.
            chkShowDetails.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case False : tvPatterns.CollapseAll()
                Case True : tvPatterns.ExpandAll()
            End Select

            chkShowAllStyles.Checked = udtShow.ShowAllStyles
            Select Case udtShow.ShowAllStyles
                Case False : tvStyles.CollapseAll()
                Case True : tvStyles.ExpandAll()
            End Select

            ' Stays disabled until OpenStyle finds that the chosen style already has tags or
            ' rules.
            btnDelete.Enabled = False
            giPieceCounter = 0
            udtShow.ShowStylesFlag = eShowStyles.stsAll

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            ' Runs even when loading fails, so the form's handlers are never left blocked.
            bIsLoading = False
        End Try
    End Sub
    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize
        ' Zooming is skipped while the main window is minimized.
        If frmMain.WindowState <> FormWindowState.Minimized Then
            CAD1.ZoomAllTool()
        End If
    End Sub

    Private Sub LoadShowViewCombo()
        cboShowView.Properties.Items.Add("Show All Active Styles")
        cboShowView.Properties.Items.Add("Show Date Range")
        ' Setting the text during Load doesn't reload the list, because the SelectedIndexChanged
        ' handler returns while bIsLoading is set.
        cboShowView.Text = "Show All Active Styles"
    End Sub
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        ' The form is disposed before the welcome screen is shown; gsFormFlag tells ShowForm which
        ' form to open.
        Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick
        Try

            ' StyleNum is empty until a style node is clicked, and every filter change clears it
            ' again.
            If udtStyle.StyleNum = "" Then
                sMsg = "Please select a style."
                iResponse = CustomBox(sMsg, eMsgBoxBtn.boskOnly)
                Exit Sub
            End If

            If udtRuleTable.GradeMethod = eGradeMethod.gdeCoordinates Then
                If cboRuleTable.Text = "" Then
                    sMsg = "Please select a grade rule table."
                    iResponse = CustomBox(sMsg, eMsgBoxBtn.boskOnly)
                    Exit Sub
                End If
            End If

            ' Settings are saved before the next form opens and this form is disposed.
            UpdateSettings()

            Select Case udtRuleTable.GradeMethod

                Case eGradeMethod.gdeGradeRule
                    ' When every piece already has tags (for example 4 pieces and TagsDone = 4),
                    ' the change form opens; otherwise, for example TagsDone = 2, the form for
                    ' attaching tags opens.
                    If udtPatterns.TagsDone = udtPatterns.NumPieces Then
                        frmChangeTags.MdiParent = frmMain
                        frmChangeTags.Show()
                    Else
                        frmTags.MdiParent = frmMain
                        frmTags.Show()
                    End If

                Case eGradeMethod.gdeCoordinates
                    ' Both branches record the style's table name and load the rule table before
                    ' the rules form opens; only the form chosen differs. A RulesDone of -1 never
                    ' equals a piece count, so it leads to frmRules.
                    If udtPatterns.RulesDone = udtPatterns.NumPieces Then
                        UpdateStyleTableName()
                        LoadCALRAFENRuleTable()
                        frmChangeRules.MdiParent = frmMain
                        frmChangeRules.Show()
                    Else
                        UpdateStyleTableName()
                        LoadCALRAFENRuleTable()
                        frmRules.MdiParent = frmMain
                        frmRules.Show()
                    End If

            End Select

            ' The form is disposed only after the next form has been shown; an exception skips the
            ' dispose and leaves this screen open.
            Dispose()

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    Private Sub OpenStyle()
        Try
            Dim sStyleFileName As String

            ' Returns while the form is still loading.
            If bIsLoading Then
                Exit Sub
            End If

            LoadStyleRecord()
            LoadPatternRecord()
            LoadDartTypesRecord()

            ' A rules count above the number of pieces is reset to -1, the same value the delete
            ' command writes. With 3 pieces and RulesDone = 5, it becomes -1, so Next opens
            ' frmRules.
            If udtPatterns.RulesDone > udtPatterns.NumPieces Then
                udtPatterns.RulesDone = -1
            End If

            ' The rule-table combo is changed only when the style has a table name saved, so an
            ' empty name leaves the current choice in place.
            If udtStyle.CALRAFENTableName <> "" Then
                cboRuleTable.Text = udtStyle.CALRAFENTableName
            End If

            ' The delete button is turned back on only when the current grade method's count is
            ' above zero, so both 0 and -1 leave it disabled.
            btnDelete.Enabled = False

            Select Case udtRuleTable.GradeMethod
                Case eGradeMethod.gdeCoordinates
                    If udtPatterns.RulesDone > 0 Then
                        btnDelete.Enabled = True
                    End If

                Case eGradeMethod.gdeGradeRule
                    If udtPatterns.TagsDone > 0 Then
                        btnDelete.Enabled = True
                    End If
            End Select

            ' One root node is built for each piece, from index 0 to NumPieces - 1; a piece count
            ' of zero leaves the tree empty, and no node is selected.
            tvPatterns.Nodes.Clear()
            For i As Integer = 0 To udtPatterns.NumPieces - 1
                SetPatternTree((i))
            Next

            If tvPatterns.Nodes.Count > 0 Then
                tvPatterns.SelectedNode = tvPatterns.Nodes(0)
            End If

            udtGlobal.GradingType = 1

            ' Runs before the file name is built from gsFilePath, StyleNum and gsFileExt.
            GetPatternFilePath()
            sStyleFileName = gsFilePath & udtStyle.StyleNum & gsFileExt

            ' The current drawing is purged, cleared and redrawn before the style's file is
            ' loaded, and the view is zoomed to fit once the file is in.
            CAD1.PurgeErased()
            CAD1.UnloadUnusedSymbolDefinitions()
            CAD1.ClearDrawing()
            CAD1.RedrawTool()

            CAD1.LoadLAS(sStyleFileName)

            CAD1.ZoomAllTool()

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub tvStyles_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseClick
        ' The node's Tag holds the style number. A node with an empty tag sets StyleNum to empty
        ' and doesn't open a style, so Next asks for a style.
        udtStyle.StyleNum = e.Node.Tag.ToString
        If udtStyle.StyleNum <> "" Then
            OpenStyle()
        End If
    End Sub

    Private Sub chkShowSheets0_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowTags0.CheckedChanged
        If bIsLoading Then
            Exit Sub
        End If
        ' The saved filter flag changes first, because the list loaders that follow read it from
        ' udtShow.
        udtShow.ShowTagsDone = chkShowTags0.Checked
        Select Case udtRuleTable.GradeMethod
            Case eGradeMethod.gdeGradeRule : LoadTagsSetupListBox()
            Case eGradeMethod.gdeCoordinates : LoadRulesSetupListBox()
        End Select

    End Sub

    Private Sub chkShowSheets1_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowTags1.CheckedChanged
        If bIsLoading Then
            Exit Sub
        End If
        udtShow.ShowNoTagsDone = chkShowTags1.Checked
        Select Case udtRuleTable.GradeMethod
            Case eGradeMethod.gdeGradeRule : LoadTagsSetupListBox()
            Case eGradeMethod.gdeCoordinates : LoadRulesSetupListBox()
        End Select

    End Sub
    ''' <summary>
    ''' Adds piece i as a root node tagged with its upper-cased name, then child nodes for pattern
    ''' type, body side and each dart count above zero, each using its own image index.
    ''' </summary>
    Private Sub SetPatternTree(ByVal i As Integer)

        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = udtPatterns.PieceNames(i).ToUpper
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        ' BodySide values 0, 1 and 2 map to Right, Left and Both.
        Select Case udtPatterns.BodySide(i)
            Case 0 : sBodySide = "Right"
            Case 1 : sBodySide = "Left"
            Case 2 : sBodySide = "Both"
        End Select
        Nodx = RootNode.Nodes.Add("Body Side: " & sBodySide)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2

        ' Dart nodes are added only for counts above zero, so a piece with CenterDart = 0 has no
        ' "Center Darts" line. Each dart node carries the piece name as its Tag.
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

        ' Each piece is expanded and scrolled into view as it is added, so the tree starts fully
        ' expanded whatever chkShowDetails shows.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
        chkShowDetails.Enabled = True

    End Sub
    Private Sub cboRuleTable_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRuleTable.SelectedIndexChanged
        ' This handler has no bIsLoading check, so the table name follows every change to the
        ' combo, including the text OpenStyle sets from the style record.
        udtRuleTable.TableName = cboRuleTable.Text
    End Sub
    Private Sub cboShowView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowView.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If
        ' The selected index is stored as an eShowView value. The date-range entry opens the
        ' filter dialog and doesn't reload the list here; every other entry reloads the list for
        ' the current grade method.
        udtShow.ShowView = cboShowView.SelectedIndex
        Select Case udtShow.ShowView
            Case eShowView.svDateRange
                frmFilter.ShowDialog()
            Case Else
                Select Case udtRuleTable.GradeMethod
                    Case eGradeMethod.gdeGradeRule : LoadTagsSetupListBox()
                    Case eGradeMethod.gdeCoordinates : LoadRulesSetupListBox()
                End Select
        End Select
    End Sub
    Private Sub cboShowBodyType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowBodyType.SelectedIndexChanged

        If bIsLoading Then
            Exit Sub
        End If

        ' The combo index is stored as the body type, both in the show filter and in the global
        ' setting.
        udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
        udtGlobal.BodyType = udtShow.ShowBodyType

        ' The trees and the drawing are cleared because the chosen style may not belong to the new
        ' body type.
        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()

        CAD1.ClearDrawing()
        CAD1.RedrawTool()

        Select Case udtRuleTable.GradeMethod
            Case eGradeMethod.gdeGradeRule
                Select Case udtGlobal.BodyType
                    Case eBodyType.bdyMen
                        LoadMenGarmentCombo()
                    Case eBodyType.bdyChildren
                        LoadChildrenGarmentCombo()
                    Case Else
                        LoadWomenGarmentCombo()
                End Select
            Case Else
                LoadShowGarmentTypeCombo()
        End Select

        Select Case udtRuleTable.GradeMethod

            Case eGradeMethod.gdeGradeRule
                grpGradeRuleTable.Visible = False
                LoadTagsSetupListBox()

            Case eGradeMethod.gdeCoordinates
                LoadCALRAFENRuleTablesComboBox()
                LoadRulesSetupListBox()

        End Select

        ' The style is cleared last, so Next asks for a new style after the body type changes.
        udtStyle.StyleNum = ""

    End Sub
    Private Sub cboShowGarment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowGarment.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If
        ' The garment filter holds the item's text, for example "All"; the same reset and reload
        ' steps follow as for a body-type change.
        udtShow.ShowGarmentType = cboShowGarment.SelectedItem.ToString()
        udtStyle.StyleNum = ""
        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()
        CAD1.ClearDrawing()
        CAD1.RedrawTool()
        Select Case udtRuleTable.GradeMethod
            Case eGradeMethod.gdeGradeRule : LoadTagsSetupListBox()
            Case eGradeMethod.gdeCoordinates : LoadRulesSetupListBox()
        End Select
    End Sub

    Private Sub cboShowSeason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowSeason.SelectedIndexChanged

        If bIsLoading Then
            Exit Sub
        End If

        udtShow.ShowSeason = cboShowSeason.SelectedItem.ToString()
        udtStyle.StyleNum = ""
        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()
        CAD1.ClearDrawing()
        CAD1.RedrawTool()
        Select Case udtRuleTable.GradeMethod
            Case eGradeMethod.gdeGradeRule : LoadTagsSetupListBox()
            Case eGradeMethod.gdeCoordinates : LoadRulesSetupListBox()
        End Select
    End Sub
    Private Sub chkShowDetails_Click(sender As Object, e As EventArgs) Handles chkShowDetails.CheckedChanged
        ' Only expands or collapses the piece tree and stores nothing, unlike chkShowAllStyles,
        ' which saves its state in udtShow.
        Select Case chkShowDetails.Checked
            Case False : tvPatterns.CollapseAll()
            Case True : tvPatterns.ExpandAll()
        End Select

    End Sub
    Private Sub chkShowAllStyles_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAllStyles.CheckedChanged
        udtShow.ShowAllStyles = chkShowAllStyles.Checked
        Select Case chkShowAllStyles.Checked
            Case False : tvStyles.CollapseAll()
            Case True : tvStyles.ExpandAll()
        End Select
    End Sub

    Private Sub btnDelete_ItemClick(sender As Object, e As EventArgs) Handles btnDelete.ItemClick

        ' Returns while the form is still loading.
        If bIsLoading Then
            Exit Sub
        End If

        Select Case udtRuleTable.GradeMethod

            Case eGradeMethod.gdeCoordinates

                ' Asks for confirmation only when the style has rules; a count of 0 or -1 makes no
                ' change.
                If udtPatterns.RulesDone > 0 Then
                    sMsg = "This command CANNOT be undone. Delete existing grade rules for this style?"
                    iResponse = CustomBox(sMsg, eMsgBoxBtn.boskNO)
                    ' Only a CustomBox result of 2 goes ahead with the delete; any other result
                    ' leaves the style as it is.
                    If iResponse = 2 Then
                        ' Marks the style as having no rules with -1, saves it through
                        ' UpdateTagsDone and reloads the list so it shows the new status.
                        udtPatterns.RulesDone = -1
                        UpdateTagsDone()
                        LoadRulesSetupListBox()

                        ' Deleting the rules also clears the style's saved rule-table name and the
                        ' combo's text.
                        udtStyle.CALRAFENTableName = ""
                        cboRuleTable.Text = ""

                    End If
                End If

            Case eGradeMethod.gdeGradeRule

                If udtPatterns.TagsDone > 0 Then
                    sMsg = "This command CANNOT be undone. Delete existing tags for this style?"
                    iResponse = CustomBox(sMsg, eMsgBoxBtn.boskNO)
                    If iResponse = 2 Then
                        udtPatterns.TagsDone = -1
                        UpdateTagsDone()
                        LoadTagsSetupListBox()
                    End If
                End If
        End Select

        ' The button is disabled whether or not the delete went ahead; it is turned on again only
        ' when OpenStyle reloads a style that has tags or rules.
        btnDelete.Enabled = False
    End Sub
End Class
