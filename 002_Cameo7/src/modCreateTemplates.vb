''' <summary>
''' Manages spec templates in the gsSpecTemplatesData database, where each template is a row in the
''' SpecTemplates master table plus its own table of Description rows.
''' AddNewSpecTemplateToMasterTable inserts the master row and then calls CreateNewSpecTemplate,
''' which creates the table and calls AddNewSpecTemplateRow to store udtSpecTemplate.SpecDesc.
''' LoadSpecTemplateDescriptionArray and GetTemplateRecordCount read descriptions back from the
''' tables listed in udtSpecTemplate.Templates through the shared module connection Conn, which
''' ExecuteSQLStmt also reuses for DROP TABLE. Templates are scoped by udtGlobal.BodyType, which is
''' stored in the Type column.
''' </summary>
Module modCreateTemplates
    Dim strSQL As String = ""
    ''' <summary>
    ''' Shared by the loading methods and ExecuteSQLStmt. The data adapters open and close it
    ''' themselves when it is closed.
    ''' </summary>
    Dim Conn As New SqlServerCe.SqlCeConnection(gsSpecTemplatesData)
    Dim cmd As New SqlServerCe.SqlCeCommand

    '*****************SpecTemplate Tables***********************
    Friend Function CheckForSpecTemplateName() As Boolean
        Dim t As New SqlServerCe.SqlCeConnection(gsSpecTemplatesData)
        Dim sql As String = ""
        Dim dt As New DataTable

        Try
            ' Returns True only when a template with this name exists for the current body type.
            ' When none matches, or the query fails, the function returns the default False.
            sql = "SELECT * FROM SpecTemplates WHERE TemplateName = @TemplateName AND Type = " & udtGlobal.BodyType
            Dim da As New SqlServerCe.SqlCeDataAdapter(sql, t)
            da.SelectCommand.Parameters.AddWithValue("@TemplateName", If(udtSpecTemplate.Name, ""))
            da.Fill(dt)

            If dt.Rows.Count <> 0 Then
                CheckForSpecTemplateName = True
                Exit Function
            End If

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            dt.Dispose()
        End Try
    End Function

    Friend Sub AddNewSpecTemplateToMasterTable()
        Dim ET As New SqlServerCe.SqlCeConnection(gsSpecTemplatesData)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sql As String = Nothing

        Try
            cmd.Connection = ET
            ET.Open()

            sql = "INSERT INTO SpecTemplates(TemplateName, Type) VALUES (@TemplateName, " & udtGlobal.BodyType & ")"
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@TemplateName", If(udtSpecTemplate.Name, ""))
            cmd.ExecuteNonQuery()

            ' This call is inside the Try, so the template table is only created when the master
            ' insert succeeded.
            Call CreateNewSpecTemplate()

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            ET.Close()
        End Try
    End Sub

    Friend Sub CreateNewSpecTemplate()
        Dim spt As New SqlServerCe.SqlCeConnection(gsSpecTemplatesData)
        Dim cmd As New SqlServerCe.SqlCeCommand

        Try
            cmd.Connection = spt
            spt.Open()
            cmd.CommandText = "CREATE TABLE " & SqlName(udtSpecTemplate.Name) & "([ID] [INT] IDENTITY(1,1) PRIMARY KEY, [Description] [nvarchar](500))"
            cmd.ExecuteNonQuery()

        Catch ex As SqlServerCe.SqlCeException
            ' An existing table is not reported as an error, so adding a name whose table already
            ' exists still goes on to insert rows.
            If ex.Message.Contains("The specified table already exists.") Then
                spt.Close()
            Else
                Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
                Call GeneralError(sCurrentMethod, ex)
            End If
        Finally
            spt.Close()
        End Try


        ' This runs after the Finally, whatever the outcome of CREATE TABLE.
        Call AddNewSpecTemplateRow()
    End Sub

    Friend Sub AddNewSpecTemplateRow()
        Dim spt As New SqlServerCe.SqlCeConnection(gsSpecTemplatesData)
        Dim cmd As New SqlServerCe.SqlCeCommand

        Try
            cmd.Connection = spt
            spt.Open()
            ' Inserts one row per SpecDesc entry in array order, so the identity IDs follow that
            ' order. Nothing entries are stored as empty strings, and only a SqlCeException is
            ' caught here.
            For X = 0 To udtSpecTemplate.SpecDescCount - 1
                cmd.CommandText = "INSERT INTO " & SqlName(udtSpecTemplate.Name) & "(Description) VALUES (@Description)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Description", If(udtSpecTemplate.SpecDesc(X), ""))
                cmd.ExecuteNonQuery()
            Next
        Catch ex As SqlServerCe.SqlCeException
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            spt.Close()
        End Try
    End Sub

    Friend Sub DeleteSpecTemplateInMasterTable()
        Dim ET As New SqlServerCe.SqlCeConnection(gsSpecTemplatesData)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sql As String = Nothing

        Try
            cmd.Connection = ET
            ET.Open()

            sql = "DELETE FROM SpecTemplates WHERE TemplateName = @TemplateName AND Type = " & udtGlobal.BodyType
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@TemplateName", If(udtSpecTemplate.Name, ""))
            cmd.ExecuteNonQuery()

            ' Refreshes the list so the deleted name disappears. This only runs if the DELETE
            ' succeeded.
            Call LoadSpecTemplatesListBox()

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            ET.Close()
        End Try
    End Sub

    Friend Sub LoadSpecTemplatesListBox()
        Dim cdb As New SqlServerCe.SqlCeConnection(gsSpecTemplatesData)
        Dim sql As String = ""
        Dim dt As New DataTable
        Dim drRow As DataRow
        Dim i As Integer = 0

        Try
            sql = "SELECT * FROM SpecTemplates"
            Dim cdba As New SqlServerCe.SqlCeDataAdapter(sql, cdb)
            ' Reads every master row and filters by Type in code rather than in the query. The
            ' list is cleared first so that repeated loads do not duplicate names.
            cdba.Fill(dt)

            lstTemplates.Items.Clear()

            For Each drRow In dt.Rows
                drRow = dt.Rows(i)
                If CInt(drRow("Type")) = udtGlobal.BodyType Then
                    lstTemplates.Items.Add(CStr(drRow("TemplateName")))
                End If
                i = i + 1
            Next drRow

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    Friend Sub LoadSpecTemplateDescriptionArray()
        Dim dt As New DataTable
        Dim dRow As DataRow
        Dim i As Integer = 0
        Dim i2 As Integer = 0

        udtSpecTemplate.SpecDescCount = GetTemplateRecordCount()
        ' The upper bound equals the count, giving Count+1 slots, so the copy loop stays in range.
        ReDim udtSpecTemplate.SpecDesc(udtSpecTemplate.SpecDescCount)

        Try
            If udtSpecTemplate.SpecDescCount > 0 Then

                ' Rows from every listed template table append to the same DataTable in template
                ' order.
                For i2 = 0 To udtSpecTemplate.Count - 1

                    strSQL = "SELECT * FROM " & SqlName(udtSpecTemplate.Templates(i2))

                    Dim da As New SqlServerCe.SqlCeDataAdapter(strSQL, Conn)

                    da.Fill(dt)
                Next i2

                For Each dRow In dt.Rows
                    dRow = dt.Rows(i)
                    ' A null Description leaves its slot as Nothing, which AddNewSpecTemplateRow
                    ' later stores as an empty string. i still advances, so slots stay aligned
                    ' with rows.
                    If Not DBNull.Value.Equals(dRow("Description")) Then
                        udtSpecTemplate.SpecDesc(i) = dRow("Description").ToString
                    End If
                    i = i + 1
                    If i = udtSpecTemplate.SpecDescCount Then Exit For
                Next dRow

            Else
                ' With no template rows, a single blank description is stored so the template
                ' still has one entry.
                udtSpecTemplate.SpecDescCount = 1
                ReDim udtSpecTemplate.SpecDesc(udtSpecTemplate.SpecDescCount)
                udtSpecTemplate.SpecDesc(0) = " "
                Exit Sub        'Blank spec template.
            End If

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    Friend Function GetTemplateRecordCount() As Integer
        Dim dt As New DataTable
        Dim x As Integer = 0
        Dim i As Integer = 0

        Try
            ' i is overwritten after each Fill, so the result is the row count read after the last
            ' template. It is 0 when no templates are listed or when an error is caught.
            For x = 0 To udtSpecTemplate.Count - 1

                strSQL = "SELECT * FROM " & SqlName(udtSpecTemplate.Templates(x))

                Dim da As New SqlServerCe.SqlCeDataAdapter(strSQL, Conn)
                da.Fill(dt)
                i = dt.Rows.Count
                dt.Dispose()
                da.Dispose()
            Next x
            GetTemplateRecordCount = i

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            dt.Dispose()
        End Try
    End Function

    Friend Sub DeleteSpecTemplate()
        Dim sql As String = Nothing

        ' Skips the drop when there is no template name to build DROP TABLE from.
        If udtSpecTemplate.Name = "" Then
            Exit Sub
        End If

        sql = "DROP TABLE " & SqlName(udtSpecTemplate.Name)

        Call ExecuteSQLStmt(sql)
    End Sub

    Private Sub ExecuteSQLStmt(ByVal sql As String)
        ' The shared Conn is closed first because its connection string is reset and it is opened
        ' again below.
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If

        Conn.ConnectionString = gsSpecTemplatesData
        Conn.Open()

        cmd = New SqlServerCe.SqlCeCommand(sql, Conn)

        ' A SqlCeException from the statement is reported through GeneralError, while a failure in
        ' Open is not caught here. The connection is closed either way.
        Try
            cmd.ExecuteNonQuery()
        Catch er As SqlServerCe.SqlCeException
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, er)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Wraps a name in brackets and doubles any closing bracket, so "A]B" becomes "[A]]B]".
    ''' </summary>
    Private Function SqlName(ByVal sName As String) As String
        Return "[" & Replace(sName, "]", "]]") & "]"
    End Function

End Module
