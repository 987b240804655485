''' <summary>
''' Lets the user create or edit the sewing spec sheet of the current style: a grid bound to a
''' per-style SQL Server Compact table, a notes box and three optional photos, with save, print and
''' report actions. Load names the table and registers it in the master table. BindDataSQL then
''' fills SourceDataSet, and only after that can SetSpecColumns format the columns the fill
''' produced. Save and delete write SourceDataSet back through command-built adapters that share
''' strSQL and Connection. bSaveGrid turns True only after a completed save, is reset by each add,
''' delete or photo action, and decides whether btnDone prompts to save.
''' </summary>
Public Class frmSewingSpecSheet

    ''' <summary>
    ''' Stays True until Load finishes, so chkPatternsPic_CheckedChanged ignores checkbox changes
    ''' made while the form is being set up.
    ''' </summary>
    Private bIsLoading As Boolean = True
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' True only after SaveGrid has sent SourceDataSet to the database; add, delete and photo
    ''' actions set it back to False, and btnDone asks to save while it is False.
    ''' </summary>
    Private bSaveGrid As Boolean = False
    Private srcBtn As Button
    Private bSetColumnsFlag As Boolean = False
    Private AddCounter As Integer = 0
    Private RowAdded As Integer = 0
    Private RowNum As Integer = 0
    Private sHTMLName As String = ""
    Private sReportPath As String = ""
    Private sImagePath As String = ""

    ''' <summary>
    ''' Set by BindDataSQL to select the whole spec table; SaveGrid and btnDelete build their
    ''' adapters from it, so the command builder generates statements for that same table.
    ''' </summary>
    Dim strSQL As String = ""
    ''' <summary>
    ''' One connection built from gsSpecsData is shared by every adapter on the form; the adapters
    ''' open and close it themselves around Fill and Update when it is closed.
    ''' </summary>
    Dim Connection As New System.Data.SqlServerCe.SqlCeConnection(gsSpecsData)
    Dim Adapter As System.Data.SqlServerCe.SqlCeDataAdapter
    ''' <summary>
    ''' Holds the table filled by BindDataSQL; the grid edits it in memory and Adapter.Update writes
    ''' its pending inserts, edits and deletes back.
    ''' </summary>
    Dim SourceDataSet As New DataSet
    Private newImage As New Photo
    Private fName As String
    Private iSourceImage As Bitmap
    Private fNames As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

    Private Sub frmSewingSpecSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim bTablePresent As Boolean = True

        Try

            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            'set form flag now and when users click on report button, report form will reload this form
            giStylesFormFlag = 4
            gsFormFlag = Me.Name

            LoadSewingSpecSheetArrays()

            'set the specsheet name
            If CheckForInvalidTableName(udtStyle.StyleNum) = True Then
                ' For a style number S100 the table becomes A_S100_Sewing when either name check
                ' returns True, otherwise S100_Sewing; every query on this form uses this name.
                udtSpecSheet.Name = "A_" & udtStyle.StyleNum & "_Sewing"
            ElseIf CheckFirstLetterInTableName(udtStyle.StyleNum) = True Then
                udtSpecSheet.Name = "A_" & udtStyle.StyleNum & "_Sewing"
            Else
                udtSpecSheet.Name = udtStyle.StyleNum & "_Sewing"
            End If

            'get report  path
            GetReportsFilePath("Sewing Spec", sReportPath, sImagePath)

            ' GetReportsFilePath has already run, because the edit branch builds photo paths from
            ' sImagePath; a new sheet is registered and flagged on the style record, while an
            ' existing one is read back with its photos, date and notes.
            If udtSpecSheet.EditFlag = False Then

                'load sewing specs descriptions
                LoadSpecSheetDescriptionArray()

                'create a new specsheet table
                If CheckForSewingSpecTableName() = False Then
                    ' The creation date is stamped only when no spec table of this name exists
                    ' yet; otherwise the existing master-table entry is updated and keeps its
                    ' date.
                    txtDateCreated.Text = GetDate(Today.Date.ToString)
                    udtSpecSheet.DateCreated = txtDateCreated.Text
                    AddNewSpecTableToMasterTable()
                Else
                    UpdateSpecSheetInMasterTable()
                End If

                'create new specsheet record in styles table
                udtStyle.SewingSpecSheet = True
                UpdateStyleRecord()


            ElseIf udtSpecSheet.EditFlag = True Then

                'load sewing specs descriptions
                LoadSpecSheetRecord()
                ' The image names, date and comments read below come from udtSpecSheet as it
                ' stands after these two calls.
                LoadSpecSheetDescriptionArray()
                'get photo image 1
                If udtSpecSheet.Image1 <> "" Then
                    ' A photo is shown only when a name is stored and the file exists in the image
                    ' folder; a missing file leaves the box empty with no error. Zoom keeps the
                    ' whole image visible at its own aspect ratio.
                    If System.IO.File.Exists(sImagePath & udtSpecSheet.Image1) Then
                        picPhoto1.Load(sImagePath & udtSpecSheet.Image1)
                        picPhoto1.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If

                'get photo image2
                If udtSpecSheet.Image2 <> "" Then
                    If System.IO.File.Exists(sImagePath & udtSpecSheet.Image2) Then
                        picPhoto2.Load(sImagePath & udtSpecSheet.Image2)
                        picPhoto2.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If

                'get photo image3
                If udtSpecSheet.Image3 <> "" Then
                    If System.IO.File.Exists(sImagePath & udtSpecSheet.Image3) Then
                        picPhoto3.Load(sImagePath & udtSpecSheet.Image3)
                        picPhoto3.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If

                If udtSpecSheet.DateCreated <> "" Then
                    txtDateCreated.Text = udtSpecSheet.DateCreated
                End If

                'display any comments
                If udtSpecSheet.Comments <> "" Then
                    txtNotes.Text = udtSpecSheet.Comments
                End If

            End If

            ' BindDataSQL must come first because SetSpecColumns reads grid columns 0 to 3 from
            ' the filled table; a table with fewer columns makes SetSpecColumns throw, and its
            ' handler passes that to GeneralError.
            BindDataSQL()
            SetSpecColumns()

            lblStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            lblGarmentType.Caption = "Garment Type: " & udtStyle.sGarmentType

            'set the flags
            udtSpecSheet.PatternsImage = True

            ' Set last so the checkbox handler applies user changes only once loading has
            ' finished; an exception above leaves it True, and the handler then keeps ignoring
            ' changes.
            bIsLoading = False

        Catch ex As Exception
            ' Errors are reported through GeneralError with the method name rather than rethrown,
            ' so the form stays open.
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    Private Sub BindDataSQL()

        'bind objects to the data table

        Try

            strSQL = "SELECT * FROM " & udtSpecSheet.Name

            ' This local adapter is used only for the fill; SaveGrid and btnDelete create their
            ' own from the same strSQL.
            Dim Adapter As New System.Data.SqlServerCe.SqlCeDataAdapter(strSQL, Connection)
            ' Fill with no table name creates Tables(0), which is the table that
            ' Adapter.Update(SourceDataSet) writes back later.
            Adapter.Fill(SourceDataSet)
            tblSpecs.DataSource = SourceDataSet.Tables(0)

        Catch ex As Exception
            Dim st As New StackTrace
            Dim sf As StackFrame = st.GetFrame(0)
            Dim currentMethodName = sf.GetMethod.Name
            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    Private Sub SetSpecColumns()

        'set columns of the grid

        Dim Edit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Dim Col As DevExpress.XtraGrid.Columns.GridColumn
        Dim i As Integer
        Dim RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Dim RepositoryItemComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox


        Try

            Edit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
            tblSpecs.RepositoryItems.Add(Edit)

            'allow only numbers and letters
            Edit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ' The mask accepts one or more letters, digits, underscores or spaces, so Hem 1 is
            ' accepted while Hem 1/2 is rejected at the slash.
            Edit.Mask.EditMask = "([a-zA-Z0-9_ ])+"

            ' ForceInitialize makes the grid create its columns from the bound table now, so
            ' Columns.Item(0) to Item(3) exist when they are read below.
            tblSpecs.ForceInitialize()
            GridView1.OptionsView.ColumnAutoWidth = False
            GridView1.OptionsView.ShowGroupPanel = False
            GridView1.OptionsView.EnableAppearanceEvenRow = True

            GridView1.OptionsCustomization.AllowColumnMoving = False
            GridView1.OptionsCustomization.AllowColumnResizing = True

            'no sorting
            GridView1.OptionsCustomization.AllowSort = False

            'image coluimn
            Col = GridView1.Columns.Item(0)
            With Col
                .Caption = "Num"
                .OptionsColumn.AllowEdit = False
                ' Column 0 is hidden but still sorted ascending, so the rows are ordered by it,
                ' while AllowSort False keeps users from sorting them any other way.
                .SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.Font = New Font(.AppearanceHeader.Font, FontStyle.Bold)
                .AppearanceCell.Font = New Font("Verdana", 10)
                .Visible = False
            End With

            Col = GridView1.Columns.Item(1)
            With Col
                .OptionsColumn.AllowEdit = True
                .SortOrder = DevExpress.Data.ColumnSortOrder.None
                .Width = 50
                .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.Font = New Font(.AppearanceHeader.Font, FontStyle.Bold)
                .AppearanceCell.Font = New Font("Verdana", 10)
            End With

            'comment
            Col = GridView1.Columns.Item(2)
            With Col
                .OptionsColumn.AllowEdit = True
                .SortOrder = DevExpress.Data.ColumnSortOrder.None
                .Width = 400
                .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.Font = New Font(.AppearanceHeader.Font, FontStyle.Bold)
                ' Column 2 first gets the masked text editor.
                .ColumnEdit = Edit
                .AppearanceCell.Font = New Font("Verdana", 10)
            End With

            'allow only letters in combo box for the item desc
            RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
            For i = 0 To udtSpecTemplate.SpecDescCount - 1
                RepositoryItemComboBox1.Items.Add(udtSpecTemplate.SpecDesc(i))
            Next

            RepositoryItemComboBox1.DropDownRows = 10
            RepositoryItemComboBox1.AppearanceDropDown.Font = New Font("Verdana", 10)

            'add repository item to edit in the gridview
            tblSpecs.RepositoryItems.Add(RepositoryItemComboBox1)
            ' Col still refers to column 2 here, so this combo box of template descriptions takes
            ' the place of the masked editor as that column's editor; with a SpecDescCount of 0
            ' the list is empty.
            Col.ColumnEdit = RepositoryItemComboBox1

            'class
            Col = GridView1.Columns.Item(3)
            With Col
                .SortOrder = DevExpress.Data.ColumnSortOrder.None
                .Width = 100
                .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.Font = New Font(.AppearanceHeader.Font, FontStyle.Bold)
                .AppearanceCell.Font = New Font("Verdana", 10)
            End With

            'set the main view after all the formatting has been done
            tblSpecs.MainView = Me.GridView1

            'add repository item to edit in the gridview
            RepositoryItemComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
            With RepositoryItemComboBox3
                ' A fixed list of 28 class entries is offered in the dropdown, ten rows at a time.
                .Items.AddRange(New Object() {"Class 101", "Class 103", "Class 104", "Class 200", "Class 301", "Class 304", "Class 306", "Class 314", "Class 401", "Class 402", "Class 404", "Class 406", "Class 407", "Class 501", "Class 502", "Class 503", "Class 504", "Class 505", "Class 512", "Class 514", "Class 515", "Class 516", "Class 519", "Class 521", "Class 602", "Class 605", "Class 607", "Class 700"})
                .DropDownRows = 10
                .AppearanceDropDown.Font = New Font("Verdana", 10)
            End With

            'add repository item to edit in the gridview
            tblSpecs.RepositoryItems.Add(RepositoryItemComboBox3)
            ' Col now refers to column 3, so the class list becomes that column's editor.
            Col.ColumnEdit = RepositoryItemComboBox3

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try

    End Sub
    Private Sub btnOpenPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen3.Click, btnOpen2.Click, btnOpen1.Click


        Dim PicExt As String = ""
        Dim PhotoFile As String = ""
        Dim PhotoFullPath As String = ""
        ' The three open buttons share this handler, and each button's Tag holds its photo number,
        ' 1 to 3.
        Dim iPage As Integer = CInt(DirectCast(sender, DevExpress.XtraEditors.SimpleButton).Tag)

        'get reports file path
        GetReportsFilePath("Sewing Spec", sReportPath, sImagePath)
        ' Paths are read again at each click, so the picked photo goes to the image folder as
        ' currently configured.
        Dim ImageFolderPath As String = sImagePath

        Try

            'open the common dialog to get the filename
            CD1.DefaultExt = ".png"
            CD1.Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG|Bitmap (*.bmp)|*.bmp"
            CD1.AddExtension = True
            CD1.FileName = ""

            'open the image
            If CD1.ShowDialog() = DialogResult.OK Then

                'delete any photo if previously inserted
                picPhoto(iPage).Image = Nothing

                PhotoFullPath = CD1.FileName
                If PhotoFullPath <> "" Then

                    'get extension
                    PicExt = GetFileExtension(PhotoFullPath)

                    'set photo name
                    PhotoFile = udtStyle.StyleNum & "_photo" & iPage & PicExt

                    ' The saved name is built from the style number, the photo number and the
                    ' picked file's extension, so style S100, photo 2 and a GetFileExtension
                    ' result of .jpg give S100_photo2.jpg; a later pick for the same slot with the
                    ' same extension reuses that name. Only Tag values 1 to 3 record the name in
                    ' udtSpecSheet.
                    Select Case iPage
                        Case 1
                            udtSpecSheet.Image1 = PhotoFile
                        Case 2
                            udtSpecSheet.Image2 = PhotoFile
                        Case 3
                            udtSpecSheet.Image3 = PhotoFile
                    End Select

                    'open the photo and save it to the reports folder
                    OpenPhoto(iPage, ImageFolderPath, PhotoFile, PhotoFullPath)

                End If

            End If

            ' Reset to False even when the dialog is cancelled, so btnDone will still ask to save.
            bSaveGrid = False

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try
    End Sub

    Private Sub btnClearPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear1.Click, btnClear2.Click, btnClear3.Click
        ' Uses the same Tag convention as btnOpenPhoto_Click, 1 to 3 for the photo slot.
        Dim iPage As Integer = CInt(DirectCast(sender, DevExpress.XtraEditors.SimpleButton).Tag)

        Try

            sMsg = "This command cannot be undone. Clear photo?"
            iResponse = CustomBox(sMsg, 2)
            ' Nothing is cleared unless CustomBox returns 2.
            If iResponse = 2 Then

                'get reports file path
                GetReportsFilePath("Sewing Spec", sReportPath, sImagePath)

                Select Case iPage
                    Case 1
                        'clear image in editor
                        picPhoto(1).Image = Nothing

                        'delete actual file
                        If System.IO.File.Exists(sImagePath & udtSpecSheet.Image1) And FileInUse(sImagePath & udtSpecSheet.Image1) = False Then
                            ' The file is deleted only if it exists and FileInUse reports it free;
                            ' the stored name is cleared below whether or not the file could be
                            ' deleted.
                            Kill(sImagePath & udtSpecSheet.Image1)
                        End If

                        'set photo name to nothing
                        udtSpecSheet.Image1 = ""

                    Case 2
                        'clear image in editor
                        picPhoto(2).Image = Nothing

                        'delete actual file
                        If System.IO.File.Exists(sImagePath & udtSpecSheet.Image2) And FileInUse(sImagePath & udtSpecSheet.Image2) = False Then
                            Kill(sImagePath & udtSpecSheet.Image2)
                        End If

                        'set photo name to nothing
                        udtSpecSheet.Image2 = ""

                    Case 3
                        'clear image in editor
                        picPhoto(3).Image = Nothing

                        'delete actual file
                        If System.IO.File.Exists(sImagePath & udtSpecSheet.Image3) And FileInUse(sImagePath & udtSpecSheet.Image3) = False Then
                            Kill(sImagePath & udtSpecSheet.Image3)
                        End If

                        'set photo name to nothing
                        udtSpecSheet.Image3 = ""

                End Select

            End If

            bSaveGrid = False

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try
    End Sub

    Private Sub btnAdd_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.ItemClick

        Try

            ' The new row's ID is filled in by gridView1_InitNewRow, and the row reaches the
            ' database only on the next save or delete.
            GridView1.MoveFirst()

            GridView1.AddNewRow()
            bSaveGrid = False

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    Private Sub gridView1_InitNewRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles GridView1.InitNewRow

        ' This seeds the "ID" column of the new row from the highest ID in the table, or from the
        ' grid's row count when the table is empty, so the spec table must have a column named "ID".
        Dim maxID As Object = SourceDataSet.Tables(0).Compute("MAX(ID)", "")
        ' With IDs 1, 2 and 5 in the table, MAX gives 5 and the new row gets 6; Compute returns
        ' DBNull only when no row holds an ID.
        If IsDBNull(maxID) Then
            GridView1.SetRowCellValue(e.RowHandle, "ID", GridView1.RowCount)
        Else
            GridView1.SetRowCellValue(e.RowHandle, "ID", Convert.ToInt32(maxID) + 1)
        End If

    End Sub

    Private Sub btnDelete_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick

        Dim selection As Integer
        Dim i As Integer

        Try

            sMsg = "Delete selected description?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then

                'set views in the right order
                selection = GridView1.FocusedRowHandle
                i = -2147483648

                'delete the row and the dialog to delete it
                GridView1.DeleteRow(selection)
                tblSpecs.RefreshDataSource()

                'delete row
                Adapter = New System.Data.SqlServerCe.SqlCeDataAdapter(strSQL, Connection)
                Dim sqlCB As System.Data.SqlServerCe.SqlCeCommandBuilder
                sqlCB = New System.Data.SqlServerCe.SqlCeCommandBuilder(Adapter)
                Adapter.Update(SourceDataSet)

                ' The flag stays False even after this write, so btnDone still asks to save.
                bSaveGrid = False

            End If

        Catch ex As Exception
            Dim st As New StackTrace
            Dim sf As StackFrame = st.GetFrame(0)
            Dim currentMethodName = sf.GetMethod.Name
            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView1.ShownEditor
        ' Applies to every editor opened after the first one, which then opens on mouse up.
        GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick


        If bSaveGrid = False Then
            'do you wish to save it
            sMsg = "Specification sheet has not been saved.  Save specification sheet?"
            iResponse = CustomBox(sMsg, 2)

            If iResponse = 2 Then

                'save grid and set public variable
                SaveGrid()
                ' If the save did not complete, the form stays open and nothing below runs.
                If bSaveGrid = False Then Exit Sub

            End If

        End If

        'close form
        Me.Dispose()

        ' The welcome form is shown only after this one is disposed; declining the save prompt
        ' closes the form without writing pending grid edits.
        gsFormFlag = "frmWelcome"
        ShowForm()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick

        ' SaveGrid runs first so pending grid edits and notes are written before the HTML is
        ' built; printing carries on even if that save stops early.
        Try

            'save any edits in the grid
            SaveGrid()

            'get the html file path
            GetHTMLPath("Sewing Spec", sHTMLName)

            'create html file
            PrintSewingSpecSheetHTML(sHTMLName)

            'load and print the document
            If System.IO.File.Exists(sHTMLName) = True Then

                ' Load the HTML file.
                RTFLoadDocument(sHTMLName)
                ' The HTML is loaded into the rich-text document, given the page style and a
                ' footer with the style number, then printed; nothing is printed if no HTML file
                ' was produced.
                SetRTFPageStyle()
                RTFAddPaginationFooter(udtStyle.StyleNum, True)
                PrintRTFDocument(True)

            End If

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditor.ItemClick

        ' These locals shadow the fields of the same names, so this lookup leaves the form's
        ' sReportPath and sImagePath unchanged.
        Dim sReportPath As String = ""
        Dim sImagePath As String = ""

        Try

            'set the path to get images
            GetReportsFilePath("Sewing Spec", sReportPath, sImagePath)

            'get the html file path
            GetHTMLPath("Sewing Spec", sHTMLName)

            'create html file
            PrintSewingSpecSheetHTML(sHTMLName)

            'set global
            gsReportDocLoad = sHTMLName
            ' These globals carry the HTML file, a save path made of the report folder plus the
            ' table name, and this form's name; this form stays open behind the report.
            gsReportDocSave = sReportPath & udtSpecSheet.Name
            gsPrevFormLoadedFlag = Me.Name

            'show the report if report has been opened
            frmReport.MdiParent = frmMain
            frmReport.Show()

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnSave_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick

        ' When gbRetailMode is False, saving is blocked with a message and nothing is written.
        If gbRetailMode = False Then
            sMsg = "This program is running in evaluation mode.  Saving sewing specification sheets has been disabled."
            iResponse = CustomBox(sMsg, 1)
        Else
            'save grid and set public variable
            bSaveGrid = False
            SaveGrid()
            ' Only a completed save sets this flag. Every editing action sets it back to False.
            If bSaveGrid Then
                sMsg = "The specification sheet has been saved."
                iResponse = CustomBox(sMsg, 1)
            End If
        End If

    End Sub

    Private Sub SaveGrid()

        Dim DataViews As DevExpress.XtraGrid.Views.Base.ColumnView

        ' Notes are trimmed into udtSpecSheet.Comments before UpdateSpecSheetInMasterTable is
        ' called, so that call sees the current text.
        Try

            'save the comments 
            udtSpecSheet.Comments = Trim(txtNotes.Text)

            'update spec table name in the master table
            UpdateSpecSheetInMasterTable()

            'save the data in the grid
            DataViews = tblSpecs.FocusedView

            ' PostEditor pushes the open cell editor's value into the row and UpdateCurrentRow
            ' commits the row; if either fails, the save stops here and bSaveGrid keeps its
            ' current value.
            If DataViews.PostEditor = False OrElse DataViews.UpdateCurrentRow = False Then
                Exit Sub
            End If

            'save the table
            Adapter = New System.Data.SqlServerCe.SqlCeDataAdapter(strSQL, Connection)
            Dim sqlCB As System.Data.SqlServerCe.SqlCeCommandBuilder
            sqlCB = New System.Data.SqlServerCe.SqlCeCommandBuilder(Adapter)
            ' The command builder supplies insert, update and delete statements for the rows
            ' changed since the last Update; bSaveGrid is set True only if Update returns without
            ' throwing.
            Adapter.Update(SourceDataSet)
            bSaveGrid = True
            Adapter.Dispose()


        Catch ex As Exception
            Dim st As New StackTrace
            Dim sf As StackFrame = st.GetFrame(0)
            Dim currentMethodName = sf.GetMethod.Name
            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    Private Sub btnBack_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick

        ' Goes back to frmSpecSetup without a save prompt, so unsaved grid edits are dropped.
        Me.Dispose()

        frmSpecSetup.MdiParent = frmMain
        frmSpecSetup.Show()

    End Sub


    ''' <summary>
    ''' Changes made while bIsLoading is True are ignored, so only user clicks after Load update
    ''' udtSpecSheet.PatternsImage, which Load has already set to True.
    ''' </summary>
    Private Sub chkPatternsPic_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPatternsPic.CheckedChanged

        'set flags
        If bIsLoading = False Then udtSpecSheet.PatternsImage = chkPatternsPic.Checked

    End Sub


End Class
