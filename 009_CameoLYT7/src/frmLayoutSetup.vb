' Builds a layout by choosing a layout type (base, client or graded), browsing a style tree
' filtered by body type, garment, season and view, previewing a chosen style's pattern file in the
' CAD control, and adding styles with their selected pieces, clients or size quantities. The Load
' handler sets defaults and fills the combos and lists while bIsLoading is True, which makes the
' change handlers return early until loading ends. A tree click runs OpenStyle, plus
' GetClientFiles for client layouts. btnAdd_ItemClick then records that style at index
' udtLayout.StyleCount, and btnDelete_ItemClick removes it again. btnNext_Click checks the name
' and style count before passing control to frmMaterialSetup. State shared with other code lives
' in module-level structures such as udtLayout, udtStyle, udtShow, udtPatterns and udtSizeRange,
' and in global arrays indexed by style position.
Imports System.IO

Public Class frmLayoutSetup
    ''' <summary>
    ''' Scratch holders for CustomBox prompts; only btnDelete_ItemClick tests the returned response.
    ''' </summary>
    Dim sMsg As String
    Dim iResponse As Integer
    ''' <summary>
    ''' Starts True so handlers raised while the form fills its controls exit at once; the Load
    ''' handler's Finally and optLayoutType set it back to False.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sLayoutType As String = ""
    Dim bLayoutSaved As Boolean = False
    Dim iSelectedIndex As Integer = 0
    Private Nodx As TreeNode
    Private RootNode As TreeNode
    Private sBodySide As String = ""
    Private sNodeText As String = ""

    ''' <summary>
    ''' Resets the layout to type 0 with editing off and all filters set to "All", then maps
    ''' udtGlobal.BodyType to the combo text (1 Men, 2 Children, any other value Women). Setting
    ''' combo text here does not reload the list twice, because the change handlers see bIsLoading
    ''' and return.
    ''' </summary>
    Private Sub frmLayoutSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            'Set the active CAD control
            gActiveCAD = CAD1

            udtLayout.LayoutType = 0
            udtLayout.LayoutEditFlag = False
            udtShow.ShowGarmentType = "All"
            udtShow.ShowSeason = "All"
            udtShow.ShowView = 0
            Select Case udtGlobal.BodyType
                Case 1
                    cboShowBodyType.Text = "Men"
                Case 2
                    cboShowBodyType.Text = "Children"
                Case Else
                    cboShowBodyType.Text = "Women"
            End Select
            udtShow.ShowBodyType = udtGlobal.BodyType
            cboShowGarment.Text = "All"
            cboShowSeason.Text = "All"

            LoadLayoutSetupControlArrays()
            LoadShowGarmentTypeCombo()
            LoadShowSeasonCombo()
            LoadShowViewCombo()
            LoadLayoutSetupListbox()

            ' Each per-style array gets indexes 0 to 100, so 101 slots; StyleCount 0 makes
            ' btnAdd_ItemClick write its first style at index 0.
            ReDim udtLayout.ModuleList(100)
            ReDim udtLayout.StylesList(100)
            ReDim udtLayout.SizesList(100)
            udtLayout.StyleCount = 0

            chkExpand.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case False
                    tvStyles.CollapseAll()
                Case True
                    tvStyles.ExpandAll()
            End Select

            udtLayout.MaterialGroup = ""
            udtLayout.MaterialName = ""
            udtLayout.SpreadType = ""
            udtLayout.StripePlaid = ""
            udtLayout.Notes = ""
            udtLayout.Upgraded = False

        Catch ex As Exception
            Dim sSub As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sSub, ex)
        Finally
            ' Runs even when loading throws, so the handlers are not left disabled.
            bIsLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' Refits the drawing to the control after every resize, except while the main window is
    ''' minimized.
    ''' </summary>
    Private Sub CAD1_Resize(sender As Object, e As EventArgs) Handles CAD1.Resize
        If frmMain.WindowState = FormWindowState.Minimized Then Exit Sub
        CAD1.ZoomAllTool()
    End Sub

    Private Sub LoadShowViewCombo()
        With cboShowView
            ' Item order matters: index 0 and index 1 are the two ShowView cases handled in
            ' cboShowView_SelectedIndexChanged.
            cboShowView.Properties.Items.Add("Show All Active Styles")
            cboShowView.Properties.Items.Add("Show Date Range")

            cboShowView.Text = "Show All Active Styles"

        End With

    End Sub

    ''' <summary>
    ''' The form is disposed first; gsFormFlag then tells ShowForm to open the welcome screen.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick

        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()

    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Clears the preview and lists, then loads the style and pattern records for udtStyle.StyleNum
    ''' and lists its piece names in upper case with none selected. For graded layouts it also lists
    ''' the sizes, then loads the pattern file into the active CAD control. For example, style
    ''' "A100" is read from gsFilePath &amp; "A100" &amp; gsFileExt.
    ''' </summary>
    Private Sub OpenStyle()
        Dim sPatPath As String = ""
        Dim sComment As String = ""
        Dim bValue As Boolean
        Try
            ' Tree clicks made while the layout type is switching are ignored.
            If bIsLoading Then Exit Sub

            CAD1.ClearDrawing()
            CAD1.RedrawTool()
            lstSizes.Items.Clear()
            lstQty.Items.Clear()
            lstPatterns.Items.Clear()
            ' Zero pieces means that, when no style is set, the list stays empty and
            ' btnAdd_ItemClick finds no selected pattern.
            udtPatterns.NumPieces = 0

            If udtStyle.StyleNum <> "" Then
                LoadStyleRecord()
                LoadPatternRecord()
                btnNext.Enabled = True

                For i As Integer = 0 To udtPatterns.NumPieces - 1
                    lstPatterns.Items.Add(udtPatterns.PieceNames(i).ToUpper)
                Next

                ' Nothing is preselected, so the user must pick pieces before adding the style.
                lstPatterns.SelectedIndex = -1

            End If


            ' Every size gets a default quantity "1" in lstQty, so lstQty row i always matches
            ' lstSizes row i; btnSetQty_Click and btnAdd_ItemClick depend on that alignment.
            If udtLayout.LayoutType = 2 Then
                udtSizeRange.SizeRangeName = udtStyle.SizeRange
                If udtStyle.SizeRange <> "" Then
                    LoadSizeRangeRecord()
                    lstSizes.Items.Clear()
                    For s As Integer = 0 To udtSizeRange.SizeCount - 1
                        lstSizes.Items.Add("Size " & udtSizeRange.Sizes(s))
                        lstQty.Items.Add("1")
                    Next s
                End If
            End If

            ' ModuleType is forced to 1 so GetPatternFilePath returns the type-1 folder whatever
            ' the layout type; the tree-click handler switches it to 5 afterwards for client
            ' layouts.
            udtGlobal.ModuleType = 1
            GetPatternFilePath()

            sPatPath = gsFilePath & udtStyle.StyleNum & gsFileExt
            With gActiveCAD
                ' Preview-only settings: no scroll bars, no construction points and no auto focus.
                .SetAutoFocus(False)
                .ShowScrollBars(False)
                .SetConstructionPoint(False)
                .InterceptCommand(True)
                .SetPreviewMode(True)
                .ClearDrawing()
                .RedrawTool()
                bValue = .LoadLAS(sPatPath)
                ' Erased entities are purged before ZoomAllTool fits the loaded pattern to the
                ' view.
                .PurgeErased()
                .ZoomAllTool()
            End With

        Catch ex As Exception
            Dim sSub As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sSub, ex)

        End Try

    End Sub

    Private Sub optLayoutType(sender As Object, e As EventArgs) Handles optLayoutType0.Click,
                                                                        optLayoutType1.Click,
                                                                        optLayoutType2.Click
        ' The clicked check edit's Tag carries the type number 0, 1 or 2, which drives the Select
        ' Case below.
        udtLayout.LayoutType = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        ' Suppresses handlers while the tree and lists are rebuilt; the chosen style, preview and
        ' piece list are cleared, but styles already added to the layout are kept.
        bIsLoading = True
        bLayoutSaved = False
        udtStyle.StyleNum = ""
        CAD1.ClearDrawing()
        CAD1.RedrawTool()
        tvStyles.Nodes.Clear()
        lstPatterns.Items.Clear()

        ' Graded shows the size group, Client shows the client group, and each type reloads the
        ' style tree with its own loader.
        Select Case udtLayout.LayoutType
            Case 0
                sLayoutType = "Base"
                udtGlobal.ModuleType = 1 'Types of markers.  1=Width CGI type marker.
                grpSizes.Visible = False
                grpClients.Visible = False
                lstClients.Items.Clear()
                lstClients.SelectedIndex = -1
                udtStyle.ClientName = ""
                LoadLayoutSetupListbox()
            Case 1
                sLayoutType = "Client"
                udtGlobal.ModuleType = 5 'Types of markers.  5=Client Layout.
                grpSizes.Visible = False
                grpClients.Visible = True
                udtStyle.ClientName = ""
                lstClients.SelectedIndex = -1
                LoadLayoutSetupClientListbox()
            Case 2
                sLayoutType = "Graded"
                udtGlobal.ModuleType = 4 'Types of markers.  4=Graded Layout.
                grpSizes.Visible = True
                grpClients.Visible = False
                lstClients.Items.Clear()
                udtStyle.ClientName = ""
                LoadLayoutSetupGradedListbox()
        End Select
        bIsLoading = False

    End Sub

    ''' <summary>
    ''' Lists the files in the client-layout folder whose names contain the current style number,
    ''' compared without regard to case. Each name is added with its last four characters dropped,
    ''' so "A100_X.abc" becomes "A100_X". Errors are shown in a message box instead of going to
    ''' GeneralError.
    ''' </summary>
    Private Sub GetClientFiles()
        Dim iIndex As Integer = 0
        Dim sFileList() As String
        Dim sFileName As String = ""
        Dim sTempFile As String

        Try
            udtGlobal.ModuleType = 5 'Types of markers.  5=Client Layout.
            GetPatternFilePath()
            sFileList = Directory.GetFiles(gsFilePath)
            lstClients.Items.Clear()

            For Each sTempFile In sFileList
                Dim Fi As New FileInfo(sTempFile)
                ' InStr returns 0 when the style number does not occur in the name, so that file
                ' is skipped.
                iIndex = InStr(1, Fi.Name, udtStyle.StyleNum, vbTextCompare)
                If iIndex <> 0 Then
                    sFileName = Mid(Fi.Name, 1, Len(Fi.Name) - 4)
                    lstClients.Items.Add(sFileName, 6)
                End If
            Next
            ' No client is preselected; the user must choose clients before btnAdd_ItemClick
            ' accepts the style.
            udtStyle.ClientName = ""
            lstClients.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The combo's SelectedIndex is used directly as the body-type code, so the item order must
    ''' match the codes the Load handler uses (1 Men, 2 Children). The current style is cleared
    ''' because it may not belong to the new body type.
    ''' </summary>
    Private Sub cboShowBodyType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowBodyType.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
        udtGlobal.BodyType = udtShow.ShowBodyType
        lstPatterns.Items.Clear()
        CAD1.ClearDrawing()
        CAD1.RedrawTool()

        LoadLayoutSetupListbox()
        udtStyle.StyleNum = ""
        bLayoutSaved = False
    End Sub

    Private Sub cboShowGarment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowGarment.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The filter text is stored, then the style list is rebuilt with it.
        udtShow.ShowGarmentType = cboShowGarment.Text
        LoadLayoutSetupListbox()
    End Sub

    Private Sub cboShowSeason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowSeason.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtShow.ShowSeason = cboShowSeason.Text
        LoadLayoutSetupListbox()
    End Sub

    ''' <summary>
    ''' Index 0 reloads the list straight away; index 1 opens frmFilter modally and returns without
    ''' reloading here.
    ''' </summary>
    Private Sub cboShowView_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShowView.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtShow.ShowView = cboShowView.SelectedIndex
        Select Case udtShow.ShowView
            Case 0

            Case 1
                frmFilter.ShowDialog()
                Exit Sub
        End Select
        LoadLayoutSetupListbox()

    End Sub

    Private Sub chkSelectAll_Click(sender As Object, e As EventArgs) Handles chkSelectAll.CheckedChanged
        If bIsLoading Then Exit Sub
        ' Applies the box's checked state to every piece row.
        For i As Integer = 0 To lstPatterns.Items.Count - 1
            lstPatterns.SetSelected(i, chkSelectAll.Checked)
        Next
    End Sub
    ''' <summary>
    ''' Has no bIsLoading check, so it also runs when the Load handler sets chkExpand.Checked.
    ''' </summary>
    Private Sub chkExpand_Click(sender As Object, e As EventArgs) Handles chkExpand.CheckedChanged
        Select Case chkExpand.Checked
            Case False
                tvStyles.CollapseAll()
            Case True
                tvStyles.ExpandAll()
        End Select
    End Sub

    Private Sub tvStyles_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseClick
        Try
            If bIsLoading Then Exit Sub
            udtStyle.StyleNum = ""
            ' The node's Tag holds the style number; a node whose Tag is Nothing raises an
            ' exception that goes to GeneralError.
            udtStyle.StyleNum = e.Node.Tag.ToString()
            If udtStyle.StyleNum <> "" Then
                OpenStyle()
                ' Runs after OpenStyle because OpenStyle has just reset ModuleType to 1.
                If udtLayout.LayoutType = 1 Then
                    udtGlobal.ModuleType = 5 'Types of markers.  5=Client Layout.
                    GetClientFiles()
                End If
                ' Unchecking raises CheckedChanged only when the box was checked, so the
                ' deselect loop also runs after this line.
                chkSelectAll.Checked = False
                For i As Integer = 0 To lstPatterns.Items.Count - 1
                    lstPatterns.SetSelected(i, False)
                Next
            End If
        Catch ex As Exception
            Dim sSub As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sSub, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: a name is present, spaces are replaced, the name is not already used,
    ''' and at least one style is added.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.ItemClick
        Try
            ' An empty text box keeps any name already held in udtLayout.Name.
            If txtLayoutName.Text <> "" Then udtLayout.Name = txtLayoutName.Text
            udtLayout.DateSaved = Today.ToShortDateString
            udtLayout.Upgraded = False
            udtLayout.LayoutActive = True
            If udtLayout.Name = "" Then
                sMsg = "Please enter the layout name."
                iResponse = CustomBox(sMsg, eMB.OKOnly)
                txtLayoutName.Focus()
                Exit Sub
            End If
            ' Spaces are replaced before the duplicate check, so "Spring Line" is looked up as
            ' "Spring_Line".
            udtLayout.Name = ReplaceSpace(udtLayout.Name, "_")
            If CheckForLayoutRecord() Then
                sMsg = "Layout name already exists.  Please enter a new layout name."
                iResponse = CustomBox(sMsg, eMB.OKOnly)
                txtLayoutName.Focus()
                Exit Sub
            End If
            If udtLayout.StyleCount < 1 Then
                sMsg = "Please select at least one style."
                iResponse = CustomBox(sMsg, eMB.OKOnly)
                Exit Sub
            End If

            ' This form is disposed before the material setup form opens as an MDI child of
            ' frmMain.
            Me.Dispose()
            frmMaterialSetup.MdiParent = frmMain
            frmMaterialSetup.Show()

        Catch ex As Exception
            Dim sSub As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sSub, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the open style at row StyleCount: its selected pieces, its selected clients for
    ''' client layouts, or its size quantities for graded layouts. It then lists the style once in
    ''' lstSelectedStyles and clears the preview for the next pick.
    ''' </summary>
    Private Sub btnAdd_ItemClick(sender As Object, e As EventArgs) Handles btnAdd.ItemClick
        Dim bLoaded As Boolean = False
        Dim iExistingStyleCount As Integer = udtLayout.StyleCount
        Dim iActiveCount As Integer = 0
        Dim iNumClients As Integer = lstClients.SelectedItems.Count
        Dim iNumPatterns As Integer = lstPatterns.SelectedItems.Count
        Dim iNumSizes As Integer = lstSizes.Items.Count
        Dim iImageCount As Integer = 0
        Dim bSizeQty As Boolean = False
        Dim i As Integer = 0
        Dim x As Integer = 0

        Try

            ' iActiveCount uses the same codes optLayoutType puts into ModuleType (1, 5, 4) and
            ' goes into ModuleList; iImageCount is passed as the list item's second argument.
            Select Case udtLayout.LayoutType
                Case 0
                    iActiveCount = 1
                    iImageCount = 2
                Case 1
                    iActiveCount = 5
                    iImageCount = 3
                Case 2
                    iActiveCount = 4
                    iImageCount = 4
            End Select

            'Add pattern to layout
            If iNumPatterns = 0 Then
                sMsg = "Please select at least one pattern."
                iResponse = CustomBox(sMsg, eMB.OKOnly)
                Exit Sub
            End If

            ' Row StyleCount holds one flag per piece; with three pieces and pieces 0 and 2
            ' selected it gets True, False, True. These rows are written before the client and
            ' size checks, so a rejected add leaves them in place for the next add to overwrite.
            For i = 0 To udtPatterns.NumPieces - 1
                gbPatternList(iExistingStyleCount, i) = lstPatterns.GetSelected(i)
            Next i
            giPatternCount(iExistingStyleCount, iExistingStyleCount) = iNumPatterns

            'Add client to layout
            If iActiveCount = 5 Then
                If iNumClients = 0 Then
                    sMsg = "Please select at least one client."
                    iResponse = CustomBox(sMsg, eMB.OKOnly)
                    Exit Sub
                End If
                ' Client names are taken in selection order into row StyleCount of gsClientList.
                For i = 0 To iNumClients - 1
                    gsClientList(iExistingStyleCount, i) = lstClients.SelectedItems(i).ToString
                Next i
                giClientCount(iExistingStyleCount, iExistingStyleCount) = iNumClients
            End If

            'Add graded size to layout
            If iActiveCount = 4 Then

                'check to see if there is at least one non-zero quantity
                For i = 0 To lstSizes.Items.Count - 1
                    ' Stops at the first non-zero quantity; quantities 0, 0, 2 pass on the third
                    ' row. A quantity that CInt cannot convert throws, and the error goes to
                    ' GeneralError.
                    If CInt(lstQty.Items(i)) <> 0 Then
                        bSizeQty = True
                        Exit For
                    End If
                Next i
                If Not bSizeQty Then
                    sMsg = "Please select at least one size"
                    iResponse = CustomBox(sMsg, eMB.OKOnly)
                    Exit Sub
                End If
                ' Runs over SizeCount rows, relying on lstQty being filled one row per size by
                ' OpenStyle.
                For x = 0 To udtSizeRange.SizeCount - 1
                    giSizesQty(iExistingStyleCount, x) = CInt(lstQty.Items(x))
                Next x
                giSizesCount(iExistingStyleCount, iExistingStyleCount) = iNumSizes
            End If

            If udtStyle.StyleNum <> "" Then
                If iExistingStyleCount > 0 Then
                    For i = 0 To lstSelectedStyles.Items.Count - 1
                        ' A style already in the list is matched by its text and is not added
                        ' again.
                        If udtStyle.StyleNum = lstSelectedStyles.Items(i).ToString Then
                            bLoaded = True
                        End If
                    Next

                    If Not bLoaded Then
                        lstSelectedStyles.Items.Add(udtStyle.StyleNum, CInt(iImageCount))
                        udtLayout.StylesList(iExistingStyleCount) = udtStyle.StyleNum
                        udtLayout.ModuleList(iExistingStyleCount) = CInt(iActiveCount)
                        If iActiveCount = 4 Then udtLayout.SizesList(iExistingStyleCount) = udtStyle.SizeRange 'Preset all sizes in size range
                    End If
                Else
                    lstSelectedStyles.Items.Add(udtStyle.StyleNum, CInt(iImageCount))
                    udtLayout.StylesList(iExistingStyleCount) = udtStyle.StyleNum
                    udtLayout.ModuleList(iExistingStyleCount) = CInt(iActiveCount)
                    If iActiveCount = 4 Then udtLayout.SizesList(iExistingStyleCount) = udtStyle.SizeRange 'Preset all sizes in size range
                End If
            End If
            ' StyleCount grows only when a new style was listed; with StyleCount 2, a new style is
            ' written at index 2 and the count becomes 3.
            If udtStyle.StyleNum <> "" And Not bLoaded Then udtLayout.StyleCount = iExistingStyleCount + 1

            ' Clearing the style and lists means a second click finds no selected pieces and is
            ' refused until a style is opened again.
            udtStyle.StyleNum = ""

            lstSelectedStyles.SelectedIndex = -1
            chkSelectAll.Checked = False

            CAD1.ClearDrawing()
            CAD1.RedrawTool()
            lstSizes.Items.Clear()
            lstQty.Items.Clear()
            txtQty.Text = ""
            udtPatterns.NumPieces = 0
            lstPatterns.Items.Clear()
            lstClients.Items.Clear()
            bLayoutSaved = False

        Catch ex As Exception
            Dim sSub As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sSub, ex)
        End Try

    End Sub

    ''' <summary>
    ''' On Yes, the entry at the selected list position in StylesList is set to "Deleted" instead of
    ''' being removed, and only the list item is removed; StyleCount is left unchanged.
    ''' </summary>
    Private Sub btnDelete_ItemClick(sender As Object, e As EventArgs) Handles btnDelete.ItemClick

        Try
            If lstSelectedStyles.SelectedItems.Count > 0 Then
                sMsg = "Deleted selected style from the layout?"
                iResponse = CustomBox(sMsg, eMB.YESNOCancel)
                If iResponse = eDR.Yes Then

                    udtLayout.StylesList(lstSelectedStyles.SelectedIndex) = "Deleted"
                    lstSelectedStyles.Items.Remove(lstSelectedStyles.SelectedItem)

                End If
            End If
            ' Runs even when nothing was selected; an empty list reallocates the style arrays (and
            ' the 101 by 101 client arrays) and sets StyleCount to 0, so the next add starts again
            ' at index 0.
            If lstSelectedStyles.Items.Count = 0 Then
                ReDim udtLayout.StylesList(100)
                ReDim udtLayout.ModuleList(100)
                ReDim udtLayout.SizesList(100)
                ReDim gsClientList(100, 100)
                ReDim giClientCount(100, 100)
                udtLayout.StyleCount = 0

            End If

        Catch ex As Exception
            Dim sModName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sModName, ex)

        End Try

    End Sub

    Private Sub btnSetQty_Click(sender As Object, e As EventArgs) Handles btnSetQty.Click

        ' Needs both a quantity and a selected size; the text is stored as typed, and
        ' btnAdd_ItemClick later converts it with CInt.
        If txtQty.Text <> "" And lstSizes.SelectedIndex <> -1 Then
            lstQty.Items(lstSizes.SelectedIndex) = txtQty.Text
        End If

    End Sub


End Class
