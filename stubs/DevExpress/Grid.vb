' Stand-in for the DevExpress XtraGrid: the grid control is a DataGridView showing its DataSource, the view works on its rows.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Imitates the XtraGrid on a WinForms DataGridView. The main ColumnView reads, writes, adds
    ''' and deletes rows through the grid rows, and for bound data through the CurrencyManager and
    ''' DataRowView behind them. The grid passes binding, formatting, editor, cell-change and
    ''' current-cell events to that view. The view rebuilds its GridColumn objects from the grid
    ''' columns, matching them by field name, and raises its own events. Row handles are plain grid
    ''' row indexes, and the exports write only the visible columns' headers and formatted cell
    ''' texts. Many option and appearance properties are stored but never change the grid.
    ''' </summary>
    Public Class EmbeddedNavigator
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Margin As Padding
        Public Property Visible As Boolean
    End Class

    Public Class ViewCollection
        Inherits Collection(Of DevExpress.XtraGrid.Views.Base.BaseView)

        Friend Grid As GridControl

        Public Sub AddRange(views As DevExpress.XtraGrid.Views.Base.BaseView())
            For Each v In views
                Add(v)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DevExpress.XtraGrid.Views.Base.BaseView)
            MyBase.InsertItem(index, item)
            If item.GridControl Is Nothing Then item.GridControl = Grid
        End Sub
    End Class

    ''' <summary>Shows the rows of its DataSource (a DataTable, DataView or DataSet); its main view reads and writes them.</summary>
    Public Class GridControl
        Inherits DataGridView
        Implements ISupportInitialize

        Private mMainView As DevExpress.XtraGrid.Views.Base.BaseView

        Public Sub New()
            ViewCollection = New ViewCollection With {.Grid = Me}
            AllowUserToAddRows = False
            SelectionMode = DataGridViewSelectionMode.CellSelect
            BackgroundColor = SystemColors.Window
        End Sub

        Public ReadOnly Property ViewCollection As ViewCollection
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection
        Public ReadOnly Property EmbeddedNavigator As New EmbeddedNavigator
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property MenuManager As Object

        Public Property MainView As DevExpress.XtraGrid.Views.Base.BaseView
            Get
                Return mMainView
            End Get
            Set(value As DevExpress.XtraGrid.Views.Base.BaseView)
                mMainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        ''' <summary>
        ''' In this stub this always returns the main view, while DevExpress returns the focused
        ''' detail view when a master-detail child view has focus.
        ''' </summary>
        Public ReadOnly Property FocusedView As DevExpress.XtraGrid.Views.Base.BaseView
            Get
                Return mMainView
            End Get
        End Property

        ''' <summary>Binds the data now, so the columns exist before the form is shown.</summary>
        Public Sub ForceInitialize()
            If BindingContext Is Nothing Then BindingContext = New BindingContext
        End Sub

        Public Sub RefreshDataSource()
            Dim cm = CurrencyManager
            If cm IsNot Nothing Then cm.Refresh()
            Refresh()
        End Sub

        Friend ReadOnly Property CurrencyManager As CurrencyManager
            Get
                If DataSource Is Nothing Then Return Nothing
                ForceInitialize()
                Return TryCast(BindingContext(DataSource, DataMember), CurrencyManager)
            End Get
        End Property

        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            Dim v = TryCast(mMainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            If v IsNot Nothing Then v.SyncColumns()
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            Dim v = TryCast(mMainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            If v IsNot Nothing AndAlso e.RowIndex >= 0 Then v.FormatCell(e)
        End Sub

        Protected Overrides Sub OnEditingControlShowing(e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            Dim v = TryCast(mMainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            If v IsNot Nothing Then v.RaiseShownEditor()
        End Sub

        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            Dim v = TryCast(mMainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            If v IsNot Nothing AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then v.RaiseCellValueChanged(e.RowIndex, e.ColumnIndex)
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            Dim v = TryCast(mMainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            If v IsNot Nothing Then v.RaiseFocusedRowChanged()
        End Sub

        ''' <summary>
        ''' Both methods have empty bodies here, while the DevExpress grid uses the BeginInit and
        ''' EndInit pair to hold back layout and data updates until initialization ends.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Friend Column As GridColumn
        Private mAllowEdit As Boolean = True

        Public Property AllowEdit As Boolean
            Get
                Return mAllowEdit
            End Get
            Set(value As Boolean)
                mAllowEdit = value
                If Column IsNot Nothing AndAlso Column.GridColumn IsNot Nothing Then Column.GridColumn.ReadOnly = Not value
            End Set
        End Property

        ''' <summary>
        ''' In this stub, AllowFocus and ReadOnly are stored but never applied to the grid column;
        ''' only AllowEdit sets DataGridViewColumn.ReadOnly. In DevExpress, AllowFocus = False keeps
        ''' the column from taking focus, and ReadOnly stops its cells from being edited.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowSort As DefaultBoolean
        Public Property AllowMove As Boolean = True
    End Class

    ''' <summary>A column of the view, tied to the grid column of the same field.</summary>
    Public Class GridColumn
        Friend GridColumn As DataGridViewColumn
        Private mCaption As String
        Private mVisible As Boolean = True
        Private mWidth As Integer = 75
        Private mSortOrder As DevExpress.Data.ColumnSortOrder

        Public Sub New()
            OptionsColumn = New OptionsColumn With {.Column = Me}
        End Sub

        Public ReadOnly Property OptionsColumn As OptionsColumn
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public Property FieldName As String = ""
        Public Property Name As String = ""
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property Tag As Object
        Public Property ToolTip As String = ""

        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return If(GridColumn Is Nothing, -1, GridColumn.Index)
            End Get
        End Property

        Public Property Caption As String
            Get
                Return If(mCaption, FieldName)
            End Get
            Set(value As String)
                mCaption = value
                If GridColumn IsNot Nothing Then GridColumn.HeaderText = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If GridColumn IsNot Nothing Then GridColumn.Visible = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return If(GridColumn Is Nothing, mWidth, GridColumn.Width)
            End Get
            Set(value As Integer)
                mWidth = value
                If GridColumn IsNot Nothing AndAlso value > 0 Then GridColumn.Width = value
            End Set
        End Property

        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
            Get
                Return mSortOrder
            End Get
            Set(value As DevExpress.Data.ColumnSortOrder)
                mSortOrder = value
                ' In this stub, setting None keeps the grid's current sort, while DevExpress
                ' removes the column's sort. Sorting here only starts when a column is attached
                ' and bound data exists, and an InvalidOperationException from DataGridView.Sort
                ' is swallowed.
                If GridColumn Is Nothing OrElse value = DevExpress.Data.ColumnSortOrder.None Then Return
                Dim g = GridColumn.DataGridView
                If g IsNot Nothing AndAlso g.DataSource IsNot Nothing Then
                    Try
                        g.Sort(GridColumn, If(value = DevExpress.Data.ColumnSortOrder.Ascending, ListSortDirection.Ascending, ListSortDirection.Descending))
                    Catch ex As InvalidOperationException
                    End Try
                End If
            End Set
        End Property

        Friend Sub Attach(c As DataGridViewColumn)
            GridColumn = c
            If mCaption IsNot Nothing Then c.HeaderText = mCaption
            c.Visible = mVisible
            c.ReadOnly = Not OptionsColumn.AllowEdit
            If c.DataGridView IsNot Nothing Then c.SortMode = DataGridViewColumnSortMode.Automatic
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private mGrid As GridControl

        Public Property Name As String = ""
        Public Property Tag As Object

        Public Property GridControl As GridControl
            Get
                Return mGrid
            End Get
            Set(value As GridControl)
                mGrid = value
                OnGridChanged()
            End Set
        End Property

        Protected Overridable Sub OnGridChanged()
        End Sub

        Public Overridable Function PostEditor() As Boolean
            If mGrid Is Nothing Then Return True
            Return mGrid.EndEdit()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class ColumnViewOptionsView
        Public Property ShowViewCaption As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
    End Class

    Public Class ColumnViewOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class ColumnViewOptionsBehavior
        Public Property EditorShowMode As EditorShowMode
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class ColumnViewOptionsPrint
        Public Property AutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
    End Class

    Public Class ViewAppearances
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property ViewCaption As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)

    ''' <summary>The rows and columns of the grid control: row handles are the grid's row indexes.</summary>
    Public Class ColumnView
        Inherits BaseView

        Private mFocused As Integer = -1

        Public ReadOnly Property Columns As New DevExpress.XtraGrid.Columns.GridColumnCollection
        Public ReadOnly Property OptionsView As New ColumnViewOptionsView
        Public ReadOnly Property OptionsCustomization As New ColumnViewOptionsCustomization
        Public ReadOnly Property OptionsBehavior As New ColumnViewOptionsBehavior
        Public ReadOnly Property OptionsPrint As New ColumnViewOptionsPrint
        Public ReadOnly Property Appearance As New ViewAppearances
        Public Property ViewCaption As String = ""
        Public Property ViewCaptionHeight As Integer
        Public Property DetailHeight As Integer
        Public Property RowHeight As Integer

        Public Event InitNewRow As DevExpress.XtraGrid.Views.Grid.InitNewRowEventHandler
        Public Event RowCellStyle As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventHandler
        Public Event ShownEditor As EventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler

        Protected Overrides Sub OnGridChanged()
            SyncColumns()
        End Sub

        ''' <summary>Makes a view column for each grid column and ties the ones of the same field together.</summary>
        Friend Sub SyncColumns()
            Dim g = GridControl
            If g Is Nothing Then Return
            For Each c As DataGridViewColumn In g.Columns
                Dim field = If(String.IsNullOrEmpty(c.DataPropertyName), c.Name, c.DataPropertyName)
                Dim col = Columns.ColumnByFieldName(field)
                If col Is Nothing Then
                    col = New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = field, .Name = "col" & field}
                    Columns.Add(col)
                End If
                col.Attach(c)
            Next
            ApplyOptions()
        End Sub

        ''' <summary>
        ''' Runs only from SyncColumns, so options set after binding reach the grid only at the next
        ''' rebind or grid change. DevExpress applies option changes at once.
        ''' </summary>
        Private Sub ApplyOptions()
            Dim g = GridControl
            If g Is Nothing Then Return
            g.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
            g.AllowUserToResizeColumns = OptionsCustomization.AllowColumnResizing
            g.ReadOnly = Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly
            If OptionsView.EnableAppearanceEvenRow AndAlso Not Appearance.EvenRow.BackColor.IsEmpty Then g.AlternatingRowsDefaultCellStyle.BackColor = Appearance.EvenRow.BackColor
        End Sub

        Private Function GridColumnOf(column As Object) As DataGridViewColumn
            Dim g = GridControl
            If g Is Nothing OrElse column Is Nothing Then Return Nothing
            Dim gc = TryCast(column, DevExpress.XtraGrid.Columns.GridColumn)
            If gc IsNot Nothing Then
                If gc.GridColumn Is Nothing Then SyncColumns()
                If gc.GridColumn IsNot Nothing Then Return gc.GridColumn
                column = gc.FieldName
            End If
            If TypeOf column Is Integer Then Return g.Columns(CInt(column))
            Dim name = column.ToString
            For Each c As DataGridViewColumn In g.Columns
                If String.Equals(c.DataPropertyName, name, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Private Function ValidRow(rowHandle As Integer) As Boolean
            Return GridControl IsNot Nothing AndAlso rowHandle >= 0 AndAlso rowHandle < GridControl.Rows.Count
        End Function

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(GridControl Is Nothing, 0, GridControl.Rows.Count)
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                If GridControl Is Nothing OrElse GridControl.CurrentCell Is Nothing Then Return mFocused
                Return GridControl.CurrentCell.RowIndex
            End Get
            Set(value As Integer)
                mFocused = value
                If Not ValidRow(value) Then Return
                Dim g = GridControl
                Dim col = If(g.CurrentCell IsNot Nothing, g.CurrentCell.ColumnIndex, -1)
                If col < 0 OrElse Not g.Columns(col).Visible Then
                    For Each c As DataGridViewColumn In g.Columns
                        If c.Visible Then
                            col = c.Index
                            Exit For
                        End If
                    Next
                End If
                If col >= 0 Then g.CurrentCell = g.Rows(value).Cells(col)
            End Set
        End Property

        Public Function GetRowCellValue(rowHandle As Integer, column As Object) As Object
            Dim c = GridColumnOf(column)
            If c Is Nothing OrElse Not ValidRow(rowHandle) Then Return Nothing
            Return GridControl.Rows(rowHandle).Cells(c.Index).Value
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, column As Object, value As Object)
            Dim c = GridColumnOf(column)
            If c Is Nothing OrElse Not ValidRow(rowHandle) Then Return
            Dim row = GetDataRow(rowHandle)
            If row IsNot Nothing AndAlso c.DataPropertyName <> "" AndAlso row.Table.Columns.Contains(c.DataPropertyName) Then
                row(c.DataPropertyName) = If(value, DBNull.Value)
                GridControl.InvalidateRow(rowHandle)
            Else
                GridControl.Rows(rowHandle).Cells(c.Index).Value = value
            End If
        End Sub

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            If Not ValidRow(rowHandle) Then Return Nothing
            Dim rv = TryCast(GridControl.Rows(rowHandle).DataBoundItem, DataRowView)
            Return If(rv Is Nothing, Nothing, rv.Row)
        End Function

        ''' <summary>Adds a row to the data source, focuses it and raises InitNewRow for it.</summary>
        Public Sub AddNewRow()
            Dim g = GridControl
            If g Is Nothing Then Return
            Dim cm = g.CurrencyManager
            If cm IsNot Nothing Then
                cm.AddNew()
            Else
                g.Rows.Add()
            End If
            ' In this stub the new row's handle is its grid row index, taken from the
            ' CurrencyManager position for bound data. DevExpress focuses the new item row, whose
            ' handle is GridControl.NewItemRowHandle, and InitNewRow receives that handle.
            Dim handle = g.Rows.Count - 1
            If cm IsNot Nothing Then handle = Math.Min(cm.Position, g.Rows.Count - 1)
            FocusedRowHandle = handle
            RaiseEvent InitNewRow(Me, New DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs(handle))
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            If Not ValidRow(rowHandle) Then Return
            Dim rv = TryCast(GridControl.Rows(rowHandle).DataBoundItem, DataRowView)
            If rv IsNot Nothing Then
                rv.Delete()
            Else
                GridControl.Rows.RemoveAt(rowHandle)
            End If
        End Sub

        ''' <summary>
        ''' In this stub this always returns True, even if EndEdit or EndCurrentEdit fails to
        ''' commit. DevExpress returns False when the row does not pass validation and is not saved.
        ''' </summary>
        Public Function UpdateCurrentRow() As Boolean
            Dim g = GridControl
            If g Is Nothing Then Return True
            g.EndEdit()
            Dim cm = g.CurrencyManager
            If cm IsNot Nothing Then
                Dim pos = cm.Position
                cm.EndCurrentEdit()
                ' Some runtimes add the committed row to the grid a second time: rebind when the counts differ.
                If g.Rows.Count <> cm.Count Then
                    cm.Refresh()
                    If pos >= 0 AndAlso pos < g.Rows.Count Then FocusedRowHandle = pos
                End If
            End If
            Return True
        End Function

        Public Sub MoveFirst()
            FocusedRowHandle = 0
        End Sub

        Public Sub MoveLast()
            FocusedRowHandle = RowCount - 1
        End Sub

        Public Sub ClearSelection()
            If GridControl IsNot Nothing Then GridControl.ClearSelection()
        End Sub

        Public Sub BestFitColumns()
            If GridControl IsNot Nothing Then GridControl.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ''' <summary>The visible columns' captions and the rows' cell texts, as the exports write them.</summary>
        Friend Function Table() As List(Of String())
            Dim rows As New List(Of String())
            Dim g = GridControl
            If g Is Nothing Then Return rows
            g.EndEdit()
            Dim cols = g.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList
            rows.Add(cols.Select(Function(c) c.HeaderText).ToArray)
            For Each r As DataGridViewRow In g.Rows
                If r.IsNewRow Then Continue For
                rows.Add(cols.Select(Function(c) If(r.Cells(c.Index).FormattedValue, "").ToString).ToArray)
            Next
            Return rows
        End Function

        ''' <summary>
        ''' All four exports write the plain text table from Table(), without the cell appearances,
        ''' colors or column widths that the DevExpress export methods carry into their output.
        ''' </summary>
        Public Sub ExportToText(filePath As String)
            IO.File.WriteAllLines(filePath, Table().Select(Function(r) String.Join(vbTab, r)))
        End Sub

        Public Sub ExportToHtml(filePath As String)
            Dim sb As New Text.StringBuilder
            sb.AppendLine("<html><body>")
            If ViewCaption <> "" Then sb.AppendLine("<p>" & Net.WebUtility.HtmlEncode(ViewCaption) & "</p>")
            sb.AppendLine("<table border=""1"">")
            Dim first = True
            For Each r In Table()
                Dim tag = If(first, "th", "td")
                sb.AppendLine("<tr>" & String.Concat(r.Select(Function(s) "<" & tag & ">" & Net.WebUtility.HtmlEncode(s) & "</" & tag & ">")) & "</tr>")
                first = False
            Next
            sb.AppendLine("</table></body></html>")
            IO.File.WriteAllText(filePath, sb.ToString)
        End Sub

        Public Sub ExportToRtf(filePath As String)
            Dim sb As New Text.StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs20 ")
            For Each r In Table()
                sb.Append(DevExpress.XtraPrinting.PrintDevice.RtfEscape(String.Join(vbTab, r))).Append("\par ")
            Next
            sb.Append("}")
            IO.File.WriteAllText(filePath, sb.ToString)
        End Sub

        Public Sub ExportToPdf(filePath As String)
            Dim lines As New List(Of String)
            If ViewCaption <> "" Then lines.Add(ViewCaption)
            lines.AddRange(Table().Select(Function(r) String.Join("    ", r)))
            DevExpress.XtraPrinting.PrintDevice.WritePdf(filePath, lines)
        End Sub

        Friend Sub FormatCell(e As DataGridViewCellFormattingEventArgs)
            Dim g = GridControl
            Dim c = g.Columns(e.ColumnIndex)
            Dim col = Columns.FirstOrDefault(Function(x) x.GridColumn Is c)
            If col IsNot Nothing Then
                ApplyAppearance(col.AppearanceCell, e.CellStyle)
                Select Case col.AppearanceCell.TextOptions.HAlignment
                    Case HorzAlignment.Center : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Case HorzAlignment.Far : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End Select
            End If
            Dim appearance As New AppearanceObject
            RaiseEvent RowCellStyle(Me, New DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs(e.RowIndex, col, e.Value, appearance))
            ApplyAppearance(appearance, e.CellStyle)
        End Sub

        Private Shared Sub ApplyAppearance(a As AppearanceObject, style As DataGridViewCellStyle)
            If a.FontSet Then style.Font = a.Font
            If Not a.ForeColor.IsEmpty Then style.ForeColor = a.ForeColor
            If Not a.BackColor.IsEmpty Then style.BackColor = a.BackColor
        End Sub

        Friend Sub RaiseShownEditor()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Friend Sub RaiseCellValueChanged(row As Integer, column As Integer)
            Dim c = GridControl.Columns(column)
            Dim col = Columns.FirstOrDefault(Function(x) x.GridColumn Is c)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(row, col, GridControl.Rows(row).Cells(column).Value))
        End Sub

        Friend Sub RaiseFocusedRowChanged()
            Dim now = FocusedRowHandle
            If now = mFocused Then Return
            Dim prev = mFocused
            mFocused = now
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, now))
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class InitNewRowEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub

        Public ReadOnly Property RowHandle As Integer
    End Class

    Public Delegate Sub InitNewRowEventHandler(sender As Object, e As InitNewRowEventArgs)

    Public Class RowCellStyleEventArgs
        Inherits EventArgs

        Public Sub New(rowHandle As Integer, column As DevExpress.XtraGrid.Columns.GridColumn, cellValue As Object, appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
            Me.Appearance = appearance
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As DevExpress.XtraGrid.Columns.GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New()
        End Sub

        Public Sub New(grid As GridControl)
            GridControl = grid
        End Sub
    End Class

End Namespace
