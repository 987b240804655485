' Creates a new sewing spec table in the specs database, named after udtSpecSheet.Name, and seeds
' it with one starting row. CreateNewSewingSpecSheet builds the table, then calls
' AddNewSewingSpecRow, which inserts Step 1 with single-space text columns.
Option Explicit On
Option Strict On

Imports System.Data.SqlServerCe

Module modCreateSewingSpecTables

    Friend Sub CreateNewSewingSpecSheet()

        Dim sConn As New SqlServerCe.SqlCeConnection(gsSpecsData) 'Specs database connection
        Dim sCmd As New SqlServerCe.SqlCeCommand

        Dim sSQL As String = Nothing

        Try
            'Create new table in the specs database
            sCmd.Connection = sConn
            sConn.Open()

            ' Each ] in the name is doubled so it stays inside the bracketed identifier; a name
            ' A]B becomes [A]]B].
            sCmd.CommandText = "CREATE TABLE [" & Replace(udtSpecSheet.Name, "]", "]]") & "]" & _
                               "([ID] [INT] IDENTITY(1,1) PRIMARY KEY, " & _
                               "[Step] [FLOAT], " & _
                               "[Description] [nvarchar](100), " & _
                               "[Seam_Class] [nvarchar](50))"

            sCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        Finally
            sConn.Close()
        End Try

        ' Called after the Finally, so the seed row is attempted even when CREATE TABLE failed and
        ' was reported.
        Call AddNewSewingSpecRow()

    End Sub
    Friend Sub AddNewSewingSpecRow()

        Dim celConn As New SqlCeConnection(gsSpecsData)
        Dim celCmd As New SqlCeCommand

        Try
            celCmd.Connection = celConn
            celConn.Open()

            celCmd.CommandText = "INSERT INTO [" & Replace(udtSpecSheet.Name, "]", "]]") & "](Step, Description, Seam_Class) " & _
                "VALUES ('" & 1 & "', ' ', ' ')"
            celCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        Finally
            celConn.Close()
        End Try

    End Sub


End Module
