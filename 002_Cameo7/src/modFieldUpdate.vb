' Adds missing chart-name columns to the Config table in the database named by gsStylesData.
' FieldUpdate runs the check, which reads Config to learn its columns and sends an ALTER TABLE
' through ExecuteSQLStmt for each absent one; failures are logged without a dialog.
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Reflection
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Module modFieldUpdate

    Private Conn As New SqlCeConnection(gsStylesData)
    Private cmd As New SqlCeCommand
    Private sql As String = Nothing

    Friend Sub FieldUpdate()

        Try
            AddNewConfigSettingsFields()

        Catch ex As Exception
            Dim routineName As String = MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(routineName, ex)
        End Try

    End Sub

    Private Sub AddNewConfigSettingsFields()

        Dim sSQL As String = ""
        Dim dt As New DataTable
        'Add any new fields to the Config Table

        Try
            sSQL = "SELECT * FROM Config"
            Dim da As New SqlCeDataAdapter(sSQL, Conn)
            ' Only the column set is used, and it is filled even when the table has no rows.
            da.Fill(dt)
            'If Field name doesn't exist, then add field
            If dt.Columns("MensChartName") Is Nothing Then
                ' The new columns allow NULL, so existing rows stay valid without a default.
                sql = "ALTER TABLE Config ADD MensChartName  NVARCHAR(100) NULL"
                ExecuteSQLStmt(sql)
            End If

            If dt.Columns("ChildsChartName") Is Nothing Then
                sql = "ALTER TABLE Config ADD ChildsChartName NVARCHAR(100) NULL"
                ExecuteSQLStmt(sql)
            End If

        Catch ex As Exception
            Dim routineName As String = MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(routineName, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    Private Sub ExecuteSQLStmt(ByVal sql As String)
        'Purpose: performs edits on specs on update
        If Conn.State = ConnectionState.Open Then Conn.Close()

        ' Reassigned on each call so the shared connection picks up a changed gsStylesData.
        Conn.ConnectionString = gsStylesData
        Conn.Open()
        cmd = New SqlCeCommand(sql, Conn)

        Try
            cmd.ExecuteNonQuery()

        Catch ex As SqlCeException
            Dim routineName As String = MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(routineName, ex)

        Finally
            Conn.Close()
        End Try

    End Sub

End Module
