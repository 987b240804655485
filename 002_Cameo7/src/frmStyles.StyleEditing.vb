' Handles the style-sheet editor: it loads a selected style into the form's controls, saves and
' deletes it, picks and clears its two images, prints or reports it, and reacts to the style list
' and its filters. The methods share form and module state rather than parameters. The udt
' structures (udtStyle, udtPatterns, udtColor, udtShow, udtGlobal) carry record data,
' sMsg/iResponse carry CustomBox prompts, bIsLoading mutes handlers while the form fills, and
' bStyleSaved gates Print and Report. A single click in tvStyles sets udtStyle.StyleNum;
' OpenStyle, SaveStyleSheet and the image buttons all build on that value.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmStyles
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the editor from the style whose number is already in udtStyle.StyleNum, typically set
    ''' by a tree click; with no number it only shows a prompt. Any exception is routed to
    ''' GeneralError with this method's name.
    ''' </summary>
    Private Sub OpenStyle()
        Dim sAppliedColors$ = ""

        Try

            If udtStyle.StyleNum = "" Then
                sMsg = "Please select a style to open."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' The sheet is cleared before the style record is loaded, and the controls below are
            ' then filled from the udtStyle fields that the load populates.
            ClearStyleSheet()
            LoadStyleRecord()

            ' Schedule data is read only when the style's Schedule flag is set; otherwise the
            ' schedule controls keep whatever the clear left.
            If udtStyle.Schedule Then
                LoadStyleScheduleRecord()
                LoadStyleScheduleSheetControls()
            End If

            txtStyleNum.Text = udtStyle.StyleNum
            txtStyleName.Text = udtStyle.StyleName
            cboSeason.Text = udtStyle.Season
            cboGarmentType.Text = udtStyle.sGarmentType
            txtDescription.Text = udtStyle.Description
            txtDate.Text = udtStyle.DateCreated

            ' The stored Colors text is shown first, then replaced when a palette is named. The
            ' rebuilt text holds one "code-name;" entry per palette color, so two colors give
            ' "code1-name1;code2-name2;".
            txtColors.Text = udtStyle.Colors
            If udtStyle.ColorPaletteName <> "" Then
                udtColor.Name = udtStyle.ColorPaletteName
                Call LoadColorRecord()
                ' The swatch loop runs NumColors times, while the no-palette branch and
                ' btnClearColors treat picColors as ten boxes (0 to 9), so a palette is expected
                ' to hold at most ten colors.
                For i = 0 To udtColor.NumColors - 1
                    picColors(i).BackColor = udtColor.Color(i)
                    sAppliedColors = sAppliedColors & udtColor.ColorCode(i) & "-" & udtColor.ColorName(i) & ";"
                Next i
                txtColors.Text = sAppliedColors
            Else
                ' With no palette, all ten swatches go white and udtColor is emptied, so a palette
                ' from a previously opened style is not shown for this one.
                For j = 0 To 9
                    picColors(j).BackColor = System.Drawing.Color.White
                Next j
                udtColor.Name = ""
                udtColor.NumColors = 0
            End If

            If udtStyle.PatternSheet Then

                LoadPatternRecord()
                LoadDartTypesRecord()

                tvPatterns.Nodes.Clear()

                ' Adds one tree branch per pattern piece. SetPatternTree reads every per-piece
                ' array at the same index i.
                For i = 0 To udtPatterns.NumPieces - 1
                    SetPatternTree(i)
                Next i

                ' ModuleType is set before GetPatternFilePath is called. The drawing file name is
                ' then gsFilePath, the style number and gsFileExt joined with no separator.
                udtGlobal.ModuleType = 1
                GetPatternFilePath()
                sFileName = gsFilePath & udtStyle.StyleNum & gsFileExt

                ' The CAD control is switched to preview mode and emptied before LoadLAS, so only
                ' this style's drawing is shown. Erased entities are then purged and the view is
                ' zoomed to fit.
                CAD1.SetAutoFocus(False)
                CAD1.ShowScrollBars(False)
                CAD1.SetConstructionPoint(False)
                CAD1.InterceptCommand(True)
                CAD1.SetPreviewMode(True)
                CAD1.ClearDrawing()
                CAD1.RedrawTool()

                CAD1.LoadLAS(sFileName)
                CAD1.PurgeErased()
                CAD1.ZoomAllTool()
            End If

            lblMilestone0.Text = "Schedule: " & GetYesNo(udtStyle.Schedule)
            lblMilestone1.Text = "Patterns Done: " & GetYesNo(udtStyle.PatternSheet)
            ' Tags and Rules count as done when their counters reach NumPieces. With no pieces and
            ' zero counters, 0 = 0 also shows Yes.
            If udtPatterns.TagsDone = udtPatterns.NumPieces Then
                lblMilestone2.Text = "Tags Done: Yes"
            Else
                lblMilestone2.Text = "Tags Done: No"
            End If

            If udtPatterns.RulesDone = udtPatterns.NumPieces Then
                lblMilestone3.Text = "Rules Done: Yes"
            Else
                lblMilestone3.Text = "Rules Done: No"
            End If
            lblMilestone4.Text = "Made to Fit Done: " & GetYesNo(udtStyle.MTFDone)
            ' Grading counts as done when either of the two grading flags is set.
            If udtStyle.CALRAFENGradingDone Or udtStyle.MGRGradingDone Then
                lblMilestone5.Text = "Grading Done: Yes"
            Else
                lblMilestone5.Text = "Grading Done: No"
            End If

            lblMilestone6.Text = "Layout Done: " & GetYesNo(udtStyle.LayoutSaved)
            lblMilestone7.Text = "Specifications Done: " & GetYesNo(udtStyle.SpecSheet)
            lblMilestone8.Text = "Sewing Specs done: " & GetYesNo(udtStyle.SewingSpecSheet)
            lblMilestone9.Text = "Costing Done: " & GetYesNo(udtStyle.CostSheet)
            lblMilestone10.Text = "Pattern Specs Done: " & GetYesNo(udtStyle.PatternSpecSheet)

            ' Each image loads only when a name is stored and the file exists in the folder
            ' GetReportsFilePath returns in sImagePath; otherwise the picture box is left as it
            ' was.
            If udtStyle.Sketch <> "" Then
                GetReportsFilePath("Style", sReportPath, sImagePath)
                If File.Exists(sImagePath & udtStyle.Sketch) Then
                    picPhoto1.Load(sImagePath & udtStyle.Sketch)
                End If
            End If

            If udtStyle.TechDrawing <> "" Then
                GetReportsFilePath("Tech Drawing", sReportPath, sImagePath)
                If File.Exists(sImagePath & udtStyle.TechDrawing) Then
                    picPhoto2.Load(sImagePath & udtStyle.TechDrawing)
                End If
            End If
            chkStyleActive.Checked = udtStyle.StyleActive
            ' Marks the shown style as matching its stored record, which btnPrint and btnReport
            ' require.
            bStyleSaved = True

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one root node per piece, using its upper-cased name, with child rows for type, body
    ''' side and each positive dart count; ImageIndex 0 to 9 picks the icon for each row kind. The
    ''' root, type and side nodes are tagged with the Integer index i, while the dart rows are
    ''' tagged with the piece name as a String, so code that reads Tag gets a different type
    ''' depending on the row.
    ''' </summary>
    Private Sub SetPatternTree(ByVal i As Integer)
        RootNode = tvPatterns.Nodes.Add(udtPatterns.PieceNames(i).ToUpper)
        RootNode.Tag = i
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Pattern Type: " & udtPatterns.PieceTypes(i))
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = i

        ' Maps the body-side code "0", "1" or "2" to Right, Left or Both. Any other code leaves
        ' sBodySide as it was, so the text from the previous piece would be reused.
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
        Nodx.Tag = i

        ' Each dart row is added only for a positive count; a count of zero or less adds no row.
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

        ' Expands the new branch and scrolls it into view, so the last piece added stays visible.
        RootNode.ExpandAll()
        RootNode.EnsureVisible()
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnSave.ItemClick
        Call SaveStyleSheet()
    End Sub
    ''' <summary>
    ''' Saves the form into a style record. Saving is refused in evaluation mode (gbRetailMode
    ''' False), and the checks run in a fixed order: number, then garment type, then season. The
    ''' first empty field stops the save with a prompt.
    ''' </summary>
    Private Sub SaveStyleSheet()
        Try
            If gbRetailMode = False Then
                sMsg = "This program is running in evaluation mode.  Saving style sheets has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' The number passes through ReplaceHyphen with "_" before the empty check. The stored
            ' key can therefore differ from the text box, which is not updated.
            udtStyle.StyleNum = ReplaceHyphen(txtStyleNum.Text, "_")
            udtStyle.sGarmentType = cboGarmentType.Text
            udtStyle.Season = cboSeason.Text
            If udtStyle.StyleNum = "" Then
                sMsg = "Please enter a style number."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If udtStyle.sGarmentType = "" Then
                sMsg = "Please select the garment type."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If udtStyle.Season = "" Then
                sMsg = "Please select the season."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            udtStyle.StyleName = txtStyleName.Text
            udtStyle.Description = txtDescription.Text
            udtStyle.Colors = txtColors.Text
            udtStyle.DateCreated = txtDate.Text

            ' Schedule is recomputed from all twelve "use" checkboxes. It becomes True if any one
            ' is checked, for example only chkUse(5), and stays False when none are.
            udtStyle.Schedule = False
            For i = 0 To 11
                If chkUse(i).Checked Then udtStyle.Schedule = True
            Next

            ' The schedule is saved before the sheet is added. The list filter's body type is then
            ' synced to the global body type, and the list is reloaded so the saved style appears
            ' in it.
            Call SaveStyleSchedule()
            Call AddStyleSheet()

            udtShow.ShowBodyType = udtGlobal.BodyType
            cboShowBodyType.SelectedIndex = udtShow.ShowBodyType
            Call LoadStylesListBox()
            bStyleSaved = True
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletion runs only when CustomBox returns 2 for the Yes/No prompt; any other result cancels
    ''' it.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.ItemClick
        Dim sConfirm As String = ""
        sMsg = "This command CANNOT be undone and will completely remove the selected style sheets and all pattern files associated with this style."
        sConfirm = "  Press YES to delete the style definition and pattern files.  Press NO to cancel deletion."
        iResponse = CustomBox(sMsg & sConfirm, 2)
        If iResponse = 2 Then
            Call DeleteStyleSheet()
        End If
    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    ''' <summary>
    ''' Done and Home share this handler. View 2, which cboShowView uses to open frmFilter, is reset
    ''' to 0 before the global settings are saved, and then the welcome form is shown through
    ''' gsFormFlag.
    ''' </summary>
    Private Sub btnDone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDone.ItemClick, btnHome.ItemClick
        Me.Dispose()
        If udtShow.ShowView = 2 Then
            udtShow.ShowView = 0
        End If
        Call UpdateGlobalSettings()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub
    ''' <summary>
    ''' After confirmation (result 2), empties the color text, the palette count and all ten
    ''' swatches. udtStyle.ColorPaletteName is not changed here.
    ''' </summary>
    Private Sub btnClearColors_Click(sender As Object, e As EventArgs) Handles btnClearColors.Click
        sMsg = "This command cannot be undone.  Clear colors?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            txtColors.Text = ""
            udtColor.NumColors = 0
            For i = 0 To 9
                picColors(i).BackColor = Drawing.Color.White
                udtColor.Color(i) = Nothing
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Picks the sketch image. A style number is required because the stored name is built from it;
    ''' if no style is open, the number comes from the text box.
    ''' </summary>
    Private Sub btnOpen1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnOpenPic1.Click
        Dim sFileNamePath$ = ""
        Dim sFileNameExt$ = ""
        Dim sFileNameChange$ = ""
        Dim sNewFileName$ = ""
        Dim sNewFileNamePath$ = ""
        Dim iPhotoNum% = 1

        Try
            If udtStyle.StyleNum = "" Then
                If txtStyleNum.Text = "" Then
                    sMsg = "Please enter a style name."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                Else
                    udtStyle.StyleNum = txtStyleNum.Text
                End If
            End If

            Call GetReportsFilePath("Style", sReportPath, sImagePath)
            ' The image folder is copied right after GetReportsFilePath fills sImagePath, and this
            ' copy is what OpenPhoto receives.
            Dim temp As String = sImagePath

            ' The dialog offers PNG, JPG, JPEG and BMP files, starts in the image folder and
            ' restores the working directory afterwards.
            CD1.DefaultExt = ".png"
            CD1.Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG|Bitmap (*.bmp)|*.bmp"
            CD1.AddExtension = True
            CD1.FileName = ""
            CD1.InitialDirectory = sImagePath
            CD1.RestoreDirectory = True

            If CD1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                picPhoto1.Image = Nothing
                sFileNamePath = CD1.FileName
                If sFileNamePath <> "" Then
                    sFileNameExt = GetFileExtension(sFileNamePath)
                    ' The stored name is the style number, "_Sketch" and the chosen file's
                    ' extension from GetFileExtension. Each style therefore keeps one sketch name
                    ' per extension, whatever the source file was called.
                    sFileNameChange = udtStyle.StyleNum & "_Sketch" & sFileNameExt
                    udtStyle.Sketch = sFileNameChange
                    Call OpenPhoto(iPhotoNum, temp, sFileNameChange, sFileNamePath)
                End If
            End If

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Does the same as btnOpen1 for the tech drawing: photo number 2, the "Tech Drawing" folder
    ''' and a "_TechDrawing" suffix. This dialog's starting directory is not set.
    ''' </summary>
    Private Sub btnOpen2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnOpenPic2.Click
        Dim sFileNamePath$ = ""
        Dim sFileNameExt$ = ""
        Dim sFileNameChange$ = ""
        Dim sNewFileName$ = ""
        Dim sNewFileNamePath$ = ""
        Dim iPhotoNum% = 2

        Try

            If udtStyle.StyleNum = "" Then
                If txtStyleNum.Text = "" Then
                    sMsg = "Please enter a style name."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                Else
                    udtStyle.StyleNum = txtStyleNum.Text
                End If
            End If

            Call GetReportsFilePath("Tech Drawing", sReportPath, sImagePath)
            Dim temp As String = sImagePath

            CD1.DefaultExt = ".png"
            CD1.Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG|Bitmap (*.bmp)|*.bmp"
            CD1.AddExtension = True
            CD1.FileName = ""

            If CD1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' The second picture is cleared through the picPhoto array at index 2, not through
                ' picPhoto2 directly.
                picPhoto(2).Image = Nothing
                sFileNamePath = CD1.FileName
                If sFileNamePath <> "" Then
                    sFileNameExt = GetFileExtension(sFileNamePath)
                    sFileNameChange = udtStyle.StyleNum & "_TechDrawing" & sFileNameExt
                    udtStyle.TechDrawing = sFileNameChange
                    Call OpenPhoto(iPhotoNum, temp, sFileNameChange, sFileNamePath)
                End If
            End If

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Removes the sketch from the form and deletes its file only if the file exists and FileInUse
    ''' reports it free. Because "And" evaluates both sides, FileInUse runs even when the file is
    ''' missing. With an empty Sketch the path is just the folder, which File.Exists reports as
    ''' false, so nothing is deleted.
    ''' </summary>
    Private Sub btnClear1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnClearPic1.Click
        picPhoto1.Image = Nothing
        GetReportsFilePath("Style", sReportPath, sImagePath)
        If File.Exists(sImagePath & udtStyle.Sketch) And Not FileInUse(sImagePath & udtStyle.Sketch) Then
            Kill(sImagePath & udtStyle.Sketch)
        End If
        udtStyle.Sketch = ""
    End Sub
    Private Sub btnClear2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnClearPic2.Click
        picPhoto2.Image = Nothing
        GetReportsFilePath("Tech Drawing", sReportPath, sImagePath)
        If File.Exists(sImagePath & udtStyle.TechDrawing) And Not FileInUse(sImagePath & udtStyle.TechDrawing) Then
            Kill(sImagePath & udtStyle.TechDrawing)
        End If
        ' The stored name is cleared whether or not the file was deleted.
        udtStyle.TechDrawing = ""
    End Sub
    ''' <summary>
    ''' A single click only records the selected style number and is ignored while the form loads; a
    ''' double click also opens the style.
    ''' </summary>
    Private Sub tvStyles_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseClick
        If bIsLoading = True Then Exit Sub
        udtStyle.StyleNum = e.Node.Tag.ToString
    End Sub
    Private Sub tvStyles_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles tvStyles.NodeMouseDoubleClick
        udtStyle.StyleNum = e.Node.Tag.ToString
        If udtStyle.StyleNum <> "" Then OpenStyle()
    End Sub
    ''' <summary>
    ''' Stores the expand choice in udtShow before applying it to the tree.
    ''' </summary>
    Private Sub chkExpand_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles chkExpand.CheckedChanged
        If bIsLoading = True Then Exit Sub
        udtShow.StylesExpand = chkExpand.Checked
        Select Case udtShow.StylesExpand
            Case True
                tvStyles.ExpandAll()
            Case False
                tvStyles.CollapseAll()
        End Select
    End Sub
    Private Sub cboShowGarment_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboShowGarment.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtShow.ShowGarmentType = cboShowGarment.Text
        LoadStylesListBox()
    End Sub
    ''' <summary>
    ''' cboBodyType and cboShowBodyType mirror each other. Assigning the other combo's SelectedIndex
    ''' can raise its handler, which copies the same value back and reloads the combos and the list
    ''' again.
    ''' </summary>
    Private Sub cboBodyType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboBodyType.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtGlobal.BodyType = cboBodyType.SelectedIndex
        udtShow.ShowBodyType = udtGlobal.BodyType
        cboShowBodyType.SelectedIndex = udtShow.ShowBodyType
        LoadGarmentTypeCombo()
        LoadShowGarmentTypeCombo()
        LoadStylesListBox()
    End Sub
    Private Sub cboShowBodyType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboShowBodyType.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtShow.ShowBodyType = cboShowBodyType.SelectedIndex
        udtGlobal.BodyType = udtShow.ShowBodyType
        cboBodyType.SelectedIndex = udtGlobal.BodyType
        LoadGarmentTypeCombo()
        LoadShowGarmentTypeCombo()
        LoadStylesListBox()
    End Sub
    Private Sub cboShowSeason_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboShowSeason.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtShow.ShowSeason = cboShowSeason.Text
        LoadStylesListBox()
    End Sub
    ''' <summary>
    ''' View 2 opens the filter dialog modally; every other view reloads the list directly.
    ''' </summary>
    Private Sub cboShowView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles cboShowView.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtShow.ShowView = cboShowView.SelectedIndex
        Select Case udtShow.ShowView
            Case 2
                frmFilter.ShowDialog()
            Case Else
                LoadStylesListBox()
        End Select
    End Sub
    Private Sub btnColors_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnColors.Click
        frmColors.ShowDialog()
    End Sub
    ''' <summary>
    ''' One handler serves all twelve checkboxes. Each checkbox's Tag is its row index into chkUse,
    ''' txtMilestone, dtTarget, dtActual, txtBy and UseDate, and it is used as an index under Option
    ''' Strict Off. This handler has no bIsLoading guard, so it also runs while the form loads.
    ''' </summary>
    Private Sub chkUse0_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles chkUse0.CheckedChanged, chkUse11.CheckedChanged, chkUse10.CheckedChanged, chkUse9.CheckedChanged, chkUse8.CheckedChanged, chkUse7.CheckedChanged, chkUse6.CheckedChanged, chkUse5.CheckedChanged, chkUse4.CheckedChanged, chkUse3.CheckedChanged, chkUse2.CheckedChanged, chkUse1.CheckedChanged
        srcChkEdit = sender
        If srcChkEdit Is Nothing Then Exit Sub
        txtMilestone(srcChkEdit.Tag).Enabled = chkUse(srcChkEdit.Tag).Checked
        dtTarget(srcChkEdit.Tag).Enabled = chkUse(srcChkEdit.Tag).Checked
        dtActual(srcChkEdit.Tag).Enabled = chkUse(srcChkEdit.Tag).Checked
        txtBy(srcChkEdit.Tag).Enabled = chkUse(srcChkEdit.Tag).Checked
        udtStyleSchedule.UseDate(srcChkEdit.Tag) = chkUse(srcChkEdit.Tag).Checked
    End Sub
    ''' <summary>
    ''' On resize the zoom-to-fit is requested with a delay of 100, and it is skipped while the
    ''' window is minimized.
    ''' </summary>
    Private Sub CAD1_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles CAD1.Resize
        If udtGlobal.WindowState <> FormWindowState.Minimized Then
            CAD1.DelayZoomAllTool(100)
        End If
    End Sub
    ''' <summary>
    ''' Printing requires bStyleSaved. The style is written to HTML, loaded as a rich-text document,
    ''' given the page style and a footer with the style number, and printed. If no HTML file
    ''' results, nothing prints and no message is shown.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnPrint.ItemClick
        If Not bStyleSaved Then
            sMsg = "Please save the style sheet and then select Print."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        GetHTMLPath("Style", sHTMLName)
        Call PrintStyleRecordHTML(sHTMLName)

        If File.Exists(sHTMLName) Then
            RTFLoadDocument(sHTMLName)
            Call SetRTFPageStyle()
            Call RTFAddPaginationFooter(udtStyle.StyleNum, True)
            Call PrintRTFDocument(True)
        End If
    End Sub
    ''' <summary>
    ''' Builds the same HTML, then passes its path and a save path (report folder plus style number)
    ''' to frmReport through the gsReportDoc globals before showing it as an MDI child.
    ''' </summary>
    Private Sub btnReport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnReport.ItemClick
        Try
            If Not bStyleSaved Then
                sMsg = "Please load or save the client record and then choose Report."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            GetReportsFilePath("Style", sReportPath, sImagePath)
            GetHTMLPath("Style", sHTMLName)

            Call PrintStyleRecordHTML(sHTMLName)

            gsReportDocLoad = sHTMLName
            gsReportDocSave = sReportPath & udtStyle.StyleNum

            frmReport.MdiParent = frmMain
            frmReport.Show()

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The schedule is cleared only when the confirmation returns 2.
    ''' </summary>
    Private Sub btnClearSchedule_Click(sender As Object, e As EventArgs) Handles btnClearSchedule.Click
        sMsg = "This command CANNOT be undone.  Clear style schedule?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            ClearStyleSchedule()
        End If
    End Sub
    ''' <summary>
    ''' Shows the overview viewer as an MDI child of frmMain.
    ''' </summary>
    Private Sub btnOverview_ItemClick(sender As Object, e As EventArgs) Handles btnOverview.ItemClick
        frmViewer.MdiParent = frmMain
        frmViewer.Show()
    End Sub
End Class
