Imports Microsoft.Win32
Imports System.Data.SqlServerCe
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.XtraEditors.Mask
Imports CADEngineCameo.NET

''' <summary>
''' Each point grading rule is stored as two rows sharing one Rules number: an X row and a Y row.
''' Each row has one Size_ column per size.
''' </summary>
Module modRuleTablesPGRDBRecords

#Region "Module Level SQL Data/Stmt Definitions"
    Private Conn As New SqlCeConnection(gsGradingData)
    Private cmd As New SqlCeCommand
    Private sql As String = Nothing
#End Region

    ''*** load the X and Y coordinate text boxes
    ' '*** for the selected rule of this table
    Friend Sub LoadPointGradeGrid(iRuleNum As Integer)
        Dim sqlCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iIndex As Integer = 0
        Dim iRec As Integer = 0
        Dim sDesc As String = ""
        Dim sXY As String = ""
        Dim iNumRecs As Integer

        Try
            sqlCommand = _
                "SELECT * FROM " & udtRuleTable.TableName & _
                " WHERE Rules = " & iRuleNum

            Dim mySqlDa As New SqlCeDataAdapter(sqlCommand, Conn)

            mySqlDa.Fill(dt)
            iNumRecs = dt.Rows.Count

            For Each dr In dt.Rows
                dr = dt.Rows(iRec)

                ' Rows whose XY is neither "X" nor "Y" are ignored.
                If CStr(dr.Item("XY")) = "X" Then
                    '*** load the txtXCoor text boxes
                    For iIndex = 0 To udtRuleTable.SizeCount - 1

                        ' txtXCoor and txtYCoor need at least SizeCount boxes.
                        txtXCoor(iIndex).Text = _
                            CDbl(dr.Item("Size_" & udtRuleTable.Sizes(iIndex))).ToString

                    Next
                End If

                If CStr(dr.Item("XY")) = "Y" Then
                    '*** load the txtYCoor text boxes
                    For iIndex = 0 To udtRuleTable.SizeCount - 1
                        txtYCoor(iIndex).Text = _
                            CDbl(dr.Item("Size_" & udtRuleTable.Sizes(iIndex))).ToString

                    Next
                End If

                iRec += 1
            Next

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''*** this routine fills the PGR combo box with the layout rules that apply
    ''*** to this body type and for the selected layout rule table.
    Friend Sub LoadPGRRuleComboBox()
        Dim sqlCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iRec As Integer = 0
        Dim sDesc As String = ""
        Dim sNum As String = ""

        Try
            sqlCommand = _
                "SELECT * FROM " & udtRuleTable.TableName

            Dim mySqlDa As New SqlCeDataAdapter(sqlCommand, Conn)

            mySqlDa.Fill(dt)

            '*** clear the combobox
            cboPGRRules.Properties.Items.Clear()

            For Each dr In dt.Rows
                dr = dt.Rows(iRec)

                ' Only the X row is listed, so each rule appears once even though it is stored
                ' twice.
                If CStr(dr.Item("XY")) = "X" Then

                    If dr.Item("Description").ToString() <> "" Then

                        '*** desc is blank
                        If Not System.DBNull.Value.Equals(dr.Item("Description")) Then sDesc = dr.Item("Description")

                        '*** rule is null
                        If Not System.DBNull.Value.Equals(dr.Item("Rules")) Then sNum = CInt(dr.Item("Rules")).ToString

                        ' The item text is the rule number, a space, then the description, for
                        ' example "12 Back neck".
                        cboPGRRules.Properties.Items.Add(sNum & " " & sDesc)
                    End If

                End If

                iRec += 1
            Next

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    Friend Function GetLastRuleNum() As Integer
        Dim sqlCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim iIndex As Integer = 0
        Dim iTotalRecs As Integer = 0
        Dim iLastRuleNum As Integer = 0

        Try
            sqlCommand = _
                "SELECT * FROM " & udtRuleTable.TableName & " ORDER BY Rules"

            Dim mySqlDa As New SqlCeDataAdapter(sqlCommand, Conn)

            mySqlDa.Fill(dt)
            iTotalRecs = dt.Rows.Count
            ' Rules is taken from the last row as returned. On an empty table Rows(-1) throws, the
            ' error is reported, and the function returns 0.
            dr = dt.Rows(iTotalRecs - 1)

            If Not System.DBNull.Value.Equals(dr.Item("Rules")) Then _
                iLastRuleNum = dr.Item("Rules")

            Return iLastRuleNum

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Inserts the X row and then the Y row under the same description and rule number.
    ''' </summary>
    Friend Sub SaveNewPGRGradeRule(ByVal sDescription As String, ByVal iRuleNum As Integer)
        Dim cmd As New SqlCeCommand()
        Dim sqlSizesCommand As String = ""
        Dim sqlPointsCommand As String = ""

        Try
            cmd.Connection = Conn

            Conn.Open()
            cmd.Transaction = Conn.BeginTransaction()

            '*** load the dynamic Sizes
            For iIndex As Integer = 0 To udtRuleTable.SizeCount - 1
                '*** build the first part (column names of the sql command
                sqlSizesCommand = sqlSizesCommand & "Size_" & udtRuleTable.Sizes(iIndex)
                '*** see if cosma point or not
                If Not iIndex = udtRuleTable.SizeCount - 1 Then sqlSizesCommand = sqlSizesCommand & ", "
            Next

            '*** load the X Ccordinates for this new layout rule
            For iIndex As Integer = 0 To udtRuleTable.SizeCount - 1
                '*** build the first part (column names of the sql command
                sqlPointsCommand = sqlPointsCommand & "@Size" & iIndex
                ' Parameters @Size0 and up are created once here and reused for the Y row by
                ' setting Value. Text that does not parse throws before the X insert.
                cmd.Parameters.AddWithValue("@Size" & iIndex, ParseCoordinate(txtXCoor(iIndex).Text))
                '*** see if cosma point or not
                If Not iIndex = udtRuleTable.SizeCount - 1 Then sqlPointsCommand = sqlPointsCommand & ", "
            Next

            cmd.Parameters.AddWithValue("@Description", If(sDescription, ""))

            cmd.CommandText = _
            "INSERT INTO " & udtRuleTable.TableName & "(Description, Rules, XY, " & sqlSizesCommand & ")" & _
                " VALUES (@Description, '" & iRuleNum & "', 'X', " & sqlPointsCommand & ")"

            cmd.ExecuteNonQuery()

            '*** load the Y Ccordinates for this new layout rule
            sqlPointsCommand = ""
            For iIndex As Integer = 0 To udtRuleTable.SizeCount - 1
                '*** build the first part (column names of the sql command
                sqlPointsCommand = sqlPointsCommand & "@Size" & iIndex
                ' A Y value that fails to parse throws after the X row has already been inserted,
                ' and that X row is rolled back.
                cmd.Parameters("@Size" & iIndex).Value = ParseCoordinate(txtYCoor(iIndex).Text)
                '*** see if cosma point or not
                If Not iIndex = udtRuleTable.SizeCount - 1 Then sqlPointsCommand = sqlPointsCommand & ", "
            Next

            cmd.CommandText = _
                "INSERT INTO " & udtRuleTable.TableName & "(Description, Rules, XY, " & sqlSizesCommand & ")" & _
                " VALUES (@Description, '" & iRuleNum & "', 'Y', " & sqlPointsCommand & ")"

            cmd.ExecuteNonQuery()
            cmd.Transaction.Commit()

        Catch ex As Exception
            If cmd.Transaction IsNot Nothing Then cmd.Transaction.Rollback()
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            ' The connection closes even on failure, and the combo box is reloaded either way.
            Conn.Close()
        End Try

        LoadPGRRuleComboBox()
    End Sub

    Private Function ParseCoordinate(sValue As String) As Double
        ' The boxes hold numbers in the current culture, as they are filled and as grading reads
        ' them. Float does not allow thousands separators, so "1,25" throws where "." is the
        ' decimal separator.
        Return Double.Parse(sValue, NumberStyles.Float, CultureInfo.CurrentCulture)
    End Function

    ''*** updates an existing grading rule in the selected rule table
    Friend Sub UpdatePGRGradeRule(iRuleNum As Integer)

        Dim sqlCommand As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim bRecordFound As Boolean = False
        Dim tx As System.Data.Common.DbTransaction = Nothing


        Try

            sqlCommand = "SELECT * FROM " & udtRuleTable.TableName

            Dim mySqlDa As New SqlCeDataAdapter(sqlCommand, Conn)

            ' The builder generates the UPDATE from the SELECT, which needs a primary key on the
            ' table.
            Dim saveData As New SqlCeCommandBuilder(mySqlDa)

            Conn.Open()
            tx = Conn.BeginTransaction()
            mySqlDa.SelectCommand.Transaction = tx
            mySqlDa.UpdateCommand = saveData.GetUpdateCommand()
            mySqlDa.UpdateCommand.Transaction = tx

            mySqlDa.Fill(dt)

            For Each dr In dt.Rows
                dr = dt.Rows(i)

                If CInt(dr.Item("Rules")) = iRuleNum Then

                    '*** load the X Coordinates for this Layout Rule
                    If CStr(dr.Item("XY")) = "X" Then
                        For j = 0 To udtRuleTable.SizeCount - 1
                            dr.Item("Size_" & udtRuleTable.Sizes(j)) = ParseCoordinate(txtXCoor(j).Text)
                            bRecordFound = True
                        Next
                    End If

                End If

                ' The loop stops after the first X row of this rule.
                If bRecordFound = True Then Exit For

                i += 1

            Next

            ' Update writes only the rows that were changed.
            Call mySqlDa.Update(dt)

            '*** load the Y Coordinates for this Layout Rule
            i = 0 : j = 0
            bRecordFound = False

            For Each dr In dt.Rows
                dr = dt.Rows(i)

                If CInt(dr.Item("Rules")) = iRuleNum Then

                    '*** load the Y Coordinates for this Layout Rule
                    If CStr(dr.Item("XY")) = "Y" Then
                        For j = 0 To udtRuleTable.SizeCount - 1
                            dr.Item("Size_" & udtRuleTable.Sizes(j)) = ParseCoordinate(txtYCoor(j).Text)
                            bRecordFound = True
                        Next
                    End If

                End If

                If bRecordFound = True Then Exit For

                i += 1

            Next

            Call mySqlDa.Update(dt)
            tx.Commit()

        Catch ex As Exception
            If tx IsNot Nothing Then tx.Rollback()
            GeneralError(Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        Finally
            Conn.Close()
            dt.Dispose()
        End Try

    End Sub

End Module
