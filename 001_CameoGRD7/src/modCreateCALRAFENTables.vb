' Registers a new grading rule table in a SQL Server Compact database. It writes a row to the
' RuleTables listing that holds the table's settings and size names, and creates a matching data
' table with one float column per size. AddNewCALRAFENTableToMasterTable writes the listing row,
' then calls CreateNewCALRAFENTable and removes the row again if the data table was not made,
' reading the result through the shared bTableCreated flag. CreateNewCALRAFENTable seeds rule 0 as
' an X row and a Y row of zeros and may hand off to CreateTemplateTable, which picks a default
' rule set by table type and units. All values come from the global udtRuleTable and udtGlobal
' structures, so these must be filled before any call, and two smaller subs update the notes or a
' rule description later.
Option Explicit On
Imports System.Data.SqlServerCe

Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' CreateNewCALRAFENTable uses this module-level connection, while the other subs open their own
    ''' local one.
    ''' </summary>
    Dim conn As New SqlCeConnection(gsGradingData)
    Dim sDesc As String = ""
    Dim iRule As Integer = 0
    Dim sCoor As String = ""
    Dim dIncrement As Double = 0
    Dim sSizes As String = ""
    Dim iCoor As Integer = 0
    ''' <summary>
    ''' Set False at the start of every CreateNewCALRAFENTable call and True only after all its
    ''' statements run; AddNewCALRAFENTableToMasterTable reads it right after that call to decide
    ''' whether to delete its listing row.
    ''' </summary>
    Dim bTableCreated As Boolean = False

    ''' <summary>
    ''' Errors are caught and passed to GeneralError rather than rethrown, and the connection is
    ''' closed in Finally either way.
    ''' </summary>
    Friend Sub AddNewCALRAFENTableToMasterTable()
        'Create new CALRAFEN table from scratch
        'This sub adds a new table name to the RuleTables table listing

        Dim conn As New SqlCeConnection(gsGradingData)
        Dim cmd As New SqlCeCommand
        Dim Query As String = Nothing
        Dim i As Integer

        Try

            cmd.Connection = conn
            conn.Open()

            'If the units are set to CM then create the new ruletable in CM
            If udtGlobal.iUnits = 1 Then
                ' GradeUnits is only forced to 1 here; for any other unit setting it keeps
                ' whatever value udtRuleTable already held.
                udtRuleTable.GradeUnits = 1
            End If

            ' Text values go in as parameters, while body type, grade method, size count, base
            ' size index and grade units are numbers spliced straight into the SQL text.
            Query = "INSERT INTO RuleTables(TableName,  BodyType, GradeMethod, SizeCount, BaseSize, iBaseSize, SizeRangeName, BaseChartName, " &
                                                    "Notes, TableType, GradeUnits) " &
                    "VALUES (@TableName, " & udtGlobal.BodyType & ", " & udtRuleTable.GradeMethod & ", " & udtRuleTable.SizeCount & ", " &
                                 "@BaseSize, " & udtRuleTable.iBaseSize & ", @SizeRangeName, @BaseChartName, " &
                                 "@Notes, @TableType, " & udtRuleTable.GradeUnits & ")"
            cmd.CommandText = Query
            ' If(x, "") turns a Nothing string into an empty one, so each parameter is bound to an
            ' empty string rather than Nothing.
            cmd.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            cmd.Parameters.AddWithValue("@BaseSize", If(udtRuleTable.BaseSizeName, ""))
            cmd.Parameters.AddWithValue("@SizeRangeName", If(udtRuleTable.SizeRangeName, ""))
            cmd.Parameters.AddWithValue("@BaseChartName", If(udtRuleTable.BaseChartName, ""))
            cmd.Parameters.AddWithValue("@Notes", If(udtRuleTable.Notes, ""))
            cmd.Parameters.AddWithValue("@TableType", If(udtRuleTable.TableType, ""))
            cmd.ExecuteNonQuery()

            ' Each size name lands in its own numbered column of the listing row; with SizeCount 3
            ' the loop sets Size0, Size1 and Size2 in turn. The WHERE clause matches on name, body
            ' type and grade method, so every listing row sharing those three values receives the
            ' same sizes.
            For i = 0 To udtRuleTable.SizeCount - 1
                Query = "UPDATE RuleTables SET Size" & i & " = @Size " &
                        "WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType & " AND GradeMethod = " & udtRuleTable.GradeMethod
                cmd.CommandText = Query
                ' Clearing is needed because the INSERT's six parameters are still attached and
                ' the UPDATE only declares two.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Size", If(udtRuleTable.Sizes(i), ""))
                cmd.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
                cmd.ExecuteNonQuery()
            Next

            ' This runs while this sub's connection is still open, and it traps its own errors. If
            ' the table creation fails, the RuleTables row just added is removed again.
            CreateNewCALRAFENTable()
            If Not bTableCreated Then
                ' Only the highest ID among matching rows is removed, which is the row the INSERT
                ' above just added, so any older listing row with the same name, body type and
                ' method is left in place.
                cmd.CommandText = "DELETE FROM RuleTables WHERE ID IN (SELECT MAX(ID) FROM RuleTables WHERE TableName = @TableName AND BodyType = @BodyType AND GradeMethod = @GradeMethod)"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
                cmd.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
                cmd.Parameters.AddWithValue("@GradeMethod", udtRuleTable.GradeMethod)
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Dim errName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(errName, ex)
        Finally
            conn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Notes is the only column written; the row is found by table name plus the current global
    ''' body type and grade method, the same keys used when the row was inserted.
    ''' </summary>
    Friend Sub UpdateGradeRuleTable()
        'Updates the notes field of the current ruletable

        Dim conn As New SqlCeConnection(gsGradingData)
        Dim cmd As New SqlCeCommand
        Dim Query As String = Nothing

        Try

            cmd.Connection = conn
            conn.Open()

            Query = "UPDATE RuleTables SET Notes = @Notes " &
                    "WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType & " AND GradeMethod = " & udtRuleTable.GradeMethod
            cmd.CommandText = Query
            cmd.Parameters.AddWithValue("@Notes", If(udtRuleTable.Notes, ""))
            cmd.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim errName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(errName, ex)
        Finally
            conn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Each rule is stored as an X row and a Y row sharing the same Rules number; only the X row
    ''' carries the description, so the Y row is left untouched. The table name is bracket-quoted
    ''' because it is spliced into the SQL text rather than passed as a parameter.
    ''' </summary>
    Friend Sub UpdateGradeRuleDescription(ByVal sRuleTableName As String, ByVal iRuleNum As Integer, ByVal sDescription As String)
        'Updates the description of the selected grading rule

        Dim conn As New SqlCeConnection(gsGradingData)
        Dim cmd As New SqlCeCommand
        Dim Query As String = Nothing

        Try

            cmd.Connection = conn
            conn.Open()

            Query = "UPDATE " & QuoteIdentifier(sRuleTableName) & " SET Description = @Description WHERE Rules = " & iRuleNum & " AND XY = 'X'"
            cmd.CommandText = Query
            cmd.Parameters.AddWithValue("@Description", If(sDescription, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim errName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(errName, ex)
        Finally
            conn.Close()

        End Try

    End Sub

    Friend Sub CreateNewCALRAFENTable()
        'Create new CALRAFEN table in database from scratch
        'This sub adds a new table for user defined variables

        Dim cmd As New SqlCeCommand
        Dim sTblStr As String = ""
        Dim sTblStr2 As String = ""
        Dim sRuleStr As String = ""
        Dim Query As String = Nothing
        Dim i As Integer = 0
        Dim iSizeCount As Integer = 0

        bTableCreated = False
        Try
            sTblStr = ""

            ' For sizes "8" and "10" the finished string is "[Rules] [INT] NOT NULL, [XY]
            ' [nvarchar](5) NOT NULL, [Size_8] [FLOAT], [Size_10] [FLOAT], [ID] [INT]
            ' IDENTITY(1,1) PRIMARY KEY)"; the trailing parenthesis closes the column list opened
            ' in the CREATE TABLE below.
            sTblStr = "[Rules] [INT] NOT NULL, "
            sTblStr = sTblStr & "[XY] [nvarchar](5) NOT NULL, "
            For i = 0 To udtRuleTable.SizeCount - 1
                sTblStr = sTblStr & QuoteIdentifier("Size_" & udtRuleTable.Sizes(i).ToString) & " [FLOAT]"

                ' The separator is skipped after the last size because the ID column text brings
                ' its own leading comma.
                If i <> udtRuleTable.SizeCount - 1 Then sTblStr = sTblStr & ", "
            Next i
            sTblStr = sTblStr & ", [ID] [INT] IDENTITY(1,1) PRIMARY KEY)"

            cmd.Connection = conn
            conn.Open()

            ' Description comes first, then the Rules, XY, size and ID columns built above; the
            ' table name is bracket-quoted since it is placed in the statement text.
            cmd.CommandText = "CREATE TABLE " & QuoteIdentifier(udtRuleTable.TableName) & "(" &
                    "[Description] [nvarchar](100), " & sTblStr
            cmd.ExecuteNonQuery()

            'This is only done if not copying a ruletable
            If gbCopyTableFlag = False Then
                'Set sizes
                For i = 0 To udtRuleTable.SizeCount - 1
                    ' These names must match the CREATE TABLE above, Size_ plus each size name in
                    ' the same order, so the zero values line up with their columns position by
                    ' position.
                    sTblStr2 = sTblStr2 & QuoteIdentifier("Size_" & udtRuleTable.Sizes(i).ToString)
                    If i <> udtRuleTable.SizeCount - 1 Then sTblStr2 = sTblStr2 & ", "
                Next i

                'Initialize first Rule record
                For i = 0 To udtRuleTable.SizeCount - 1
                    ' One literal 0 per size column, giving "0, 0, 0" for three sizes.
                    sRuleStr = sRuleStr & "0"
                    If i <> udtRuleTable.SizeCount - 1 Then sRuleStr = sRuleStr & ", "
                Next i
                ' Rule 0 is seeded as a pair: the X row labelled Zero and a Y row with an empty
                ' description, both with every size value 0.
                cmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Description, Rules, XY, " & sTblStr2 & ")" &
                                    " VALUES ('Zero', 0, 'X', " & sRuleStr & ")"
                cmd.ExecuteNonQuery()

                cmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Description, Rules, XY, " & sTblStr2 & ")" &
                                    " VALUES ('', 0, 'Y', " & sRuleStr & ")"
                cmd.ExecuteNonQuery()
            End If
            ' Reached only when every statement above ran without error, including the two seed
            ' inserts when they apply.
            bTableCreated = True

        Catch ex As Exception
            Dim errName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(errName, ex)
            ' Returning here leaves bTableCreated False, which the caller reads to undo its
            ' listing row, and also skips the template step below.
            Return
        Finally
            conn.Close()

        End Try


        'Add the template rules if CALRAFEN table type = 1
        If gbCopyTableFlag = False And giRuleTableType = 1 Then
            ' This runs after the connection is closed, and only when the steps above succeeded.
            CreateTemplateTable()
        End If

    End Sub

    ''' <summary>
    ''' Dress tables get the bodice rule set; udtGlobal.iUnits 1 selects the CM variant of each and
    ''' any other value the default one. A TableType not listed here adds no rules and raises no
    ''' error.
    ''' </summary>
    Friend Sub CreateTemplateTable()
        'Creates the default rules for a Template table
        Select Case udtRuleTable.TableType
            Case "Torso"
                Select Case udtGlobal.iUnits
                    Case 1
                        TorsoCALRAFENTableCM()
                    Case Else
                        TorsoCALRAFENTable()
                End Select
            Case "Dress"
                Select Case udtGlobal.iUnits
                    Case 1
                        BodiceCALRAFENTableCM()
                    Case Else
                        BodiceCALRAFENTable()
                End Select
            Case "Jumpsuit"
                Select Case udtGlobal.iUnits
                    Case 1
                        JumpsuitCALRAFENTableCM()
                    Case Else
                        JumpsuitCALRAFENTable()
                End Select
            Case "Pants"
                Select Case udtGlobal.iUnits
                    Case 1
                        PantsCALRAFENTableCM()
                    Case Else
                        PantsCALRAFENTable()
                End Select
            Case "Skirt"
                Select Case udtGlobal.iUnits
                    Case 1
                        SkirtCALRAFENTableCM()
                    Case Else
                        SkirtCALRAFENTable()
                End Select
            Case "Leotard"
                Select Case udtGlobal.iUnits
                    Case 1
                        LeotardCALRAFENTableCM()
                    Case Else
                        LeotardCALRAFENTable()
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' "Size_8" gives "[Size_8]" and "A]B" gives "[A]]B]"; Nothing becomes "[]".
    ''' </summary>
    Private Function QuoteIdentifier(ByVal sName As String) As String
        'Wraps a table or column name in brackets, doubling any closing bracket
        Return "[" & If(sName, "").Replace("]", "]]") & "]"
    End Function

End Module
