' Lets the user browse saved layouts in a tree filtered by body type and view, preview the
' selected one in the CAD control, and then edit, print, reprint, delete or update it. State is
' kept in global records (udtLayout, udtShow, udtGlobal, udtStyle) that outlive this form.
' Clicking a node sets udtLayout.Name and previews the layout. Most buttons refuse to act while
' that name is empty. The bIsLoading flag makes event handlers return early while Load fills the
' controls.
Imports System.IO

Public Class frmLayoutEdit

    Dim sMsg As String
    Dim iResponse As Integer
    ''' <summary>
    ''' Starts True so that handlers fired while controls are built or filled do nothing; the
    ''' Finally in Load clears it.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sLayoutType As String = ""
    Dim Nodx As TreeNode
    Dim RootNode As TreeNode
    Dim sBodySide As String = ""
    Dim sNodeText As String = ""

    Private Sub frmLayoutEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try

            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Points the shared gActiveCAD at this form's control, so OpenLayout and any shared
            ' drawing routine draw into this preview.
            gActiveCAD = CAD1
            udtLayout.LayoutType = 0

            udtShow.ShowGarmentType = "All"
            udtShow.ShowSeason = "All"
            udtShow.ShowView = 0

            ' Body type 1 shows Men, 2 shows Children, and any other value, 0 included, shows
            ' Women. The combo's SelectedIndex is later written back as the body type, so the item
            ' order must match these numbers for the round trip to hold.
            Select Case udtGlobal.BodyType
                Case 1
                    cboShowBodyType.Text = "Men"
                Case 2
                    cboShowBodyType.Text = "Children"
                Case Else
                    cboShowBodyType.Text = "Women"
            End Select

            udtShow.ShowBodyType = udtGlobal.BodyType

            LoadLayoutEditControlArrays()
            LoadShowViewCombo()
            LoadLayoutsListBox()
            ' ReDim without Preserve replaces both arrays with fresh 101-slot arrays (indexes 0 to
            ' 100), dropping any earlier contents.
            ReDim udtLayout.ModuleList(100)
            ReDim udtLayout.StylesList(100)

            ' Setting Checked raises CheckedChanged, whose handler has no loading guard, so the
            ' tree is expanded or collapsed there as well as below.
            chkShowDetails.Checked = udtShow.StylesExpand
            Select Case udtShow.StylesExpand
                Case False
                    tvLayouts.CollapseAll()
                Case True
                    tvLayouts.ExpandAll()
            End Select

            udtLayout.Upgraded = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Runs even when Load fails, so later events are not silently ignored for the rest of
            ' the form's life.
            bIsLoading = False
        End Try

    End Sub

    Private Sub LoadShowViewCombo()
        cboShowView.Properties.Items.Add("Show All Layouts")
        cboShowView.Properties.Items.Add("Show Active Layouts")
        cboShowView.Properties.Items.Add("Show Date Range")
        cboShowView.Text = "Show All Layouts"
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
        ' The form is disposed first; gsFormFlag then tells ShowForm to open the welcome form.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.ItemClick
        If udtLayout.Name = "" Then
            sMsg = "Please select a layout to edit."
            iResponse = CustomBox(sMsg, eMsgBoxStyle.eOk)
        Else
            ' Set before disposing this form; udtLayout is global, so the flag and the selected
            ' name remain available after this form is gone.
            udtLayout.LayoutEditFlag = True
            Me.Dispose()
            frmYardage.MdiParent = frmMain
            frmYardage.Show()
        End If
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick

        Dim sLayoutFilePath As String = ""
        Dim k As Integer = 0

        Try

            If udtLayout.Name = "" Then
                sMsg = "Please select a layout to delete."
                iResponse = CustomBox(sMsg, eMsgBoxStyle.eOk)
                Exit Sub
            End If

            ' Asks for a Yes/No confirmation; any answer other than Yes leaves the file and the
            ' record untouched.
            sMsg = "This command CANNOT be undone.  Delete layout " _
                 & udtLayout.Name & "?"
            iResponse = CustomBox(sMsg, eMsgBoxStyle.eYesNo)

            If iResponse = eResponse.eYes Then
                CAD1.ClearDrawing()
                CAD1.RedrawTool()

                GetPatternFilePath()
                sLayoutFilePath = gsFilePath & udtLayout.Name & ".lyt"
                If File.Exists(sLayoutFilePath) Then
                    Kill(sLayoutFilePath)
                End If

                ' The record is read before it is deleted, so StyleCount and StylesList belong to
                ' this layout. Each listed style then has its LayoutSaved flag cleared. For
                ' example, a layout with 3 styles clears StylesList(0) to StylesList(2).
                LoadLayoutRecord()

                For k = 0 To udtLayout.StyleCount - 1
                    udtStyle.StyleNum = udtLayout.StylesList(k)
                    udtStyle.LayoutSaved = False
                    UpdateStyleLayoutSaved()
                Next

                DeleteLayoutRecord()

                ' Rebuilds the tree so the deleted layout no longer appears.
                LoadLayoutsListBox()

            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    Private Sub OpenLayout()

        Dim sLayoutFilePath As String = ""
        Dim bSuccess As Boolean = False

        Try

            ' Blocks previews triggered while the form is still loading.
            If bIsLoading Then
                Exit Sub
            End If

            CAD1.ClearDrawing()
            CAD1.RedrawTool()
            ' Notes are cleared before the record is read, so a layout without notes does not show
            ' the previous layout's text.
            udtLayout.Notes = ""
            txtNotes.Text = ""
            LoadLayoutRecord()

            ' With bIsLoading False, this raises chkLayoutActive_CheckedChanged, which writes the
            ' same value back into udtLayout.
            chkLayoutActive.Checked = udtLayout.LayoutActive

            btnEdit.Enabled = True
            btnDelete.Enabled = True

            udtGlobal.ModuleType = eCallType.LYT

            GetPatternFilePath()
            sLayoutFilePath = gsFilePath & udtLayout.Name & gsFileExt

            ' Turns the control into a passive viewer before loading: no auto focus, no scroll
            ' bars, no construction point, and commands intercepted.
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.ShowScrollBars(False)
            gActiveCAD.SetConstructionPoint(False)
            gActiveCAD.InterceptCommand(True)
            gActiveCAD.SetPreviewMode(True)

            gActiveCAD.ClearDrawing()
            gActiveCAD.RedrawTool()

            ' If the file is missing, the preview stays blank. The LoadLAS result in bSuccess is
            ' not checked.
            If File.Exists(sLayoutFilePath) Then
                bSuccess = gActiveCAD.LoadLAS(sLayoutFilePath)
            End If

            ' Purges erased entities and zooms so the whole layout fits the control.
            gActiveCAD.PurgeErased()
            gActiveCAD.ZoomAllTool()

            If udtLayout.Notes <> "" Then
                txtNotes.Text = udtLayout.Notes
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub cboShowBodyType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowBodyType.SelectedIndexChanged

        If bIsLoading Then
            Exit Sub
        End If

        ' The selected index itself becomes the body type (0, 1 or 2) and is also saved globally
        ' for the rest of the program.
        udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
        udtGlobal.BodyType = udtShow.ShowBodyType

        tvLayouts.Nodes.Clear()
        CAD1.ClearDrawing()
        CAD1.RedrawTool()

        LoadLayoutsListBox()

        ' The selected style is reset because the tree and preview now show a different body type.
        udtStyle.StyleNum = ""

    End Sub
    Private Sub cboShowView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShowView.SelectedIndexChanged

        If bIsLoading Then
            Exit Sub
        End If

        udtShow.ShowView = cboShowView.SelectedIndex

        ' The date-range view opens the filter dialog modally. Every other view reloads the tree
        ' at once.
        Select Case udtShow.ShowView
            Case eShowView.Dates
                frmFilter.ShowDialog()
            Case Else
                LoadLayoutsListBox()
        End Select

    End Sub
    Private Sub tvLayouts_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvLayouts.NodeMouseClick
        If bIsLoading Then
            Exit Sub
        End If
        udtLayout.Name = ""
        ' Each node must carry a Tag, since ToString on Nothing throws here. A node whose Tag is
        ' empty leaves Name empty, so nothing is previewed and the buttons stay refused.
        udtLayout.Name = e.Node.Tag.ToString()
        If udtLayout.Name <> "" Then
            OpenLayout()
        End If
    End Sub
    ''' <summary>
    ''' Not guarded by bIsLoading. The choice is kept in udtShow so Load can restore it next time.
    ''' </summary>
    Private Sub chkShowDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowDetails.CheckedChanged
        Select Case chkShowDetails.Checked
            Case False
                tvLayouts.CollapseAll()
            Case True
                tvLayouts.ExpandAll()
        End Select
        udtShow.StylesExpand = chkShowDetails.Checked
    End Sub

    Private Sub btnUpdate_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.ItemClick
        If udtLayout.Name = "" Then
            sMsg = "Please select a layout to update."
            iResponse = CustomBox(sMsg, eMsgBoxStyle.eOk)
            Exit Sub
        End If
        ' Notes are only overwritten when the box has text, so clearing the box does not erase
        ' stored notes.
        If txtNotes.Text <> "" Then
            udtLayout.Notes = txtNotes.Text
        End If
        UpdateLayoutActiveRecord()
        LoadLayoutsListBox()
    End Sub
    Private Sub chkLayoutActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayoutActive.CheckedChanged
        If bIsLoading Then Exit Sub
        ' Changes only the in-memory record. The Update button is what calls the routine that
        ' saves it.
        udtLayout.LayoutActive = chkLayoutActive.Checked
    End Sub

    Private Sub btnPrint_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick

        ' In evaluation mode printing is refused before a layout is even checked. In retail mode
        ' it goes through the same frmYardage path as Edit, after UpdateLayoutSettings.
        If gbRetailMode = True Then
            If udtLayout.Name = "" Then
                sMsg = "Please select a layout to print."
                iResponse = CustomBox(sMsg, eMsgBoxStyle.eOk)
                Exit Sub
            End If
            UpdateLayoutSettings()
            udtLayout.LayoutEditFlag = True
            Me.Dispose()
            frmYardage.MdiParent = frmMain
            frmYardage.Show()
        Else
            sMsg = "This program is running in evaluation mode.  This feature has been disabled."
            iResponse = CustomBox(sMsg, eMsgBoxStyle.eOk)
        End If

    End Sub
    Private Sub btnReprint_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprint.ItemClick
        If gbRetailMode = False Then
            sMsg = "This program is running in evaluation mode.  This feature has been disabled."
            iResponse = CustomBox(sMsg, eMsgBoxStyle.eOk)
            Exit Sub
        End If
        ' Unlike Print, this opens frmReprint modally and keeps this form open; it does not check
        ' for a selected layout.
        udtLayout.LayoutEditFlag = True
        frmReprint.ShowDialog()
    End Sub

    Private Sub btnDone_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub
    Private Sub frmLayoutEdit_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Refits the previewed drawing whenever the form changes size.
        CAD1.ZoomAllTool()
    End Sub

End Class
