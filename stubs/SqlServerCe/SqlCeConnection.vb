' Replacement for SQL Server Compact (System.Data.SqlServerCe) over Mono.Data.Sqlite: an .sdf file is an SQLite database.
'
' The connection string keeps its SQL CE form ("Data Source=...;Password=...;"). The path may use "\" and any
' letter case: it is resolved against the file system as it is. The Password (and the other SQL CE keywords) is
' accepted and not used: SQLite here has no encryption, so the .sdf files are plain SQLite files.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Inherits DbConnection

        Private msConnectionString As String = ""
        Private mInner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            msConnectionString = If(connectionString, "")
        End Sub

        ''' <summary>The SQLite connection the work is handed to (made on Open).</summary>
        Friend ReadOnly Property Inner As SqliteConnection
            Get
                Return mInner
            End Get
        End Property

        Public Overrides Property ConnectionString As String
            Get
                Return msConnectionString
            End Get
            Set(value As String)
                If State <> ConnectionState.Closed Then
                    Throw New InvalidOperationException("The ConnectionString property cannot be set while the connection is open.")
                End If
                msConnectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return GetDataSource(msConnectionString)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "4.0.8876.1"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If mInner Is Nothing Then Return ConnectionState.Closed
                Return mInner.State
            End Get
        End Property

        Public Overrides Sub Open()
            If State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already Open (state=Open).")
            End If
            Dim sSource As String = GetDataSource(msConnectionString)
            Dim sPath As String = ResolvePath(sSource)
            If sSource = "" OrElse Not File.Exists(sPath) Then
                Throw New SqlCeException("The database file cannot be found. Check the path to the database. [ Data Source = " & sSource & " ]")
            End If
            Try
                mInner = New SqliteConnection("Data Source=" & sPath & ";FailIfMissing=True")
                mInner.Open()
            Catch ex As SqliteException
                mInner = Nothing
                Throw New SqlCeException(ex.Message, ex)
            End Try
        End Sub

        Public Overrides Sub Close()
            If mInner IsNot Nothing Then
                mInner.Close()
                mInner.Dispose()
                mInner = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New SqlCeCommand With {.Connection = Me}
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            If mInner Is Nothing Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection.")
            Return mInner.BeginTransaction()
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The Data Source of an SQL CE connection string ("" when it names none).</summary>
        Friend Shared Function GetDataSource(ByVal connectionString As String) As String
            For Each sPart As String In If(connectionString, "").Split(";"c)
                Dim iEq As Integer = sPart.IndexOf("="c)
                If iEq > 0 Then
                    Dim sKey As String = sPart.Substring(0, iEq).Replace(" ", "").ToLowerInvariant()
                    If sKey = "datasource" Then
                        Return sPart.Substring(iEq + 1).Trim().Trim(""""c, "'"c)
                    End If
                End If
            Next
            Return ""
        End Function

        ''' <summary>
        ''' The file a Data Source names on this system: "\" becomes "/", |DataDirectory| the program's folder, and
        ''' each part of the path that is not found as written is looked up without regard to letter case.
        ''' </summary>
        Friend Shared Function ResolvePath(ByVal sSource As String) As String
            Dim sPath As String = sSource.Replace("|DataDirectory|", AppDomain.CurrentDomain.BaseDirectory).Replace("\"c, "/"c)
            If sPath = "" OrElse File.Exists(sPath) Then Return sPath
            Dim sParts() As String = sPath.Split("/"c)
            Dim sDone As String = If(sPath.StartsWith("/"), "/", "")
            For i As Integer = 0 To sParts.Length - 1
                If sParts(i) = "" Then Continue For
                Dim sNext As String = If(sDone = "" OrElse sDone.EndsWith("/"), sDone, sDone & "/") & sParts(i)
                If Not File.Exists(sNext) AndAlso Not Directory.Exists(sNext) Then
                    Dim sDir As String = If(sDone = "", ".", sDone)
                    If Directory.Exists(sDir) Then
                        For Each sEntry As String In Directory.GetFileSystemEntries(sDir)
                            If String.Equals(Path.GetFileName(sEntry), sParts(i), StringComparison.OrdinalIgnoreCase) Then
                                sNext = If(sDone = "" OrElse sDone.EndsWith("/"), sDone, sDone & "/") & Path.GetFileName(sEntry)
                                Exit For
                            End If
                        Next
                    End If
                End If
                sDone = sNext
            Next
            Return sDone
        End Function
    End Class

End Namespace
