' Builds and edits the pattern spec sheet for the current style. On load it fills the piece tree
' from udtPatterns, shows a read-only CAD preview of the style's pattern file and fills the
' pickers; if a sheet already exists it restores its pattern rows, trim rows, photos, date and
' notes. Pattern rows are kept in two places at once: the lvwPatterns list and the parallel arrays
' in udtPatternSpecSheet, indexed by PatternCount. bIsLoading makes the tree and combo handlers
' ignore events while the form fills. bSavePatterns tracks unsaved changes: edits set it False, a
' save sets it True, and btnDone prompts to save while it is False.
#Region " Imports Statements "

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Imports CADEngine.NET

#End Region

Partial Public Class frmPatternSpecSheet
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Variables "

#End Region

#Region " Controls "

#End Region

#Region " Form Events "

    ''' <summary>
    ''' Raised for the whole load so the tree, combo and selection handlers, which all exit while it
    ''' is set, ignore the events fired as controls are filled. It is cleared on the last line
    ''' of the Try, or in the Catch if the load fails.
    ''' </summary>
    Private Sub frmPatternSpecSheet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            bIsLoading = True

            ' The form and its bar controller take the same global skin, so all the chrome
            ' matches.
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' gsFormFlag is a shared global naming the active form; btnDone later sets it to
            ' "frmWelcome" before calling ShowForm.
            gsFormFlag = Me.Name

            LoadPatternSpecsArrays()

            ' sImagePath, passed here, is the folder that is joined with the stored image names
            ' further down, so this call must come before the photos are loaded.
            GetReportsFilePath("Pattern Spec", sReportPath, sImagePath)

            ' The sheet is named after the style number; btnReport_Click reuses this Name to build
            ' the report's save path.
            udtPatternSpecSheet.Name = udtStyle.StyleNum

            LoadPatternRecord()

            SetPatternTree()

            ' ReDim without Preserve empties these arrays and gives each an upper bound of 40, so
            ' 41 slots (0 to 40). btnAddPattern_Click checks PatternCount against
            ' UBound(PieceNames), so 41 rows is the pattern limit. The arrays are sized before the
            ' edit-mode record load below fills the same fields.
            ReDim udtPatternSpecSheet.PieceNames(40)
            ReDim udtPatternSpecSheet.MaterialGroup(40)
            ReDim udtPatternSpecSheet.MaterialName(40)
            ReDim udtPatternSpecSheet.PatternQty(40)
            ReDim udtPatternSpecSheet.PatternCut(40)
            ReDim udtPatternSpecSheet.PatternFuse(40)
            ReDim udtPatternSpecSheet.PatternComments(40)

            ' The trim arrays get the same 41 slots as the pattern arrays.
            ReDim udtPatternSpecSheet.TrimName(40)
            ReDim udtPatternSpecSheet.TrimQty(40)
            ReDim udtPatternSpecSheet.TrimSize(40)
            ReDim udtPatternSpecSheet.TrimUnits(40)
            ReDim udtPatternSpecSheet.TrimSizeUnits(40)
            ReDim udtPatternSpecSheet.TrimComments(40)

            udtGlobal.ModuleType = 1

            GetPatternFilePath()

            ' The drawing path is the folder, then the style number, then the extension, all
            ' concatenated with no separator added, so gsFilePath must already end in one.
            Dim sFileLocation As String = gsFilePath & udtStyle.StyleNum & gsFileExt

            ' The CAD control is set up as a passive preview: no auto focus, no scroll bars, no
            ' construction points, commands intercepted and preview mode on.
            CAD1.SetAutoFocus(False)
            CAD1.ShowScrollBars(False)
            CAD1.SetConstructionPoint(False)
            CAD1.InterceptCommand(True)
            CAD1.SetPreviewMode(True)

            ' The old drawing is cleared before the file is loaded, and erased entities are purged
            ' afterwards. ZoomAllTool then fits the whole pattern into view.
            CAD1.ClearDrawing()
            CAD1.RedrawTool()
            CAD1.LoadLAS(sFileLocation)
            CAD1.PurgeErased()

            CAD1.ZoomAllTool()

            LoadPatternSpecsMaterialGroupsCombo()
            LoadPatternSpecsTrimsListBox()

            LoadUnitsCombos()

            ' EditFlag marks an existing sheet. Only then are saved rows, photos, date and notes
            ' restored; a new sheet starts empty.
            If udtPatternSpecSheet.EditFlag = True Then
                LoadPatternSpecSheetRecord()

                Dim iPatternRow As Integer

                ' With PatternCount at 0 the loop body never runs and the list stays empty.
                For iPatternRow = 0 To udtPatternSpecSheet.PatternCount - 1
                    LoadPatternsListView(iPatternRow)
                Next iPatternRow

                Dim iTrimRow As Integer

                For iTrimRow = 0 To udtPatternSpecSheet.TrimCount - 1
                    LoadTrimsListView(iTrimRow)
                Next iTrimRow

                ' A photo is loaded only when its name is set and the file exists. A missing file
                ' just leaves the picture box blank, without any error.
                If udtPatternSpecSheet.Image1 <> "" Then
                    If System.IO.File.Exists(sImagePath & udtPatternSpecSheet.Image1) = True Then
                        picPhoto1.Load(sImagePath & udtPatternSpecSheet.Image1)
                        picPhoto1.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If

                If udtPatternSpecSheet.Image2 <> "" Then
                    If System.IO.File.Exists(sImagePath & udtPatternSpecSheet.Image2) = True Then
                        picPhoto2.Load(sImagePath & udtPatternSpecSheet.Image2)
                        picPhoto2.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If

                If udtPatternSpecSheet.Image3 <> "" Then
                    If System.IO.File.Exists(sImagePath & udtPatternSpecSheet.Image3) = True Then
                        picPhoto3.Load(sImagePath & udtPatternSpecSheet.Image3)
                        picPhoto3.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If

                If udtPatternSpecSheet.DateCreated <> "" Then
                    txtDateCreated.Text = udtPatternSpecSheet.DateCreated
                End If

                If udtPatternSpecSheet.Comments <> "" Then
                    rtfNotes.Text = udtPatternSpecSheet.Comments
                End If
            End If

            ' When no saved date was restored, today's date is passed through GetDate and shown.
            If txtDateCreated.Text = "" Then
                txtDateCreated.Text = GetDate(Today.Date.ToString())
            End If

            lblStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            lblGarmentType.Caption = "Garment Type: " & udtStyle.sGarmentType

            ' chkPatternsPic stays enabled only for styles whose PatternSheet flag is set.
            If udtStyle.PatternSheet = True Then
                udtPatternSpecSheet.PatternsImage = True
            Else
                chkPatternsPic.Enabled = False
            End If

            sStyleNum = udtStyle.StyleNum

            ' The styles combo is filled first, and its text is then set to the current style.
            LoadStylesComboBox()

            cboStyleNums.Text = sStyleNum

            ' A freshly loaded sheet counts as saved, so leaving at once gives no save prompt.
            bSavePatterns = True

            bIsLoading = False

        Catch ex As Exception
            ' The flag is cleared here as well; otherwise every tree and combo handler would go on
            ' exiting early after a failed load.
            bIsLoading = False
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills both unit combos with the same 14 entries, chosen by udtGlobal.iUnits: 0 gives English
    ''' units and 1 gives metric. Any other value leaves both combos empty. Items are appended
    ''' without a Clear, so a second call would list every unit twice.
    ''' </summary>
    Private Sub LoadUnitsCombos()

        Select Case udtGlobal.iUnits
            Case 0 'English Units
                cboUnits.Properties.Items.Add("Yds")
                cboUnits.Properties.Items.Add("Ft")
                cboUnits.Properties.Items.Add("Ins")
                cboUnits.Properties.Items.Add("Sq Yds")
                cboUnits.Properties.Items.Add("Sq Ft")
                cboUnits.Properties.Items.Add("Sq Ins")
                cboUnits.Properties.Items.Add("Cu Yds")
                cboUnits.Properties.Items.Add("Cu Ft")
                cboUnits.Properties.Items.Add("Cu Ins")
                cboUnits.Properties.Items.Add("Pc")
                cboUnits.Properties.Items.Add("Doz")
                cboUnits.Properties.Items.Add("Grs")
                cboUnits.Properties.Items.Add("Oz")
                cboUnits.Properties.Items.Add("Lbs")
            Case 1 'Metric Units
                cboUnits.Properties.Items.Add("M")
                cboUnits.Properties.Items.Add("Cm")
                cboUnits.Properties.Items.Add("Mm")
                cboUnits.Properties.Items.Add("Sq M")
                cboUnits.Properties.Items.Add("Sq Cm")
                cboUnits.Properties.Items.Add("Sq Mm")
                cboUnits.Properties.Items.Add("Cu M")
                cboUnits.Properties.Items.Add("Cu Cm")
                cboUnits.Properties.Items.Add("Cu Mm")
                cboUnits.Properties.Items.Add("Pc")
                cboUnits.Properties.Items.Add("Doz")
                cboUnits.Properties.Items.Add("Grs")
                cboUnits.Properties.Items.Add("Grm")
                cboUnits.Properties.Items.Add("Kg")
        End Select

        Select Case udtGlobal.iUnits
            Case 0 'English Units
                cboSizeUnits.Properties.Items.Add("Yds")
                cboSizeUnits.Properties.Items.Add("Ft")
                cboSizeUnits.Properties.Items.Add("Ins")
                cboSizeUnits.Properties.Items.Add("Sq Yds")
                cboSizeUnits.Properties.Items.Add("Sq Ft")
                cboSizeUnits.Properties.Items.Add("Sq Ins")
                cboSizeUnits.Properties.Items.Add("Cu Yds")
                cboSizeUnits.Properties.Items.Add("Cu Ft")
                cboSizeUnits.Properties.Items.Add("Cu Ins")
                cboSizeUnits.Properties.Items.Add("Pc")
                cboSizeUnits.Properties.Items.Add("Doz")
                cboSizeUnits.Properties.Items.Add("Grs")
                cboSizeUnits.Properties.Items.Add("Oz")
                cboSizeUnits.Properties.Items.Add("Lbs")
            Case 1 'Metric Units
                cboSizeUnits.Properties.Items.Add("M")
                cboSizeUnits.Properties.Items.Add("Cm")
                cboSizeUnits.Properties.Items.Add("Mm")
                cboSizeUnits.Properties.Items.Add("Sq M")
                cboSizeUnits.Properties.Items.Add("Sq Cm")
                cboSizeUnits.Properties.Items.Add("Sq Mm")
                cboSizeUnits.Properties.Items.Add("Cu M")
                cboSizeUnits.Properties.Items.Add("Cu Cm")
                cboSizeUnits.Properties.Items.Add("Cu Mm")
                cboSizeUnits.Properties.Items.Add("Pc")
                cboSizeUnits.Properties.Items.Add("Doz")
                cboSizeUnits.Properties.Items.Add("Grs")
                cboSizeUnits.Properties.Items.Add("Grm")
                cboSizeUnits.Properties.Items.Add("Kg")
        End Select

    End Sub

    ''' <summary>
    ''' Adds one pattern row from slot i of the sheet arrays. The row number is the list's current
    ''' count plus 1, not i plus 1, so rows are numbered 1, 2, 3 as long as they are added in order.
    ''' The column order (piece, qty, group, material, cut, fuse, comments) must match
    ''' btnAddPattern_Click. A failure is reported and the caller's loop moves on to the next row.
    ''' </summary>
    Private Sub LoadPatternsListView(ByVal i As Integer)

        Try
            Dim lvwItem As ListViewItem

            lvwItem = New ListViewItem

            lvwItem.Text = CStr(lvwPatterns.Items.Count + 1)

            'Add name 
            lvwItem.SubItems.Add(udtPatternSpecSheet.PieceNames(i))
            lvwItem.SubItems.Add(udtPatternSpecSheet.PatternQty(i))
            lvwItem.SubItems.Add(udtPatternSpecSheet.MaterialGroup(i))
            lvwItem.SubItems.Add(udtPatternSpecSheet.MaterialName(i))
            lvwItem.SubItems.Add(udtPatternSpecSheet.PatternCut(i))
            lvwItem.SubItems.Add(udtPatternSpecSheet.PatternFuse(i))
            lvwItem.SubItems.Add(udtPatternSpecSheet.PatternComments(i))

            'Add item to view
            lvwPatterns.Items.Add(lvwItem).Tag = lvwItem

            'Clean up
            lvwItem = Nothing

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds one trim row: the name first, then quantity and size, each joined with its unit by a
    ''' space. For example, TrimQty "3" and TrimUnits "Pc" show as "3 Pc".
    ''' </summary>
    Private Sub LoadTrimsListView(ByVal i As Integer)

        Try
            Dim lvwItem As ListViewItem

            lvwItem = New ListViewItem

            lvwItem.Text = udtPatternSpecSheet.TrimName(i)

            'Add trim data 
            lvwItem.SubItems.Add(udtPatternSpecSheet.TrimQty(i) & " " & udtPatternSpecSheet.TrimUnits(i))
            lvwItem.SubItems.Add(udtPatternSpecSheet.TrimSize(i) & " " & udtPatternSpecSheet.TrimSizeUnits(i))
            lvwItem.SubItems.Add(udtPatternSpecSheet.TrimComments(i))

            'Add item to view
            lvwTrims.Items.Add(lvwItem).Tag = lvwItem

            'Clean up
            lvwItem = Nothing

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds one root node per pattern piece. The text is upper-cased, while Tag keeps the
    ''' original name for the click handler. Clearing first lets the method run again without
    ''' duplicating nodes.
    ''' </summary>
    Private Sub SetPatternTree()

        Dim i As Integer = 0
        Dim ii As Integer = 0

        'first clear out trees just in case this sub has been called once before via double click combo pick.
        tvPatterns.Nodes.Clear()

        For i = 0 To (udtPatterns.NumPieces - 1)

            ' Image index wraps once: pieces 0 to 9 use images 0 to 9, and piece 12 uses image 2.
            ' Only 10 is subtracted, so piece 25 would ask for image 15.
            If i > 9 Then
                ii = i - 10
            Else
                ii = i
            End If

            RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
            RootNode.Tag = udtPatterns.PieceNames(i)

            'put them IN a group
            'THIS DETERMINES FOLDER AND PAPERCLIP PIC
            RootNode.ImageIndex = ii
            RootNode.SelectedImageIndex = ii

        Next i

        ' The first node is selected, but RootNode still holds the last node added, so ExpandAll
        ' and EnsureVisible act on that last node.
        tvPatterns.SelectedNode = tvPatterns.Nodes(0)
        RootNode.ExpandAll()
        RootNode.EnsureVisible()

    End Sub

#End Region

#Region " Button Click Events "

    ''' <summary>
    ''' The three Open buttons share this handler. Each button's Tag holds 1, 2 or 3, which picks
    ''' both the picture box and the Image1 to Image3 field.
    ''' </summary>
    Private Sub btnOpenPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen2.Click, btnOpen3.Click, btnOpen1.Click

        Dim sFullPath As String = ""
        Dim sImageName As String = ""
        Dim sExt As String = ""

        Dim iIndex As Integer = CInt(CType(sender, SimpleButton).Tag)

        ' The image folder is read again from the report settings on every click rather than taken
        ' from the load.
        GetReportsFilePath("Pattern Spec", sReportPath, sImagePath)

        Dim sImageFolder As String = sImagePath

        Try
            CD1.DefaultExt = ".png"
            CD1.Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG|Bitmap (*.bmp)|*.bmp"
            CD1.AddExtension = True
            CD1.FileName = ""

            If CD1.ShowDialog() = DialogResult.OK Then
                ' The old picture is cleared before the new file is checked.
                picPhoto(iIndex).Image = Nothing

                sFullPath = CD1.FileName

                If sFullPath <> "" Then
                    sExt = GetFileExtension(sFullPath)

                    ' The stored name is the style number, "_photo" and the index, plus whatever
                    ' GetFileExtension returns for the chosen file. So photo 2 of a given style
                    ' always gets the same name, whatever the source file was called.
                    sImageName = udtStyle.StyleNum & "_photo" & CStr(iIndex) & sExt

                    Select Case iIndex
                        Case 1
                            udtPatternSpecSheet.Image1 = sImageName
                        Case 2
                            udtPatternSpecSheet.Image2 = sImageName
                        Case 3
                            udtPatternSpecSheet.Image3 = sImageName
                    End Select

                    ' OpenPhoto receives the folder, the new name and the source path; the sheet
                    ' field has already been set to the new name.
                    OpenPhoto(iIndex, sImageFolder, sImageName, sFullPath)
                End If
            End If

            ' The sheet is marked unsaved even when the dialog is cancelled.
            bSavePatterns = False

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub btnClearPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear2.Click, btnClear3.Click, btnClear1.Click

        Dim iIndex As Integer = CInt(CType(sender, SimpleButton).Tag)

        Try
            sMsg = "This command cannot be undone. Clear the image?"
            ' Answer 2 from the two-button CustomBox is treated as confirmation, the same as in
            ' btnDone_Click.
            iResponse = CustomBox(sMsg, 2)

            If iResponse = 2 Then
                GetReportsFilePath("Pattern Spec", sReportPath, sImagePath)

                Select Case iIndex
                    Case 1
                        picPhoto(1).Image = Nothing

                        ' The file is deleted only if it exists and FileInUse reports it free. The
                        ' field is cleared either way, so a locked file stays on disk but the
                        ' sheet no longer refers to it.
                        If System.IO.File.Exists(sImagePath & udtPatternSpecSheet.Image1) = True And _
                            FileInUse(sImagePath & udtPatternSpecSheet.Image1) = False Then
                            Kill(sImagePath & udtPatternSpecSheet.Image1)
                        End If

                        udtPatternSpecSheet.Image1 = ""

                    Case 2
                        picPhoto(2).Image = Nothing

                        If System.IO.File.Exists(sImagePath & udtPatternSpecSheet.Image2) = True And _
                            FileInUse(sImagePath & udtPatternSpecSheet.Image2) = False Then
                            Kill(sImagePath & udtPatternSpecSheet.Image2)
                        End If

                        udtPatternSpecSheet.Image2 = ""

                    Case 3
                        picPhoto(3).Image = Nothing

                        If System.IO.File.Exists(sImagePath & udtPatternSpecSheet.Image3) = True And _
                            FileInUse(sImagePath & udtPatternSpecSheet.Image3) = False Then
                            Kill(sImagePath & udtPatternSpecSheet.Image3)
                        End If

                        udtPatternSpecSheet.Image3 = ""

                End Select
            End If

            ' The sheet is marked unsaved even when the user declines.
            bSavePatterns = False

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub btnDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick

        ' The prompt appears only when bSavePatterns is False. CheckForPatternSpecTableName
        ' decides the path: False leads to an insert via SavePatternSpecSheetRecord, True to an
        ' update.
        If bSavePatterns = False Then
            sMsg = "Pattern specification sheet has not been saved.  Save pattern specification sheet?"
            iResponse = CustomBox(sMsg, 2)

            If iResponse = 2 Then
                If CheckForPatternSpecTableName() = False Then
                    SavePatternSpecSheetRecord()
                Else
                    UpdatePatternSpecSheetRecord()
                End If
            End If
        End If

        ' The form is disposed first; the welcome form is then shown through the shared gsFormFlag
        ' and ShowForm.
        Me.Dispose()

        gsFormFlag = "frmWelcome"
        ShowForm()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick
        Try
            ' Landscape is set before the HTML is generated. Printing happens only if
            ' PrintPatternSpecSheetHTML actually produced the file; the document is loaded into
            ' the RTF control, styled, given a footer with the style number and printed.
            gbLandscapeMode = True

            GetHTMLPath("Pattern Spec", sHTMLName)

            PrintPatternSpecSheetHTML(sHTMLName)

            If System.IO.File.Exists(sHTMLName) = True Then
                RTFLoadDocument(sHTMLName)
                SetRTFPageStyle()
                RTFAddPaginationFooter(udtStyle.StyleNum, True)
                PrintRTFDocument(True)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditor.ItemClick
        ' This local sImagePath shadows the form-level one, so opening the report editor leaves
        ' the photo folder used elsewhere unchanged.
        Dim sPath As String = ""
        Dim sImagePath As String = ""

        Try
            gbLandscapeMode = True

            GetReportsFilePath("Pattern Spec", sPath, sImagePath)
            GetHTMLPath("Pattern Spec", sHTMLName)

            PrintPatternSpecSheetHTML(sHTMLName)

            ' frmReport reads these globals: the HTML to open, and a save target made of the
            ' report folder plus the sheet name. gsPrevFormLoadedFlag records which form opened
            ' it.
            gsReportDocLoad = sHTMLName
            gsReportDocSave = sPath & udtPatternSpecSheet.Name

            gsPrevFormLoadedFlag = Me.Name

            My.Forms.frmReport.MdiParent = My.Forms.frmMain
            My.Forms.frmReport.Show()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        My.Forms.frmHelp.Show()
    End Sub
    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick

        Try
            ' Notes and date are copied from the controls into the record before it is written,
            ' because the save routines work from udtPatternSpecSheet.
            udtPatternSpecSheet.Comments = rtfNotes.Text

            udtPatternSpecSheet.DateCreated = txtDateCreated.Text.ToString

            If CheckForPatternSpecTableName() = False Then
                SavePatternSpecSheetRecord()
            Else
                UpdatePatternSpecSheetRecord()
            End If

            sMsg = "The pattern specification sheet has been saved."
            iResponse = CustomBox(sMsg, 1)

            ' After the first save the sheet counts as existing, so reopening it restores its
            ' contents. The style record is also marked as having a spec sheet.
            udtPatternSpecSheet.EditFlag = True

            udtStyle.PatternSpecSheet = True
            UpdateStyleRecord()

            ' This is set last, so an exception in any step above leaves the sheet marked unsaved
            ' and btnDone will prompt again.
            bSavePatterns = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The form's New button also routes here, closing this form and returning to spec setup as an
    ''' MDI child of frmMain.
    ''' </summary>
    Private Sub btnBack_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick, btnNew.Click
        Me.Dispose()

        My.Forms.frmSpecSetup.MdiParent = My.Forms.frmMain
        My.Forms.frmSpecSetup.Show()
    End Sub

#End Region

#Region " TreeView Events "

    Private Sub tvPatterns_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvPatterns.NodeMouseClick

        If bIsLoading = True Then Exit Sub

        ' The piece name comes from the node's Tag, which keeps the original case.
        ' btnAddPattern_Click refuses to add a row until sPieceName is non-empty.
        sPieceName = "'"
        sPieceName = (e.Node.Tag).ToString()
        txtPatternName.Text = sPieceName

    End Sub

    Private Sub tvTrims_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvTrims.NodeMouseClick

        If bIsLoading = True Then Exit Sub

        ' When the node's Tag is empty the material record is not reloaded, so the units of the
        ' previously loaded material are applied again.
        sTrimName = ""
        sTrimName = (e.Node.Tag).ToString()
        udtMaterial.Name = sTrimName

        If udtMaterial.Name <> "" Then
            LoadMaterialRecord()
        End If

        If udtMaterial.Units <> "" Then
            cboUnits.Text = udtMaterial.Units
        End If

    End Sub

#End Region

#Region " ComboBox Events "

    Private Sub cboMaterialGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMaterialGroup.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim sMaterialGroup As String = cboMaterialGroup.Text

        ' The fabric list is emptied before it is refilled for the new group, so entries from the
        ' previous group never remain.
        cboSpecFabrics.Properties.Items.Clear()
        cboSpecFabrics.Text = ""

        LoadPatternSpecsFabricsCombo(sMaterialGroup)

    End Sub

    Private Sub cboFabric_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFabric.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        ' The material record is reloaded only when a fabric name is present; an empty selection
        ' keeps the previous record.
        udtMaterial.Name = ""
        udtMaterial.Name = cboFabric.Text

        If udtMaterial.Name <> "" Then
            LoadMaterialRecord()
        End If

    End Sub

#End Region

#Region " Add Button Click "

    ''' <summary>
    ''' Appends one pattern row to both the list and the sheet arrays, using the piece picked in the
    ''' tree.
    ''' </summary>
    Private Sub btnAddPattern_Click(sender As Object, e As EventArgs) Handles btnAddPattern.Click

        Dim dPatternQty As Double = 0
        Dim sPatternCut As String = ""
        Dim sPatternComments As String = ""
        Dim sPatternFuse As String = ""

        Try
            Dim lvwItem As ListViewItem

            If sPieceName <> "" Then
                ' An empty group or fabric combo does not clear udtMaterial, so the last group and
                ' name used carry over into the new row.
                If cboMaterialGroup.Text <> "" Then
                    udtMaterial.Group = cboMaterialGroup.Text
                End If

                If cboFabric.Text <> "" Then
                    udtMaterial.Name = cboFabric.Text
                End If

                ' CDbl throws on non-numeric text. The exception reaches GeneralErrorNoDialog
                ' before any row is added, so nothing changes. An empty box stores "0"; "2.5"
                ' stores "2.5".
                If txtPatternQty.Text <> "" Then
                    dPatternQty = CDbl(txtPatternQty.Text)
                End If

                If txtCut.Text <> "" Then
                    sPatternCut = txtCut.Text
                End If

                If txtFuse.Text <> "" Then
                    sPatternFuse = txtFuse.Text
                End If

                If txtPatternComments.Text <> "" Then
                    sPatternComments = txtPatternComments.Text
                End If

                ' With upper bound 40, PatternCount 41 is refused, so 41 rows fit.
                If udtPatternSpecSheet.PatternCount > UBound(udtPatternSpecSheet.PieceNames) Then
                    sMsg = "No more patterns can be added to this sheet."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                lvwItem = New ListViewItem

                lvwItem.Text = CStr(lvwPatterns.Items.Count + 1)

                'Add name 
                lvwItem.SubItems.Add(sPieceName)
                lvwItem.SubItems.Add(CStr(dPatternQty))
                lvwItem.SubItems.Add(udtMaterial.Group)
                lvwItem.SubItems.Add(udtMaterial.Name)
                lvwItem.SubItems.Add(sPatternCut)
                lvwItem.SubItems.Add(sPatternFuse)
                lvwItem.SubItems.Add(sPatternComments)

                'Add item to view
                lvwPatterns.Items.Add(lvwItem).Tag = lvwItem

                'Clean up
                lvwItem = Nothing

                ' The row is written at index PatternCount, the next free slot. PatternCount is
                ' then taken from the list count, which keeps the arrays and the list in step as
                ' long as they began equal.
                udtPatternSpecSheet.PieceNames(udtPatternSpecSheet.PatternCount) = sPieceName
                udtPatternSpecSheet.MaterialGroup(udtPatternSpecSheet.PatternCount) = udtMaterial.Group
                udtPatternSpecSheet.MaterialName(udtPatternSpecSheet.PatternCount) = udtMaterial.Name
                udtPatternSpecSheet.PatternQty(udtPatternSpecSheet.PatternCount) = CStr(dPatternQty)
                udtPatternSpecSheet.PatternCut(udtPatternSpecSheet.PatternCount) = sPatternCut
                udtPatternSpecSheet.PatternFuse(udtPatternSpecSheet.PatternCount) = sPatternFuse
                udtPatternSpecSheet.PatternComments(udtPatternSpecSheet.PatternCount) = sPatternComments

                udtPatternSpecSheet.PatternCount = lvwPatterns.Items.Count

                txtPatternQty.Text = ""
                txtCut.Text = ""
                txtFuse.Text = ""
                txtPatternComments.Text = ""
                ' The piece is cleared so that each further row needs a fresh tree click.
                sPieceName = ""

                bSavePatterns = False
            Else
                sMsg = "Please select the pattern to add."
                iResponse = CustomBox(sMsg, 1)
            End If

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

#End Region

End Class
