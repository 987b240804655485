' Edits material records held in the shared udtMaterial structure. A tree-view click stores the
' record name. OpenMaterialRecord then clears the form, calls LoadMaterialRecord and copies the
' structure into the controls, while SaveMaterial validates the controls and writes them back
' before inserting or updating. Combo-box handlers also write straight into udtMaterial as the
' user picks values, but only while bIsLoading is False. The palette, swatch photo and
' stripe/plaid drawing live in udtColor, picPhoto1, udtStripe and CADStripes and are redrawn or
' cleared with the record, and bMaterialSaved, set by a successful open or save, gates printing.
#Region "Options"
Option Explicit On
Option Strict On
#End Region

Imports DevExpress.Utils
Imports System.Windows.Forms

Imports FocusedTextBox
Imports System.IO

Partial Public Class frmMaterials
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Material Editing"

    '************************************************************************************************
    'Procedure:  OpenMaterialRecord
    'Purpose:    Open a record and load all data into text boxes on the form.
    '************************************************************************************************
    Private Sub OpenMaterialRecord()
        Try
            ' A record name must already be set, normally by a tree-view click; otherwise the user
            ' is prompted and nothing on the form changes.
            If udtMaterial.Name = "" Then
                sMsg = "Please select a material record to load."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' Clearing first empties every control and most udtMaterial fields but leaves
            ' udtMaterial.Name intact, so LoadMaterialRecord still knows which record to read and
            ' no value from the previous record lingers in a field the new one leaves blank.
            ClearMaterialRecord()

            Call LoadMaterialRecord()

            ' From here the form is filled from udtMaterial as LoadMaterialRecord left it; numeric
            ' fields are shown with ToString, so a stored 0 appears as "0" rather than as an empty
            ' box.
            chkMaterialActive.Checked = udtMaterial.Active
            txtCode.Text = udtMaterial.Code
            txtName.Text = udtMaterial.Name
            cboType.Text = udtMaterial.Type
            cboGroup.Text = udtMaterial.Group
            cboConstruction.Text = udtMaterial.Construction
            cboDirection.Text = udtMaterial.Direction
            cboSpreadType.Text = udtMaterial.SpreadType
            cboVendors.Text = udtMaterial.VendorName
            cboUnits.Text = udtMaterial.Units
            txtDateCreated.Text = udtMaterial.DatePurchased
            txtDescription.Text = udtMaterial.Description
            txtColors.Text = udtMaterial.Colors
            txtFibers.Text = udtMaterial.Fibers
            txtWidth.Text = udtMaterial.Width.ToString
            txtWeight.Text = udtMaterial.Weight.ToString
            txtSize.Text = udtMaterial.Size.ToString
            txtTSelvage.Text = udtMaterial.TopSelvage.ToString
            txtBSelvage.Text = udtMaterial.BottomSelvage.ToString
            cboDirection.Text = udtMaterial.Direction.ToString
            cboSpreadType.Text = udtMaterial.SpreadType.ToString
            cboVendors.Text = udtMaterial.VendorName
            cboUnits.Text = udtMaterial.Units
            txtPrice.Text = udtMaterial.Price.ToString
            txtQtyBought.Text = udtMaterial.Quantity.ToString
            txtQtyLeft.Text = udtMaterial.QuantityLeft.ToString

            'Display date purchased
            txtDateCreated.Text = udtMaterial.DatePurchased

            'Redraw colors palette
            If Not udtMaterial.ColorName = "" Then
                ' Only the palette name is stored with the material; loading that color record
                ' refills udtColor, and the first NumColors palette boxes take its colors while
                ' the rest keep the white set by ClearMaterialRecord.
                udtColor.Name = udtMaterial.ColorName
                LoadColorRecord()

                'Reload color boxes on screen
                For i As Integer = 0 To udtColor.NumColors - 1
                    picColors(i).BackColor = udtColor.Color(i)
                Next i
            Else
                'Set colors to white
                For i As Integer = 0 To 9
                    ' With no palette linked, all ten boxes go white and udtColor is reset so it
                    ' no longer describes the previous record's palette.
                    picColors(i).BackColor = System.Drawing.Color.White
                Next i
                udtColor.Name = ""
                udtColor.NumColors = 0
            End If
            btnColors.Enabled = True
            btnClearColors.Enabled = True

            'Display material photo
            If Not udtMaterial.ImageName = "" Then
                ' GetReportsFilePath fills the shared sReportPath and sImagePath; the image name
                ' is appended directly, so the stored name is a bare file name inside the material
                ' image folder.
                Call GetReportsFilePath("Material", sReportPath, sImagePath)

                ' A missing image file is skipped without a message, leaving the photo box blank
                ' from the clear above.
                If File.Exists(sImagePath & udtMaterial.ImageName) Then
                    picPhoto1.Load(sImagePath & udtMaterial.ImageName)
                    picPhoto1.SizeMode = PictureBoxSizeMode.Zoom
                End If
            End If

            'Draw stripe/plaid
            If Not udtMaterial.StripePlaidName = "" Then
                udtStripe.StripePlaidName = udtMaterial.StripePlaidName
                ' gActiveCAD is pointed at the stripe CAD tool before the stripe record is loaded
                ' and drawn.
                gActiveCAD = CADStripes
                LoadStripesRecord()
                ShowStripePlaid()
            End If

            ' Marks the record as printable and regenerates its HTML sheet at once, so sHTMLName
            ' refers to a file for the record now on screen.
            bMaterialSaved = True
            Call GetHTMLPath("Material", sHTMLName)
            Call PrintMaterialRecordHTML(sHTMLName)

        Catch ex As Exception
            ' Any failure above lands here with the form only partly filled; GeneralError receives
            ' this method's name.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    '************************************************************************************************
    'Procedure:  btnSave_Click
    'Purpose:    Save materials record. If it's already on file, update it.
    '            Make sure that variables are initialized if the user doesn't enter info
    '************************************************************************************************
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick
        SaveMaterial()
    End Sub

    Private Sub SaveMaterial()
        Try
            ' Saving is blocked unless gbRetailMode is True, and in that case nothing on the form
            ' or in udtMaterial changes.
            If gbRetailMode = False Then
                sMsg = "This program is running in evaluation mode.  Saving material sheets has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'Check for required fields

            'Name 
            If txtName.Text = "" Then
                sMsg = "Please enter material name."
                iResponse = CustomBox(sMsg, 1)
                txtName.Focus()
                Exit Sub
            Else
                ' The empty test is made on the raw text, while the value stored in udtMaterial is
                ' trimmed.
                udtMaterial.Name = Trim(txtName.Text)
            End If

            'Code 
            If txtCode.Text = "" Then
                sMsg = "Please enter material code number."
                iResponse = CustomBox(sMsg, 1)
                txtCode.Focus()
                Exit Sub
            Else
                udtMaterial.Code = Trim(txtCode.Text)
            End If

            'Group
            If Not cboGroup.Text = "" Then
                ' A blank group box keeps whatever group udtMaterial already holds, such as one
                ' set by cboGroup_SelectedIndexChanged or loaded with the record; the save is
                ' refused only when both are empty.
                udtMaterial.Group = cboGroup.Text
            End If

            'Requires at least a group
            If udtMaterial.Group = "" Then
                sMsg = "Please select a material group."
                iResponse = CustomBox(sMsg, 1)
                cboGroup.Focus()
                Exit Sub
            End If

            ' Width is mandatory only when the type is exactly "Material". CDbl throws on text
            ' such as "12in", which lands in the Catch and stops the save.
            If udtMaterial.Type = "Material" Then
                If txtWidth.Text = "" Then
                    sMsg = "Please enter material width."
                    iResponse = CustomBox(sMsg, 1)
                    txtWidth.Focus()
                    Exit Sub
                Else
                    udtMaterial.Width = CDbl(txtWidth.Text)       'Required only for materials
                End If
            End If

            ' Each optional field below is copied only when non-empty, so blanking a box keeps the
            ' previous value in udtMaterial. Numeric boxes go through CDbl, and non-numeric text
            ' raises an exception; fields assigned before that point stay changed in udtMaterial
            ' even though no record is written.
            If Not txtDescription.Text = "" Then
                udtMaterial.Description = Trim(txtDescription.Text)
            End If

            If Not txtColors.Text = "" Then
                udtMaterial.Colors = Trim(txtColors.Text)
            End If

            If Not txtFibers.Text = "" Then
                udtMaterial.Fibers = Trim(txtFibers.Text)
            End If

            If Not txtWeight.Text = "" Then
                udtMaterial.Weight = CDbl(txtWeight.Text)
            End If

            If Not txtWidth.Text = "" Then
                udtMaterial.Width = CDbl(txtWidth.Text)
            End If

            If Not txtTSelvage.Text = "" Then
                udtMaterial.TopSelvage = CDbl(txtTSelvage.Text)
            End If

            If Not txtBSelvage.Text = "" Then
                udtMaterial.BottomSelvage = CDbl(txtBSelvage.Text)
            End If

            If Not txtPrice.Text = "" Then
                udtMaterial.Price = CDbl(txtPrice.Text)
            End If

            If Not txtQtyBought.Text = "" Then
                udtMaterial.Quantity = CDbl(txtQtyBought.Text)
            End If

            If Not txtQtyLeft.Text = "" Then
                udtMaterial.QuantityLeft = CDbl(txtQtyLeft.Text)
            End If

            If Not txtSize.Text = "" Then
                udtMaterial.Size = CDbl(txtSize.Text)
            End If

            'Save stripe/plaid name
            If Not udtStripe.StripePlaidName = "" Then
                ' The stripe name is copied only when set, so removing a stripe relies on
                ' btnClearPic_Click having blanked udtMaterial.StripePlaidName as well.
                udtMaterial.StripePlaidName = udtStripe.StripePlaidName
            End If

            If Not txtDateCreated.Text = "" Then
                udtMaterial.DatePurchased = txtDateCreated.Text
            End If

            'Check if record is already in DB
            If CheckForMaterialsRecord() Then
                ' CheckForMaterialsRecord decides between updating an existing record and
                ' inserting a new one.
                Call UpdateMaterialsRecord()
            Else
                Call SaveMaterialsRecord()
            End If

            'Refresh list box
            Call LoadMaterialsListBox()
            ' Both lists are reloaded after every save because the record may be new or may now
            ' sit in a different group.
            Call LoadMaterialGroups()

            ' Set only when every step above succeeded; a failed save leaves the flag as it was.
            bMaterialSaved = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    '************************************************************************************************
    'Procedure:  btnOpen_Click
    'Purpose:    Open the selected record
    '************************************************************************************************
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick
        ' Without a selected name the click does nothing, whereas OpenMaterialRecord itself would
        ' show a prompt.
        If Not udtMaterial.Name = "" Then
            OpenMaterialRecord()
        End If
    End Sub

    '************************************************************************************************
    'Procedure:  btnDelete_Click
    'Purpose:    Deletes a record
    '************************************************************************************************
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick
        sMsg = "This command " & "CANNOT be undone.  " & "Delete material record " & udtMaterial.Name & "?"

        iResponse = CustomBox(sMsg, 2)

        ' Only response 2 from the two-button box deletes anything.
        If iResponse = 2 Then     'Continue with delete
            ' The database record is removed first, then the files tied to it.
            Call DeleteMaterialsRecord()

            'Keep file names before the record is cleared
            Dim sDeleteImageName As String = udtMaterial.ImageName
            ' Only ImageName and StripePlaidName need keeping here: ClearMaterialRecord blanks
            ' them but leaves udtMaterial.Name, which the report file names below still use.
            Dim sDeleteStripeName As String = udtMaterial.StripePlaidName

            ClearMaterialRecord()

            'Delete reports and pic file
            Call GetReportsFilePath("Material", sReportPath, sImagePath)

            'If it exists and it's not opened somewhere else then delete it
            If File.Exists(sReportPath & udtMaterial.Name & ".rtf") And Not FileInUse(sReportPath & udtMaterial.Name & ".rtf") Then
                ' Report files are named after the material, so a record named Denim removes
                ' sReportPath & "Denim.rtf", with .pdf and .htm handled the same way; the paths
                ' are plain concatenations and rely on sReportPath ending with a separator.
                Kill(sReportPath & udtMaterial.Name & ".rtf")
            End If
            If File.Exists(sReportPath & udtMaterial.Name & ".pdf") And Not FileInUse(sReportPath & udtMaterial.Name & ".pdf") Then
                Kill(sReportPath & udtMaterial.Name & ".pdf")
            End If
            If File.Exists(sReportPath & udtMaterial.Name & ".htm") And Not FileInUse(sReportPath & udtMaterial.Name & ".htm") Then
                Kill(sReportPath & udtMaterial.Name & ".htm")
            End If
            ' A file still open elsewhere is left on disk without any message.
            If File.Exists(sImagePath & sDeleteImageName) And Not FileInUse(sImagePath & sDeleteImageName) Then
                Kill(sImagePath & sDeleteImageName)
            End If

            ' This second call overwrites sImagePath with the stripe folder, which is why the
            ' material image above has to be deleted first.
            Call GetReportsFilePath("Stripe", sReportPath, sImagePath)

            'Erase stripe
            If File.Exists(sImagePath & sDeleteStripeName & ".png") And Not FileInUse(sImagePath & sDeleteStripeName & ".png") Then
                Kill(sImagePath & sDeleteStripeName & ".png")
            End If
        End If
    End Sub

    '************************************************************************************************
    'Procedure:  btnHelp_Click
    'Purpose:    Displays help screens
    '************************************************************************************************
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    '************************************************************************************************
    'Procedure:  btnDone_Click
    'Purpose:    Close this form and show main form
    '************************************************************************************************
    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.ItemClick, btnDone.ItemClick
        ' The form is disposed before the globals are updated and the welcome form is shown; the
        ' code after Dispose touches only shared state, not this form's controls.
        Me.Dispose()

        ' View 2 is turned back to 0 before UpdateGlobalSettings runs, so that call receives 0.
        If udtShow.ShowView = 2 Then
            udtShow.ShowView = 0    'Reset global to regular if user chose view by archived
        End If

        UpdateGlobalSettings()

        gsFormFlag = "frmWelcome"

        ShowForm()
    End Sub

    '************************************************************************************************
    'Procedure:  btnOpenPic_Click
    'Purpose:    Opens a picture for placement into material swatch picture box
    '************************************************************************************************
    Private Sub btnOpenPic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpenPic.Click, btnOpenStripe.Click
        Dim sPath As String = ""
        Dim sExt As String = ""
        Dim sImageName As String = ""
        Dim iImageNum As Integer = 1

        Try
            ' Both buttons share this handler; the active tab, not the sender, decides whether a
            ' swatch photo or a stripe is opened.
            If tabAll.SelectedTabPage Is tabAll.TabPages(0) Then
                ' The swatch file name is built from the material name, so an unsaved record takes
                ' the untrimmed text of txtName before any file is picked.
                If udtMaterial.Name = "" Then
                    If txtName.Text = "" Then
                        sMsg = "Please enter a material name."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    Else
                        udtMaterial.Name = txtName.Text
                    End If
                End If

                'Get ImagePath
                Call GetReportsFilePath("Material", sReportPath, sImagePath)
                ' The material image folder is kept here and passed to OpenPhoto together with the
                ' chosen file's full path.
                Dim sHTMLPath As String = sImagePath

                'Get file
                CD1.DefaultExt = ".png"
                ' PNG is the first filter and the default extension; FileName is emptied so the
                ' dialog does not offer the previous choice.
                CD1.Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG|Bitmap (*.bmp)|*.bmp"
                CD1.AddExtension = True
                CD1.FileName = ""

                'Display file dialog and let user pick the swatch image
                If CD1.ShowDialog() = DialogResult.OK Then
                    'Erase image
                    PicPhoto(1).Image = Nothing

                    sPath = CD1.FileName
                    If Not sPath = "" Then
                        sExt = GetFileExtension(sPath)       'Allows any extension to be used
                        ' For a material named Denim and a file whose extension GetFileExtension
                        ' returns as ".jpg", the image name becomes "Denim_Swatch.jpg", so a new
                        ' pick with the same extension reuses that name.
                        sImageName = udtMaterial.Name & "_Swatch" & sExt
                        udtMaterial.ImageName = sImageName       'Enter image name in spec

                        'Note that CD1.FileName returns full image path and name
                        Call OpenPhoto(iImageNum, sHTMLPath, sImageName, sPath)
                    End If
                End If
            ElseIf tabAll.SelectedTabPage Is tabAll.TabPages(1) Then
                ' The stripe tab opens the stripe editor as a modal dialog; SaveMaterial later
                ' copies udtStripe.StripePlaidName into the material when it is set.
                frmStripes.ShowDialog()
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    '************************************************************************************************
    'Procedure:  btnClearPic_Click
    'Purpose:    Clears a picture that's already been placed
    '************************************************************************************************
    Private Sub btnClearPic_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClearPic.Click, btnClearStripe.Click
        ' As in btnOpenPic_Click, the selected tab decides what is cleared.
        If tabAll.SelectedTabPage Is tabAll.TabPages(0) Then
            'Delete pic file
            Call GetReportsFilePath("Material", sReportPath, sImagePath)

            'If it exists and it's not opened somewhere else then delete it
            If File.Exists(sImagePath & udtMaterial.ImageName) And Not FileInUse(sImagePath & udtMaterial.ImageName) Then
                ' The swatch file is deleted from disk immediately, not at the next save.
                Kill(sImagePath & udtMaterial.ImageName)
            End If

            picPhoto1.Image = Nothing
            udtMaterial.ImageName = ""

        ElseIf tabAll.SelectedTabPage Is tabAll.TabPages(1) Then
            'Erase drawing from memory and redraw tool
            CADStripes.ClearDrawing()
            CADStripes.RedrawTool()

            ' Both names are blanked because SaveMaterial copies the stripe name only when it is
            ' non-empty; blanking just one would let the old stripe return on save.
            udtMaterial.StripePlaidName = ""
            udtStripe.StripePlaidName = ""
        End If
    End Sub

    '************************************************************************************************
    'Procedure:  btnClearColors_Click
    'Purpose:    Clear the colors text and the color palette
    '************************************************************************************************
    Private Sub btnClearColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearColors.Click
        sMsg = "This command " & "cannot be undone.  Clear colors?"

        iResponse = CustomBox(sMsg, 2)

        ' Only response 2 clears; both the color text and the linked palette name are dropped from
        ' udtMaterial.
        If iResponse = 2 Then
            txtColors.Text = ""
            udtMaterial.Colors = ""
            udtMaterial.ColorName = ""

            'Reset numcolors
            udtColor.NumColors = 0

            'Loop through color controls in spec and erase each picture box
            For i As Integer = 0 To 9
                'Set to white
                picColors(i).BackColor = System.Drawing.Color.White
                ' Assigning Nothing sets each slot to the default Color value, and all ten slots
                ' are cleared whatever NumColors was.
                udtColor.Color(i) = Nothing
            Next i
        End If
    End Sub

