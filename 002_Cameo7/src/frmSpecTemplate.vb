' Lets the user edit the rows of one spec template table in a SQL Server Compact database through
' a DevExpress grid. On load it may first run the template-creation module calls, then fills a
' DataSet from the table named by udtSpecTemplate.Name, binds it to the grid and formats the first
' two columns. Save and delete write changes back with an adapter and command builder built from
' the SELECT text kept in strSQL, so BindDataSQL must have run first. bSaveGrid records whether
' the latest changes were saved: Add and Delete clear it, and Done asks to save while it is false.
Imports DevExpress.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlServerCe
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Public Class frmSpecTemplate
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bIsLoading As Boolean = True
    Dim bSetColumnsFlag As Boolean
    Dim strSQL As String = ""
    Dim bSaveGrid As Boolean = False
    ''' <summary>
    ''' One connection is shared by load, save and delete; each adapter opens and closes it around
    ''' its own call.
    ''' </summary>
    Dim Connection As New SqlCeConnection(gsSpecTemplatesData)
    Dim Adapter As SqlCeDataAdapter
    Dim SourceDataSet As New DataSet

    Private Sub frmSpecTemplate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '> Build the form on load
        Dim sProcName As String = ""
        Try
            ' The flag is set for the whole load and cleared in Finally, so it is reset even when
            ' loading fails.
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' For a template that is not being edited, the two module calls run before the table
            ' is queried.
            If udtSpecTemplate.EditFlag = False Then
                modCreateTemplates.LoadSpecTemplateDescriptionArray()
                modCreateTemplates.AddNewSpecTemplateToMasterTable()
            End If
            BindDataSQL()
            SetColumns()
        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub
    Private Sub BindDataSQL()
        Try
            ' Doubling "]" keeps the name valid inside brackets, e.g. A]B becomes [A]]B]. The text
            ' is kept in strSQL for later updates.
            strSQL = "SELECT * FROM [" & Replace(udtSpecTemplate.Name, "]", "]]") & "]"
            Dim Adapter As New SqlCeDataAdapter(strSQL, Connection)
            Adapter.Fill(SourceDataSet)
            tblTemplate.DataSource = SourceDataSet.Tables(0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so the table must return at least two columns; the first
    ''' is shown read-only as "#".
    ''' </summary>
    Private Sub SetColumns()
        '> Set the columns of the grid
        Try
            Dim repItemTextEdit1 As New RepositoryItemTextEdit()
            tblTemplate.RepositoryItems.Add(repItemTextEdit1)
            repItemTextEdit1.Mask.MaskType = MaskType.RegEx
            ' One or more letters, digits, underscores or spaces, so "Top Coat_2" can be typed but
            ' a hyphen cannot.
            repItemTextEdit1.Mask.EditMask = "([a-zA-Z0-9_ ])+"
            ' Creates the grid columns from the bound table now, so Columns(0) and Columns(1)
            ' exist below.
            tblTemplate.ForceInitialize()
            Me.GridView1.OptionsView.ColumnAutoWidth = False
            Me.GridView1.OptionsView.ShowGroupPanel = False
            Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
            Me.GridView1.OptionsCustomization.AllowColumnMoving = False
            Me.GridView1.OptionsCustomization.AllowColumnResizing = True
            Me.GridView1.OptionsCustomization.AllowSort = False
            ' Column ID
            With Me.GridView1.Columns(0)
                .SortOrder = ColumnSortOrder.Ascending
                .Width = 15
                .OptionsColumn.AllowEdit = False
                .AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                .AppearanceHeader.Font = New System.Drawing.Font(.AppearanceHeader.Font, FontStyle.Bold)
                .Caption = "#"
            End With
            '> Format the col for editing
            With Me.GridView1.Columns(1)
                .OptionsColumn.AllowEdit = True
                .SortOrder = ColumnSortOrder.None
                .Width = 300
                .AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Near
                .AppearanceHeader.Font = New System.Drawing.Font(.AppearanceHeader.Font, FontStyle.Bold)
                .ColumnEdit = repItemTextEdit1
            End With
            tblTemplate.MainView = Me.GridView1
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        SaveGrid()
    End Sub
    Private Sub SaveGrid()
        Dim view As ColumnView = CType(tblTemplate.FocusedView, ColumnView)
        ' Pushes the open editor's value into the row first. Or evaluates both calls, and a
        ' failure returns without setting bSaveGrid.
        If view.PostEditor() = False Or view.UpdateCurrentRow() = False Then Return
        Try
            ' The command builder derives INSERT, UPDATE and DELETE commands from the SELECT, so
            ' every pending change in the DataSet is written.
            Using Adapter As New SqlCeDataAdapter(strSQL, Connection), CB As New SqlCeCommandBuilder(Adapter)
                Adapter.Update(SourceDataSet)
            End Using
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
            ' Leaving before the message keeps bSaveGrid false, which makes Done stay on the form.
            Return
        End Try
        sMsg = "The template has been saved."
        iResponse = CustomBox(sMsg, 1)
        bSaveGrid = True
    End Sub
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick
        Me.Dispose()
        frmSpecTemplateSetup.MdiParent = frmMain
        frmSpecTemplateSetup.Show()
    End Sub
    Private Sub btnAdd_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAdd.ItemClick
        ' The new row goes into the grid's new-item row; InitNewRow below gives it its ID.
        GridView1.MoveFirst()
        GridView1.AddNewRow()
        bSaveGrid = False
    End Sub
    Private Sub gridView1_InitNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles GridView1.InitNewRow
        ' With IDs 1, 2 and 5, MAX is 5, so the new ID is 6 unless the row count is larger. On an
        ' empty table Compute returns DBNull and the row count alone is used.
        Dim oMaxID As Object = SourceDataSet.Tables(0).Compute("MAX(ID)", "")
        Dim iNewID As Integer = GridView1.RowCount
        If Not IsDBNull(oMaxID) Then iNewID = Math.Max(iNewID, CInt(oMaxID) + 1)
        GridView1.SetRowCellValue(e.RowHandle, "ID", iNewID)
    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        If bSaveGrid = False Then
            sMsg = "Template has not been saved.  Save template?"
            iResponse = CustomBox(sMsg, 2)
            ' A response of 2 starts the save; any other answer leaves the form without saving.
            If iResponse = 2 Then
                SaveGrid()
                ' A failed save keeps the user on this form with the edits intact.
                If bSaveGrid = False Then Return
            End If
        End If
        Me.Dispose()
        frmSpecSetup.MdiParent = frmMain
        frmSpecSetup.Show()
    End Sub
    Private Sub btnDelete_ItemClick(sender As Object, e As EventArgs) Handles btnDelete.ItemClick
        sMsg = "Delete selected description?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            Dim iFocusedRowHandle As Integer = GridView1.FocusedRowHandle
            ' The row is only marked deleted here; the Update below writes it and any other
            ' pending edits to the database at once.
            GridView1.DeleteRow(iFocusedRowHandle)
            tblTemplate.RefreshDataSource()
            Try
                Using Adapter As New SqlCeDataAdapter(strSQL, Connection), CB As New SqlCeCommandBuilder(Adapter)
                    Adapter.Update(SourceDataSet)
                End Using
            Catch ex As Exception
                Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
                Call GeneralError(sProcName, ex)
            End Try
            bSaveGrid = False
        End If
    End Sub
    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView1.ShownEditor
        ' Once an editor has been shown, later cells open their editors on mouse up.
        GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
    End Sub
End Class
