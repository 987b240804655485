' Lets the user pick a style from a filtered tree and one of four sheet types (specification,
' sewing, costing, pattern), then either delete that sheet or open its editor form. The form keeps
' no selection of its own: the chosen style, sheet type, filters and templates live in shared
' structures (udtStyle, udtSpecSheet, udtShow, udtSpecTemplate, udtPatternSpecSheet, udtCosting)
' that the editor forms and helper routines read. A type option must be clicked and a style node
' clicked before Next or Delete will act. The bIsLoading flag keeps the change handlers inert
' while Load fills the combos.
Imports DevExpress.XtraEditors

Public Class frmSpecSetup
#Region "Global Variables"
    ''' <summary>
    ''' Holds the sender of the last clicked option box, whose Tag supplies the sheet type.
    ''' </summary>
    Private srcChkEdit As CheckEdit
    Private sMsg As String
    Private iResponse As Integer
    ''' <summary>
    ''' Starts True so change events raised before and during Load do nothing; Load clears it in
    ''' Finally even if an error occurs.
    ''' </summary>
    Private bIsLoading As Boolean = True
    ''' <summary>
    ''' Readable name of the selected sheet type, used only in the delete prompts; it stays empty
    ''' until an option box is clicked.
    ''' </summary>
    Private sSpecType As String = ""
    Private Nodx As TreeNode
    Private RootNode As TreeNode
    Private sBodySide As String = ""
    Private sNodeText As String = ""
#End Region

#Region "frmSpecSetup_Load"
    Private Sub frmSpecSetup_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            giStylesFormFlag = 3

            ' -1 means no sheet type chosen yet; btnNext refuses to continue while it stays -1.
            udtSpecSheet.Type = -1

            ' Body type 1 maps to Men, 2 to Children and any other value to Women; setting the
            ' text here does not reload the tree because bIsLoading is still True.
            Select Case udtGlobal.BodyType
                Case 1
                    cboShowBodyType.Text = "Men"
                Case 2
                    cboShowBodyType.Text = "Children"
                Case Else
                    cboShowBodyType.Text = "Women"
            End Select

            ' View 1 is the active-styles view, which LoadShowViewCombo turns into the "Show
            ' Active Styles" text.
            udtShow.ShowBodyType = udtGlobal.BodyType
            udtShow.ShowView = 1
            udtShow.ShowGarmentType = "All"
            udtShow.ShowSeason = "All"
            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"

            'LOAD CONTROL ARRAYS
            LoadSpecSetupControlArrays()

            'CREATE COMBO BOXES
            LoadShowGarmentTypeCombo()
            LoadShowSeasonCombo()
            LoadShowViewCombo()

            'LOAD STYLES LISTBOX
            LoadSpecStylesListBox()
            ' The checkbox handler is suppressed during load, so the saved expand state is applied
            ' to the tree directly below.
            chkExpand.Checked = udtShow.StylesExpand

            Select Case udtShow.StylesExpand
                Case Is = False
                    tvStyles.CollapseAll()
                Case Is = True
                    tvStyles.ExpandAll()
            End Select
        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ThisMethod, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub
#End Region

#Region "LoadShowViewCombo"
    ''' <summary>
    ''' Items are added in this order so their SelectedIndex (0 all, 1 active, 2 date range) matches
    ''' the ShowView values read by cboShowView_SelectedIndexChanged. Only view 1 restores as "Show
    ''' Active Styles"; any other value, including 2, shows "Show All Styles".
    ''' </summary>
    Private Sub LoadShowViewCombo()
        cboShowView.Properties.Items.Add("Show All Styles")
        cboShowView.Properties.Items.Add("Show Active Styles")
        cboShowView.Properties.Items.Add("Show Date Range")

        Select Case udtShow.ShowView
            Case Is = 1
                cboShowView.Text = "Show Active Styles"
            Case Else
                cboShowView.Text = "Show All Styles"
        End Select
    End Sub
#End Region

#Region "btnBack_Click"
    ''' <summary>
    ''' Disposes this form first, then sets gsFormFlag so ShowForm opens the welcome form.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.ItemClick
        Me.Dispose()

        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub
#End Region