#End Region

#Region "Treeview Lists"

    Private Sub tvMaterials_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvMaterials.NodeMouseClick
        ' Ignored while bIsLoading is True, as in every selection handler below.
        If bIsLoading Then Exit Sub

        'Select a tree view record
        udtMaterial.Name = ""
        Dim node As TreeNode = e.Node
        ' A single click only selects: the node's Tag supplies the record name and the form is not
        ' reloaded. The Tag must be set, since Tag.ToString on a node without one throws and this
        ' handler has no Try.
        udtMaterial.Name = node.Tag.ToString()
    End Sub

    Private Sub tvMaterials_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvMaterials.NodeMouseDoubleClick
        If bIsLoading Then Exit Sub

        'Open a tree view record
        udtMaterial.Name = ""
        Dim node As TreeNode = e.Node

        ' Same Tag rule as the single click; an empty Tag string skips the open.
        udtMaterial.Name = node.Tag.ToString()

        If Not udtMaterial.Name = "" Then
            'Open record
            OpenMaterialRecord()
        End If

        'Expand tree
        If udtShow.StylesExpand Then
            ' The expand state stored by chkExpand_CheckedChanged is re-applied after the record
            ' opens.
            tvMaterials.ExpandAll()
        End If
    End Sub

    '************************************************************************************************
    'Procedure:  chkExpand_CheckedChanged
    'Parameters: Sender As Checkbox, EventArgs E
    'Purpose:    Toggle between collapse and expand all
    '************************************************************************************************
    Private Sub chkExpand_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpand.CheckedChanged
        If bIsLoading Then Exit Sub

        ' Stored in udtShow so the double-click handler re-applies the same state.
        udtShow.StylesExpand = chkExpand.Checked

        Select Case udtShow.StylesExpand
            Case False
                tvMaterials.CollapseAll()
            Case True
                tvMaterials.ExpandAll()
        End Select
    End Sub

