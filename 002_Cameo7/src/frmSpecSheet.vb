Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data
Imports System.Data.SqlServerCe
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors

Public Class frmSpecSheet
    Private srcBtn As Button

    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bSaveGrid As Boolean = False
    Dim sImagePath As String = ""
    Dim sReportPath As String = ""
    Dim bSetColumnsFlag As Boolean
    Dim AddCounter As Integer = 0
    Dim RowAdded As Integer = 0
    Dim RowNum As Integer = 0
    Dim sHTMLName As String = ""
    Dim strSQL As String = ""
    Dim bSaveSucceeded As Boolean = False

    ''' <summary>
    ''' The connection is created when the form is built, from gsSpecsData. Each data adapter opens
    ''' and closes it as needed.
    ''' </summary>
    Dim Connection As New SqlCeConnection(gsSpecsData)
    Dim Adapter As SqlCeDataAdapter
    Dim SourceDataSet As New DataSet
    Dim newImage As New Photo
    Dim fName As String
    Dim iSourceImage As Bitmap

    Private Sub frmSpecSheet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsFormFlag = Me.Name

            LoadSpecSheetArrays()

            'set location for pictures
            GetReportsFilePath("Spec", sReportPath, sImagePath)

            If Not udtSpecSheet.EditFlag Then 'New spec sheet
                'To create a new spec sheet you must first create a style
                'Check for Size Range and Base Size in the udtStyle
                If udtStyle.SizeRange <> "" Then 'Style setup must be complete
                    If udtSpecSheet.Name <> "" Then 'spec sheet path and name needs to be set
                        'Get number of sizes from the udtGradeRule
                        GetSizeCount()
                        If udtSpecSheet.SizeCount = 0 Then 'Size count needs to be a value greater than 0 to proceed
                            sMsg = "No grade rule table has been specified for this style.  Only one size will be available in the Specification Sheet."
                            iResponse = CustomBox(sMsg, 1)
                            udtSpecSheet.SizeCount = 1
                            ' ReDim takes an upper bound, so a SizeCount of 1 gives indices 0 and
                            ' 1. Only index 0 is filled.
                            ReDim udtSpecSheet.Sizes(udtSpecSheet.SizeCount)
                            udtSpecSheet.Sizes(0) = "1"
                        End If
                    Else 'no name has been assigned to the spec sheet
                        sMsg = "No grade rule table has been specified for this style.  Only one size will be available in the Specification Sheet."
                        iResponse = CustomBox(sMsg, 1)
                        udtSpecSheet.SizeCount = 1
                        ReDim udtSpecSheet.Sizes(udtSpecSheet.SizeCount)
                        udtSpecSheet.Sizes(0) = "1"
                    End If
                Else 'Size range is not assigned.  Base size will be assigned size "1" in the udtSpecSheet
                    udtSpecSheet.SizeCount = 1
                    ReDim udtSpecSheet.Sizes(udtSpecSheet.SizeCount)
                    udtSpecSheet.Sizes(0) = "1"
                End If
                LoadSpecSheetDescriptionArray()
                'New spec sheet needs to be added to the master list table in the database
                'New spec sheet name needs to be created then inserted in the list table with the style number
                If Not CheckForSpecTableName() Then 'no spec record was found
                    ' The date is only set when no record exists. For an existing record the box
                    ' stays blank here, and SaveGrid keeps the stored DateCreated because it
                    ' copies only non-empty text.
                    txtDateCreated.Text = GetDate(Today.Date.ToString)
                    udtSpecSheet.DateCreated = txtDateCreated.Text
                    AddNewSpecTableToMasterTable()
                Else 'spec sheet record already exists
                    'Update the spec table name if it is different
                    UpdateSpecSheetInMasterTable()
                End If
                'Set the style's spec sheet flag to true
                udtStyle.SpecSheet = True
                UpdateStyleRecord()
            Else
                'Load all spec information for the current style.
                LoadSpecSheetRecord() 'Set all of the variables for the grid
                ' Each photo is loaded only if a name is stored and the file exists under
                ' sImagePath. A missing file just leaves the box empty.
                If udtSpecSheet.Image1 <> "" Then
                    If File.Exists(sImagePath & udtSpecSheet.Image1) Then
                        picPhoto1.Load(sImagePath & udtSpecSheet.Image1)
                        picPhoto1.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If
                If udtSpecSheet.Image2 <> "" Then
                    If File.Exists(sImagePath & udtSpecSheet.Image2) Then
                        picPhoto2.Load(sImagePath & udtSpecSheet.Image2)
                        picPhoto2.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If
                If udtSpecSheet.Image3 <> "" Then
                    If File.Exists(sImagePath & udtSpecSheet.Image3) Then
                        picPhoto3.Load(sImagePath & udtSpecSheet.Image3)
                        picPhoto3.SizeMode = PictureBoxSizeMode.Zoom
                    End If
                End If
                If udtSpecSheet.DateCreated <> "" Then
                    txtDateCreated.Text = udtSpecSheet.DateCreated
                Else
                    txtDateCreated.Text = GetDate(Today.Date.ToString)
                End If
                If udtSpecSheet.Comments <> "" Then
                    txtNotes.Text = udtSpecSheet.Comments
                End If
            End If
            ' The binding needs udtSpecSheet.Name, which is set in the branches above.
            ' SetSpecColumns must run after it, because the grid columns come from the filled
            ' table.
            BindDataSQL()
            SetSpecColumns()
            lblStyleNum.Caption = "Style Number: " & udtStyle.StyleNum
            lblGarmentType.Caption = "Garment Type: " & udtStyle.sGarmentType
            If udtStyle.SizeRange <> "" Then
                lblSizeRange.Caption = "Size Range: " & udtStyle.SizeRange
            Else
                lblSizeRange.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If udtStyle.SizeRange <> "" Then
                lblBaseSize.Caption = "Base Size: " & udtSpecSheet.BaseSize
            Else
                lblBaseSize.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            'When the form loads with a new sheet the patterns image flag is always set to true
            udtSpecSheet.PatternsImage = True
            ' This is reached only when every step above succeeds. After an error the flag stays
            ' True, so cell colouring and the patterns checkbox handler stay off.
            bIsLoading = False
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub BindDataSQL()
        Try
            ' The table name is wrapped in brackets with each "]" doubled, so a name containing
            ' "]" is still read as one identifier. strSQL stays in a field because Delete and Save
            ' build new adapters from this same SELECT.
            strSQL = "SELECT * FROM [" & Replace(udtSpecSheet.Name, "]", "]]") & "]"
            Dim adapter As New SqlCeDataAdapter(strSQL, Connection)
            adapter.Fill(SourceDataSet)
            tblSpecs.DataSource = SourceDataSet.Tables(0)
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub SetSpecColumns()
        Try
            Dim rTextEdit As New RepositoryItemTextEdit
            tblSpecs.RepositoryItems.Add(rTextEdit)
            rTextEdit.Mask.MaskType = MaskType.RegEx
            rTextEdit.Mask.EditMask = "([a-zA-Z0-9_ ])+"

            tblSpecs.ForceInitialize()
            GridView1.OptionsView.ColumnAutoWidth = False
            GridView1.OptionsView.ShowGroupPanel = False
            GridView1.OptionsView.EnableAppearanceEvenRow = True
            GridView1.OptionsCustomization.AllowColumnMoving = False
            GridView1.OptionsCustomization.AllowColumnResizing = True
            GridView1.OptionsCustomization.AllowSort = False

            ' Column 0 is read-only and always sorted ascending. AllowSort set to False above
            ' stops only user sorting, so this order stays.
            With GridView1.Columns(0)
                .Caption = "Num"
                .OptionsColumn.AllowEdit = False
                .SortOrder = ColumnSortOrder.Ascending
                .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.Font = New Font(.AppearanceHeader.Font, FontStyle.Bold)
                .AppearanceCell.Font = New Font("Verdana", 10)
            End With

            With GridView1.Columns(1)
                .OptionsColumn.AllowEdit = True
                .SortOrder = ColumnSortOrder.None
                .Width = 300
                .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.Font = New Font(.AppearanceHeader.Font, FontStyle.Bold)
                .AppearanceCell.Font = New Font("Verdana", 10)
                .ColumnEdit = rTextEdit
            End With

            With GridView1.Columns(2)
                .SortOrder = ColumnSortOrder.None
                .Width = 75
                .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                .AppearanceHeader.Font = New Font(.AppearanceHeader.Font, FontStyle.Bold)
                .AppearanceCell.Font = New Font("Verdana", 10)
            End With
            'All size columns begin at column three
            'There are only as many size columns as the value of udtSpecSheet.SizeCount
            'The number of columns are the number of sizes plus the desription and num columns
            For I = 3 To GridView1.Columns.Count - 1
                With GridView1.Columns(I)
                    .SortOrder = ColumnSortOrder.None
                    .Width = 75
                    .Caption = "Size " & udtSpecSheet.Sizes(I - 3).ToString
                    .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    .AppearanceHeader.Font = New Font(.AppearanceHeader.Font, FontStyle.Bold)
                    .AppearanceCell.Font = New Font("Verdana", 10)
                    .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                End With
            Next
            tblSpecs.MainView = GridView1
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnOpenPhoto_Click(sender As Object, e As EventArgs) Handles btnOpen1.Click, btnOpen2.Click, btnOpen3.Click
        ' The designer sets the Open and Clear button Tags to "1", "2" or "3", which picks the
        ' photo slot. The Select Case statements handle only those values.
        Dim iPhoto As Integer = CInt(DirectCast(sender, SimpleButton).Tag)
        Dim sb As String = "" ' the selected full file path
        Dim se As String = "" 'selected file's extension
        Dim sn As String = "" 'new file name with extension
        'set location for pictures
        GetReportsFilePath("Spec", sReportPath, sImagePath)

        Dim sNewPath As String = sImagePath
        Try
            With CD1
                .DefaultExt = ".png"
                .Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG|Bitmap (*.bmp)|*.bmp"
                .AddExtension = True
                .FileName = ""
                If .ShowDialog() = DialogResult.OK Then
                    'remove the old picture2 incase there isn't a new image to replace the old.
                    'This will make it easier to delete the old image file from the hard drive.
                    picPhoto(iPhoto).Image = Nothing
                    'Get the picture file path with extension
                    sb = CD1.FileName
                    'When the file name is returned from the common dialog box if the
                    'user had selected the cancel button then the name of the file will be returned as
                    '"" (empty string) and the last picture selected will continue to be used.
                    If sb <> "" Then
                        se = GetFileExtension(sb)
                        ' The file name comes from the style number and the slot. Style "A100" in
                        ' slot 2 gives "A100_photo2" plus the extension GetFileExtension returns.
                        ' A new file for the same slot with the same extension gets the same name.
                        sn = udtStyle.StyleNum & "_photo" & iPhoto & se
                        'Save the new image name and delete the old image name
                        Select Case iPhoto
                            Case 1
                                udtSpecSheet.Image1 = sn
                            Case 2
                                udtSpecSheet.Image2 = sn
                            Case 3
                                udtSpecSheet.Image3 = sn
                        End Select
                        'Open the new image 
                        OpenPhoto(iPhoto, sNewPath, sn, sb)
                    End If
                End If
            End With
            bSaveGrid = False
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnClearPhoto_Click(sender As Object, e As EventArgs) Handles btnClear1.Click, btnClear2.Click, btnClear3.Click
        Dim iPhoto As Integer
        iPhoto = CInt(DirectCast(sender, SimpleButton).Tag)
        Try
            sMsg = "This command cannot be undone. Clear the image?"
            iResponse = CustomBox(sMsg, 2)
            ' A response of 2 is the confirming answer, as in the other prompts on this form.
            If iResponse = 2 Then
                'set location for pictures
                GetReportsFilePath("Spec", sReportPath, sImagePath)

                Select Case iPhoto
                    Case 1
                        'Remove the image from the picture box
                        picPhoto(1).Image = Nothing
                        'Delete the old image file if it exists
                        If File.Exists(sImagePath & udtSpecSheet.Image1) And Not FileInUse(sImagePath & udtSpecSheet.Image1) Then
                            Kill(sImagePath & udtSpecSheet.Image1)
                        End If
                        'Set the udtSpecSheet image name to blank
                        udtSpecSheet.Image1 = ""
                    Case 2
                        'Remove the image from the picture box
                        picPhoto(2).Image = Nothing
                        'Delete the old image file if it exists
                        If File.Exists(sImagePath & udtSpecSheet.Image2) And Not FileInUse(sImagePath & udtSpecSheet.Image2) Then
                            Kill(sImagePath & udtSpecSheet.Image2)
                        End If
                        'Set the udtSpecSheet image name to blank
                        udtSpecSheet.Image2 = ""
                    Case 3
                        'Remove the image from the picture box
                        picPhoto(3).Image = Nothing
                        'Delete the old image file if it exists
                        If File.Exists(sImagePath & udtSpecSheet.Image3) And Not FileInUse(sImagePath & udtSpecSheet.Image3) Then
                            Kill(sImagePath & udtSpecSheet.Image3)
                        End If
                        'Set the udtSpecSheet image name to blank
                        udtSpecSheet.Image3 = ""
                End Select
            End If
            bSaveGrid = False
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnAdd_ItemClick(sender As Object, e As EventArgs) Handles btnAdd.ItemClick
        'This procedure allows for new row to the top of the stack of rows.
        Try
            'Add a new row and set the focus on that row in the grid
            GridView1.MoveFirst()
            GridView1.AddNewRow() 'this will automatically open the new row for editing
            bSaveGrid = False
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub gridView1_InitNewRow(sender As Object, e As InitNewRowEventArgs) Handles GridView1.InitNewRow
        Try
            ' The ID column is filled from the highest ID in the table, or from the view's row
            ' count when the table is empty, when the new row starts.
            Dim oMaxID As Object = SourceDataSet.Tables(0).Compute("MAX(ID)", "")
            GridView1.SetRowCellValue(e.RowHandle, "ID", If(IsDBNull(oMaxID), Me.GridView1.RowCount, CInt(oMaxID) + 1))
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub gridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        ' Styling is skipped while the form loads, because the columns and SizeCount are not set
        ' up yet.
        If Not bIsLoading Then
            Try
                ' Only size columns are checked. With SizeCount = 4 that is AbsoluteIndex 3 to 6.
                ' A negative value is shown red and bold. A value CDbl cannot convert raises an
                ' error that is passed to GeneralError.
                If e.Column.AbsoluteIndex > 2 And e.Column.AbsoluteIndex < udtSpecSheet.SizeCount + 3 Then
                    If Not IsDBNull(e.CellValue) Then
                        If e.CellValue IsNot Nothing AndAlso CDbl(e.CellValue) < 0 Then
                            e.Appearance.ForeColor = Color.Red
                            e.Appearance.Font = New Font(e.Appearance.Font, FontStyle.Bold)
                        End If
                    End If
                End If
            Catch ex As Exception
                GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
            End Try
        End If
    End Sub

    Private Sub btnDelete_ItemClick(sender As Object, e As EventArgs) Handles btnDelete.ItemClick
        sMsg = "Delete selected description?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            Dim nRowFocusHandle As Integer = Me.GridView1.FocusedRowHandle
            Dim nRow As Integer = Integer.MinValue
            Me.GridView1.DeleteRow(nRowFocusHandle)
            tblSpecs.RefreshDataSource()
            Try
                Dim Adapter As New SqlCeDataAdapter(strSQL, Connection)
                Dim CommandBuilder As New SqlCeCommandBuilder(Adapter)
                ' The command builder makes the INSERT, UPDATE and DELETE commands from strSQL, so
                ' the selected table needs a primary key or unique column for this write to work.
                ' Deletes are written to the database at once, without waiting for Save.
                Adapter.Update(SourceDataSet)
            Catch ex As Exception
                GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
            End Try
            ' bSaveGrid is True only after the Save button. Any change sets it back to False, so
            ' Done asks to save.
            bSaveGrid = False
        End If
    End Sub

    Private Sub GridView1_ShownEditor(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.ShownEditor
        ' The mode is changed only after the first editor has opened, so that first editor opens
        ' with the default mode.
        GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        ' Close the dialog box
        If Not bSaveGrid Then
            sMsg = "Specification sheet has not been saved.  Save specification sheet?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 2 Then
                SaveGrid()
                If Not bSaveSucceeded Then Exit Sub
            End If
        End If
        ' After Dispose, the lines below use only global state and other forms.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.ItemClick
        Try
            ' Saving first produces the HTML file and sets sHTMLName. Without it there is nothing
            ' to print, or the printout shows the last exported content.
            SaveGrid()
            gbLandscapeMode = True
            ' If sHTMLName is still empty or the export did not produce the file, nothing is
            ' printed and no message is shown.
            If File.Exists(sHTMLName) Then
                RTFLoadDocument(sHTMLName)
                SetRTFPageStyle()
                RTFAddPaginationFooter(udtStyle.StyleNum, True)
                PrintRTFDocument(True)
            End If
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnEditor.ItemClick
        Dim sPath As String = ""
        Dim sPath2 As String = ""
        Try
            gbLandscapeMode = True
            GetReportsFilePath("Spec", sPath, sPath2)
            GetHTMLPath("Spec", sHTMLName)
            PrintSpecSheetHTML(sHTMLName)
            gsReportDocLoad = sHTMLName
            ' The report form saves its document under the spec sheet name in the reports folder.
            gsReportDocSave = sPath & udtSpecSheet.Name
            gsPrevFormLoadedFlag = Me.Name
            frmReport.MdiParent = frmMain
            frmReport.Show()
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        ' In evaluation mode this button stops before anything is written.
        If Not gbRetailMode Then
            sMsg = "This program is running in evaluation mode.  Saving specification sheets has been disabled."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        SaveGrid()
        If bSaveSucceeded Then
            sMsg = "The specification sheet has been saved."
            iResponse = CustomBox(sMsg, 1)
            bSaveGrid = True
        End If
    End Sub

    Private Sub SaveGrid()
        ' Pending window messages are processed before the text boxes and grid are read.
        bSaveSucceeded = False
        Windows.Forms.Application.DoEvents()
        ' A blank date never overwrites the stored value. Clearing the box keeps the old date.
        udtSpecSheet.Comments = Trim(txtNotes.Text)
        If txtDateCreated.Text <> "" Then
            udtSpecSheet.DateCreated = txtDateCreated.Text
        End If
        UpdateSpecSheetInMasterTable()
        Dim view As ColumnView = CType(Me.tblSpecs.FocusedView, ColumnView)
        ' And runs both calls even when PostEditor fails. If either returns False, the database
        ' write and the HTML export are skipped, but the master table was already updated above.
        If view.PostEditor() And view.UpdateCurrentRow() Then
            Try
                Dim Adapter As New SqlCeDataAdapter(strSQL, Connection)
                Dim CommandBuilder As New SqlCeCommandBuilder(Adapter)
                Adapter.Update(SourceDataSet)
                Adapter.Dispose()
                bSaveSucceeded = True
            Catch ex As Exception
                GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
            End Try
        Else
            Exit Sub
        End If

        'Print to RTF and Save HTML 
        GetHTMLPath("Spec", sHTMLName)
        PrintSpecSheetHTML(sHTMLName)

    End Sub

    Private Sub btnBack_ItemClick(sender As Object, e As EventArgs) Handles btnBack.ItemClick, btnNew.Click
        Me.Dispose()
        frmSpecSetup.MdiParent = frmMain
        frmSpecSetup.Show()
    End Sub

    ''' <summary>
    ''' Changes made while loading are ignored. The load sets PatternsImage to True to match the
    ''' checkbox default.
    ''' </summary>
    Private Sub chkPatternsPic_CheckedChanged(sender As Object, e As EventArgs) Handles chkPatternsPic.CheckedChanged
        If Not bIsLoading Then
            udtSpecSheet.PatternsImage = chkPatternsPic.Checked
        End If
    End Sub

End Class
