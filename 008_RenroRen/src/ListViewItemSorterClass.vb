''' <summary>
''' Sorts the open screen's file list by one column: as dates, numbers or text as DetectColumnType
''' finds, in the order InvertSortOrder last set.
''' </summary>
Friend Class ListViewItemSorterClass
    Implements IComparer

    Friend Enum SortColumnType
        Text = 0
        Number = 1
        DateTime = 2
    End Enum

    Friend Property CultureInfoName As String = ""
    Friend Property Column As Integer = 0
    Friend Property ColumnType As SortColumnType = SortColumnType.Text
    Friend Property CompareMethod As CompareMethod = CompareMethod.Binary
    ''' <summary>
    ''' When True, text compares only from the first character where the two differ.
    ''' </summary>
    Friend Property CompareFromLeftToDiff As Boolean = False

    Private mOrder As SortOrder = SortOrder.Descending

    Friend Sub InvertSortOrder()
        If mOrder = SortOrder.Ascending Then
            mOrder = SortOrder.Descending
        Else
            mOrder = SortOrder.Ascending
        End If
    End Sub

    ''' <summary>
    ''' Date when every item's text in the column is a date, number when every one is numeric,
    ''' else text.
    ''' </summary>
    Friend Function DetectColumnType(ByVal lv As ListView, ByVal iColumn As Integer) As SortColumnType
        Dim bDate As Boolean = True
        Dim bNumber As Boolean = True
        For Each item As ListViewItem In lv.Items
            Dim s As String = ColumnText(item, iColumn)
            If Not IsDate(s) Then bDate = False
            If Not IsNumeric(s) Then bNumber = False
        Next
        If bNumber Then Return SortColumnType.Number
        If bDate Then Return SortColumnType.DateTime
        Return SortColumnType.Text
    End Function

    Private Function ColumnText(ByVal item As ListViewItem, ByVal iColumn As Integer) As String
        If iColumn < item.SubItems.Count Then Return item.SubItems(iColumn).Text
        Return ""
    End Function

    Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
        Dim sX As String = ColumnText(CType(x, ListViewItem), Column)
        Dim sY As String = ColumnText(CType(y, ListViewItem), Column)
        Dim iResult As Integer

        Select Case ColumnType
            Case SortColumnType.Number
                iResult = CDbl(Val(sX)).CompareTo(CDbl(Val(sY)))
            Case SortColumnType.DateTime
                iResult = CDate(sX).CompareTo(CDate(sY))
            Case Else
                iResult = StrComp(sX, sY, CompareMethod)
        End Select

        If mOrder = SortOrder.Descending Then iResult = -iResult
        Return iResult
    End Function

End Class