#Region "btnDelete_Click"
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.ItemClick
        Try
            ' A style number is set only by clicking a tree node and is cleared after every delete
            ' attempt, so each delete needs a fresh node click.
            If udtStyle.StyleNum = "" Then
                'PROMPT MSG TO SELECT A FOLDER TO DELETE
                sMsg = "Please select a " & sSpecType & " sheet to delete."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            'PROMPT MSG TO CONTINUE
            sMsg = "This command CANNOT be undone.  Delete the " & sSpecType & " sheet for " & udtStyle.StyleNum & "?"
            ' CustomBox style 2 asks for confirmation; only a return of 2 goes ahead with the
            ' delete.
            iResponse = CustomBox(sMsg, 2)

            ' The delete runs in order: clear the style's sheet flag, save the style record, then
            ' remove the sheet data with the routine for its type. Afterwards the tree is reloaded
            ' and the style number is cleared, whether or not the user confirmed.
            If iResponse = 2 Then
                ' The sheet name defaults to the plain style number; sewing and pattern sheets
                ' override it below.
                udtSpecSheet.Name = udtStyle.StyleNum

                'UPDATE STYLE FLAG FOR SPEC SHEET EXISTING
                Select Case udtSpecSheet.Type
                    Case 0 'specification
                        udtStyle.SpecSheet = False
                    Case 1 'sewing
                        ' Sewing sheets are named with a suffix, e.g. style "ABC" becomes
                        ' "ABC_Sewing", which lets them share a style with the specification
                        ' sheet.
                        udtSpecSheet.Name = udtStyle.StyleNum & "_Sewing"
                        udtStyle.SewingSpecSheet = False
                    Case 2 'costing
                        udtStyle.CostSheet = False
                    Case 3 'pattern
                        ' Pattern sheets keep their name in a separate structure that
                        ' DeletePatternSpecSheet uses.
                        udtPatternSpecSheet.Name = udtStyle.StyleNum
                        udtStyle.PatternSpecSheet = False
                End Select

                'UPDATE STYLE RECORD
                UpdateStyleRecord()

                'DELETE SPEC TABLE
                If udtSpecSheet.Type = 0 Or udtSpecSheet.Type = 1 Then DeleteSpecTableInMasterTable()

                'DELETE SPEC TABLE AND RECORD
                If udtSpecSheet.Type = 0 Or udtSpecSheet.Type = 1 Then DeleteSpecTable()

                'DELETE COSTING SHEET
                If udtSpecSheet.Type = 2 Then DeleteCostSheet()

                'DELETE PATTERN SPEC SHEET
                If udtSpecSheet.Type = 3 Then DeletePatternSpecSheet()

                'RE-LOAD STYLES LISTBOX
                LoadSpecStylesListBox()
            End If

            'RESET STYLE FLAG
            udtStyle.StyleNum = ""

        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ThisMethod, ex)
        End Try
    End Sub

#End Region

#Region "btnHelp_Click"
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
#End Region

#Region "btnTemplate_ItemClick"
    Private Sub btnTemplate_ItemClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnTemplate.ItemClick
        Me.Dispose()
        frmSpecTemplateSetup.MdiParent = frmMain
        frmSpecTemplateSetup.Show()
    End Sub
#End Region

