' Shows the active grade rule table from the SQL CE grading database in an editable grid, then
' lets the user save edits back, print, or export the grid. On load, BindDataSQL fills
' SourceDataSet from a SELECT over the table named in udtRuleTable and then calls SetMGRColumns to
' lay out the grid. btnSave_Click reuses the same strSQL, Connection and SourceDataSet, so an
' update depends on the load having run first. Printing goes through PrintableComponentLink1,
' whose header and footer events draw the table and company details when CreateDocument runs. The
' Back and Done buttons dispose this form and move to another one.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Data.SqlServerCe
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.LookAndFeel

Public Class frmGridMGR

    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bIsLoading As Boolean = True
    Private strSQL As String = ""
    ''' <summary>
    ''' One connection is shared by the load and the save. The adapters open and close it around
    ''' each Fill and Update when it is closed.
    ''' </summary>
    Dim Connection As New SqlCeConnection(gsGradingData)
    Private Adapter As SqlCeDataAdapter
    ''' <summary>
    ''' Holds the rows loaded by BindDataSQL. The grid binds to its first table, so grid edits land
    ''' here until btnSave_Click sends them to the database.
    ''' </summary>
    Private SourceDataSet As New DataSet

    '-------------------------------------------------------------------------------------------
    ' PROCEDURE:	frmGrid_Load()
    '
    ' DESCRIPTION:	Load procedure for frmGridMGR

    '-------------------------------------------------------------------------------------------
    Private Sub frmGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Set before any setup work and cleared in Finally, so it is false again even if setup
            ' throws.
            Me.bIsLoading = True
            ' ----------------------------------------------
            ' set skin from ini file
            ' ----------------------------------------------
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' ----------------------------------------------
            ' populate the active rule table in the status bar
            ' ----------------------------------------------
            lblRuleTable.Caption = "Rule Table Name: " & udtRuleTable.TableName & "               "
            ' Shows the first and last entries of udtRuleTable.Sizes. This expects SizeCount to be
            ' at least 1; for SizeCount = 8 it reads Sizes(0) and Sizes(7).
            lblSizeRange.Caption = "Size Range: " & udtSizeRange.SizeRangeName & " " & udtRuleTable.Sizes(0) & " - " & udtRuleTable.Sizes(udtRuleTable.SizeCount - 1) & "           "
            lblBaseSize.Caption = "Base Size: " & udtRuleTable.BaseSizeName & "    "

            ' ------------------------------------------------------
            ' bind the datagrid to the current rule Table
            ' ------------------------------------------------------
            Call BindDataSQL()

        Catch ex As Exception
            ' Any failure in the captions or the binding is reported here, and the form still
            ' opens.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Me.bIsLoading = False
        End Try
    End Sub

    '-------------------------------------------------------------------------------------------
    ' PROCEDURE:	BindDataSQL()
    '
    ' DESCRIPTION:	Loads a rule table in the DataGrid
    '
    ' MODIFICATION HISTORY
    ' 1.0	    03/04/10    Original
    '-------------------------------------------------------------------------------------------
    Private Sub BindDataSQL()

        Try
            ' Brackets the table name and doubles any closing bracket inside it. A name A]B
            ' becomes [A]]B], so the name cannot end the identifier early. btnSave_Click rebuilds
            ' its adapter from this same text.
            strSQL = "SELECT * FROM [" & Replace(udtRuleTable.TableName, "]", "]]") & "]"
            Dim Adapter As New SqlCeDataAdapter(strSQL, Connection)

            ' Fill(DataSet) puts the rows in a table with the default name, which is why Tables(0)
            ' is read next. Update(DataSet) in the save relies on that same default mapping.
            Adapter.Fill(SourceDataSet)
            ' An empty rule table is left unbound and its columns are not formatted.
            If SourceDataSet.Tables(0).Rows.Count > 0 Then
                tblRules.DataSource = SourceDataSet.Tables(0)
                Call SetMGRColumns()
            End If

        Catch ex As Exception
            ' Unlike the other handlers, a load failure here is logged without a dialog.
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
    '-------------------------------------------------------------------------------------------
    ' PROCEDURE:	SetMGRColumns
    '
    ' DESCRIPTION:	Format the columns on the datagrid
    '
    ' MODIFICATION HISTORY
    ' 1.0	    03/04/10    Original
    '-------------------------------------------------------------------------------------------
    Private Sub SetMGRColumns()
        ' SetMGRColumns expects this column layout: column 0 is the size label, columns 1 to
        ' Count-2 are one per entry of udtRuleTable.Sizes, and the last column (index 1 +
        ' SizeCount) is the grade. It must run after the grid is bound.
        Dim Column As DevExpress.XtraGrid.Columns.GridColumn   ' Used in formatting Datagrid
        Dim CalcEdit As RepositoryItemTextEdit
        Dim i As Integer
        Dim strCaption As String

        Try
            ' --------------------------------------------------------------
            ' force redisplay of initialize
            ' --------------------------------------------------------------
            tblRules.ForceInitialize()

            ' --------------------------------------------------------------
            ' get caption
            ' --------------------------------------------------------------
            strCaption = ""
            strCaption = strCaption & "Table Name:  " & udtRuleTable.TableName & "    "
            strCaption = strCaption & "Size Range:  " & udtSizeRange.SizeRangeName & "    "
            strCaption = strCaption & "Base Size:  " & udtRuleTable.BaseSizeName

            ' ---------------------------------
            ' Changes for each of the views (Measurement only)
            ' ---------------------------------
            If GridView1 IsNot Nothing Then
                ' setup main view display
                GridView1.OptionsView.ShowViewCaption = True
                GridView1.ViewCaption = strCaption
                GridView1.OptionsView.ColumnAutoWidth = False
                GridView1.OptionsView.ShowGroupPanel = False
                GridView1.OptionsView.EnableAppearanceEvenRow = True
                ' AllowFilter, AllowSort and the fixed Ascending sort set below keep the row order
                ' under the form's control and out of the user's hands.
                GridView1.OptionsCustomization.AllowFilter = False   ' does not allow sort of each individual column
                GridView1.Appearance.ViewCaption.Font = New Font("Verdana", 11, FontStyle.Bold)
                GridView1.OptionsCustomization.AllowColumnMoving = False
                GridView1.OptionsCustomization.AllowColumnResizing = True
                GridView1.OptionsCustomization.AllowSort = False

                ' Format Size Column
                Column = Me.GridView1.Columns(0)
                ' The label column is read-only, so only size values can be edited.
                If Column IsNot Nothing Then
                    Column.OptionsColumn.AllowEdit = False
                    Column.SortOrder = DevExpress.Data.ColumnSortOrder.None
                    Column.Width = 200
                    Column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    Column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    Column.AppearanceHeader.Font = New Font(Column.AppearanceHeader.Font, FontStyle.Bold)
                    Column.AppearanceCell.Font = New Font("Verdana", 10)
                End If

                ' Setup Size/Grade Columns (Measurement Table)
                CalcEdit = New RepositoryItemTextEdit
                ' One masked editor is registered with the grid and shared by every size column.
                ' The n2 numeric mask limits input to numbers shown with two decimals.
                tblRules.RepositoryItems.Add(CalcEdit)
                CalcEdit.Mask.EditMask = "n2"
                CalcEdit.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
                ' The loop stops at Count-2 so the last (grade) column is not treated as a size.
                ' With 10 columns, i runs 1 to 8 and maps to Sizes(0) to Sizes(7).
                For i = 1 To Me.GridView1.Columns.Count - 2
                    Column = Me.GridView1.Columns(i)
                    If Column IsNot Nothing Then
                        ' Grid column i holds size i-1 because column 0 is the label. With
                        ' iBaseSize = 3, grid column 4 is locked, cannot take focus, and is drawn
                        ' green and bold.
                        If i - 1 = udtRuleTable.iBaseSize Then    ' cirrect for blank initial column
                            Column.OptionsColumn.AllowEdit = False
                            Column.OptionsColumn.AllowFocus = False
                            Column.AppearanceCell.ForeColor = Color.ForestGreen
                            Column.AppearanceCell.Font = New Font("Verdana", 10, FontStyle.Bold)
                        End If
                        Column.SortOrder = DevExpress.Data.ColumnSortOrder.None
                        Column.Width = 75
                        ' Replaces the database column name in the header with the size value from
                        ' the rule table.
                        Column.Caption = "Size " & udtRuleTable.Sizes(i - 1).ToString
                        Column.ColumnEdit = CalcEdit
                        Column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        Column.AppearanceHeader.Font = New Font(Column.AppearanceHeader.Font, FontStyle.Bold)
                        Column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                        ' Repeats the base-size test so the base column stays bold after its font
                        ' is set again here.
                        Column.AppearanceCell.Font = New Font("Verdana", 10, If(i - 1 = udtRuleTable.iBaseSize, FontStyle.Bold, FontStyle.Regular))
                    End If
                Next i

                ' Setup Grade (last column)
                i = 1 + udtRuleTable.SizeCount
                Column = Me.GridView1.Columns(i)
                If Column IsNot Nothing Then
                    ' The rows are sorted ascending by grade even though the column is hidden
                    ' next, so the grid shows rows in grade order without showing the grade.
                    Column.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                    Column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    Column.AppearanceHeader.Font = New Font(Column.AppearanceHeader.Font, FontStyle.Bold)
                    Column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                    Column.AppearanceCell.Font = New Font("Verdana", 10)
                    Column.Visible = False
                End If
                ' define this view as the active View
                Me.tblRules.MainView = Me.GridView1

                GridView1.ClearSelection()
                ' -- set autowidth off
                GridView1.OptionsPrint.AutoWidth = False
                ' BestFitColumns recalculates widths from the content, so the fixed widths set
                ' above are only starting values.
                GridView1.BestFitColumns()

            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    '-------------------------------------------------------------------------------------------
    ' PROCEDURE:	btnback_Click()
    '
    ' DESCRIPTION:	Close this form and show frmCreateMGRTable

    '-------------------------------------------------------------------------------------------
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.ItemClick

        ' -------------------------------------------
        ' show the create table form and close this one
        ' -------------------------------------------
        frmCreateMGRTable.MdiParent = frmMain
        ' The create-table form is shown as a child of frmMain before this form is disposed.
        frmCreateMGRTable.Show()
        Me.Dispose()

    End Sub

    '-------------------------------------------------------------------------------------------
    ' PROCEDURE:	btnSave_Click
    '
    ' DESCRIPTION:	Save the data to the Master Grade Rule Table
    '
    ' MODIFICATION HISTORY
    ' 1.0	    04/12/09    Original
    '            08/06/09    Use Master Grading Datafile vs Grading Data File
    '-------------------------------------------------------------------------------------------
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        ' FocusedView is cast to ColumnView, so the focused view must be a column-based view such
        ' as GridView1.
        Dim view As ColumnView = CType(tblRules.FocusedView, ColumnView)

        ' --------------------------------
        ' stop if validation fails
        If Not (view.PostEditor() And view.UpdateCurrentRow()) Then Return

        ' --------------------------------
        ' update the source Dataset
        Try
            ' The adapter is rebuilt from the load's SELECT text. SqlCeCommandBuilder derives the
            ' INSERT, UPDATE and DELETE commands from that query's schema, and updates and deletes
            ' need a primary key or unique column in the table.
            Using Adapter As New SqlCeDataAdapter(strSQL, Connection)
                Using builder As New SqlCeCommandBuilder(Adapter)
                    ' Sends only the added, changed and deleted rows. By default the rows are then
                    ' accepted, so the next save sends only newer edits.
                    Adapter.Update(SourceDataSet)
                End Using
            End Using
        Catch ex As Exception
            ' A failed save leaves the edits pending in SourceDataSet, so a later save can send
            ' them again.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.ItemClick
        Try
            ' ---------------------------------------------
            ' Show the Print Preview
            ' ---------------------------------------------
            Me.PrintingSystem1.PreviewFormEx.AllowFormSkin = True    ' Change default XtraReports settings
            ' The preview window is skinned to match the application and opened as a child of
            ' frmMain.
            Me.PrintingSystem1.PreviewFormEx.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.PrintingSystem1.PreviewFormEx.MdiParent = frmMain
            Me.PrintingSystem1.PreviewFormEx.HelpButton = True
            Me.PrintingSystem1.PreviewFormEx.MinimizeBox = False
            Me.PrintingSystem1.PreviewFormEx.ShowInTaskbar = False
            ' The link is pointed at the grid each time, then CreateDocument builds the pages.
            ' Building the pages raises the report header and footer events below, before the
            ' preview is shown.
            Me.PrintableComponentLink1.Component = Me.tblRules
            Me.PrintableComponentLink1.CreateDocument()
            Me.PrintableComponentLink1.ShowPreview()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        ' Shows the shared help form.
        frmHelp.Show()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        ' ------------------------------------------------
        ' done with form, return to launch screen
        ' ------------------------------------------------
        Me.Dispose()
        ' The destination form is named in gsFormFlag before ShowForm is called, since ShowForm
        ' takes no argument.
        gsFormFlag = "frmWelcome"
        ShowForm()

    End Sub

    ' ===================================================================================================
    ' grid view
    ' ===================================================================================================

    '-------------------------------------------------------------------------------------------
    ' PROCEDURE:	GridView1_ShownEditor
    '
    ' DESCRIPTION:	turn on row editing when the editor is shown  on gridview
    '-------------------------------------------------------------------------------------------
    Private Sub GridView1_ShownEditor(sender As Object, e As EventArgs) Handles GridView1.ShownEditor
        ' Once any editor has been shown, later cells open their editor on mouse release. The
        ' setting stays for the rest of the form's life.
        GridView1.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
    End Sub

    '-------------------------------------------------------------------------------------------
    ' PROCEDURE:	btnExportTEXT_ItemClick
    '
    ' DESCRIPTION:	Save report to a file testing
    '-------------------------------------------------------------------------------------------
    Private Sub btnExportTEXT_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportTXT.ItemClick
        ' All four export handlers follow the same steps: get the reports folder for "Tables",
        ' name the file after the rule table with the format's extension, export GridView1, then
        ' open the file with its associated program.
        Dim strFileName As String = ""
        Dim strFilePath As String = ""
        Dim strBaseFileName As String = ""

        Try
            ' set the file name
            Call GetReportsFilePath("Tables", strFilePath, strBaseFileName)
            ' The path returned by GetReportsFilePath is joined directly to the name. For a table
            ' named Mens, the file is the path followed by Mens.txt.
            strFileName = strFilePath & udtRuleTable.TableName & ".txt"
            ' store to file
            GridView1.ExportToText(strFileName)

            ' ---------------------------------------------
            ' run the associated program for the file 
            ' ---------------------------------------------
            System.Diagnostics.Process.Start(strFileName)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnExportHTML_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportHTML.ItemClick
        Dim strFileName As String = ""
        Dim strFilePath As String = ""
        Dim strBaseFileName As String = ""

        Try
            ' set the file name
            Call GetReportsFilePath("Tables", strFilePath, strBaseFileName)
            ' Same steps as the text export, using the .htm extension.
            strFileName = strFilePath & udtRuleTable.TableName & ".htm"
            ' store to file
            GridView1.ExportToHtml(strFileName)

            ' ---------------------------------------------
            ' run the associated program for the file 
            ' ---------------------------------------------
            System.Diagnostics.Process.Start(strFileName)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Private Sub btnExportRTF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportRTF.ItemClick
        Dim strFileName As String = ""
        Dim strFilePath As String = ""
        Dim strBaseFileName As String = ""

        Try
            ' set the file name
            Call GetReportsFilePath("Tables", strFilePath, strBaseFileName)
            ' Same steps as the text export, using the .rtf extension.
            strFileName = strFilePath & udtRuleTable.TableName & ".rtf"
            ' store to file
            GridView1.ExportToRtf(strFileName)

            ' ---------------------------------------------
            ' run the associated program for the file 
            ' ---------------------------------------------
            System.Diagnostics.Process.Start(strFileName)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Private Sub btnExportPDF_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportPDF.ItemClick
        Dim strFileName As String = ""
        Dim strFilePath As String = ""
        Dim strBaseFileName As String = ""

        Try
            ' set the file name
            Call GetReportsFilePath("Tables", strFilePath, strBaseFileName)
            ' Same steps as the text export, using the .pdf extension.
            strFileName = strFilePath & udtRuleTable.TableName & ".pdf"
            ' store to file
            GridView1.ExportToPdf(strFileName)

            ' ---------------------------------------------
            ' run the associated program for the file 
            ' ---------------------------------------------
            System.Diagnostics.Process.Start(strFileName)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ' ===================================================================================================
    ' Printing
    ' ===================================================================================================

    '-------------------------------------------------------------------------------------------
    ' PROCEDURE:	PrintableComponentLink1_CreateReportFooterArea
    '
    ' DESCRIPTION:	Footer: add company name, address, phone, fax, e-mail, and webiste
    '
    ' PARAMETERS:	sender -    sending object
    '               e -         event arguments
    '-------------------------------------------------------------------------------------------
    Private Sub PrintableComponentLink1_CreateReportFooterArea(sender As Object, e As CreateAreaEventArgs) Handles PrintableComponentLink1.CreateReportFooterArea
        Dim r As RectangleF
        Dim strInfo As String
        Try
            ' Company details are reloaded on every page-build pass so the footer reflects their
            ' current values.
            LoadCompanyInfo()
            ' No footer is drawn when the company record has no name.
            If udtCompany.Name <> "" Then
                strInfo = vbCrLf
                strInfo = strInfo & udtCompany.Name & vbCrLf
                strInfo = strInfo & udtCompany.Address1 & vbCrLf
                ' Builds one footer line from City, State and ZipCode, for example "Springfield,
                ' IL 62701".
                strInfo = strInfo & udtCompany.City & ", " & udtCompany.State & " " & udtCompany.ZipCode & vbCrLf
                strInfo = strInfo & udtCompany.Phone & " " & udtCompany.Fax & vbCrLf
                strInfo = strInfo & udtCompany.Email & " " & udtCompany.Website & vbCrLf

                ' ---------------------------------
                e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
                e.Graph.Font = New Font("Verdana", 7, FontStyle.Bold)
                ' The text is drawn in a box the full printable width and 75 units high, centered
                ' by the string format set just above.
                r = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 75)
                e.Graph.DrawString(strInfo, Color.Black, r, BorderSide.None)
                ' ---------------------------------
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------------------------------
    ' PROCEDURE:	PrintableComponentLink1_CreateReportHeaderArea
    '
    ' DESCRIPTION:	Header: add title and any adjustments are made
    '
    ' PARAMETERS:	sender -    sending object
    '               e -         event arguments
    '-------------------------------------------------------------------------------------------
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(sender As Object, e As CreateAreaEventArgs) Handles PrintableComponentLink1.CreateReportHeaderArea
        Dim r As RectangleF
        Dim strHeaderLine As String

        Try
            strHeaderLine = vbCrLf
            ' The leading line break pushes the title down one line inside the header box.
            strHeaderLine = strHeaderLine & "Grade Rule Table: " & udtRuleTable.TableName & vbCrLf
            ' The size range name here comes from udtRuleTable, while the status bar uses
            ' udtSizeRange.
            strHeaderLine = strHeaderLine & "Size Range: " & udtRuleTable.SizeRangeName & "  Base Size: " & udtRuleTable.BaseSizeName & vbCrLf

            e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
            e.Graph.Font = New Font("Verdana", 10, FontStyle.Bold)
            r = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 75)
            ' Uses the same 75-unit full-width box as the footer, but with a 10pt font.
            e.Graph.DrawString(strHeaderLine, Color.Black, r, BorderSide.None)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Class
