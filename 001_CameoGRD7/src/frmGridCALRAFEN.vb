' Shows one grade rule table from a SQL Server CE database in a DevExpress grid and lets the user
' edit, add, delete, copy, paste, reverse, save, print and export its rules. Load fills the labels
' and calls BindDataSQL, which fills SourceDataSet through Adapter and then lays out the columns
' with SetCALRAFENColumns. Grid edits stay in SourceDataSet until SaveGrid writes them back
' through the shared Connection, using the SELECT that BindDataSQL left in strSQL. Add and Delete
' save first, change the database directly, then clear and reload the data set. Each rule is a
' pair of rows, X and Y, sharing one Rules number.
Imports System.Data.SqlServerCe
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmGridCALRAFEN
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Stays True while the form loads, so RowCellStyle does no colouring until Load's Finally
    ''' clears it.
    ''' </summary>
    Private bIsLoading As Boolean = True
    ''' <summary>
    ''' Copy/paste toggle for btnCopy_ItemClick: 0 means the next click copies, 1 means it pastes.
    ''' </summary>
    Private iCopyFlag As Integer = 0
    Private bSetColumnsFlag As Boolean = False
    Private AddCounter As Integer = 0
    ''' <summary>
    ''' btnAdd_ItemClick only adds a rule while this is 0.
    ''' </summary>
    Private RowAdded As Integer = 0
    Private RowNum As Integer = 0
    ''' <summary>
    ''' Holds the SELECT built in BindDataSQL. SaveGrid reuses it to rebuild the adapter, so
    ''' BindDataSQL must run before any save.
    ''' </summary>
    Private strSQL As String = ""
    Private bGridSaved As Boolean = False
    ''' <summary>
    ''' BindDataSQL and SaveGrid share this connection. AddNewCALRAFENRule and DeleteRuleRecord open
    ''' their own.
    ''' </summary>
    Dim Connection As New SqlCeConnection(gsGradingData)
    ''' <summary>
    ''' Created in BindDataSQL and replaced by a new adapter on each SaveGrid.
    ''' </summary>
    Dim Adapter As SqlCeDataAdapter
    ''' <summary>
    ''' Filled by BindDataSQL. Its first table is the grid's data source and is what SaveGrid writes
    ''' back.
    ''' </summary>
    Dim SourceDataSet As New DataSet
    Private Sub frmGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            lblRuleTable.Caption = "Rule Table Name: " & udtRuleTable.TableName & "               "
            lblSizeRange.Caption = "Size Range: " & udtSizeRange.SizeRangeName & " " &
                                    udtRuleTable.Sizes(0) & " - " &
                                    udtRuleTable.Sizes(udtRuleTable.SizeCount - 1) & "           "
            lblBaseSize.Caption = "Base Size: " & udtRuleTable.BaseSizeName & "               "
            ' With iUnits 1 the grade units are forced to 3 and the label is blanked. Otherwise 32
            ' and 64 get their own captions, and every other value is labelled 16ths.
            If udtGlobal.iUnits = 1 Then
                udtRuleTable.GradeUnits = 3
                lblGradeUnits.Caption = " "
            Else
                If udtRuleTable.GradeUnits = 32 Then
                    lblGradeUnits.Caption = "Grade Units: 32nds"
                ElseIf udtRuleTable.GradeUnits = 64 Then
                    lblGradeUnits.Caption = "Grade Units: 64ths"
                Else
                    lblGradeUnits.Caption = "Grade Units: 16ths"
                End If
            End If
            ' Upper bound is SizeCount + 3, so with 5 sizes the array runs 0..8. The copy and
            ' paste code only uses indices 3..7, the positions of the size columns.
            ReDim gsCopyRule(udtRuleTable.SizeCount + 3)
            BindDataSQL()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub
    Private Sub BindDataSQL()
        Try
            strSQL = "SELECT * FROM " & udtRuleTable.TableName
            Adapter = New SqlCeDataAdapter(strSQL, Connection)
            ' Fill adds rows to whatever the data set already holds. That is why Add and Delete
            ' call SourceDataSet.Clear before calling this again.
            Adapter.Fill(SourceDataSet)
            ' If the table is empty, the grid stays unbound and SetCALRAFENColumns does not run.
            If SourceDataSet.Tables(0).Rows.Count > 0 Then
                tblRules.DataSource = SourceDataSet.Tables(0)
                SetCALRAFENColumns()
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Errors here are logged without a dialog.
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    Private Sub SetCALRAFENColumns()
        Try
            Dim txt As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
            tblRules.RepositoryItems.Add(txt)
            txt.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ' Description cells accept one or more letters, digits, underscores or spaces.
            txt.Mask.EditMask = "([a-zA-Z0-9_ ])+"
            tblRules.ForceInitialize()
            Dim sCaption As String = ""
            sCaption += "Table Name:  " & udtRuleTable.TableName & "    " &
                        "Size Range:  " & udtSizeRange.SizeRangeName & "    " &
                        "Base Size:  " & udtRuleTable.BaseSizeName
            If udtGlobal.iUnits = 0 Then
                sCaption += "   Grade Units:  " & udtRuleTable.GradeUnits
            End If
            If Not GridView1 Is Nothing Then
                With GridView1
                    .OptionsView.ShowViewCaption = True
                    .ViewCaption = sCaption
                    .OptionsView.ColumnAutoWidth = False
                    .OptionsView.ShowGroupPanel = False
                    .OptionsView.EnableAppearanceEvenRow = True
                    .Appearance.ViewCaption.Font = New System.Drawing.Font("Verdana", 11, FontStyle.Bold)
                    .OptionsCustomization.AllowFilter = False
                    .OptionsCustomization.AllowColumnMoving = False
                    .OptionsCustomization.AllowColumnResizing = True
                    .OptionsCustomization.AllowSort = False
                    ' First column is the only editable non-size column. The next two are shown
                    ' read-only.
                    With .Columns(0)
                        .OptionsColumn.AllowEdit = True
                        .SortOrder = DevExpress.Data.ColumnSortOrder.None
                        .Width = 200
                        .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        .AppearanceHeader.Font = New System.Drawing.Font(.AppearanceHeader.Font, FontStyle.Bold)
                        .AppearanceCell.Font = New System.Drawing.Font("Verdana", 10)
                        .ColumnEdit = txt
                    End With
                    With .Columns(1)
                        .OptionsColumn.AllowEdit = False
                        .SortOrder = DevExpress.Data.ColumnSortOrder.None
                        .Width = 50
                        .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        .AppearanceHeader.Font = New System.Drawing.Font(.AppearanceHeader.Font, FontStyle.Bold)
                        .AppearanceCell.Font = New System.Drawing.Font("Verdana", 10)
                    End With
                    With .Columns(2)
                        .OptionsColumn.AllowEdit = False
                        .SortOrder = DevExpress.Data.ColumnSortOrder.None
                        .Width = 50
                        .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        .AppearanceHeader.Font = New System.Drawing.Font(.AppearanceHeader.Font, FontStyle.Bold)
                        .AppearanceCell.Font = New System.Drawing.Font("Verdana", 10)
                    End With
                    Dim txtInches As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
                    tblRules.RepositoryItems.Add(txtInches)
                    ' Size cells take numbers only: fixed-point ("f") when iUnits is 1, whole
                    ' numbers ("d") otherwise.
                    txtInches.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                    If udtGlobal.iUnits = 1 Then
                        txtInches.Mask.EditMask = "f"
                    Else
                        txtInches.Mask.EditMask = "d"
                    End If
                    ' Covers every column except the first three and the last one. With 4 sizes
                    ' and 8 columns, i runs 3..6 and maps to Sizes(0)..Sizes(3).
                    For i As Integer = 3 To .Columns.Count - 2
                        With .Columns(i)
                            ' The base size column is locked, not focusable, and shown bold green.
                            ' Its index is iBaseSize counted from the first size column.
                            If i - 3 = udtRuleTable.iBaseSize Then
                                .OptionsColumn.AllowEdit = False
                                .OptionsColumn.AllowFocus = False
                                .AppearanceCell.ForeColor = Color.ForestGreen
                                .AppearanceCell.Font = New System.Drawing.Font(.AppearanceCell.Font, System.Drawing.FontStyle.Bold)
                            End If
                            .SortOrder = DevExpress.Data.ColumnSortOrder.None
                            .Width = 75
                            .Caption = "Size " & udtRuleTable.Sizes(i - 3).ToString
                            .ColumnEdit = txtInches
                            .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                            .AppearanceHeader.Font = New System.Drawing.Font(.AppearanceHeader.Font, FontStyle.Bold)
                            .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                            .AppearanceCell.Font = New System.Drawing.Font("Verdana", 10)
                        End With
                    Next i
                    ' The column after the sizes sits at 3 + SizeCount and is hidden but sorted
                    ' ascending, so it sets the row order. The loop above only meets it if exactly
                    ' one column follows the sizes.
                    Dim ColPosition As Integer = 3 + udtRuleTable.SizeCount
                    With .Columns(ColPosition)
                        .SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                        .AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        .AppearanceHeader.Font = New System.Drawing.Font(.AppearanceHeader.Font, FontStyle.Bold)
                        .AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        .AppearanceCell.Font = New System.Drawing.Font("Verdana", 10)
                        .Visible = False
                    End With
                    tblRules.MainView = GridView1
                    .ClearSelection()
                    .OptionsPrint.AutoWidth = False
                    .BestFitColumns()
                End With
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
        ' The form is disposed before the create-table form is shown again as an MDI child.
        Me.Dispose()
        frmCreateCALRAFENTable.MdiParent = frmMain
        frmCreateCALRAFENTable.Show()
    End Sub
    Private Sub btnAdd_ItemClick(sender As Object, e As EventArgs) Handles btnAddRule.ItemClick
        Try
            If RowAdded = 0 Then
                AddCounter = 0
                ' The new rule number is the last visible row's Rules value plus one. This relies
                ' on the hidden ascending sort putting the highest rule last. For example, a last
                ' row with Rules 7 gives new X and Y rows numbered 8.
                GridView1.MoveLast()
                RowNum = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("Rules"))) + 1
                AddCounter = RowNum
                ' Add and Delete save right away without showing a message, because only
                ' btnSave_ItemClick shows the saved notice. They save before changing rows
                ' directly in the database, as the reload below drops the grid's edits.
                SaveGrid()
                AddNewCALRAFENRule(RowNum)
                ' Rows were changed directly in the database, so the cached data is dropped and
                ' reloaded.
                SourceDataSet.Clear()
                BindDataSQL()
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    Private Sub btnDelete_ItemClick(sender As Object, e As EventArgs) Handles btnDeleteRule.ItemClick
        Dim iRow As Integer = 0
        Dim iRule As Integer = 0
        Try
            ' The rule to delete is read from the focused row. Its X and Y rows are both removed,
            ' whichever of the two is focused.
            iRow = GridView1.FocusedRowHandle
            iRule = CInt(GridView1.GetRowCellValue(GridView1.FocusedRowHandle, GridView1.Columns("Rules")))
            sMsg = "This command CANNOT be undone.  Delete grade rule " & iRule & "?"
            iResponse = CustomBox(sMsg, 2)
            ' CustomBox is called with 2, and only a return value of 2 counts as confirmation.
            If iResponse = 2 Then
                SaveGrid()
                DeleteRuleRecord(iRule)
                ' Clears the cached rows so the reload does not stack them on top of the old ones.
                SourceDataSet.Clear()
                BindDataSQL()
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts the two rows of a new rule with every size value set to 0. The X row gets the
    ''' description "Rule n" and the Y row an empty description.
    ''' </summary>
    Private Sub AddNewCALRAFENRule(ByVal iRuleNum As Integer)
        Dim Connection As SqlCeConnection = New SqlCeConnection(gsGradingData)
        Dim Command As SqlCeCommand = New SqlCeCommand
        Dim strSQL As String = Nothing
        Dim strSizes As String = ""
        Dim strRules As String = ""
        Dim i As Integer = 0
        Try
            Command.Connection = Connection
            Connection.Open()
            ' Builds the column list from the sizes. Sizes 6, 8 and 10 give "Size_6, Size_8,
            ' Size_10", and the next loop gives a matching "0, 0, 0".
            For i = 0 To udtRuleTable.SizeCount - 1
                strSizes += "Size_" & udtRuleTable.Sizes(i).ToString
                If i <> udtRuleTable.SizeCount - 1 Then strSizes += ", "
            Next i
            For i = 0 To udtRuleTable.SizeCount - 1
                strRules += "0"
                If i <> udtRuleTable.SizeCount - 1 Then strRules += ", "
            Next i
            Command.CommandText = "INSERT INTO " & udtRuleTable.TableName &
                    "(Description, Rules, XY, " & strSizes &
                    ") VALUES ('" & "Rule " & iRuleNum & "', " & iRuleNum & ", " & "'X', " & strRules & ")"
            Command.ExecuteNonQuery()
            Command.CommandText = "INSERT INTO " & udtRuleTable.TableName &
                    "(Description, Rules, XY, " & strSizes &
                    ") VALUES ('" & "" & "', " & iRuleNum & ", " & "'Y', " & strRules & ")"
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            ' The local connection is closed whether or not the inserts succeed.
            Connection.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Removes both rows of one rule, X first and then Y, on a connection of its own.
    ''' </summary>
    Private Sub DeleteRuleRecord(ByVal iRule As Integer)
        Dim Connection As SqlCeConnection = New SqlCeConnection(gsGradingData)
        Dim Command As SqlCeCommand = New SqlCeCommand
        Dim strSQL As String = Nothing
        Try
            Command.Connection = Connection
            Connection.Open()
            strSQL = "DELETE FROM " & udtRuleTable.TableName & " WHERE Rules = " & iRule & " AND XY = 'X'"
            Command.CommandText = strSQL
            Command.ExecuteNonQuery()
            strSQL = "DELETE FROM " & udtRuleTable.TableName & " WHERE Rules = " & iRule & " AND XY = 'Y'"
            Command.CommandText = strSQL
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Private Sub btnSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        ' The saved notice appears only if SaveGrid reached the end. The flag is then reset for
        ' the next save.
        SaveGrid()
        If bGridSaved = True Then
            sMsg = "The grade rule table has been saved."
            iResponse = CustomBox(sMsg, 1)
            bGridSaved = False
        End If
    End Sub
    Private Sub SaveGrid()
        Dim Builder As SqlCeCommandBuilder
        Try
            With CType(tblRules.FocusedView, DevExpress.XtraGrid.Views.Base.ColumnView)
                ' PostEditor pushes the open cell editor's value into the row, and
                ' UpdateCurrentRow ends the row edit. If either fails, nothing is written and
                ' bGridSaved keeps its previous value.
                If Not .PostEditor() Or Not .UpdateCurrentRow() Then
                    Return
                End If
            End With
            tblRules.RefreshDataSource()
            ' The command builder generates the insert, update and delete commands from the SELECT
            ' held in strSQL.
            Adapter = New SqlCeDataAdapter(strSQL, Connection)
            Builder = New SqlCeCommandBuilder(Adapter)
            ' Writes the changed rows of SourceDataSet back to the rule table.
            Adapter.Update(SourceDataSet)
            Adapter.Dispose()
            ' Only set after Update returns without an exception.
            bGridSaved = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Private Sub gridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Dim sRuleValue As String = "'"
        If Not bIsLoading Then
            Try
                ' Only the size columns (absolute index 3 through SizeCount + 2) are checked. Null
                ' or empty cells are left alone, and negative values are drawn red.
                If e.Column.AbsoluteIndex > 2 And e.Column.AbsoluteIndex < udtRuleTable.SizeCount + 3 Then
                    If Not DBNull.Value.Equals(e.CellValue) Then
                        sRuleValue = e.CellValue.ToString
                        If Not sRuleValue = "" Then
                            If Not e.CellValue Is Nothing Then
                                If CDbl(e.CellValue) < 0 Then
                                    e.Appearance.ForeColor = Color.Red
                                End If
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                ' Errors while painting are logged without a dialog, so a bad value cannot raise a
                ' dialog on every repaint.
                GeneralErrorNoDialog(sProcName, ex)
            End Try
        End If
    End Sub
    Private Sub btnCopy_ItemClick(sender As Object, e As EventArgs) Handles btnCopy.ItemClick
        Dim iTemp As Integer = 0
        ' Both clicks act on whichever row has focus, so a rule can be copied from one row and
        ' pasted into another.
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            Select Case iCopyFlag
                Case 0
                    For iTemp = 3 To udtRuleTable.SizeCount + 2
                        ' A null size cell makes CDbl throw. iCopyFlag then stays 0 and the button
                        ' stays in copy mode, with the values before the bad cell already stored.
                        gsCopyRule(iTemp) = CDbl(dr.Item(iTemp))
                    Next
                    iCopyFlag = 1
                    btnCopy.Caption = "Paste Rule"
                Case 1
                    For iTemp = 3 To udtRuleTable.SizeCount + 2
                        ' Pasted values only change the DataRow and reach the database on the next
                        ' save.
                        dr.Item(iTemp) = gsCopyRule(iTemp)
                    Next
                    iCopyFlag = 0
                    btnCopy.Caption = "Copy Rule"
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Private Sub btnReverse_ItemClick(sender As Object, e As EventArgs) Handles btnReverse.ItemClick
        Dim iTemp As Integer = 0
        Dim dr As DataRow = GridView1.GetDataRow(GridView1.FocusedRowHandle)
        Try
            ' Flips the sign of every non-zero size value in the focused row and leaves zeros as
            ' they are, so -0.25 becomes 0.25 and 3 becomes -3.
            For iTemp = 3 To udtRuleTable.SizeCount + 2
                If CDbl(dr.Item(iTemp)) < 0 Then
                    dr.Item(iTemp) = System.Math.Abs(CDbl(dr.Item(iTemp)))
                ElseIf CDbl(dr.Item(iTemp)) > 0 Then
                    dr.Item(iTemp) = 0 - CDbl(dr.Item(iTemp))
                End If
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick
        ' The preview window takes the app's skin and opens as an MDI child of frmMain.
        With PrintingSystem1.PreviewFormEx
            .AllowFormSkin = True
            .LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            .MdiParent = frmMain
            .HelpButton = True
            .MinimizeBox = False
            .ShowInTaskbar = False
        End With
        PrintableComponentLink1.Component = tblRules
        ' Building the document raises the header and footer area events below, which draw the
        ' table details and company block.
        PrintableComponentLink1.CreateDocument()
        PrintableComponentLink1.ShowPreview()
    End Sub
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        ' gsFormFlag names frmWelcome before ShowForm runs.
        ShowForm()
    End Sub
    Private Sub GridView1_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.ShownEditor
        ' After the first editor opens, later cells open their editor on mouse-up.
        GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
    End Sub
    Private Sub btnExportASTM_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExportASTM.ItemClick
        ExportRuleTableToASTM()
    End Sub
    Private Sub btnExportTXT_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExportTXT.ItemClick
        Dim sFilePath As String = ""
        Dim sReportsFolder As String = ""
        Dim sReportsFilePath As String = ""
        ' The folder comes back from GetReportsFilePath through sReportsFolder. The file is named
        ' after the rule table and overwritten on each export.
        GetReportsFilePath("Tables", sReportsFolder, sReportsFilePath)
        sFilePath = sReportsFolder & udtRuleTable.TableName & ".txt"
        GridView1.ExportToText(sFilePath)
        ' The export is opened with its associated program only when the file was actually
        ' written.
        If System.IO.File.Exists(sFilePath) Then
            System.Diagnostics.Process.Start(sFilePath)
        End If
    End Sub
    Private Sub btnExportHTML_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExportHTML.ItemClick
        Dim sFilePath As String = ""
        Dim sReportsFolder As String = ""
        Dim sReportsFilePath As String = ""
        ' Same flow as the text export, with the HTML extension.
        GetReportsFilePath("Tables", sReportsFolder, sReportsFilePath)
        sFilePath = sReportsFolder & udtRuleTable.TableName & ".htm"
        GridView1.ExportToHtml(sFilePath)
        If System.IO.File.Exists(sFilePath) Then
            System.Diagnostics.Process.Start(sFilePath)
        End If
    End Sub
    Private Sub btnExportRTF_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExportRTF.ItemClick
        Dim sFilePath As String = ""
        Dim sReportsFolder As String = ""
        Dim sReportsFilePath As String = ""
        ' Same flow as the text export, with the RTF extension.
        GetReportsFilePath("Tables", sReportsFolder, sReportsFilePath)
        sFilePath = sReportsFolder & udtRuleTable.TableName & ".rtf"
        GridView1.ExportToRtf(sFilePath)
        If System.IO.File.Exists(sFilePath) Then
            System.Diagnostics.Process.Start(sFilePath)
        End If
    End Sub
    Private Sub btnExportPDF_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnExportPDF.ItemClick
        Dim sFilePath As String = ""
        Dim sReportsFolder As String = ""
        Dim sReportsFilePath As String = ""
        ' Same flow as the text export, with the PDF extension.
        GetReportsFilePath("Tables", sReportsFolder, sReportsFilePath)
        sFilePath = sReportsFolder & udtRuleTable.TableName & ".pdf"
        GridView1.ExportToPdf(sFilePath)
        If System.IO.File.Exists(sFilePath) Then
            System.Diagnostics.Process.Start(sFilePath)
        End If
    End Sub
    Private Sub PrintableComponentLink1_CreateReportFooterArea(sender As Object, e As CreateAreaEventArgs) Handles PrintableComponentLink1.CreateReportFooterArea
        Dim sCompanyInfo As String = ""
        ' Company details are reloaded on each print. The footer block is drawn only when a
        ' company name is set.
        LoadCompanyInfo()
        If Not udtCompany.Name = "" Then
            sCompanyInfo = vbCrLf
            sCompanyInfo += udtCompany.Name & vbCrLf
            sCompanyInfo += udtCompany.Address1 & vbCrLf
            sCompanyInfo += udtCompany.City & ", " & udtCompany.State & " " & udtCompany.ZipCode & vbCrLf
            sCompanyInfo += udtCompany.Phone & " " & udtCompany.Fax & vbCrLf
            sCompanyInfo += udtCompany.Email & " " & udtCompany.Website & vbCrLf
            With e.Graph
                .StringFormat = New BrickStringFormat(StringAlignment.Center)
                .Font = New System.Drawing.Font("Verdana", 7, FontStyle.Bold)
                ' The text is drawn centred across the full printable width in a band 75 units
                ' tall.
                Dim r As New RectangleF(0, 0, .ClientPageSize.Width, 75)
                .DrawString(sCompanyInfo, Color.Black, r, BorderSide.None)
            End With
        End If
    End Sub
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(sender As Object, e As CreateAreaEventArgs) Handles PrintableComponentLink1.CreateReportHeaderArea
        Dim sHeaderText As String = ""
        sHeaderText = vbCrLf
        sHeaderText += "Grade Rule Table: " & udtRuleTable.TableName & vbCrLf
        sHeaderText += "Size Range: " & udtRuleTable.SizeRangeName & "  " &
                        "Base Size: " & udtRuleTable.BaseSizeName & vbCrLf
        ' The grade units line appears only when iUnits is 0, the same rule the grid caption uses.
        If udtGlobal.iUnits = 0 Then
            sHeaderText += "Grade Units: " & udtRuleTable.GradeUnits & vbCrLf
        End If
        With e.Graph
            .StringFormat = New BrickStringFormat(StringAlignment.Center)
            .Font = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)
            Dim r As New RectangleF(0, 0, .ClientPageSize.Width, 75)
            .DrawString(sHeaderText, Color.Black, r, BorderSide.None)
        End With
    End Sub
End Class