#Region "btnNext_Click"
    ''' <summary>
    ''' Validates the selection, works out the sheet name and whether that sheet already exists,
    ''' gathers templates for new sheets, then replaces this form with the editor for the chosen
    ''' type.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.ItemClick
        Try
            If udtStyle.StyleNum = "" Then
                sMsg = "Please select a style."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            If udtSpecSheet.Type = -1 Then
                sMsg = "Please select a specification sheet type."
                iResponse = CustomBox(sMsg, 1)
                Return
            End If

            ' When either name check returns True, "A_" is prefixed to the name set by the node
            ' click; the costing and pattern names below are copied after this, so they get the
            ' prefix too.
            If CheckForInvalidTableName(udtStyle.StyleNum) Then
                udtSpecSheet.Name = "A_" & udtSpecSheet.Name
            Else
                If CheckFirstLetterInTableName(udtStyle.StyleNum) Then
                    udtSpecSheet.Name = "A_" & udtSpecSheet.Name
                End If
            End If

            Dim i As Integer

            ' All three edit flags are reset so that only the selected type's existence check can
            ' set one True.
            udtSpecSheet.EditFlag = False
            udtPatternSpecSheet.EditFlag = False
            udtCosting.EditFlag = False

            'CHECK IF SPEC EXISTS - ENTERED MANUALLY
            Select Case udtSpecSheet.Type
                Case Is = 3 'PATTERN SPECIFICATION SHEET
                    udtPatternSpecSheet.Name = udtSpecSheet.Name
                    udtPatternSpecSheet.EditFlag = CheckForPatternSpecTableName()
                Case Is = 2 'COSTING
                    udtCosting.Name = udtSpecSheet.Name
                    udtCosting.EditFlag = CheckForCostSheetName()
                Case Is = 1 'SEWING
                    udtSpecSheet.EditFlag = CheckForSewingSpecTableName()

                    'GET SELECTED TEMPLATES
                    udtSpecTemplate.Count = lstTemplates.SelectedItems.Count
                    If udtSpecSheet.EditFlag = False Then
                        If udtSpecTemplate.Count > 0 Then
                            ReDim udtSpecTemplate.Templates(udtSpecTemplate.Count)

                            For i = 0 To udtSpecTemplate.Count - 1
                                udtSpecTemplate.Templates(i) = lstTemplates.SelectedItems(i)
                            Next
                        End If
                    End If

                Case Else 'SPECIFICATION SHEET
                    udtSpecSheet.EditFlag = CheckForSpecTableName()

                    'GET SELECTED TEMPLATES
                    udtSpecTemplate.Count = lstTemplates.SelectedItems.Count
                    If udtSpecSheet.EditFlag = False Then
                        If udtSpecTemplate.Count > 0 Then
                            ReDim udtSpecTemplate.Templates(udtSpecTemplate.Count)

                            For i = 0 To udtSpecTemplate.Count - 1
                                udtSpecTemplate.Templates(i) = lstTemplates.SelectedItems(i)
                            Next
                        End If
                    End If

            End Select

            ' This form is disposed before the editor is shown; tags 0 to 3 open the
            ' specification, sewing, costing and pattern forms.
            Me.Dispose()

            Select Case udtSpecSheet.Type
                Case 0
                    frmSpecSheet.MdiParent = frmMain
                    frmSpecSheet.Show()
                Case 1
                    frmSewingSpecSheet.MdiParent = frmMain
                    frmSewingSpecSheet.Show()
                Case 2
                    frmCosting.MdiParent = frmMain
                    frmCosting.Show()
                Case 3
                    frmPatternSpecSheet.MdiParent = frmMain
                    frmPatternSpecSheet.Show()
            End Select

        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ThisMethod, ex)
        End Try
    End Sub
#End Region

#Region "Nodes"
    ''' <summary>
    ''' Clicking a node makes its Tag, the style number, the current style and the default sheet
    ''' name, then loads that style's record.
    ''' </summary>
    Private Sub tvStyles_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseClick
        Try
            If bIsLoading = False Then
                cboSizeRange.Text = ""

                udtStyle.StyleNum = e.Node.Tag.ToString
                udtSpecSheet.Name = udtStyle.StyleNum

                'LOAD SIZE RANGE COMBO
                Select Case udtSpecSheet.Type
                    Case 0 'specification sheet
                        LoadSizeRangesComboBox()
                        cboSizeRange.Enabled = True
                    Case 1 'sewing sheet
                        cboSizeRange.Enabled = False
                        cboSizeRange.Text = ""
                    Case 2 'costing
                        cboSizeRange.Enabled = False
                        cboSizeRange.Text = ""
                    Case 3 'pattern spec
                        cboSizeRange.Enabled = False
                        cboSizeRange.Text = ""
                End Select

                'LOAD UDT STYLES
                If udtStyle.StyleNum <> "" Then LoadStyleRecord()

                'GET STYLE SPEC DATA
                If udtStyle.CALRAFENTableName <> "" Then
                    ' A CALRAFEN table name takes priority over an MGR table name when finding the
                    ' size range name.
                    GetSizeRangeName(2)
                ElseIf udtStyle.MGRTableName <> "" Then
                    GetSizeRangeName(1)
                End If

                'LOAD SIZE RANGE
                If udtStyle.SizeRange <> "" And udtSpecSheet.Type = 0 Then
                    ' A specification sheet whose style already has a size range shows it and
                    ' locks the combo so it cannot be changed here.
                    cboSizeRange.Text = udtStyle.SizeRange
                    cboSizeRange.Enabled = False
                End If
            End If
        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ThisMethod, ex)
        End Try
    End Sub
#End Region

