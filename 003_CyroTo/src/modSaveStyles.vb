' Keeps the Styles table of the SQL Server Compact database named by gsStylesData in step with the
' shared udtStyle, udtPatterns and udtGlobal structures, and every statement picks its row by
' StyleNum and BodyType. Each database method creates its own connection and builds its SQL text
' by concatenation, passing quoted string values through SqlText. Each one catches every exception
' and hands it to the shared error routines rather than throwing. A new style is written by
' SaveStyleRecord, which inserts a skeleton row and then calls UpdateStyleRecord to fill the
' descriptive columns. Pattern and dart columns are written later, one column per UPDATE, by
' UpdatePatternRecords and UpdateDartTypesRecord.
Imports CyroTo.modConstants
Imports CyroTo.modGlobals
Imports CyroTo.modStructures

Imports System.Data.SqlServerCe

Module modSaveStyles

#Region "Styles"

    'Doubles single quotes so a value can be placed inside a SQL string literal
    Private Function SqlText(ByVal sValue As String) As String
        ' For example, Men's becomes Men''s, which the database stores and reads back as Men's.
        ' Numeric and Boolean values are concatenated without this call.
        Return Replace(sValue, "'", "''")
    End Function

    ''' <summary>
    ''' Returns True when at least one Styles row matches the current udtStyle.StyleNum and
    ''' udtGlobal.BodyType. Returns False when none does, or when the query fails after GeneralError
    ''' has reported it.
    ''' </summary>
    Friend Function CheckForStyleRecord() As Boolean
        Dim cn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        ' Each schedule array is resized to indices 0 through 12, giving thirteen slots. ReDim
        ' without Preserve clears whatever they held, so calling this check also resets
        ' udtStyleSchedule.
        ReDim udtStyleSchedule.Target(12)
        ReDim udtStyleSchedule.Actual(12)
        ReDim udtStyleSchedule.By(12)
        ReDim udtStyleSchedule.Milestone(12)
        ReDim udtStyleSchedule.UseDate(12)

        ' This default stands if the Catch block runs, so an error reads as no record.
        CheckForStyleRecord = False

        Try
            'Load data into datatable
            sSQL = "SELECT * FROM Styles WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            ' Fill opens the closed connection itself and closes it afterwards, so cn is never
            ' opened explicitly here.
            da.Fill(dt)

            ' Rows.Count is converted to Boolean, so any non-zero count counts as found, such as 2
            ' when two rows share the key.
            If dt.Rows.Count Then
                CheckForStyleRecord = True
                Exit Function
            Else
                CheckForStyleRecord = False
                Exit Function
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Only the table is disposed, and this Finally block still runs after the Exit
            ' Function statements above.
            dt.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Inserts a new Styles row for the current style, then fills the descriptive columns through
    ''' UpdateStyleRecord. It does no existence check of its own; CheckForStyleRecord answers that
    ''' question.
    ''' </summary>
    Friend Sub SaveStyleRecord()
        Dim cn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sCmd As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()
            ' Progress columns start at fixed values: TagsDone and RulesDone at -1, NumPieces and
            ' NumDarts at 0, and the piece and dart text columns empty, with Upgraded and
            ' LayoutSaved set to False. Boolean fields concatenate as the text True or False,
            ' which is why they sit inside quotes.
            sCmd = "INSERT INTO Styles(" &
                    "StyleNum, " &
                    "BodyType, " &
                    "StyleType, " &
                    "StyleName, " &
                    "Season, " &
                    "StyleActive, " &
                    "GarmentType, " &
                    "DateCreated, " &
                    "SizeRange, " &
                    "CALRAFENTableName, " &
                    "MGRTableName, " &
                    "TagsDone, " &
                    "RulesDone, " &
                    "NumPieces, " &
                    "NumDarts, " &
                    "PieceNames, " &
                    "PieceTypes, " &
                    "BodySide, " &
                    "CenterDart, " &
                    "NeckDart, " &
                    "ArmscyeDart, " &
                    "ShoulderDart, " &
                    "SideDart, " &
                    "AboveWaistDart, " &
                    "BelowWaistDart, " &
                    "CALRAFENGradingDone, " &
                    "MGRGradingDone, " &
                    "MTFDone, " &
                    "CALRAFENGradeMethod, " &
                    "MGRGradeMethod, " &
                    "Upgraded, " &
                    "LayoutSaved) VALUES ('" &
                    SqlText(udtStyle.StyleNum) & "', " &
                    udtGlobal.BodyType & ", " &
                    udtStyle.StyleType & ", '" &
                    SqlText(udtStyle.StyleName) & "', '" &
                    SqlText(udtStyle.Season) & "', '" &
                    udtStyle.StyleActive & "', '" &
                    SqlText(udtStyle.sGarmentType) & "', '" &
                    SqlText(udtStyle.DateCreated) & "', '" &
                    SqlText(udtStyle.SizeRange) & "', '" &
                    SqlText(udtStyle.CALRAFENTableName) & "', '" &
                    SqlText(udtStyle.MGRTableName) & "', " &
                    "-1, " &
                    "-1, " &
                    "0, " &
                    "0, " &
                    "'', " &
                    "'', " &
                    "'', " &
                    "'', " &
                    "'', " &
                    "'', " &
                    "'', " &
                    "'', " &
                    "'', " &
                    "'', " &
                    "'" & udtStyle.CALRAFENGradingDone & "', '" &
                    udtStyle.MGRGradingDone & "', '" &
                    udtStyle.MTFDone & "', '" &
                    udtStyle.CALRAFENGradeMethod & "', '" &
                    udtStyle.MGRGradeMethod & "', '" &
                    "False', '" &
                    "False')"
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()
            ' Runs only if the INSERT succeeded, and opens a second connection while this one is
            ' still open. It writes the columns the INSERT leaves out, such as Description, Sketch
            ' and Colors.
            UpdateStyleRecord()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Close runs on success and failure alike; a failure inside UpdateStyleRecord is
            ' caught and reported there and does not reach this Catch.
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the editable descriptive columns of the row matching StyleNum and BodyType with
    ''' the values in udtStyle. StyleType and the pattern and dart columns are left as they are. If
    ''' no row matches, the statement changes nothing and raises no error.
    ''' </summary>
    Friend Sub UpdateStyleRecord()
        Dim cn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sCmd As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()
            sCmd = "UPDATE Styles SET " &
                        "StyleName = '" & SqlText(udtStyle.StyleName) & "', " &
                        "Season = '" & SqlText(udtStyle.Season) & "', " &
                        "StyleActive = '" & udtStyle.StyleActive & "', " &
                        "GarmentType = '" & SqlText(udtStyle.sGarmentType) & "', " &
                        "Description = '" & SqlText(udtStyle.Description) & "', " &
                        "Sketch = '" & SqlText(udtStyle.Sketch) & "', " &
                        "TechDrawing = '" & SqlText(udtStyle.TechDrawing) & "', " &
                        "PatternSheet = '" & udtStyle.PatternSheet & "', " &
                        "SpecSheet = '" & udtStyle.SpecSheet & "', " &
                        "SewingSpecSheet = '" & udtStyle.SewingSpecSheet & "', " &
                        "CostSheet = '" & udtStyle.CostSheet & "', " &
                        "Schedule = '" & udtStyle.Schedule & "', " &
                        "SizeRange = '" & SqlText(udtStyle.SizeRange) & "', " &
                        "Colors = '" & SqlText(udtStyle.Colors) & "', " &
                        "ColorPalette = '" & SqlText(udtStyle.ColorPaletteName) & "'" &
                        "WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND " &
                        "BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Runs the same lookup as CheckForStyleRecord but leaves udtStyleSchedule untouched. It
    ''' returns True when a Styles row for the current key exists, and False when none does or the
    ''' query fails.
    ''' </summary>
    Friend Function CheckForPatternRecord() As Boolean
        Dim cn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable

        CheckForPatternRecord = False

        Try
            'Load data into datatable
            sSQL = "SELECT * FROM Styles WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)

            If dt.Rows.Count Then
                CheckForPatternRecord = True
                Exit Function
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Writes the piece data from udtPatterns into the current style row, one column per UPDATE on
    ''' a single open connection. No transaction wraps the statements, so if one fails, the earlier
    ''' ones stay written and the later ones are skipped. The error then goes to
    ''' GeneralErrorNoDialog.
    ''' </summary>
    Friend Sub UpdatePatternRecords()
        Dim cn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sCmd As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            sCmd = "UPDATE Styles SET NumPieces = " & udtPatterns.NumPieces & "WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            ' TagsDone is normalised before saving: 0 and any count above NumPieces both become
            ' -1, the value a new row starts with. With NumPieces 4, a TagsDone of 6 is stored as
            ' -1 while 3 is stored as 3. The change is also made in udtPatterns itself.
            If udtPatterns.TagsDone = 0 Then
                udtPatterns.TagsDone = -1
            End If
            If udtPatterns.TagsDone > udtPatterns.NumPieces Then
                udtPatterns.TagsDone = -1
            End If
            sCmd = "UPDATE Styles SET TagsDone = " & udtPatterns.TagsDone & "WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            ' RulesDone follows the same rule as TagsDone, checked against the same NumPieces
            ' value written above.
            If udtPatterns.RulesDone = 0 Then
                udtPatterns.RulesDone = -1
            End If
            If udtPatterns.RulesDone > udtPatterns.NumPieces Then
                udtPatterns.RulesDone = -1
            End If
            sCmd = "UPDATE Styles SET RulesDone = " & udtPatterns.RulesDone & "WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            sCmd = "UPDATE Styles SET PieceNames = '" & SqlText(udtPatterns.sPieceNames) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            sCmd = "UPDATE Styles SET BodySide = '" & SqlText(udtPatterns.sBodySide) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            sCmd = "UPDATE Styles SET PieceTypes = '" & SqlText(udtPatterns.sPieceTypes) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Stores each of the seven dart-position fields and the dart count from udtPatterns in the
    ''' current style row, one UPDATE per column on one connection. As in UpdatePatternRecords,
    ''' statements already run before a failure stay written.
    ''' </summary>
    Friend Sub UpdateDartTypesRecord()
        Dim cn As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim cmd As New SqlCeCommand
        Dim sCmd As String = Nothing

        Try
            cmd.Connection = cn
            cn.Open()

            sCmd = "UPDATE Styles SET CenterDart = '" & SqlText(udtPatterns.sCenterDart) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            sCmd = "UPDATE Styles SET NeckDart = '" & SqlText(udtPatterns.sNeckDart) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            sCmd = "UPDATE Styles SET ShoulderDart = '" & SqlText(udtPatterns.sShoulderDart) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            sCmd = "UPDATE Styles SET ArmscyeDart = '" & SqlText(udtPatterns.sArmscyeDart) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            sCmd = "UPDATE Styles SET SideDart = '" & SqlText(udtPatterns.sSideDart) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            sCmd = "UPDATE Styles SET AboveWaistDart = '" & SqlText(udtPatterns.sAboveWaistDart) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            sCmd = "UPDATE Styles SET BelowWaistDart = '" & SqlText(udtPatterns.sBelowWaistDart) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

            ' NumDarts is taken from the string field sNumDarts and written as a quoted text
            ' value, unlike NumPieces, which is written as a bare number.
            sCmd = "UPDATE Styles SET NumDarts = '" & SqlText(udtPatterns.sNumDarts) & "'WHERE StyleNum = '" & SqlText(udtStyle.StyleNum) & "' AND BodyType = " & udtGlobal.BodyType
            cmd.CommandText = sCmd
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            cn.Close()
        End Try

    End Sub

#End Region

End Module
