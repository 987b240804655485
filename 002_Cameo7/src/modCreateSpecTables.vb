''' <summary>
''' Creates, fills and removes spec sheet tables in the gsSpecsData database and keeps the
''' SpecTables master table in step with them. AddNewSpecTableToMasterTable registers the sheet
''' described by udtSpecSheet and udtSpecTemplate. It then hands off to CreateNewSewingSpecSheet for
''' type 1, or to CreateNewSpecSheet otherwise, which creates the sheet table and calls
''' AddNewSpecRow to add one row per template description. AddNewSpecRow relies on
''' udtSpecTemplate.SpecDesc and SpecDescCount being filled, which LoadSpecSheetDescriptionArray and
''' GetSpecTemplateRecordCount do by reading the template tables in gsSpecTemplatesData. The methods
''' take no parameters and work from the shared udtSpecSheet, udtSpecTemplate and udtGlobal state,
''' and table names pass through SqlName before they go into SQL.
''' </summary>
Module modCreateSpecTables

    Dim Conn As New SqlServerCe.SqlCeConnection(gsSpecsData)
    Dim cmd As New SqlServerCe.SqlCeCommand

    '*****************SpecTemplate Tables***********************
    Friend Sub AddNewSpecTableToMasterTable()
        Dim ET As New SqlServerCe.SqlCeConnection(gsSpecsData)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sql As String = Nothing
        Dim strTemplates As String = ""

        ' Joins the template names with a comma after each one, including the last: templates A
        ' and B give "A,B,". With no templates the Templates column gets an empty string.
        If udtSpecTemplate.Count > 0 Then
            For X = 0 To udtSpecTemplate.Count - 1
                strTemplates = strTemplates & udtSpecTemplate.Templates(X)
                strTemplates = strTemplates & ","
            Next
        End If

        Try
            cmd.Connection = ET
            ET.Open()

            ' BodyType, spec type and template count are written into the SQL text as literals,
            ' while name, date and template list go in as parameters. A Nothing name or date is
            ' stored as an empty string.
            sql = "INSERT INTO SpecTables(TableName, BodyType, SpecType, DateCreated, TemplateCount, Templates) VALUES (@TableName, " & udtGlobal.BodyType & ", " & udtSpecSheet.Type & ", @DateCreated, " & udtSpecTemplate.Count & ", @Templates)"
            cmd.CommandText = sql
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@TableName", If(udtSpecSheet.Name, ""))
            cmd.Parameters.AddWithValue("@DateCreated", If(udtSpecSheet.DateCreated, ""))
            cmd.Parameters.AddWithValue("@Templates", strTemplates)
            cmd.ExecuteNonQuery()

            ' Types 0 and 3 carry sizes, so the row just inserted is found again by name, body
            ' type and spec type and given its base size, size count and iBaseSize.
            If udtSpecSheet.Type = 0 Or udtSpecSheet.Type = 3 Then 'If Standard Spec sheet add base size
                sql = "UPDATE SpecTables SET BaseSize = @BaseSize, SizeCount = " & udtSpecSheet.SizeCount & ", iBaseSize = " & udtSpecSheet.iBaseSize & " WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType & " AND SpecType = " & udtSpecSheet.Type
                cmd.CommandText = sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@BaseSize", If(udtSpecSheet.BaseSize, ""))
                cmd.Parameters.AddWithValue("@TableName", If(udtSpecSheet.Name, ""))
                cmd.ExecuteNonQuery()

                ' Each size goes into its own numbered column, one UPDATE per size, so with three
                ' sizes the columns Size0, Size1 and Size2 are set.
                For X = 0 To udtSpecSheet.SizeCount - 1
                    sql = "UPDATE SpecTables SET Size" & X & " = @Size WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType & " AND SpecType = " & udtSpecSheet.Type
                    cmd.CommandText = sql
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@Size", If(udtSpecSheet.Sizes(X), ""))
                    cmd.Parameters.AddWithValue("@TableName", If(udtSpecSheet.Name, ""))
                    cmd.ExecuteNonQuery()
                Next X
            End If

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            ET.Close()
        End Try

        ' This runs after the Finally, so the sheet table is still created when the master row
        ' insert failed.
        Select Case udtSpecSheet.Type
            Case 1
                Call CreateNewSewingSpecSheet()
            Case Else
                Call CreateNewSpecSheet()
        End Select
    End Sub

    Friend Sub CreateNewSpecSheet()
        Dim spct As New SqlServerCe.SqlCeConnection(gsSpecsData)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sNewtable As String = ""
        Dim sSize As String = ""
        Dim LastSize As String = ""
        Dim sql As String = Nothing

        ' Builds the column list that follows ID and Description. It holds a Tolerance column,
        ' then one FLOAT column per size named Size_ plus the size text, separated by commas, and
        ' ends with the parenthesis that closes CREATE TABLE. For example, sizes S and M give
        ' "[Tolerance] [FLOAT], [Size_S] [FLOAT], [Size_M] [FLOAT])".
        sNewtable = ""
        sNewtable = "[Tolerance] [FLOAT], "

        For X = 0 To udtSpecSheet.SizeCount - 1
            sNewtable = sNewtable & SqlName("Size_" & udtSpecSheet.Sizes(X)) & " [FLOAT]"
            If Not X = udtSpecSheet.SizeCount - 1 Then
                sNewtable = sNewtable & ", "
            End If
        Next

        sNewtable = sNewtable & ")"

        Try
            cmd.Connection = spct
            spct.Open()
            ' The sheet name passes through SqlName, so a name with spaces or brackets still forms
            ' a single identifier.
            cmd.CommandText = "CREATE TABLE " & SqlName(udtSpecSheet.Name) & "([ID] [INT] IDENTITY(1,1) PRIMARY KEY, [Description] [nvarchar](100), " & sNewtable
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            spct.Close()
        End Try

        ' Called outside the Try, so adding rows is attempted even if CREATE TABLE failed.
        Call AddNewSpecRow()
    End Sub

    Friend Sub AddNewSpecRow()
        Dim spct As New SqlServerCe.SqlCeConnection(gsSpecsData)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sNewtable As String = ""
        Dim LastSize As String = ""

        Try
            cmd.Connection = spct
            spct.Open()

            ' Lists the size columns in the same Size_ form that CreateNewSpecSheet used, so the
            ' INSERT names match the columns that were created.
            For X = 0 To udtSpecSheet.SizeCount - 1
                sNewtable = sNewtable & SqlName("Size_" & udtSpecSheet.Sizes(X))
                If Not X = udtSpecSheet.SizeCount - 1 Then
                    sNewtable = sNewtable & ", "
                End If
            Next


            ' Builds one zero per size. For example, three sizes give "0, 0, 0", so every size
            ' cell starts at 0.
            For X = 0 To udtSpecSheet.SizeCount - 1
                If Not X = udtSpecSheet.SizeCount - 1 Then
                    LastSize = LastSize & "0, "
                End If
            Next

            LastSize = LastSize & "0"

            ' Inserts one row per entry in udtSpecTemplate.SpecDesc, up to SpecDescCount. A
            ' Nothing entry is stored as an empty string.
            For X = 0 To udtSpecTemplate.SpecDescCount - 1
                cmd.CommandText = "INSERT INTO " & SqlName(udtSpecSheet.Name) & "(Description, Tolerance, " & sNewtable & ") VALUES (@Description, ' ', " & LastSize & ")"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Description", If(udtSpecTemplate.SpecDesc(X), ""))
                cmd.ExecuteNonQuery()
            Next

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            spct.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites each Description by position, pairing SpecDesc(X) with the row whose ID is X+1.
    ''' This pairing only holds while the identity IDs run 1, 2, 3 in the order AddNewSpecRow
    ''' inserted the rows.
    ''' </summary>
    Private Sub UpdateSpecRow()
        Dim spct As New SqlServerCe.SqlCeConnection(gsSpecsData)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sql As String = Nothing
        Dim Description As String = ""
        Dim ID As String = ""

        Try
            cmd.Connection = spct
            spct.Open()

            For X = 0 To udtSpecTemplate.SpecDescCount - 1
                Description = udtSpecTemplate.SpecDesc(X)
                ID = CStr(X + 1)
                sql = "UPDATE " & SqlName(udtSpecSheet.Name) & " SET Description = @Description WHERE ID = " & "'" & ID & "'"
                cmd.CommandText = sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Description", If(Description, ""))
                cmd.ExecuteNonQuery()
            Next X

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            spct.Close()
        End Try
    End Sub

    Friend Sub LoadSpecSheetDescriptionArray()
        Dim t As New SqlServerCe.SqlCeConnection(gsSpecTemplatesData)
        Dim dt As New DataTable
        Dim dRow As DataRow
        Dim i As Integer = Nothing
        Dim i2 As Integer = Nothing
        Dim strSQL As String = Nothing

        ' ReDim with the count as its upper bound gives Count+1 slots, index 0 to Count, so the
        ' copy loop below stays inside the array.
        udtSpecTemplate.SpecDescCount = GetSpecTemplateRecordCount()
        ReDim udtSpecTemplate.SpecDesc(udtSpecTemplate.SpecDescCount)

        Try
            If udtSpecTemplate.SpecDescCount > 0 Then
                ' Fill appends, so the rows of every listed template table collect in the one
                ' DataTable in template order.
                For i2 = 0 To udtSpecTemplate.Count - 1

                    strSQL = "SELECT * FROM " & SqlName(udtSpecTemplate.Templates(i2))

                    Dim da As New SqlServerCe.SqlCeDataAdapter(strSQL, t)

                    da.Fill(dt)
                Next

                ' Copies Description from the first SpecDescCount rows and stops there, even if
                ' the combined tables hold more rows.
                For Each dRow In dt.Rows
                    dRow = dt.Rows(i)
                    udtSpecTemplate.SpecDesc(i) = dRow("Description")
                    i = i + 1
                    If i = udtSpecTemplate.SpecDescCount Then
                        Exit For
                    End If
                Next dRow
            Else
                ' With no template rows, the array gets a single blank description, so the sheet
                ' still gets one row.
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

    Friend Function GetSpecTemplateRecordCount() As Integer
        Dim s As New SqlServerCe.SqlCeConnection(gsSpecTemplatesData)
        Dim dt As New DataTable
        Dim x As Integer = 0
        Dim i2 As Integer = Nothing
        Dim strSQL As String = Nothing

        Try
            ' i2 is overwritten after each Fill, so the result is the row count read after the
            ' last template. With no templates the loop is skipped and 0 is returned, which is
            ' also what the function returns when an error is caught.
            For x = 0 To udtSpecTemplate.Count - 1

                strSQL = "SELECT * FROM " & SqlName(udtSpecTemplate.Templates(x))

                Dim da As New SqlServerCe.SqlCeDataAdapter(strSQL, s)
                da.Fill(dt)
                i2 = dt.Rows.Count
                dt.Dispose()
                da.Dispose()

            Next

            GetSpecTemplateRecordCount = i2

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        Finally
            dt.Dispose()
        End Try
    End Function

    Friend Sub DeleteSpecTableInMasterTable()
        Dim ET As New SqlServerCe.SqlCeConnection(gsSpecsData)
        Dim cmd As New SqlServerCe.SqlCeCommand
        Dim sql As String = Nothing

        Try
            cmd.Connection = ET
            ET.Open()

            ' Matches on name and body type only, so master rows of every spec type with that name
            ' are removed.
            sql = "DELETE FROM SpecTables WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@TableName", If(udtSpecSheet.Name, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

    Friend Sub DeleteSpecTable()
        Dim sql As String = Nothing

        ' Skips the drop when there is no sheet name to build DROP TABLE from.
        If udtSpecSheet.Name = "" Then
            Exit Sub
        End If

        sql = "DROP TABLE " & SqlName(udtSpecSheet.Name)

        Call ExecuteSQLStmt(sql)
    End Sub

    Private Sub ExecuteSQLStmt(ByVal sql As String)
        ' Conn is the module-level connection that every call shares. It is closed first because
        ' its connection string is reset and it is opened again below.
        If Conn.State = ConnectionState.Open Then
            Conn.Close()
        End If

        Conn.ConnectionString = gsSpecsData
        Conn.Open()

        cmd = New SqlServerCe.SqlCeCommand(sql, Conn)

        ' Only ExecuteNonQuery is inside the Try, so a failure to open reaches the caller. A
        ' SqlCeException from the statement is caught here, and the connection is closed either
        ' way.
        Try
            cmd.ExecuteNonQuery()
        Catch er As SqlServerCe.SqlCeException
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Wraps a name in brackets and doubles any closing bracket, so "Shirt]A" becomes "[Shirt]]A]".
    ''' </summary>
    Private Function SqlName(ByVal sName As String) As String
        Return "[" & Replace(sName, "]", "]]") & "]"
    End Function
End Module
