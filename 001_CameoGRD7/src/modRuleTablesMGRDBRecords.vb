Imports Microsoft.Win32
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors.Mask
Imports CADEngineCameo.NET

''' <summary>
''' Reads and writes the rule table list, one grading table per name, through a single connection to
''' the grading database that all methods share.
''' </summary>
Module modRuleTablesMGRDBRecords

#Region "Module Level SQL Data/Stmt Definitions"
    Private Conn As New SqlCeConnection(gsGradingData)
    Private cmd As New SqlCeCommand
    Private sql As String = Nothing
#End Region

    Private Nodx As TreeNode
    Private RootNode As TreeNode

    Private sNodeText As String = ""
    Private sSizes As String = ""
    Private sDesc As String = ""
    ''' <summary>
    ''' Holds one value per size, indices 0 to 20, so a table can carry at most 21 sizes here.
    ''' GetOldRule fills it and CopyMGRTable reads it.
    ''' </summary>
    Private dMeas(20) As Double
    ''' <summary>
    ''' Set by GetOldRule to True only when the requested rule was read in full.
    ''' </summary>
    Private bOldRuleRead As Boolean = False


    '*** this gets the grading rule table headers and loads the controls
    '*** with codes and labels appropriately
    Friend Sub LoadMGRRuleTablesListBox()
        Dim sqlCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRec As Integer = 0
        Dim iBodyTypeCode As Integer = -1
        Dim iGradingMethod As Integer = -1


        Try
            '*** clear the tvTables treeview tree
            modControlArrays.tvTables.Nodes.Clear()

            sqlCommand = "SELECT * FROM RuleTables"

            ' Fill opens and closes the connection itself when it is closed, so no explicit Open
            ' is needed here.
            Dim mySqlDa As New SqlCeDataAdapter(sqlCommand, Conn)

            mySqlDa.Fill(dt)

            For Each dr In dt.Rows
                dr = dt.Rows(iRec)

                If Not System.DBNull.Value.Equals(dr.Item("BodyType")) Then iBodyTypeCode = dr.Item("BodyType")
                If Not System.DBNull.Value.Equals(dr.Item("GradeMethod")) Then iGradingMethod = dr.Item("GradeMethod")

                ' Only rows for the current body type with GradeMethod 1 are added to the tree.
                If (iBodyTypeCode = udtGlobal.BodyType And iGradingMethod = 1) Then
                    SetMGRRuleTableTree(dr.Item("TableName"), dr.Item("SizeRangeName"), dr.Item("BaseSize"), dr.Item("SizeCount"))
                End If

                ' Reset so that a NULL BodyType or GradeMethod in the next row cannot match on this row's value.
                iBodyTypeCode = -1
                iGradingMethod = -1

                iRec += 1
            Next

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            dt.Dispose()
        End Try


    End Sub


    '*** populate the rule tables combo box with the rule tables
    '*** for this body type
    Friend Sub LoadMGRRuleTablesComboBox()
        Dim sqlCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRec As Integer = 0

        Try
            '*** clear the listbox
            cboRuleTables.Properties.Items.Clear()

            sqlCommand = "SELECT * FROM RuleTables ORDER BY TableName"

            Dim mySqlDa As New SqlCeDataAdapter(sqlCommand, Conn)

            mySqlDa.Fill(dt)

            '***self populate the CurrentSelectionValue Combo Box
            For Each dr In dt.Rows

                dr = dt.Rows(iRec)

                If Not System.DBNull.Value.Equals(dr.Item("BodyType")) AndAlso CInt(dr.Item("BodyType")) = udtGlobal.BodyType AndAlso
                    Not System.DBNull.Value.Equals(dr.Item("GradeMethod")) AndAlso CInt(dr.Item("GradeMethod")) = 1 Then
                    cboRuleTables.Properties.Items.Add(CStr(dr.Item("TableName")))
                End If

                iRec += 1

            Next

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally

            dt.Dispose()
        End Try

    End Sub


    '*** get all the grading rules for the specified rule table
    '*** and fill the appropriate arrays and variables.
    '*** the table name has already been set.
    Friend Sub LoadMGRRuleTable()
        Dim sqlCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRec As Integer = 0

        Try

            sqlCommand = "SELECT * FROM RuleTables WHERE TableName = @TableName" &
                " AND BodyType = " & udtGlobal.BodyType &
                " AND GradeMethod = " & udtRuleTable.GradeMethod

            Dim mySqlDa As New SqlCeDataAdapter(sqlCommand, Conn)
            mySqlDa.SelectCommand.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))

            mySqlDa.Fill(dt)

            ' When no row matches, the udtRuleTable fields keep their earlier values.
            If Not dt.Rows.Count = 0 Then

                dr = dt.Rows(0)

                '*** set the size count
                If Not System.DBNull.Value.Equals(dr.Item("SizeCount")) Then
                    udtRuleTable.SizeCount = dr.Item("SizeCount")
                End If

                '*** set the base size index for the base size
                If Not System.DBNull.Value.Equals(dr.Item("iBaseSize")) Then
                    udtRuleTable.iBaseSize = dr.Item("iBaseSize")
                End If

                '*** sets the base size name
                If Not System.DBNull.Value.Equals(dr.Item("BaseSize")) Then
                    udtRuleTable.BaseSizeName = dr.Item("BaseSize")
                End If

                '*** set the size range name
                If Not System.DBNull.Value.Equals(dr.Item("SizeRangeName")) Then
                    udtRuleTable.SizeRangeName = dr.Item("SizeRangeName")
                End If

                '*** set the base chart name
                If Not System.DBNull.Value.Equals(dr.Item("BaseChartName")) Then
                    udtRuleTable.BaseChartName = dr.Item("BaseChartName")
                End If

                '*** set the Notes
                If Not System.DBNull.Value.Equals(dr.Item("Notes")) Then
                    udtRuleTable.Notes = dr.Item("Notes")
                End If

                ' This gives SizeCount + 1 slots, for example 0 to 5 when SizeCount is 5. Only the
                ' first SizeCount are filled.
                ReDim udtRuleTable.Sizes(udtRuleTable.SizeCount)

                For i As Integer = 0 To udtRuleTable.SizeCount - 1
                    ' Size names are read by column position from the ninth column on (i = 0 reads
                    ' column 8), so the RuleTables column order must keep the sizes there.
                    If Not System.DBNull.Value.Equals(dr.Item(i + 8)) Then udtRuleTable.Sizes(i) = dr.Item(i + 8).ToString()
                Next

            End If

            ' This runs even when no row was found.
            udtSizeRange.SizeRangeName = udtRuleTable.SizeRangeName

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub


    '*** delete a specific rule table from the rule tables table by name
    Friend Sub DeleteMGRRuleTableInMasterTable()
        Dim cmd As New SqlCeCommand()
        Dim sql As String = Nothing

        Try
            cmd.Connection = Conn

            Conn.Open()
            sql = "DELETE FROM RuleTables WHERE TableName = @TableName" &
                    " AND BodyType = " & udtGlobal.BodyType &
                    " AND GradeMethod = " & udtRuleTable.GradeMethod

            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            cmd.ExecuteNonQuery()
            Conn.Close()

            ' Rebuild the tree so that the deleted table no longer shows.
            LoadMGRRuleTablesListBox()

        Catch ex As Exception
            If Conn.State = ConnectionState.Open Then Conn.Close()
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try
    End Sub


    '*** drop a rule table from the db by name
    Friend Sub DeleteMGRRuleTable()
        ' Table names are identifiers and cannot be passed as SQL parameters, so the name is
        ' joined into the statement.
        Dim sTableName As String = "DROP TABLE " & udtRuleTable.TableName
        ExecuteSQLStmt(sTableName)
    End Sub


    ''' <summary>
    ''' Copies every rule of sOldTableName into the new table through AddNewMGRRow.
    ''' udtRuleTable.Sizes and SizeCount must describe the sizes of both tables.
    ''' </summary>
    Friend Sub CopyMGRTable(sOldTableName As String)
        Dim sMeas As String = ""
        Dim j As Integer = 0
        Dim iRecCount As Integer = 0

        iRecCount = modExportRuleTables.GetTableRecordCount(sOldTableName)

        ' For sizes 8, 10 and 12 this builds "Size_8, Size_10, Size_12".
        sSizes = ""
        For i As Integer = 0 To udtRuleTable.SizeCount - 1
            '*** build the first part (column names of the sql command
            sSizes = sSizes & "Size_" & udtRuleTable.Sizes(i).ToString

            '*** see if cosma point or not
            If Not i = udtRuleTable.SizeCount - 1 Then sSizes = sSizes & ", "
        Next

        '*** loop through the records in the named rule table one at a time
        For k As Integer = 1 To iRecCount
            '*** Getting the Old grading rule
            GetOldRule(sOldTableName, k)
            ' This builds a value list in the same order as sSizes, for example "0.5, 0, 1".
            sMeas = ""
            For j = 0 To udtRuleTable.SizeCount - 1
                sMeas = sMeas & dMeas(j)

                If Not j = udtRuleTable.SizeCount - 1 Then sMeas = sMeas & ", "

            Next
            If bOldRuleRead Then modCreateMGRTables.AddNewMGRRow(sDesc, sSizes, sMeas)

        Next
    End Sub

    Private Sub GetOldRule(sOldRuleTable As String, iRuleNumber As Integer)
        Dim sqlCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim j As Integer = 0
        Dim i As Integer = 0


        Try

            bOldRuleRead = False

            ' Reads the rows in ID order and takes the one at position iRuleNumber. CopyMGRTable asks for positions 1 up to the record count.
            sqlCommand = "SELECT * FROM " & sOldRuleTable & " ORDER BY ID"

            Dim mySqlDa As New SqlCeDataAdapter(sqlCommand, Conn)

            mySqlDa.Fill(dt)

            For Each dr In dt.Rows
                dr = dt.Rows(i)

                If i = iRuleNumber - 1 Then
                    For j = 0 To udtRuleTable.SizeCount - 1
                        sDesc = dr.Item("Measurement")
                        ' A NULL cell is copied as 0.
                        If Not System.DBNull.Value.Equals(dr.Item("Size_" & udtRuleTable.Sizes(j))) Then dMeas(j) = dr.Item("Size_" & udtRuleTable.Sizes(j)) Else dMeas(j) = 0
                    Next
                    bOldRuleRead = True
                End If
                i += 1
            Next

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

    '*** Loads the base size or dress size combo box on the frmCreateMGRTable form
    Friend Sub LoadBaseMeasurementsComboBox()
        ' Charts live in the styles database, so this uses its own connection rather than Conn.
        Dim connChart As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim sqlCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRec As Integer = 0
        Dim iBodyTypeCode As Integer = -1
        Dim iUnits As Integer = -1
        Dim iChartType As Integer = -1
        Dim sChartName As String = ""

        Try
            sqlCommand = "SELECT * FROM Charts"

            Dim mySqlDa As New SqlCeDataAdapter(sqlCommand, connChart)

            mySqlDa.Fill(dt)

            '*** Clear the combo box
            frmCreateMGRTable.cboBaseChart.Properties.Items.Clear()

            For Each dr In dt.Rows

                dr = dt.Rows(iRec)

                If Not System.DBNull.Value.Equals(dr.Item("BodyType")) Then iBodyTypeCode = dr.Item("BodyType")

                If Not System.DBNull.Value.Equals(dr.Item("Units")) Then iUnits = dr.Item("Units")

                If Not System.DBNull.Value.Equals(dr.Item("ChartType")) Then iChartType = dr.Item("ChartType")

                If Not System.DBNull.Value.Equals(dr.Item("ChartName")) Then sChartName = dr.Item("ChartName")

                ' Only charts of ChartType 2 with a name, matching the current body type and
                ' units, are offered.
                If iBodyTypeCode = udtGlobal.BodyType And iUnits = udtGlobal.iUnits And iChartType = 2 And Not sChartName = "" Then
                    frmCreateMGRTable.cboBaseChart.Properties.Items.Add(sChartName)
                End If

                ' Reset so that NULL columns in the next row do not inherit this row's values.
                iBodyTypeCode = -1
                iUnits = -1
                iChartType = -1
                sChartName = ""
                iRec += 1
            Next

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            dt.Dispose()
        End Try
    End Sub

#Region "DB Action Methods"
    '*** executes the sql command by name passed in
    Private Sub ExecuteSQLStmt(sql As String)
        ' ConnectionString can only be changed while the connection is closed.
        If Conn.State = ConnectionState.Open Then Conn.Close()

        Conn.ConnectionString = gsGradingData

        Conn.Open()

        cmd = New SqlCeCommand(sql, Conn)

        Try
            ' Only SqlCeException is caught here. Other errors propagate, and Finally still closes
            ' the connection.
            cmd.ExecuteNonQuery()
        Catch ex As SqlCeException
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            Conn.Close()
        End Try
    End Sub
#End Region


    '***  Creates the MGR Rule Table nodes on the
    '*** tvTables treeview control
    Private Sub SetMGRRuleTableTree(sTableName As String, sSizeRangeName As String, sBaseSize As String, iSizeCount As Integer)
        ' The root and every child carry the same upper-case Tag, so selecting any node resolves
        ' to the table name. Image indices 0 to 3 refer to the tree's image list.
        RootNode = modControlArrays.tvTables.Nodes.Add(sTableName.ToUpper)
        RootNode.Tag = sTableName.ToUpper()
        RootNode.ImageIndex = 0
        RootNode.SelectedImageIndex = 0

        Nodx = RootNode.Nodes.Add("Size Count: " & iSizeCount)
        Nodx.ImageIndex = 1
        Nodx.SelectedImageIndex = 1
        Nodx.Tag = sTableName.ToUpper()

        Nodx = RootNode.Nodes.Add("Size Range: " & sSizeRangeName)
        Nodx.ImageIndex = 2
        Nodx.SelectedImageIndex = 2
        Nodx.Tag = sTableName.ToUpper()

        Nodx = RootNode.Nodes.Add("Base Size: " & sBaseSize)
        Nodx.ImageIndex = 3
        Nodx.SelectedImageIndex = 3
        Nodx.Tag = sTableName.ToUpper()

        RootNode.ExpandAll()
        RootNode.EnsureVisible()
    End Sub




End Module
