' Replacement for SqlCeDataReader (System.Data.SqlServerCe) over Mono.Data.Sqlite's reader.
'
' Each column comes out as the type its SQL CE declaration names (bit Boolean, int Int32, float Double, datetime
' DateTime, ntext/nvarchar String, image Byte() ...), whatever SQLite stored in the cell: a bit written as 'True',
' a number written as text or a date in the culture's format read as SQL CE would have stored them.
Imports System.Data.Common
Imports System.Globalization
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeDataReader
        Inherits DbDataReader

        Private ReadOnly mInner As SqliteDataReader
        Private ReadOnly mCommand As SqliteCommand
        Private mTypes() As Type
        Private mStatement As IntPtr = IntPtr.Zero

        Private Const SQLITE_INTEGER As Integer = 1
        Private Const SQLITE_FLOAT As Integer = 2
        Private Const SQLITE_TEXT As Integer = 3
        Private Const SQLITE_BLOB As Integer = 4
        Private Const SQLITE_NULL As Integer = 5

        <DllImport("sqlite3", CallingConvention:=CallingConvention.Cdecl)>
        Private Shared Function sqlite3_column_type(ByVal stmt As IntPtr, ByVal index As Integer) As Integer
        End Function

        Private Shared ReadOnly mfStatement As FieldInfo = GetType(SqliteDataReader).GetField("_activeStatement", BindingFlags.NonPublic Or BindingFlags.Instance)
        Private Shared ReadOnly mfHandle As FieldInfo = If(mfStatement Is Nothing, Nothing, mfStatement.FieldType.GetField("_sqlite_stmt", BindingFlags.NonPublic Or BindingFlags.Instance))
        Private Shared ReadOnly mfHandleValue As FieldInfo = GetType(CriticalHandle).GetField("handle", BindingFlags.NonPublic Or BindingFlags.Instance)

        Friend Sub New(ByVal inner As SqliteDataReader, ByVal command As SqliteCommand)
            mInner = inner
            mCommand = command
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return mInner.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property VisibleFieldCount As Integer
            Get
                Return mInner.VisibleFieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return mInner.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return mInner.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return mInner.RecordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Try
                Return mInner.Read()
            Catch ex As SqliteException
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Function NextResult() As Boolean
            mTypes = Nothing
            mStatement = IntPtr.Zero
            Try
                Return mInner.NextResult()
            Catch ex As SqliteException
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Function

        ''' <summary>
        ''' Close also disposes the SQLite command the reader was given, whereas the real SQL CE
        ''' reader's Close disposes no command.
        ''' </summary>
        Public Overrides Sub Close()
            mInner.Close()
            mCommand.Dispose()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Function GetName(ordinal As Integer) As String
            Return mInner.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Dim i As Integer = mInner.GetOrdinal(name)
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return mInner.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            If mTypes Is Nothing Then ReDim mTypes(mInner.FieldCount - 1)
            If mTypes(ordinal) Is Nothing Then
                mTypes(ordinal) = DeclaredType(mInner.GetDataTypeName(ordinal))
                If mTypes(ordinal) Is Nothing Then mTypes(ordinal) = mInner.GetFieldType(ordinal)
            End If
            Return mTypes(ordinal)
        End Function

        ''' <summary>
        ''' Unlike SQL CE, which returns the stored value as it is, a cell that ConvertValue cannot
        ''' turn into the declared type comes back as DBNull. For example, text 'abc' in an int
        ''' column gives DBNull. A fraction in an integer column is truncated: 2.7, stored either as
        ''' a number or as text, is parsed to a Double, truncated to 2.0 and changed to the Int32
        ''' value 2.
        ''' </summary>
        Public Overrides Function GetValue(ordinal As Integer) As Object
            Dim t As Type = GetFieldType(ordinal)
            Dim oRaw As Object
            Try
                oRaw = RawValue(ordinal)
            Catch ex As SqliteException
                Throw New SqlCeException(ex.Message, ex)
            End Try
            If oRaw Is DBNull.Value Then Return oRaw
            Return ConvertValue(oRaw, t)
        End Function

        Public Overrides Function GetValues(values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        ''' <summary>
        ''' This is also True for a non-null cell whose stored value does not convert to the column
        ''' type, such as 'abc' in an int column, because the check goes through GetValue.
        ''' </summary>
        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return GetValue(ordinal) Is DBNull.Value
        End Function

        ''' <summary>
        ''' This getter, like each typed getter below, runs Convert on whatever GetValue gives. A
        ''' column of another type is therefore accepted when its value converts: GetInt32 on an
        ''' nvarchar holding '12' gives 12, where the real reader throws InvalidCastException on a
        ''' type mismatch.
        ''' </summary>
        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return Convert.ToChar(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return DirectCast(ConvertValue(GetValue(ordinal), GetType(Guid)), Guid)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' A null cell gives an empty string here, because Convert.ToString turns DBNull into one,
        ''' and GetChars then reports a length of 0. The real reader throws SqlNullValueException on
        ''' a null cell.
        ''' </summary>
        Public Overrides Function GetString(ordinal As Integer) As String
            Return Convert.ToString(GetValue(ordinal), CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer() As Byte, bufferOffset As Integer, length As Integer) As Long
            Dim b() As Byte = DirectCast(ConvertValue(GetValue(ordinal), GetType(Byte())), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer() As Char, bufferOffset As Integer, length As Integer) As Long
            Dim s As String = GetString(ordinal)
            If buffer Is Nothing Then Return s.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

        ''' <summary>Mono's schema, with each DataType as this reader gives it and the INTEGER key numbered by SQLite.</summary>
        Public Overrides Function GetSchemaTable() As DataTable
            Dim dt As DataTable = mInner.GetSchemaTable()
            If dt Is Nothing Then Return Nothing
            Dim iKeys As Integer = 0
            For Each dr As DataRow In dt.Rows
                If dr("IsKey") IsNot DBNull.Value AndAlso CBool(dr("IsKey")) Then iKeys += 1
            Next
            For Each dr As DataRow In dt.Rows
                Dim sDecl As String = If(dt.Columns.Contains("DataTypeName") AndAlso dr("DataTypeName") IsNot DBNull.Value, CStr(dr("DataTypeName")), "")
                Dim t As Type = DeclaredType(sDecl)
                If t IsNot Nothing Then dr("DataType") = t
                If iKeys = 1 AndAlso CBool(If(dr("IsKey") Is DBNull.Value, False, dr("IsKey"))) AndAlso BaseTypeName(sDecl) = "integer" Then
                    dr("IsAutoIncrement") = True
                End If
            Next
            Return dt
        End Function

        ''' <summary>The cell as SQLite stored it: Long, Double, String, Byte() or DBNull.</summary>
        Private Function RawValue(ByVal i As Integer) As Object
            Dim iType As Integer = StorageType(i)
            Select Case iType
                Case SQLITE_NULL
                    Return DBNull.Value
                Case SQLITE_INTEGER
                    Return mInner.GetInt64(i)
                Case SQLITE_FLOAT
                    Return mInner.GetDouble(i)
                Case SQLITE_TEXT
                    Return mInner.GetString(i)
                Case SQLITE_BLOB
                    Dim n As Long = mInner.GetBytes(i, 0, Nothing, 0, 0)
                    Dim b(CInt(n) - 1) As Byte
                    If n > 0 Then mInner.GetBytes(i, 0, b, 0, CInt(n))
                    Return b
            End Select
            ' The storage class could not be read: take Mono's value, or the text where Mono's conversion fails.
            If mInner.IsDBNull(i) Then Return DBNull.Value
            Try
                Return mInner.GetValue(i)
            Catch ex As FormatException
                Return mInner.GetString(i)
            End Try
        End Function

        ''' <summary>sqlite3_column_type of the current row's cell, or 0 when the statement cannot be reached.</summary>
        Private Function StorageType(ByVal i As Integer) As Integer
            If mStatement = IntPtr.Zero Then
                If mfStatement Is Nothing OrElse mfHandle Is Nothing OrElse mfHandleValue Is Nothing Then Return 0
                Try
                    Dim oStmt As Object = mfStatement.GetValue(mInner)
                    If oStmt Is Nothing Then Return 0
                    Dim oHandle As Object = mfHandle.GetValue(oStmt)
                    If oHandle Is Nothing Then Return 0
                    mStatement = CType(mfHandleValue.GetValue(oHandle), IntPtr)
                Catch ex As Exception
                    Return 0
                End Try
            End If
            Return sqlite3_column_type(mStatement, i)
        End Function

        ''' <summary>The first word of a declared type, lower case: "[nvarchar](100)" gives "nvarchar".</summary>
        Private Shared Function BaseTypeName(ByVal sDecl As String) As String
            Dim s As String = If(sDecl, "").Trim().TrimStart("["c).ToLowerInvariant()
            Dim iEnd As Integer = s.IndexOfAny(New Char() {"("c, "]"c, " "c})
            If iEnd >= 0 Then s = s.Substring(0, iEnd)
            Return s
        End Function

        ''' <summary>The .NET type SQL CE gives a column of this declared type; Nothing when none is declared.</summary>
        Friend Shared Function DeclaredType(ByVal sDecl As String) As Type
            Select Case BaseTypeName(sDecl)
                Case "bit", "bool", "boolean" : Return GetType(Boolean)
                Case "int", "integer" : Return GetType(Integer)
                Case "smallint" : Return GetType(Short)
                Case "tinyint" : Return GetType(Byte)
                Case "bigint" : Return GetType(Long)
                Case "float", "real", "double" : Return GetType(Double)
                Case "money", "numeric", "decimal" : Return GetType(Decimal)
                Case "datetime", "date", "smalldatetime" : Return GetType(Date)
                Case "ntext", "nvarchar", "nchar", "text", "varchar", "char", "national" : Return GetType(String)
                Case "image", "varbinary", "binary", "blob", "rowversion", "timestamp" : Return GetType(Byte())
                Case "uniqueidentifier" : Return GetType(Guid)
            End Select
            Return Nothing
        End Function

        ''' <summary>A stored value as the column's type; DBNull where SQL CE could not have held it.</summary>
        Friend Shared Function ConvertValue(ByVal oRaw As Object, ByVal t As Type) As Object
            If oRaw Is Nothing OrElse oRaw Is DBNull.Value Then Return DBNull.Value
            If t Is Nothing OrElse t Is GetType(Object) OrElse oRaw.GetType() Is t Then Return oRaw
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Dim s As String = TryCast(oRaw, String)
            Dim d As Double
            If t Is GetType(String) Then
                If TypeOf oRaw Is Byte() Then Return System.Text.Encoding.UTF8.GetString(DirectCast(oRaw, Byte()))
                Return Convert.ToString(oRaw, inv)
            ElseIf t Is GetType(Byte()) Then
                If s IsNot Nothing Then Return System.Text.Encoding.UTF8.GetBytes(s)
                Return DBNull.Value
            ElseIf t Is GetType(Boolean) Then
                If s IsNot Nothing Then
                    Dim b As Boolean
                    If Boolean.TryParse(s.Trim(), b) Then Return b
                    If Double.TryParse(s, NumberStyles.Float, inv, d) Then Return d <> 0
                    Return DBNull.Value
                End If
                If TypeOf oRaw Is Byte() Then Return DBNull.Value
                Return Convert.ToDouble(oRaw, inv) <> 0
            ElseIf t Is GetType(Date) Then
                If s IsNot Nothing Then
                    Dim dt As Date
                    If Date.TryParse(s, inv, DateTimeStyles.None, dt) Then Return dt
                    If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, dt) Then Return dt
                End If
                Return DBNull.Value
            ElseIf t Is GetType(Guid) Then
                If TypeOf oRaw Is Byte() AndAlso DirectCast(oRaw, Byte()).Length = 16 Then Return New Guid(DirectCast(oRaw, Byte()))
                Dim g As Guid
                If s IsNot Nothing AndAlso Guid.TryParse(s, g) Then Return g
                Return DBNull.Value
            Else
                ' Numbers: text is read as SQL CE would have converted it on the way in; a fraction in an integer
                ' column is cut off.
                If TypeOf oRaw Is Byte() Then Return DBNull.Value
                If s IsNot Nothing Then
                    If Not Double.TryParse(s, NumberStyles.Float, inv, d) AndAlso Not Double.TryParse(s, NumberStyles.Float, CultureInfo.CurrentCulture, d) Then
                        Return DBNull.Value
                    End If
                    If t Is GetType(Decimal) Then
                        Dim m As Decimal
                        If Decimal.TryParse(s, NumberStyles.Float, inv, m) Then Return m
                    End If
                    oRaw = d
                End If
                If TypeOf oRaw Is Double AndAlso t IsNot GetType(Double) AndAlso t IsNot GetType(Decimal) AndAlso t IsNot GetType(Single) Then
                    oRaw = Math.Truncate(CDbl(oRaw))
                End If
                Return Convert.ChangeType(oRaw, t, inv)
            End If
        End Function
    End Class

End Namespace