#Region "Expand/Collapse Styles TreeView"
    ''' <summary>
    ''' The expand choice is stored in udtShow so the next Load of this form restores it.
    ''' </summary>
    Private Sub chkExpand_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkExpand.CheckedChanged
        If bIsLoading = False Then
            udtShow.StylesExpand = chkExpand.Checked

            Select Case udtShow.StylesExpand
                Case Is = False
                    tvStyles.CollapseAll()
                Case Is = True
                    tvStyles.ExpandAll()
            End Select
        End If
    End Sub
#End Region

#Region "Show BodyType cboShowBodyType"
    ''' <summary>
    ''' The combo index is written back as the body type, so the items must be ordered so that index
    ''' 1 is Men and 2 is Children, matching the mapping in Load. The tree is cleared and refilled,
    ''' and the style selection is dropped because its node is gone.
    ''' </summary>
    Private Sub cboShowBodyType_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboShowBodyType.SelectedIndexChanged
        If bIsLoading = False Then
            udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
            udtGlobal.BodyType = udtShow.ShowBodyType
            tvStyles.Nodes.Clear()
            LoadSpecStylesListBox()
            udtStyle.StyleNum = ""
        End If
    End Sub
#End Region

#Region "Show Garment Type cboShowGarmentType"
    ''' <summary>
    ''' Stores the garment filter text and refills the tree; the current style selection is kept.
    ''' </summary>
    Private Sub cboShowGarment_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboShowGarment.SelectedIndexChanged
        If bIsLoading = False Then
            udtShow.ShowGarmentType = cboShowGarment.Text
            LoadSpecStylesListBox()
        End If
    End Sub
#End Region

#Region "Season Combobox cboShowSeason "
    ''' <summary>
    ''' Stores the season filter text and refills the tree.
    ''' </summary>
    Private Sub cboShowSeason_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboShowSeason.SelectedIndexChanged
        If bIsLoading = False Then
            udtShow.ShowSeason = cboShowSeason.Text
            LoadSpecStylesListBox()
        End If
    End Sub
#End Region

#Region "LoadShowView cboShowView"
    ''' <summary>
    ''' Index 2 opens the date filter dialog modally; this handler does not reload the tree in that
    ''' case.
    ''' </summary>
    Private Sub cboShowView_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboShowView.SelectedIndexChanged
        If bIsLoading = False Then
            udtShow.ShowView = cboShowView.SelectedIndex

            Select Case udtShow.ShowView
                Case Is = 2 'DATE RANGE VIEW
                    frmFilter.ShowDialog()
                Case Else
                    LoadSpecStylesListBox()
            End Select
        End If
    End Sub
#End Region

#Region "Check Spec Type Check Boxes"
    ''' <summary>
    ''' Handles Click for all four option boxes; each box's Tag holds its sheet type, 0 to 3.
    ''' </summary>
    Private Sub optSpecSheet0_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optSpecSheet0.Click, optSpecSheet1.Click, optSpecSheet2.Click, optSpecSheet3.Click
        Try
            srcChkEdit = sender
            udtSpecSheet.Type = srcChkEdit.Tag

            'RESET MENU ITEMS
            btnDelete.Enabled = True
            btnNext.Enabled = True

            If srcChkEdit IsNot Nothing Then
                Select Case udtSpecSheet.Type
                    Case 0
                        sSpecType = "Garment Specification"
                        btnTemplate.Enabled = True
                        ' Only specification and sewing sheets use templates; costing and pattern
                        ' disable the template button and empty the list.
                        LoadSpecTemplatesListBox()
                    Case 1
                        sSpecType = "Sewing Specification"
                        btnTemplate.Enabled = True
                        LoadSpecTemplatesListBox()
                    Case 2
                        sSpecType = "Costing"
                        btnTemplate.Enabled = False
                        lstTemplates.Items.Clear()
                    Case 3
                        sSpecType = "Pattern Specification"
                        btnTemplate.Enabled = False
                        lstTemplates.Items.Clear()
                End Select

                ' Clears any template selection so templates picked for one type are not carried
                ' over to another.
                lstTemplates.SelectedIndex = -1
            End If

        Catch ex As Exception
            Dim ThisMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ThisMethod, ex)
        End Try
    End Sub
#End Region

#Region "Size Range cboSizeRange"
    ''' <summary>
    ''' Not gated by bIsLoading, so the text set by a node click is also written back into the
    ''' style's size range.
    ''' </summary>
    Private Sub cboSizeRange_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboSizeRange.SelectedIndexChanged
        udtStyle.SizeRange = cboSizeRange.Text
    End Sub
#End Region

End Class
