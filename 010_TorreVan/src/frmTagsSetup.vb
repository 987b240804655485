''' <summary>
''' Lets the user choose a style whose pattern pieces will be tagged, filtered by body type,
''' garment, season and view, and shows its pieces in a tree and its drawing in the CAD control.
''' Load fills the combos and the style list while bIsLoading is True, which makes the change
''' handlers return early. After that, each filter change writes to udtShow, clears the current
''' style, both trees and the drawing, and then reloads the list. Clicking a style node stores its
''' number in udtStyle.StyleNum, and OpenStyle then loads its records, builds the pattern tree and
''' loads its drawing file. Next saves the settings and opens frmChangeTags or frmTags, depending on
''' how many pieces are already tagged.
''' </summary>
Public Class frmTagsSetup

#Region "Control Array Variables"

#End Region

#Region "Local Variables"

    ''' <summary>
    ''' sMsg and iResponse are reused for the CustomBox prompts in btnNext_Click and
    ''' btnDelete_ItemClick.
    ''' </summary>
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' Starts True so that handlers fired while Load fills the controls exit at once; the Finally
    ''' in Load sets it to False even after an error.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    ''' <summary>
    ''' Nodx, RootNode and sBodySide are scratch values reused by SetPatternTree for each piece;
    ''' sBodySide keeps the previous piece's text when a body side code is outside 0 to 2.
    ''' </summary>
    Dim Nodx As TreeNode
    Dim RootNode As TreeNode
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""
    Dim bBodyTypeClickedFlag As Boolean = False
    Dim bStyleTypeClickedFlag As Boolean = False

#End Region

#Region "Form Events"

    Private Sub frmTagSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim bExpand As Boolean = True

        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' The CAD calls later in Load and in OpenStyle all go through gActiveCAD, so it is
            ' pointed at this form's CAD1 before any of them run.
            gActiveCAD = CAD1

            LoadTagsSetupArrays()

            chkShowTags0.Checked = udtShow.ShowTagsDone
            chkShowTags1.Checked = udtShow.ShowNoTagsDone

            LoadShowSeasonCombo()

            LoadShowViewCombo()

            ' Body type 1 shows Men and 2 shows Children; any other value, 0 included, falls to
            ' Women, and the matching garment list is loaded.
            Select Case udtGlobal.BodyType
                Case Is = 1
                    cboShowBodyType.Text = "Men"
                    LoadMenGarmentCombo()
                Case Is = 2
                    cboShowBodyType.Text = "Children"
                    LoadChildrenGarmentCombo()
                Case Else
                    cboShowBodyType.Text = "Women"
                    LoadWomenGarmentCombo()
            End Select

            ' The body type carries over from udtGlobal, but the garment and season filters are
            ' reset to All every time the form opens.
            udtShow.ShowBodyType = udtGlobal.BodyType
            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"
            udtShow.ShowSeason = "All"
            udtShow.ShowGarmentType = "All"

            ' The list is loaded only after the udtShow filters are set, so it reflects them.
            LoadTagsSetupListBox()
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.SetConstructionPoint(False)
            gActiveCAD.ShowScrollBars(False)

            gActiveCAD.SetPreviewMode(True)

            ' chkShowDetails_Click has no loading guard, so this assignment can already expand or
            ' collapse the tree; the Select below applies the stored state either way, and bExpand
            ' is True so its second case matches True.
            chkShowDetails.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case Is = False
                    tvPatterns.CollapseAll()
                Case Is = bExpand
                    tvPatterns.ExpandAll()
            End Select

            chkShowAllStyles.Checked = udtShow.ShowAllStyles
            Select Case udtShow.ShowAllStyles
                Case Is = False
                    tvStyles.CollapseAll()
                Case Is = bExpand
                    tvStyles.ExpandAll()
            End Select

            ' Reset here and again in OpenStyle each time a style is opened.
            giPieceCounter = 0

            udtShow.ShowStylesFlag = 0

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub

    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize
        'If the window is minimized, don't try to redraw the drawing because it won't draw correctly
        If frmMain.WindowState <> FormWindowState.Minimized Then
            CAD1.ZoomAllTool()
        End If
    End Sub

    ''' <summary>
    ''' Item order matters: cboShowView_SelectedIndexChanged treats index 1 as the date range view
    ''' and every other index as the active-styles list.
    ''' </summary>
    Private Sub LoadShowViewCombo()
        cboShowView.Properties.Items.Add("Show All Active Styles")
        cboShowView.Properties.Items.Add("Show Date Range")
        cboShowView.Text = "Show All Active Styles"
    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        ' ** Go back to the Welcome screen.
        Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    ''' <summary>
    ''' A style must be selected first; every filter change clears StyleNum, so after changing a
    ''' filter the user must pick a style again.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick
        Try
            If udtStyle.StyleNum = "" Then
                sMsg = "Please select a style."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' ** Save ALL the settings.
            UpdateMTFSettings()
            ' Settings are saved before the form is disposed.
            Dispose()

            ' ** Check to see if all Patterns are done.
            If udtPatterns.TagsDone = udtPatterns.NumPieces Then
                frmChangeTags.MdiParent = frmMain
                frmChangeTags.Show()
            Else
                frmTags.MdiParent = frmMain
                frmTags.Show()
            End If

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Loads the style, pattern and dart type records in that order; the pattern tree reads
    ''' udtPatterns arrays from index 0 to NumPieces - 1.
    ''' </summary>
    Private Sub OpenStyle()

        Try

            If bIsLoading = True Then
                Exit Sub
            End If

            giPieceCounter = 0

            LoadStyleRecord()
            LoadPatternRecord()
            LoadDartTypesRecord()

            ' Delete is offered only when the style already has tags.
            btnDelete.Enabled = False
            If udtPatterns.TagsDone > 0 Then
                btnDelete.Enabled = True
            End If

            Dim i As Integer

            ' ** Setup the Pattern Tree.
            tvPatterns.Nodes.Clear()
            For i = 0 To udtPatterns.NumPieces - 1
                SetPatternTree(i)
            Next
            tvPatterns.SelectedNode = tvPatterns.Nodes.Item(0)

            udtGlobal.ModuleType = 1

            ' ** Get the path.
            GetPatternFilePath()

            ' The file name is the folder found by GetPatternFilePath, then the style number, then
            ' gsFileExt, so GetPatternFilePath must run first.
            Dim sStyleFile As String = gsFilePath & udtStyle.StyleNum & gsFileExt

            ' ** LOAD the world drawing sheet.
            gActiveCAD.PurgeErased()
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()
            gActiveCAD.LoadLAS(sStyleFile)
            gActiveCAD.ZoomAllTool()

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' A node's Tag holds its style number; a node whose tag is empty opens nothing.
    ''' </summary>
    Private Sub tvStyles_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseClick

        udtStyle.StyleNum = e.Node.Tag.ToString
        If udtStyle.StyleNum <> "" Then
            OpenStyle()
        End If

    End Sub

    ''' <summary>
    ''' Each show checkbox stores its flag in udtShow and then rebuilds the style list.
    ''' </summary>
    Private Sub chkShowSheets0_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowTags0.CheckedChanged

        If bIsLoading = True Then
            Exit Sub
        End If

        udtShow.ShowTagsDone = chkShowTags0.Checked
        LoadTagsSetupListBox()

    End Sub

    Private Sub chkShowSheets1_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowTags1.CheckedChanged

        If bIsLoading = True Then
            Exit Sub
        End If
        udtShow.ShowNoTagsDone = chkShowTags1.Checked
        LoadTagsSetupListBox()

    End Sub

    ''' <summary>
    ''' Adds one root node per piece, with Pattern Type and Body Side children and one child for
    ''' each dart kind whose count is above 0; image indexes 0 to 9 mark the node kinds. For a piece
    ''' "front" with CenterDart 1 and SideDart 2, the result is FRONT with Pattern Type, Body Side,
    ''' Center Darts: 1 and Side Darts: 2.
    ''' </summary>
    Private Sub SetPatternTree(i As Integer)

        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = udtPatterns.PieceNames(i).ToUpper
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1

        ' Body side codes: 0 is Right, 1 is Left and 2 is Both.
        Select Case udtPatterns.BodySide(i)
            Case Is = 0
                sBodySide = "Right"
            Case Is = 1
                sBodySide = "Left"
            Case Is = 2
                sBodySide = "Both"
        End Select

        Nodx = RootNode.Nodes.Add("Body Side: " & sBodySide)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2

        If udtPatterns.CenterDart(i) > 0 Then
            Nodx = RootNode.Nodes.Add("Center Darts: " & udtPatterns.CenterDart(i))
            Nodx.ImageIndex = 3
            Nodx.SelectedImageIndex = 3
            ' Dart nodes carry the upper-case piece name as their Tag, the same as the root node.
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

        ' Each piece is expanded as it is added, whatever chkShowDetails says.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

        chkShowDetails.Enabled = True

    End Sub

    ''' <summary>
    ''' Index 1 opens frmFilter as a modal dialog instead of reloading the list here; every other
    ''' index reloads at once.
    ''' </summary>
    Private Sub cboShowView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowView.SelectedIndexChanged

        If bIsLoading = True Then
            Exit Sub
        End If

        udtShow.ShowView = cboShowView.SelectedIndex
        Select Case udtShow.ShowView
            Case Is = 1
                frmFilter.ShowDialog()
            Case Else
                LoadTagsSetupListBox()
        End Select

    End Sub

    Private Sub cboShowBodyType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowBodyType.SelectedIndexChanged

        If bIsLoading = True Then
            Exit Sub
        End If

        ' The selected index is stored directly as the body type code, so it matches the codes
        ' Load reads (1 Men, 2 Children, anything else Women) only if the combo lists its items in
        ' that code order.
        udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
        udtGlobal.BodyType = udtShow.ShowBodyType

        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()

        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()

        LoadTagsSetupListBox()

        ' Cleared after a body type change so Next asks for a new style, as the garment and
        ' season filters do.
        udtStyle.StyleNum = ""

    End Sub

    Private Sub cboShowGarment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowGarment.SelectedIndexChanged

        If bIsLoading = True Then
            Exit Sub
        End If

        ' The garment filter is stored as the item's text, not its index.
        udtShow.ShowGarmentType = cboShowGarment.SelectedItem.ToString
        udtStyle.StyleNum = ""
        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()

        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()

        LoadTagsSetupListBox()

    End Sub

    Private Sub cboShowSeason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowSeason.SelectedIndexChanged

        If bIsLoading = True Then
            Exit Sub
        End If

        udtShow.ShowSeason = cboShowSeason.SelectedItem.ToString
        udtStyle.StyleNum = ""
        tvStyles.Nodes.Clear()
        tvPatterns.Nodes.Clear()

        gActiveCAD.ClearDrawing()
        gActiveCAD.RedrawTool()

        LoadTagsSetupListBox()

    End Sub

    ''' <summary>
    ''' No loading guard here, so it also runs when Load sets Checked.
    ''' </summary>
    Private Sub chkShowDetails_Click(sender As Object, e As EventArgs) Handles chkShowDetails.CheckedChanged

        Dim bExpand As Boolean = True

        Select Case chkShowDetails.Checked
            Case Is = False
                tvPatterns.CollapseAll()
            Case Is = bExpand
                tvPatterns.ExpandAll()
        End Select

    End Sub

    Private Sub chkShowAllStyles_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAllStyles.CheckedChanged

        Dim bExpand As Boolean = True

        Select Case chkShowAllStyles.Checked
            Case Is = False
                tvStyles.CollapseAll()
            Case Is = bExpand
                tvStyles.ExpandAll()
        End Select

    End Sub

    ''' <summary>
    ''' Asks for confirmation and continues only when CustomBox returns 2; TagsDone is then set to
    ''' -1 and saved through UpdateTagsDone before the list is reloaded.
    ''' </summary>
    Private Sub btnDelete_ItemClick(sender As Object, e As EventArgs) Handles btnDelete.ItemClick

        If bIsLoading = True Then
            Exit Sub
        End If

        If udtPatterns.TagsDone > 0 Then
            sMsg = "This command CANNOT be undone. Delete existing tags for this style?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                udtPatterns.TagsDone = -1
                UpdateTagsDone()
                LoadTagsSetupListBox()
            End If
        End If

        ' The button is disabled afterwards whatever the answer, until OpenStyle enables it again.
        btnDelete.Enabled = False

    End Sub

#End Region

End Class
