' Manages grading rule tables in a SQL Server Compact database. A master RuleTables table lists
' each rule table with its size range, base size, grade units and size names, and each rule table
' holds X and Y rows of per-size values keyed by a rule number. The loaders filter the master list
' by the current body type, grading method 2 and the unit system in udtGlobal, and fill the tree
' view or the combo box. LoadCALRAFENRuleTable copies one master row into udtRuleTable, which the
' copy, renumber, delete and rule-list routines then read for the table name and sizes. Most
' routines share the module connection Conn, and UpdateRuleNumbersByID opens its own; caught
' errors go to GeneralError or GeneralErrorNoDialog.
Imports System.Data.SqlServerCe
Imports FocusedTextBox
Imports CameoGRD7.modControlArrays

Module modRuleTablesCGRDBRecords

    ''' <summary>
    ''' Shared by the loaders, the master-table delete and ExecuteSQLStmt; ExecuteSQLStmt resets its
    ''' connection string to gsGradingData before each statement.
    ''' </summary>
    Dim Conn As New SqlCeConnection(gsGradingData)
    Dim cmd As New SqlCeCommand
    Dim Nodx As TreeNode = Nothing, RootNode As TreeNode = Nothing
    ''' <summary>
    ''' Hold one X or one Y row's per-size values during CopyCALRAFENTable; indexes 0 to 20 allow at
    ''' most 21 sizes, and a larger SizeCount throws inside the copy's Try.
    ''' </summary>
    Dim XRule(20) As Double, YRule(20) As Double
    ''' <summary>
    ''' Module-level scratch values: sDesc and sSizes carry the description and column list into
    ''' AddNewCALRAFENRow, and sMsg and iResponse serve the renumber message box.
    ''' </summary>
    Dim sDesc As String = "", sSizes As String = "", sMsg As String = ""
    Dim iResponse As Integer = 0

    ''' <summary>
    ''' Rebuilds tvTables from the master table, with one branch per rule table that matches the
    ''' current body type, grading method 2 and unit system.
    ''' </summary>
    Friend Sub LoadCALRAFENRuleTablesListBox()

        Dim sSql As String = "", rsRuleTables As New DataTable
        Dim row As DataRow
        Dim i As Integer = 0, iUnits As Integer = -1

        Try

            tvTables.Nodes.Clear()
            sSql = "SELECT * FROM RuleTables ORDER BY TableName"
            Dim da As New SqlCeDataAdapter(sSql, Conn)
            da.Fill(rsRuleTables)
            For Each row In rsRuleTables.Rows
                ' Re-reads the same row by index; i advances once per iteration, so it always
                ' equals the For Each row.
                row = rsRuleTables.Rows(i)
                iUnits = row.Item("GradeUnits")
                ' Grade units 16, 32 and 64 belong to the iUnits = 0 system and 1 to the iUnits =
                ' 1 system; a row with any other GradeUnits value is never shown. For example, a
                ' 32-unit table appears only while udtGlobal.iUnits is 0.
                Select Case iUnits
                    Case 16, 32, 64
                        If udtGlobal.iUnits = 0 Then
                            If CInt(row("BodyType")) = udtGlobal.BodyType And CInt(row("GradeMethod")) = 2 Then
                                SetCALRAFENRuleTableTree(row("TableName"), row("SizeRangeName"), row("BaseSize"), row("SizeCount"), row.Item("GradeUnits"))
                            End If
                        End If

                    Case 1
                        If udtGlobal.iUnits = 1 Then
                            If CInt(row("BodyType")) = udtGlobal.BodyType And CInt(row("GradeMethod")) = 2 Then
                                SetCALRAFENRuleTableTree(row("TableName"), row("SizeRangeName"), row("BaseSize"), row("SizeCount"), row.Item("GradeUnits"))
                            End If
                        End If

                End Select
                i += 1
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Failures are logged without a dialog, leaving whatever nodes were added before the
            ' failing row.
            GeneralErrorNoDialog(sProcName, ex)

        Finally
            rsRuleTables.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Fills lstRules in ID order with one entry per X row that has a non-empty description, as the
    ''' rule number, a space, then the description; Y rows are never listed.
    ''' </summary>
    Friend Sub LoadRuleListBox()

        Dim sSql As String = ""
        Dim rsRules As New DataTable
        Dim row As DataRow
        Dim i As Integer = 0
        Dim Rule As String = "", RuleNum As String = ""

        Try

            ' The table name comes from udtRuleTable, so a table must already have been chosen
            ' there before this runs.
            sSql = "SELECT * FROM " & QuoteIdentifier(udtRuleTable.TableName) & " ORDER BY ID"
            Dim da As New SqlCeDataAdapter(sSql, Conn)
            da.Fill(rsRules)
            lstRules.Items.Clear()
            For Each row In rsRules.Rows
                row = rsRules.Rows(i)
                If CStr(row.Item("XY")) = "X" Then
                    If Not DBNull.Value.Equals(row.Item("Description")) AndAlso CStr(row.Item("Description")) <> "" Then
                        Rule = row.Item("Description")
                        RuleNum = row.Item("Rules")
                        lstRules.Items.Add(RuleNum & " " & Rule)
                    End If
                End If
                i += 1
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            rsRules.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same filter as LoadCALRAFENRuleTablesListBox, so the combo box and tree list the same
    ''' tables.
    ''' </summary>
    Friend Sub LoadCALRAFENRuleTablesComboBox()

        Dim sSql As String = "", rsRuleTables As New DataTable
        Dim row As DataRow
        Dim i As Integer = 0, iUnits As Integer = -1

        Try

            ' Cleared first so repeated calls do not append duplicate names.
            cboRuleTables.Properties.Items.Clear()
            sSql = "SELECT * FROM RuleTables ORDER BY TableName"
            Dim da As New SqlCeDataAdapter(sSql, Conn)
            da.Fill(rsRuleTables)
            For Each row In rsRuleTables.Rows
                row = rsRuleTables.Rows(i)
                iUnits = row.Item("GradeUnits")
                Select Case iUnits
                    Case 16, 32, 64
                        If udtGlobal.iUnits = 0 Then
                            If CInt(row("BodyType")) = udtGlobal.BodyType And CInt(row("GradeMethod")) = 2 Then
                                cboRuleTables.Properties.Items.Add(CStr(row("TableName")))
                            End If
                        End If

                    Case 1
                        If udtGlobal.iUnits = 1 Then
                            If CInt(row("BodyType")) = udtGlobal.BodyType And CInt(row("GradeMethod")) = 2 Then
                                cboRuleTables.Properties.Items.Add(CStr(row("TableName")))
                            End If
                        End If

                End Select
                i += 1
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            rsRuleTables.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Copies the master row for udtRuleTable.TableName, under the current body type and grade
    ''' method, into udtRuleTable; when no row matches it exits and leaves udtRuleTable as it was.
    ''' </summary>
    Friend Sub LoadCALRAFENRuleTable()

        Dim sSql As String = ""
        Dim rsRuleTables As New DataTable
        Dim row As DataRow
        Dim i As Integer = 0

        Try
            sSql = "SELECT * FROM RuleTables WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType & " AND GradeMethod = " & udtRuleTable.GradeMethod
            Dim da As New SqlCeDataAdapter(sSql, Conn)
            ' The name is passed as a parameter, while BodyType and GradeMethod are numeric values
            ' written into the query text.
            da.SelectCommand.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            da.Fill(rsRuleTables)
            If rsRuleTables.Rows.Count = 0 Then Exit Sub

            row = rsRuleTables.Rows(0)
            ' A null column keeps whatever value udtRuleTable already held from an earlier table.
            If Not DBNull.Value.Equals(row("SizeCount")) Then udtRuleTable.SizeCount = CInt(row("SizeCount"))
            If Not DBNull.Value.Equals(row("iBaseSize")) Then udtRuleTable.iBaseSize = CInt(row("iBaseSize"))
            If Not DBNull.Value.Equals(row("BaseSize")) Then udtRuleTable.BaseSizeName = CStr(row("BaseSize"))
            If Not DBNull.Value.Equals(row("SizeRangeName")) Then udtRuleTable.SizeRangeName = CStr(row("SizeRangeName"))
            If Not DBNull.Value.Equals(row("GradeUnits")) Then udtRuleTable.GradeUnits = CInt(row("GradeUnits"))
            If Not DBNull.Value.Equals(row("TableType")) Then udtRuleTable.TableType = CStr(row("TableType"))
            If Not DBNull.Value.Equals(row("Notes")) Then udtRuleTable.Notes = CStr(row("Notes"))
            ' ReDim without Preserve discards the old names and makes SizeCount + 1 slots; only
            ' slots 0 to SizeCount - 1 are filled, and null cells leave a slot as Nothing.
            ReDim udtRuleTable.Sizes(udtRuleTable.SizeCount)
            For i = 0 To udtRuleTable.SizeCount - 1
                ' Size names are read by position from the ninth column on, so SizeCount 3 reads
                ' columns 8, 9 and 10; this depends on the master table's column order.
                If Not DBNull.Value.Equals(row(i + 8)) Then udtRuleTable.Sizes(i) = row(i + 8).ToString
            Next
            udtSizeRange.SizeRangeName = udtRuleTable.SizeRangeName

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            rsRuleTables.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Removes only the master RuleTables row for the current table and then rebuilds the tree; the
    ''' rule table itself is dropped by DeleteRuleTable.
    ''' </summary>
    Friend Sub DeleteCALRAFENRuleTableInMasterTable()

        'Delete Cameo Rule Table from RuleTables table
        Dim sqlCmd As New SqlCeCommand
        Dim sSql As String = Nothing
        Try

            sqlCmd.Connection = Conn
            Conn.Open()

            sSql = "DELETE FROM RuleTables WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType & " AND GradeMethod = " & udtRuleTable.GradeMethod

            sqlCmd.CommandText = sSql
            sqlCmd.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            sqlCmd.ExecuteNonQuery()
            Conn.Close()
            LoadCALRAFENRuleTablesListBox()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            ' Closing again here covers the error path; Close on an already closed connection does
            ' nothing.
            Conn.Close()
        End Try

    End Sub

    Friend Sub DeleteRuleTable()
        ' The name is bracketed by QuoteIdentifier because a table name cannot be passed as a
        ' parameter.
        Dim sql As String = "DROP TABLE " & QuoteIdentifier(udtRuleTable.TableName)
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Copies every X/Y rule row of sOldTableName into the current table through AddNewCALRAFENRow. Each
    ''' size in udtRuleTable.Sizes must exist as a Size_ column in the old table, or row.Item throws
    ''' and the catch ends the copy after the rows already added.
    ''' </summary>
    Friend Sub CopyCALRAFENTable(sOldTableName As String)

        Dim sSql As String = "", rsTables As New DataTable, row As DataRow
        Dim i As Integer = 0, RecCount As Integer = 0
        Dim Rule As String = ""
        Dim sRuleNumber As String = ""

        Try

            ' Builds the column list for AddNewCALRAFENRow. For example, sizes {"8","10","12"} give
            ' "Size_8, Size_10, Size_12".
            sSizes = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                sSizes += "Size_" & udtRuleTable.Sizes(i).ToString
                If i <> udtRuleTable.SizeCount - 1 Then sSizes += ", "
            Next

            ' There is no ORDER BY, so rows are copied in whatever order the provider returns
            ' them.
            sSql = "SELECT * FROM " & QuoteIdentifier(sOldTableName)
            Dim da As New SqlCeDataAdapter(sSql, Conn)
            da.Fill(rsTables)
            For Each row In rsTables.Rows
                row = rsTables.Rows(RecCount)
                sDesc = ""
                ' Each copied row keeps its old rule number, so the X and Y rows of a rule stay
                ' paired by number.
                sRuleNumber = row.Item("Rules")
                If CStr(row.Item("XY")) = "X" Then
                    Rule = ""
                    If Not DBNull.Value.Equals(row.Item("Description")) Then sDesc = row.Item("Description")
                    For i = 0 To udtRuleTable.SizeCount - 1
                        ' A null cell is copied as 0.
                        If Not DBNull.Value.Equals(row.Item("Size_" & udtRuleTable.Sizes(i))) Then XRule(i) = CDbl(row.Item("Size_" & udtRuleTable.Sizes(i))) Else XRule(i) = 0
                        ' Invariant culture keeps the decimal separator a period, so 0.375 stays
                        ' "0.375" and is never confused with the ", " separator, as "0,375" would
                        ' be.
                        Rule += XRule(i).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        If i <> udtRuleTable.SizeCount - 1 Then Rule += ", "
                    Next
                    AddNewCALRAFENRow(sDesc, sSizes, sRuleNumber, "X", Rule)
                End If

                If CStr(row.Item("XY")) = "Y" Then
                    Rule = ""
                    ' Y rows are always copied with an empty description, even when the old row
                    ' has one.
                    sDesc = ""
                    For i = 0 To udtRuleTable.SizeCount - 1
                        If Not DBNull.Value.Equals(row.Item("Size_" & udtRuleTable.Sizes(i))) Then YRule(i) = CDbl(row.Item("Size_" & udtRuleTable.Sizes(i))) Else YRule(i) = 0
                        Rule += YRule(i).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        If i <> udtRuleTable.SizeCount - 1 Then Rule += ", "
                    Next
                    AddNewCALRAFENRow(sDesc, sSizes, sRuleNumber, "Y", Rule)
                End If
                RecCount += 1
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)

        Finally
            rsTables.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Renumbers rules from 0 in read order, one number per X/Y pair. An X row records its old
    ''' number and gives it the current count, and the following Y row repeats that update and then
    ''' advances the count. For example, rows X 5, Y 5, X 9, Y 9 become 0, 0, 1, 1.
    ''' </summary>
    Friend Sub RenumberRules()

        Dim sSql As String = ""
        Dim rsRules As New DataTable
        Dim row As DataRow
        Dim i As Integer = 0, RecCount As Integer = 0
        Dim OurRuleNum As String = "", OldRule As String = ""

        Try

            sSql = "SELECT * FROM " & QuoteIdentifier(udtRuleTable.TableName)
            Dim da As New SqlCeDataAdapter(sSql, Conn)
            da.Fill(rsRules)
            For Each row In rsRules.Rows
                row = rsRules.Rows(i)
                If CStr(row.Item("XY")) = "X" Then
                    OldRule = row.Item("Rules")
                    ' The Integer count is converted to a string here.
                    OurRuleNum = RecCount
                    UpdateRuleNumbersByID(rsRules, OurRuleNum, OldRule)
                End If

                If CStr(row.Item("XY")) = "Y" Then
                    OurRuleNum = RecCount
                    ' Uses OldRule from the latest X row, so the pairing depends on each Y row
                    ' following its X row in read order.
                    UpdateRuleNumbersByID(rsRules, OurRuleNum, OldRule)
                    RecCount += 1
                End If
                i += 1
            Next
            sMsg = "Table " & udtRuleTable.TableName & " has been renumbered."
            iResponse = CustomBox(sMsg, 1)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)

        Finally
            rsRules.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Opens its own connection per call and issues one UPDATE for each row whose originally read
    ''' number equals sOldRule.
    ''' </summary>
    Private Sub UpdateRuleNumbersByID(ByVal rsRules As DataTable, ByVal sRuleNum As String, ByVal sOldRule As String)
        ' Rows are matched by their number as first read and updated by ID.
        Using cn As New SqlCeConnection(gsGradingData)
            cn.Open()
            For Each r As DataRow In rsRules.Rows
                If r.Item("Rules").ToString = sOldRule Then
                    Using sqlCmd As New SqlCeCommand("UPDATE " & QuoteIdentifier(udtRuleTable.TableName) & " SET Rules = @NewRule WHERE ID = @ID", cn)
                        sqlCmd.Parameters.AddWithValue("@NewRule", If(sRuleNum, ""))
                        sqlCmd.Parameters.AddWithValue("@ID", r.Item("ID"))
                        sqlCmd.ExecuteNonQuery()
                    End Using
                End If
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Wraps a name in brackets and doubles any closing bracket so it cannot end the identifier
    ''' early; "Dress]A" becomes "[Dress]]A]" and Nothing becomes "[]".
    ''' </summary>
    Private Function QuoteIdentifier(ByVal sName As String) As String
        Return "[" & If(sName, "").Replace("]", "]]") & "]"
    End Function

    Private Sub ExecuteSQLStmt(ByVal sql As String)

        ' The connection string can be changed only while the connection is closed, so an open
        ' Conn is closed first.
        If Conn.State = ConnectionState.Open Then Conn.Close()
        Conn.ConnectionString = gsGradingData
        ' Open runs before the Try, so a failure to open propagates to the caller unlogged; only a
        ' SqlCeException from the statement itself is reported.
        Conn.Open()
        cmd = New SqlCeCommand(sql, Conn)

        Try
            cmd.ExecuteNonQuery()
        Catch ex As SqlCeException
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        Finally
            Conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Adds one root node per table with its details as child nodes; every node is tagged with the
    ''' upper-cased table name, so a click anywhere in the branch identifies the table.
    ''' </summary>
    Private Sub SetCALRAFENRuleTableTree(sTableName As String, sSizeRangeName As String, sBaseSize As String, iSizeCount As Integer, iGradeUnits As Integer)

        RootNode = tvTables.Nodes.Add(sTableName.ToUpper)
        RootNode.Tag = sTableName.ToUpper
        RootNode.ImageIndex = 0                       'nodes closed
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Size Count: " & iSizeCount)
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = sTableName.ToUpper

        Nodx = RootNode.Nodes.Add("Size Range: " & sSizeRangeName)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = sTableName.ToUpper

        Nodx = RootNode.Nodes.Add("Base Size: " & sBaseSize)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sTableName.ToUpper

        ' The grade-units line appears only in the iUnits = 0 system, where 16, 32 or 64 are the
        ' listed values.
        If udtGlobal.iUnits = 0 Then
            Nodx = RootNode.Nodes.Add("Grade Units: " & iGradeUnits)
            Nodx.ImageIndex = 4
            Nodx.SelectedImageIndex = 4
            Nodx.Tag = sTableName.ToUpper
        End If

        RootNode.ExpandAll()                            'Expand entire Tree
        ' Each added table is scrolled into view in turn, so the last one added ends up visible.
        RootNode.EnsureVisible()

    End Sub

End Module
