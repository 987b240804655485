' Replacement for SqlCeCommand and its parameters (System.Data.SqlServerCe), handing the SQL to Mono.Data.Sqlite.
'
' The SQL text passes through; only the SQL CE forms that SQLite takes otherwise are translated (Translate below).
' Parameter values are bound as SQL CE stores them: Boolean as 1/0, DateTime as ISO text, enums as numbers.
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeCommand
        Inherits DbCommand

        Private msCommandText As String = ""
        Private mConnection As SqlCeConnection
        Private mTransaction As DbTransaction
        Private ReadOnly mParameters As New SqlCeParameterCollection
        Private miTimeout As Integer = 30

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            msCommandText = If(commandText, "")
            mConnection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return msCommandText
            End Get
            Set(value As String)
                msCommandText = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return miTimeout
            End Get
            Set(value As Integer)
                miTimeout = value
            End Set
        End Property

        ''' <summary>
        ''' CommandType is stored but never read, so every command runs its text as SQL. SQL CE
        ''' differs: with TableDirect it opens the named table instead.
        ''' </summary>
        Public Overrides Property CommandType As CommandType = CommandType.Text

        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Overrides Property DesignTimeVisible As Boolean

        Public Shadows Property Connection As SqlCeConnection
            Get
                Return mConnection
            End Get
            Set(value As SqlCeConnection)
                mConnection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return mConnection
            End Get
            Set(value As DbConnection)
                mConnection = DirectCast(value, SqlCeConnection)
            End Set
        End Property

        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return mTransaction
            End Get
            Set(value As DbTransaction)
                mTransaction = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As SqlCeParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New SqlCeParameter
        End Function

        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Prepare does nothing here, not even check the connection. SQL CE instead compiles the
        ''' command against the open connection. In this stub, MakeInner translates and parses the
        ''' SQL anew on every execution.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = MakeInner()
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New SqlCeException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using rdr As SqlCeDataReader = OpenReader(CommandBehavior.Default)
                If rdr.Read() AndAlso rdr.FieldCount > 0 Then Return rdr.GetValue(0)
                Return Nothing
            End Using
        End Function

        Private Function OpenReader(ByVal behavior As CommandBehavior) As SqlCeDataReader
            Dim cmd As SqliteCommand = MakeInner()
            Try
                Return New SqlCeDataReader(cmd.ExecuteReader(behavior), cmd)
            Catch ex As SqliteException
                cmd.Dispose()
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return OpenReader(behavior)
        End Function

        ''' <summary>The SQLite command for this one execution: translated text, bound parameters.</summary>
        Private Function MakeInner() As SqliteCommand
            If mConnection Is Nothing Then Throw New InvalidOperationException("The Connection property has not been initialized.")
            If mConnection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("ExecuteNonQuery requires an open and available Connection. The connection's current state is Closed.")
            End If
            Dim cmd As New SqliteCommand(Translate(msCommandText), mConnection.Inner)
            cmd.CommandTimeout = miTimeout
            If TypeOf mTransaction Is SqliteTransaction Then cmd.Transaction = DirectCast(mTransaction, SqliteTransaction)
            For Each p As SqlCeParameter In mParameters
                Dim sName As String = p.ParameterName
                If sName <> "" AndAlso "@:$".IndexOf(sName(0)) < 0 Then sName = "@" & sName
                cmd.Parameters.Add(New SqliteParameter(sName, BindValue(p.Value)))
            Next
            Return cmd
        End Function

        ''' <summary>A value as SQL CE would store it in the column.</summary>
        Friend Shared Function BindValue(ByVal value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return DBNull.Value
            If TypeOf value Is Boolean Then Return If(CBool(value), 1L, 0L)
            If TypeOf value Is DateTime Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF", CultureInfo.InvariantCulture)
            If TypeOf value Is [Enum] Then Return Convert.ToInt64(value, CultureInfo.InvariantCulture)
            If TypeOf value Is Char Then Return value.ToString()
            If TypeOf value Is Single OrElse TypeOf value Is Decimal Then Return Convert.ToDouble(value, CultureInfo.InvariantCulture)
            If TypeOf value Is Guid Then Return value.ToString()
            If TypeOf value Is Byte() OrElse TypeOf value Is String OrElse TypeOf value Is Double Then Return value
            If TypeOf value Is Integer OrElse TypeOf value Is Long OrElse TypeOf value Is Short OrElse TypeOf value Is Byte OrElse
               TypeOf value Is SByte OrElse TypeOf value Is UShort OrElse TypeOf value Is UInteger Then
                Return Convert.ToInt64(value, CultureInfo.InvariantCulture)
            End If
            Return Convert.ToString(value, CultureInfo.InvariantCulture)
        End Function

        Private Shared ReadOnly GluedNumber As New Regex("'(?:[^']|'')*'|\[[^\]]*\]|(?<![\w.])(\d+(?:\.\d+)?)(?=[A-Za-z_])")

        ''' <summary>
        ''' The SQL CE forms the programs send that SQLite takes otherwise: "int IDENTITY(1,1)" becomes "INTEGER" (so the
        ''' following PRIMARY KEY numbers its rows), a number written against the next keyword gets a space, and the
        ''' literals 'True' / 'False' written into bit columns become 1 / 0, as SQL CE converts them. Everything else
        ''' passes through.
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String) As String
            If sql.IndexOf("IDENTITY", StringComparison.OrdinalIgnoreCase) >= 0 Then
                sql = Regex.Replace(sql, "\[?\bINT(EGER)?\b\]?\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER", RegexOptions.IgnoreCase)
            End If
            ' SQL CE reads a number written against the next keyword ("... = 2WHERE ID = 0"); SQLite wants a space.
            sql = GluedNumber.Replace(sql, Function(m) If(m.Groups(1).Success, m.Value & " ", m.Value))
            If sql.IndexOf("'True'", StringComparison.OrdinalIgnoreCase) < 0 AndAlso sql.IndexOf("'False'", StringComparison.OrdinalIgnoreCase) < 0 Then
                Return sql
            End If
            Dim sb As New StringBuilder(sql.Length)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "["c OrElse c = """"c Then
                    Dim iEnd As Integer = sql.IndexOf(If(c = "["c, "]"c, """"c), i + 1)
                    If iEnd < 0 Then iEnd = sql.Length - 1
                    sb.Append(sql, i, iEnd - i + 1)
                    i = iEnd + 1
                ElseIf c = "'"c Then
                    Dim j As Integer = i + 1
                    While j < sql.Length
                        If sql(j) = "'"c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then
                                j += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        j += 1
                    End While
                    If j >= sql.Length Then j = sql.Length - 1
                    Dim sLiteral As String = sql.Substring(i, j - i + 1)
                    If String.Equals(sLiteral, "'True'", StringComparison.OrdinalIgnoreCase) Then
                        sb.Append(" 1 ")
                    ElseIf String.Equals(sLiteral, "'False'", StringComparison.OrdinalIgnoreCase) Then
                        sb.Append(" 0 ")
                    Else
                        sb.Append(sLiteral)
                    End If
                    i = j + 1
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Return sb.ToString()
        End Function
    End Class

    Public Class SqlCeParameter
        Inherits DbParameter

        Private mValue As Object
        Private mDbType As DbType = DbType.Object
        Private mbTypeSet As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Me.ParameterName = parameterName
            mValue = value
        End Sub

        ''' <summary>
        ''' The DbType reported here is never read when binding. MakeInner passes the value through
        ''' BindValue, which looks only at the value's runtime type, so a DbType or Size that is set
        ''' changes nothing. SQL CE instead converts the value to the declared type.
        ''' </summary>
        Public Overrides Property DbType As DbType
            Get
                If mbTypeSet OrElse mValue Is Nothing OrElse TypeOf mValue Is DBNull Then Return mDbType
                Select Case Type.GetTypeCode(mValue.GetType())
                    Case TypeCode.Boolean : Return DbType.Boolean
                    Case TypeCode.Int16 : Return DbType.Int16
                    Case TypeCode.Int32 : Return DbType.Int32
                    Case TypeCode.Int64 : Return DbType.Int64
                    Case TypeCode.Double : Return DbType.Double
                    Case TypeCode.Single : Return DbType.Single
                    Case TypeCode.Decimal : Return DbType.Decimal
                    Case TypeCode.DateTime : Return DbType.DateTime
                    Case TypeCode.String : Return DbType.String
                End Select
                If TypeOf mValue Is Byte() Then Return DbType.Binary
                Return DbType.Object
            End Get
            Set(value As DbType)
                mDbType = value
                mbTypeSet = True
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            mDbType = DbType.Object
            mbTypeSet = False
        End Sub

        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current

        Public Overrides Property Value As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                mValue = value
            End Set
        End Property
    End Class

    Public Class SqlCeParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly mItems As New List(Of SqlCeParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlCeParameter
            Dim p As New SqlCeParameter(parameterName, value)
            mItems.Add(p)
            Return p
        End Function

        Public Overloads Function Add(ByVal value As SqlCeParameter) As SqlCeParameter
            mItems.Add(value)
            Return value
        End Function

        Public Overrides Function Add(value As Object) As Integer
            mItems.Add(DirectCast(value, SqlCeParameter))
            Return mItems.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each o As Object In values
                Add(o)
            Next
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As SqlCeParameter
            Get
                Return mItems(index)
            End Get
            Set(value As SqlCeParameter)
                mItems(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As SqlCeParameter
            Get
                Dim i As Integer = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("An SqlCeParameter with ParameterName '" & parameterName & "' is not contained by this SqlCeParameterCollection.")
                Return mItems(i)
            End Get
            Set(value As SqlCeParameter)
                Dim i As Integer = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("An SqlCeParameter with ParameterName '" & parameterName & "' is not contained by this SqlCeParameterCollection.")
                mItems(i) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return mItems
            End Get
        End Property

        Public Overrides Sub Clear()
            mItems.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return mItems.Contains(TryCast(value, SqlCeParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            DirectCast(mItems, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return mItems.GetEnumerator()
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return mItems.IndexOf(TryCast(value, SqlCeParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Dim sName As String = If(parameterName, "").TrimStart("@"c)
            For i As Integer = 0 To mItems.Count - 1
                If String.Equals(mItems(i).ParameterName.TrimStart("@"c), sName, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            mItems.Insert(index, DirectCast(value, SqlCeParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            mItems.Remove(DirectCast(value, SqlCeParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            mItems.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            Dim i As Integer = IndexOf(parameterName)
            If i < 0 Then Throw New IndexOutOfRangeException("An SqlCeParameter with ParameterName '" & parameterName & "' is not contained by this SqlCeParameterCollection.")
            mItems.RemoveAt(i)
        End Sub

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return mItems(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            mItems(index) = DirectCast(value, SqlCeParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            Item(parameterName) = DirectCast(value, SqlCeParameter)
        End Sub
    End Class

End Namespace