#End Region

#Region "Menu Selections"

    Private Sub btnVendors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVendors.Click
        'Closes this form and show vendors form
        Me.Dispose()

        ' This form is disposed first; the vendors form is then shown as an MDI child of frmMain.
        frmVendors.MdiParent = frmMain
        frmVendors.Show()
    End Sub

    Private Sub btnColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColors.Click
        'Show form
        frmColors.ShowDialog()
    End Sub

#End Region

    '************************************************************************************************
    'Procedure:  ClearMaterialRecord
    'Parameters: None
    'Purpose:    Clears all fields on form and initializes variables
    '************************************************************************************************
    Private Sub ClearMaterialRecord()
        Try
            'Erase form
            txtCode.Text = ""
            txtName.Text = ""
            cboGroup.Text = ""
            cboConstruction.Text = ""
            txtDescription.Text = ""
            txtColors.Text = ""
            txtFibers.Text = ""
            txtWidth.Text = ""
            txtWeight.Text = ""
            txtSize.Text = ""
            txtTSelvage.Text = ""
            txtBSelvage.Text = ""
            cboDirection.Text = ""
            cboSpreadType.Text = ""
            cboVendors.Text = ""
            txtPrice.Text = ""
            txtQtyBought.Text = ""
            txtQtyLeft.Text = ""
            cboUnits.Text = ""
            ' The date box is reset to today through GetDate instead of being blanked, so a new
            ' record saves with today's date unless it is edited.
            txtDateCreated.Text = GetDate(Today.Date.ToString)

            udtColor.Name = ""

            'Initialize variables
            udtMaterial.Code = ""
            udtMaterial.Colors = ""
            udtMaterial.ColorName = ""
            udtMaterial.Construction = ""
            udtMaterial.Description = ""
            udtMaterial.Fibers = ""
            udtMaterial.Group = ""
            udtMaterial.Size = 0.0#
            udtMaterial.ImageName = ""
            udtMaterial.Colors = ""
            udtMaterial.Price = 0.0#
            udtMaterial.Quantity = 0.0#
            udtMaterial.StripePlaidName = ""
            ' Blanking the name in udtStripe too keeps SaveMaterial from attaching the previous
            ' record's stripe.
            udtStripe.StripePlaidName = ""
            udtMaterial.Units = ""
            udtMaterial.VendorName = ""
            udtMaterial.Width = 0.0#
            udtMaterial.BottomSelvage = 0.0#
            udtMaterial.Direction = ""
            udtMaterial.Length = 0.0#
            udtMaterial.QuantityLeft = 0.0#
            udtMaterial.SpreadType = ""
            udtMaterial.TopSelvage = 0.0#
            udtMaterial.Weight = 0.0#

            'Erase colors
            For i As Integer = 0 To 9
                picColors(i).BackColor = System.Drawing.Color.White
            Next i

            'Erase CAD drawing
            CADStripes.ClearDrawing()
            CADStripes.RedrawTool()

            picPhoto1.Image = Nothing

            'Reset material html path
            Call GetHTMLPath("Material", sHTMLName)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub cboShowView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShowView.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        ' The selected index becomes the list filter; index 2 is turned back to 0 when the form
        ' closes.
        udtShow.ShowView = cboShowView.SelectedIndex
        Call LoadMaterialsListBox()
    End Sub

    Private Sub cboShowType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShowType.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        'Set global var to holder when user clicks the Show All button
        udtShow.ShowMaterialType = cboShowType.Text

        ' Groups for the new type are loaded before the list is rebuilt.
        Call LoadShowMaterialGroups()

        Call LoadMaterialsListBox()
    End Sub

    Private Sub cboShowGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShowGroup.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        udtShow.ShowMaterialGroup = cboShowGroup.Text

        Call LoadMaterialsListBox()
    End Sub

    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        ' Unlike the text boxes, combo selections go straight into udtMaterial; SaveMaterial reads
        ' only cboGroup, so type, construction, direction, vendor, units and spread type reach the
        ' record through these handlers.
        udtMaterial.Group = cboGroup.Text
    End Sub

    Private Sub cboDirection_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDirection.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        udtMaterial.Direction = cboDirection.Text
    End Sub

    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        ' The type drives both the group list and SaveMaterial's width rule, which applies only to
        ' "Material".
        udtMaterial.Type = cboType.Text
        Call LoadMaterialGroups()
    End Sub

    Private Sub cboConstruction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboConstruction.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        udtMaterial.Construction = cboConstruction.Text
    End Sub

    Private Sub cboVendors_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVendors.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        udtMaterial.VendorName = cboVendors.Text
    End Sub

    Private Sub cboUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUnits.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        udtMaterial.Units = cboUnits.Text
    End Sub

    Private Sub cboSpreadType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSpreadType.SelectedIndexChanged
        If bIsLoading Then Exit Sub

        udtMaterial.SpreadType = cboSpreadType.Text
    End Sub

    Private Sub btnPrint_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick
        Try
            ' Printing needs a record that was opened or saved while this form was open, and
            ' bMaterialSaved is the only check.
            If bMaterialSaved = False Then
                sMsg = "Please load or save material and then choose Print."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'Save document and load instance into RTF instance for manipulation
            Call GetHTMLPath("Material", sHTMLName)
            ' The HTML sheet is regenerated on every print, so it reflects udtMaterial as it is
            ' now, including edits not yet saved.
            Call PrintMaterialRecordHTML(sHTMLName)

            If File.Exists(sHTMLName) Then

                ' The HTML file is loaded into the RTF document, styled, given a footer with the
                ' material name and printed; if the file was not produced, nothing prints and no
                ' message appears.
                RTFLoadDocument(sHTMLName)
                Call SetRTFPageStyle()

                RTFAddPaginationFooter(udtMaterial.Name, True)
                PrintRTFDocument(True)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)
        End Try
    End Sub


End Class
