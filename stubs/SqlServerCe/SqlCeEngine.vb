' Replacement for SqlCeEngine and SqlCeException (System.Data.SqlServerCe): database upkeep on an SQLite .sdf file.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeEngine
        Implements IDisposable

        Private ReadOnly msConnectionString As String

        Public Sub New(ByVal connectionString As String)
            msConnectionString = If(connectionString, "")
        End Sub

        ''' <summary>
        ''' Brings the database to the current file format. An SQLite file is always in it: the file is only opened,
        ''' so a missing or unreadable file still raises SqlCeException. The destination is the same file here.
        ''' </summary>
        Public Sub Upgrade(ByVal destConnectionString As String)
            Using cn As New SqlCeConnection(msConnectionString)
                cn.Open()
                Using cmd As New SqlCeCommand("PRAGMA schema_version", cn)
                    cmd.ExecuteScalar()
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Rewrites the database without its free space (VACUUM). Nothing or an empty Data Source compacts the file in
        ''' place; another Data Source receives the compacted copy. A Password in either string is accepted and not used.
        ''' </summary>
        Public Sub Compact(ByVal destConnectionString As String)
            Dim sDest As String = SqlCeConnection.GetDataSource(destConnectionString)
            Using cn As New SqlCeConnection(msConnectionString)
                cn.Open()
                If sDest = "" Then
                    Using cmd As New SqlCeCommand("VACUUM", cn)
                        cmd.ExecuteNonQuery()
                    End Using
                Else
                    Using cmd As New SqlCeCommand("VACUUM INTO @Dest", cn)
                        cmd.Parameters.AddWithValue("@Dest", sDest.Replace("\"c, "/"c))
                        cmd.ExecuteNonQuery()
                    End Using
                End If
            End Using
        End Sub

        ''' <summary>Each call above opens and closes its own connection, so there is nothing left to release.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    <Serializable>
    Public Class SqlCeException
        Inherits DbException

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(ByVal message As String, ByVal innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

End Namespace
