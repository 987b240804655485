Imports System.Data.SqlServerCe
Imports System.Linq

Module modRuleTables

    ''' <summary>
    ''' A single module-wide connection, built from gsGradingData when the module loads.
    ''' </summary>
    Dim Conn As SqlCeConnection = New SqlCeConnection(gsGradingData)
    Dim cmd As SqlCeCommand = New SqlCeCommand
    Dim sql As String = Nothing

    Friend Sub DeleteCMTFRuleTableInMasterTable()
        'Purpose: This sub is called from frmPreFS when the user
        'wants to delete a GPC table.  The code
        'deletes the row that is highlighted in the
        'listbox from the master table, RuleTables

        Dim cmd As SqlCeCommand = New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            cmd.Connection = Conn
            Conn.Open()
            ' Only the row that matches both the name and the current body type is removed.
            sSQL = "DELETE FROM RuleTables WHERE TableName = @TableName AND BodyType = " & CStr(udtGlobal.BodyType)

            cmd.CommandText = sSQL
            ' A table name of Nothing is sent as an empty string.
            cmd.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            cmd.ExecuteNonQuery()
            Conn.Close()

        Catch ex As Exception
            Dim sMethodName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        Finally
            Conn.Close()
        End Try

        'Update the listbox that is alphabetically sorted.
        LoadCMTFRuleTablesListBox()

    End Sub

    ''' <summary>
    ''' Drops the whole table. Closing brackets in the name are doubled, so "a]b" becomes [a]]b].
    ''' </summary>
    Friend Sub DeleteRuleTable()

        'Purpose: To delete a rule table from the pre-CALRAFEN database.  
        'The sub is called from the btnDelete_Click button.
        Dim sql As String = "DROP TABLE [" & Replace(udtRuleTable.TableName, "]", "]]") & "]"

        ExecuteSQLStmt(sql)

    End Sub

    Private Sub ExecuteSQLStmt(sql As String)
        'Purpose:  This sub is to execute SQL statements for SQL Server CE databases.
        If Conn.State = ConnectionState.Open Then Conn.Close()
        Conn.ConnectionString = gsGradingData
        Conn.Open()
        cmd = New SqlCeCommand(sql, Conn)

        Try
            ' Errors from opening reach the caller. Errors from the statement are only shown, and
            ' the connection is always closed.
            cmd.ExecuteNonQuery()
        Catch ex As SqlCeException
            MessageBox.Show(ex.Message.ToString)
        Finally
            Conn.Close()
        End Try

    End Sub

End Module
