' Runs the pattern setup screen, where the user picks a style from a filtered tree, previews its
' graded master drawing, and copies or deletes its pattern sheet. Filter changes to body type,
' garment, season, view and the two sheet checkboxes are written into udtShow and then rebuild the
' styles tree through LoadPatternSheetSetupListbox. Clicking a style node puts its number in
' udtStyle.StyleNum, which OpenStyle, Copy, Delete and Next all read. bIsLoading stays True while
' Load sets controls, so the change handlers do not fire reloads during setup.
Imports System.IO

Public Class frmPatternSetup
    ''' <summary>
    ''' Scratch message text and CustomBox answer, shared by the button handlers.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Starts True so that events raised while the form is built are ignored; Load clears it in its
    ''' Finally block, even after an error.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sCopyName As String = ""
    ''' <summary>
    ''' Working node references that SetPatternTree reuses for each piece it adds.
    ''' </summary>
    Dim Nodx As System.Windows.Forms.TreeNode = Nothing
    Dim RootNode As System.Windows.Forms.TreeNode = Nothing
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""

    ''' <summary>
    ''' The garment and season filters and the view are reset to "All" and 0 on every load, while
    ''' the checkboxes and the expand setting keep their saved udtShow values.
    ''' </summary>
    Private Sub frmPatternSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            giStylesFormFlag = 1

            'SET CHECKBOXES
            chkShowSheets0.Checked = udtShow.ShowPatternSheets
            chkShowSheets1.Checked = udtShow.ShowNoPatternSheets

            'SET COMBO BOXES
            udtShow.ShowGarmentType = "All"
            udtShow.ShowSeason = "All"
            udtShow.ShowView = 0
            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"
            ' Body type 1 shows Men, 2 shows Children, and any other value falls back to Women.
            Select Case udtGlobal.BodyType
                Case 1
                    cboShowBodyType.Text = "Men"
                Case 2
                    cboShowBodyType.Text = "Children"
                Case Else
                    cboShowBodyType.Text = "Women"
            End Select
            udtShow.ShowBodyType = udtGlobal.BodyType

            ' Arrays are loaded first because the styles tree and the filter combos are filled
            ' after them.
            LoadPatternSetupArrays()
            LoadPatternSheetSetupListbox()
            LoadShowGarmentTypeCombo()
            LoadShowSeasonCombo()
            LoadShowViewCombo()

            'SET CHECKBOXES
            chkExpand.Checked = udtShow.StylesExpand

            'SET TREE
            Select Case udtShow.StylesExpand
                Case False
                    tvStyles.CollapseAll()
                Case True
                    tvStyles.ExpandAll()
            End Select
            tvStyles.Sort()
        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Item order matters, because cboShowView_SelectedIndexChanged stores SelectedIndex as
    ''' ShowView: 0 is all styles, 1 is active styles, 2 is the date range. Load resets ShowView to
    ''' 0 just before this call, so the combo opens on "Show All Styles".
    ''' </summary>
    Private Sub LoadShowViewCombo()
        cboShowView.Properties.Items.Add("Show All Styles")
        cboShowView.Properties.Items.Add("Show Active Styles")
        cboShowView.Properties.Items.Add("Show Date Range")

        Select Case udtShow.ShowView
            Case 1
                cboShowView.Text = "Show Active Styles"
            Case Else
                cboShowView.Text = "Show All Styles"
        End Select
    End Sub

    ''' <summary>
    ''' The form is disposed before frmWelcome is shown through the gsFormFlag route.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
        Me.Dispose()

        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    ''' <summary>
    ''' Going forward needs a selected style, and settings are saved before this form is disposed
    ''' and frmPatternSelect opens inside frmMain.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.ItemClick
        If udtStyle.StyleNum = "" Then
            sMsg = "Please select a style."
            iResponse = CustomBox(sMsg, 1)
        Else
            UpdateGlobalSettings()

            Me.Dispose()
            My.Forms.frmPatternSelect.MdiParent = My.Forms.frmMain
            My.Forms.frmPatternSelect.Show()
        End If
    End Sub

    ''' <summary>
    ''' Asks for a new style number and copies the selected style to it. An empty or cancelled input
    ''' stops here, before any record is touched.
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.ItemClick
        If udtStyle.StyleNum = "" Then
            sMsg = "Please select a style."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        'HAVE USER ENTER THE NEW STYLE NUMBER
        gsNewStyleNum = InputBox("Please enter the new style number for this style.", udtGlobal.ProgramTitle, "")
        If Len(gsNewStyleNum) = 0 Then
            Exit Sub
        End If

        'REPLACE SPACES WITH UNDERSCORES
        gsNewStyleNum = ReplaceSpace(gsNewStyleNum, "_")

        'COPY PATTERN SHEET
        CopyPatternSheet()
    End Sub

    ''' <summary>
    ''' Deletes the pattern sheet only when CustomBox returns 2. Steps run in order: clear and save
    ''' the flag, delete the record, delete the file, refresh the list, then reset the in-memory
    ''' pattern data and save it.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        'DELETE SELECTED PATTERN SHEET
        Try
            If udtStyle.StyleNum = "" Then
                sMsg = "Please select a pattern sheet to delete."
                CustomBox(sMsg, 1)
                Exit Sub
            End If

            sMsg = "This command CANNOT be undone.  Delete the pattern sheet for " & udtStyle.StyleNum & "?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                udtStyle.PatternSheet = False

                'UPDATE STYLES DB
                SavePatternSheetFlag()

                'DELETE PATTERN RECORD
                DeletePatternSheetRecord()

                'KILL PATTERN SHEET FILE
                KillPatternSheetFile()

                'REFRESH STYLES LISTBOX
                LoadPatternSheetSetupListbox()

                ' Piece arrays shrink to a single slot, and the counts reset, so no data from the
                ' deleted sheet is left in memory.
                ReDim udtPatterns.PieceNames(0)
                ReDim udtPatterns.PieceTypes(0)
                udtStyle.MGRGradingDone = False
                udtStyle.CALRAFENGradingDone = False
                udtPatterns.NumPieces = 0
                ' A value of -1 is written to the tags-done and rules-done states before they are
                ' saved.
                udtPatterns.TagsDone = -1
                udtPatterns.RulesDone = -1
                giChangeTagsDone = -1

                'UPDATE PATTERNS DB
                UpdateTagsDone()
                UpdateRulesDone()
                UpdateStyleGradingDone()

                'CLEAR DRAWING
                CAD1.ClearDrawing()
                CAD1.RedrawTool()

                'CLEAR PATTERN TREE DISPLAY
                tvPatterns.Nodes.Clear()
            End If

            ' The selection is cleared whether or not the delete was confirmed, so the next action
            ' needs a fresh tree click.
            udtStyle.StyleNum = ""
        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        'OPEN HELP FORM
        My.Forms.frmHelp.Show()
    End Sub

    ''' <summary>
    ''' StyleNum is switched to the new number before the record checks and saves run, and the old
    ''' number is kept in gsOldStyleNum for the file copies. A new styles record is saved only when
    ''' none exists for the new number, and the pattern and dart records are updated only when a
    ''' pattern record is found.
    ''' </summary>
    Private Sub CopyPatternSheet()
        'COPIES A PATTERN SHEET (LAS FILE AND DB RECORDS) TO A NEW PATTERN SHEET
        gsOldStyleNum = udtStyle.StyleNum
        udtStyle.StyleNum = gsNewStyleNum

        'UPDATE STYLES RECORD
        If CheckForStyleRecord() = False Then
            SaveStyleRecord()
        End If

        If CheckForPatternRecord() = True Then
            'UPDATE PATTERN SHEET RECORD
            UpdatePatternRecord()

            UpdateStyleRecord()

            'UPDATE DART TYPES
            UpdateDartTypesRecord()

            'UPDATE PATTERN SHEET FLAG
            udtStyle.PatternSheet = True
            SavePatternSheetFlag()
        End If

        'MEASUREMENTS FILE
        udtGlobal.ModuleType = 1
        CopyFile()

        'TAGS FILE
        If udtPatterns.TagsDone > 0 Then
            udtGlobal.ModuleType = 2
            CopyFile()
        End If

        sMsg = "The style information from " & gsOldStyleNum & " has been copied to " & gsNewStyleNum & ".  Make additional changes to this new style in the Create/Edit Style Sheets."
        iResponse = CustomBox(sMsg, 1)

        'RELOAD STYLES LISTBOX
        LoadPatternSheetSetupListbox()

        ' The selection is cleared after the copy, so the user must pick the new style from the
        ' reloaded tree.
        udtStyle.StyleNum = ""
    End Sub

    ''' <summary>
    ''' Builds both paths from the same folder and extension, for example gsFilePath &amp; "A100"
    ''' &amp; gsFileExt becomes gsFilePath &amp; "A101" &amp; gsFileExt. An existing target is
    ''' overwritten only when CustomBox returns 2; a return of 1 leaves it alone.
    ''' </summary>
    Friend Sub CopyFile()
        Dim sOldFile As String = ""
        Dim sNewFile As String = ""
        Dim sMsg As String = ""
        Dim iResponse As Integer = 0

        Try
            'COPIES A GRADED FILE TO A NEW NAME
            GetPatternFilePath()
            sOldFile = gsFilePath & gsOldStyleNum & gsFileExt
            sNewFile = gsFilePath & gsNewStyleNum & gsFileExt

            If File.Exists(sNewFile) Then
                'PROMPT USER TO VERIFY OVERWRITE OF EXISTING FILES
                sMsg = "File already exists. Overwrite existing files?"
                iResponse = CustomBox(sMsg, 2)
                Select Case iResponse
                    Case 2
                        My.Computer.FileSystem.CopyFile(sOldFile, sNewFile, True)
                    Case 1
                        Exit Sub
                End Select
            Else
                ' With no target present, a plain copy is enough and no overwrite flag is needed.
                FileSystem.FileCopy(sOldFile, sNewFile)
            End If
        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen style's records, builds the pieces tree, and then previews the graded
    ''' master file in gActiveCAD. It does nothing while the form is still loading.
    ''' </summary>
    Private Sub OpenStyle()
        'OPENS THE LAS FILE SELECTED
        Dim sFilePath As String = ""

        Try
            If bIsLoading Then Exit Sub 'DON'T RUN IF THIS FLAG BIT IS SET
            CAD1.ClearDrawing()
            CAD1.RedrawTool()

            If udtStyle.StyleNum <> "" Then
                'LOAD STYLES RECORD TO GET PATTERN SHEET FLAG
                LoadStyleRecord()

                ' Without a pattern sheet, the pieces tree is emptied and Copy, Delete and Show
                ' Details are disabled, so those actions cannot run on a style that has no sheet.
                If udtStyle.PatternSheet = True Then
                    'LOAD PATTERNS RECORD
                    LoadPatternRecord()

                    'LOAD DART TYPES RECORD
                    LoadDartTypesRecord()

                    'ENABLE DELETE BUTTON
                    btnDelete.Enabled = True
                    btnCopy.Enabled = True

                    'CLEAR PATTERN LISTBOX
                    tvPatterns.Nodes.Clear()

                    'SET LISTBOX
                    For ictr As Integer = 0 To udtPatterns.NumPieces - 1
                        Call SetPatternTree(ictr)
                    Next

                    'SELECT FIRST ITEM IN LISTBOX
                    tvPatterns.SelectedNode = tvPatterns.Nodes(0)
                Else
                    'CLEAR PATTERN LISTBOX
                    tvPatterns.Nodes.Clear()

                    'DISABLE SHOW DETAILS BUTTON
                    chkShowDetails.Enabled = False

                    'DISABLE DELETE BUTTON
                    btnDelete.Enabled = False
                    btnCopy.Enabled = False
                End If
            End If

            ' This second check reads PatternSheet as set by LoadStyleRecord above. ModuleType 1
            ' selects the path that GetPatternFilePath then fills in.
            If udtStyle.PatternSheet Then
                'DISPLAY GRADED MASTER
                udtGlobal.ModuleType = 1
                GetPatternFilePath()
                sFilePath = gsFilePath & udtStyle.StyleNum & gsFileExt

                ' The control is put into a non-interactive preview state before the file loads,
                ' and afterwards erased entities are purged and the view is zoomed to fit.
                gActiveCAD.SetAutoFocus(False)
                gActiveCAD.ShowScrollBars(False)
                gActiveCAD.SetConstructionPoint(False)
                gActiveCAD.InterceptCommand(True)
                gActiveCAD.SetPreviewMode(True)
                gActiveCAD.ClearDrawing()
                gActiveCAD.RedrawTool()
                gActiveCAD.LoadLAS(sFilePath)
                gActiveCAD.PurgeErased()
                gActiveCAD.ZoomAllTool()
            End If
        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each style node's Tag holds its style number. A node whose Tag is empty leaves the selection
    ''' blank and opens nothing.
    ''' </summary>
    Private Sub tvStyles_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseClick
        If bIsLoading = False Then
            'GET STYLE NUMBER SELECTED FROM NODE TAG
            udtStyle.StyleNum = e.Node.Tag.ToString

            If udtStyle.StyleNum <> "" Then
                OpenStyle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both the expand state and the saved setting follow the checkbox, so the next load restores
    ''' them.
    ''' </summary>
    Private Sub chkExpand_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExpand.CheckedChanged
        If bIsLoading = True Then Exit Sub

        udtShow.StylesExpand = chkExpand.Checked

        'SET TREE
        Select Case udtShow.StylesExpand
            Case False
                tvStyles.CollapseAll()
            Case True
                tvStyles.ExpandAll()
        End Select
    End Sub

    Private Sub chkShowSheets0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowSheets0.CheckedChanged
        If bIsLoading = True Then Exit Sub

        udtShow.ShowPatternSheets = chkShowSheets0.Checked
        LoadPatternSheetSetupListbox()
    End Sub

    Private Sub chkShowSheets1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowSheets1.CheckedChanged
        If bIsLoading = True Then Exit Sub

        udtShow.ShowNoPatternSheets = chkShowSheets1.Checked
        LoadPatternSheetSetupListbox()
    End Sub

    ''' <summary>
    ''' Adds one root node for piece i and child nodes for its type, body side and each dart kind
    ''' with a positive count. For example, a piece with CenterDart 2 and no other darts gets three
    ''' children. Every node's Tag is the upper-cased piece name, so clicking any child resolves to
    ''' its piece.
    ''' </summary>
    Private Sub SetPatternTree(ByVal i As Integer)
        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        'PATTERN TYPE
        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME

        'BODY SIDE
        Select Case udtPatterns.BodySide(i)
            Case "0"
                sBodySide = "Right"
            Case "1"
                sBodySide = "Left"
            Case "2"
                sBodySide = "Both"
        End Select
        Nodx = RootNode.Nodes.Add("Body Side: " & sBodySide)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME

        'CENTER DARTS
        If udtPatterns.CenterDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Center Darts: " & udtPatterns.CenterDart(i))
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME
        End If

        'NECK DARTS
        If udtPatterns.NeckDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Neck Darts: " & udtPatterns.NeckDart(i))
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME
        End If

        'SHOULDER DARTS
        If udtPatterns.ShoulderDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Shoulder Darts: " & udtPatterns.ShoulderDart(i))
            Nodx.ImageIndex = 5
            Nodx.SelectedImageIndex = 5
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME
        End If

        'ARMSCYE DARTS
        If udtPatterns.ArmscyeDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Armscye Darts: " & udtPatterns.ArmscyeDart(i))
            Nodx.ImageIndex = 6
            Nodx.SelectedImageIndex = 6
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME
        End If

        'SIDE DARTS
        If udtPatterns.SideDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Side Darts: " & udtPatterns.SideDart(i))
            Nodx.ImageIndex = 7
            Nodx.SelectedImageIndex = 7
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME
        End If

        'ABOVE WAIST DARTS
        If udtPatterns.AboveWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Above Waist Darts: " & udtPatterns.AboveWaistDart(i))
            Nodx.ImageIndex = 8
            Nodx.SelectedImageIndex = 8
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME
        End If

        'BELOW WAIST DARTS
        If udtPatterns.BelowWaistDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Below Waist Darts: " & udtPatterns.BelowWaistDart(i))
            Nodx.ImageIndex = 9
            Nodx.SelectedImageIndex = 9
            Nodx.Tag = udtPatterns.PieceNames(i).ToUpper  'USED TO GET PATTERN NAME
        End If

        ' Each piece is expanded and scrolled into view as it is added, and the Show Details
        ' checkbox is enabled once at least one piece is shown.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        'ENABLE SHOW DETAILS BUTTON
        chkShowDetails.Enabled = True
    End Sub

    ''' <summary>
    ''' Has no loading guard, because it only expands or collapses the pieces tree and reloads
    ''' nothing.
    ''' </summary>
    Private Sub chkShowDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowDetails.CheckedChanged
        Select Case chkShowDetails.Checked
            Case False
                tvPatterns.CollapseAll()
            Case True
                tvPatterns.ExpandAll()
        End Select
    End Sub

    ''' <summary>
    ''' SelectedIndex is stored directly as the body type, so the combo's item order must match the
    ''' numbers Load maps to text (1 Men, 2 Children). The tree, the pieces and the drawing are
    ''' cleared, and the selection is reset.
    ''' </summary>
    Private Sub cboShowBodyType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowBodyType.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
        udtGlobal.BodyType = udtShow.ShowBodyType
        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()
        CAD1.ClearDrawing()
        CAD1.RedrawTool()
        LoadPatternSheetSetupListbox()

        udtStyle.StyleNum = ""
    End Sub

    Private Sub cboShowGarment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowGarment.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtShow.ShowGarmentType = cboShowGarment.Text
        LoadPatternSheetSetupListbox()
    End Sub

    Private Sub cboShowSeason_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowSeason.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtShow.ShowSeason = cboShowSeason.Text
        LoadPatternSheetSetupListbox()
    End Sub

    ''' <summary>
    ''' Index 2 opens the date filter dialog instead of reloading the tree here; the other indexes
    ''' reload at once.
    ''' </summary>
    Private Sub cboShowView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowView.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtShow.ShowView = cboShowView.SelectedIndex

        Select Case udtShow.ShowView
            Case 2

                'GET SHOW DATE RANGE
                My.Forms.frmFilter.ShowDialog()
            Case Else
                LoadPatternSheetSetupListbox()
        End Select
    End Sub

    ''' <summary>
    ''' The deferred zoom-to-fit is skipped while the main window is minimized.
    ''' </summary>
    Private Sub CAD1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAD1.Resize
        If udtGlobal.WindowState <> FormWindowState.Minimized Then
            CAD1.DelayZoomAllTool(100)
        End If
    End Sub
End Class
