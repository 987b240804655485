' Replacement for SqlCeDataAdapter and SqlCeCommandBuilder (System.Data.SqlServerCe) on ADO.NET's own DbDataAdapter/DbCommandBuilder.
Imports System.Data.Common

Namespace System.Data.SqlServerCe

    Public Class SqlCeDataAdapter
        Inherits DbDataAdapter

        ''' <summary>
        ''' The event uses a generic handler of RowUpdatingEventArgs, where SQL CE has its own
        ''' SqlCeRowUpdatingEventArgs. No RowUpdated event is declared or raised here.
        ''' </summary>
        Public Event RowUpdating As EventHandler(Of RowUpdatingEventArgs)

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlCeConnection)
            Me.SelectCommand = New SqlCeCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As SqlCeCommand
            Get
                Return DirectCast(MyBase.SelectCommand, SqlCeCommand)
            End Get
            Set(value As SqlCeCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub
    End Class

    ''' <summary>
    ''' Makes the adapter's INSERT, UPDATE and DELETE from its SELECT. Rows are found by their primary key
    ''' (ConflictOption.OverwriteChanges): a value SQLite stores in another form than the one read back (a date, a
    ''' flag written as text) can't make an UPDATE miss its row.
    ''' </summary>
    Public Class SqlCeCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New(ByVal adapter As SqlCeDataAdapter)
            QuotePrefix = "["
            QuoteSuffix = "]"
            ConflictOption = ConflictOption.OverwriteChanges
            DataAdapter = adapter
        End Sub

        Public Overrides Function QuoteIdentifier(unquotedIdentifier As String) As String
            Return "[" & unquotedIdentifier.Replace("]", "]]") & "]"
        End Function

        Public Overrides Function UnquoteIdentifier(quotedIdentifier As String) As String
            If quotedIdentifier.StartsWith("[") AndAlso quotedIdentifier.EndsWith("]") Then
                Return quotedIdentifier.Substring(1, quotedIdentifier.Length - 2).Replace("]]", "]")
            End If
            Return quotedIdentifier
        End Function

        ''' <summary>
        ''' This body is empty, so a generated parameter gets no provider-specific type from the
        ''' schema row, where SQL CE's builder sets one.
        ''' </summary>
        Protected Overrides Sub ApplyParameterInfo(parameter As DbParameter, row As DataRow, statementType As StatementType, whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(parameterOrdinal As Integer) As String
            Return "@p" & parameterOrdinal.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

        Protected Overrides Function GetParameterName(parameterName As String) As String
            Return "@" & parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(parameterOrdinal As Integer) As String
            Return GetParameterName(parameterOrdinal)
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(adapter As DbDataAdapter)
            Dim da As SqlCeDataAdapter = DirectCast(adapter, SqlCeDataAdapter)
            If adapter Is MyBase.DataAdapter Then
                RemoveHandler da.RowUpdating, AddressOf OnRowUpdating
            Else
                AddHandler da.RowUpdating, AddressOf OnRowUpdating
            End If
        End Sub

        Private Sub OnRowUpdating(sender As Object, e As RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub
    End Class

End Namespace
