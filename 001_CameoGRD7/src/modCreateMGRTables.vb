''' <summary>
''' Creates grading rule tables in the SQL Server Compact database named by gsGradingData. It
''' registers a new table in RuleTables, creates a grid with one FLOAT column per size, and fills
''' that grid with one row per body measurement, graded outward from a base size. Data moves through
''' the shared udtRuleTable, udtGlobal and udtMeas records and the gdSizeIncrements array rather
''' than through parameters, so callers must fill these first. AddNewMGRTableToMasterTable drives
''' the sequence: insert the RuleTables row, set its size names, load the base chart, convert it
''' when centimetres are selected, then call CreateNewMGRTable, which calls AddMeasurementRows
''' unless gbCopyTableFlag is set. Each database method builds its own connection, and exceptions go
''' to GeneralError instead of being rethrown.
''' </summary>
Module modCreateMGRTables
    ''' <summary>
    ''' Wraps a name in square brackets so it can be used as a SQL identifier, and doubles every ']'
    ''' inside it so it cannot close the bracket early. For example, A]B becomes [A]]B], and a
    ''' Nothing name becomes []. The table and column names built from user-entered size text are
    ''' spliced into SQL through this function every time.
    ''' </summary>
    Private Function QuoteIdentifier(sName As String) As String
        Return "[" & If(sName, "").Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' Returns True when RuleTables already has a row with the current udtRuleTable.TableName under
    ''' the current body type and grade method, so the same name may exist under another body type
    ''' or grade method. It returns False when no row matches and also when the query throws, after
    ''' GeneralError has reported the error. A False result therefore does not prove the name is
    ''' free.
    ''' </summary>
    Friend Function CheckForRuleTableName() As Boolean

        Dim dbCon As New SqlServerCe.SqlCeConnection(gsGradingData)
        Dim sSQL As String = ""
        Dim dt As New DataTable()

        Try
            ' Only the table name goes in as a parameter; BodyType and GradeMethod are
            ' concatenated into the text, and all three must match.
            sSQL = "SELECT * FROM RuleTables WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType & " AND GradeMethod = " & udtRuleTable.GradeMethod

            Dim da As New SqlServerCe.SqlCeDataAdapter(sSQL, dbCon)
            ' If(...,"") turns Nothing into an empty string, so the parameter always carries a
            ' string value.
            da.SelectCommand.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))

            ' Fill opens the closed connection itself and closes it again afterwards, which is why
            ' this method has no Open or Close.
            da.Fill(dt)
            ' Any matching row counts as a hit, so duplicates already in RuleTables still give
            ' True.
            If dt.Rows.Count <> 0 Then
                Return True
            End If
        Catch ex As Exception
            ' GetCurrentMethod supplies this method's name, so GeneralError can report which check
            ' failed.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Runs before either Return takes effect, so the DataTable is released on the True
            ' path, on the False path and after an error.
            dt.Dispose()
        End Try

        Return False

    End Function

    ''' <summary>
    ''' This function checks if the table name to copy already exists in the RuleTables table so
    ''' that there are no issues when copying.
    ''' </summary>
    ''' <returns>True if table exists</returns>
    Friend Function CheckForRuleTableNameToCopy(sTableName As String) As Boolean

        ' Runs the same query as CheckForRuleTableName, but the name comes from the argument. The
        ' body type and grade method still come from the shared udtGlobal and udtRuleTable, so
        ' those must already describe the target of the copy. As there, an error is reported and
        ' reads as False.
        Dim dbCon As New SqlServerCe.SqlCeConnection(gsGradingData)
        Dim sSQL As String = ""
        Dim dt As New DataTable()

        Try
            sSQL = "SELECT * FROM RuleTables WHERE TableName = @TableName AND BodyType = " & udtGlobal.BodyType & " AND GradeMethod = " & udtRuleTable.GradeMethod

            Dim da As New SqlServerCe.SqlCeDataAdapter(sSQL, dbCon)
            da.SelectCommand.Parameters.AddWithValue("@TableName", If(sTableName, ""))

            da.Fill(dt)
            If dt.Rows.Count <> 0 Then
                Return True
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            dt.Dispose()
        End Try

        Return False

    End Function
    '''Add the New Units Grade Table To the MasterTable
    Friend Sub AddNewMGRTableToMasterTable()
        ' Registers udtRuleTable as a new RuleTables entry and then builds its grade table. All
        ' steps share one Try, so a failed insert or update skips chart loading and table
        ' creation. Rows already written stay in RuleTables, because no transaction wraps them.
        Dim dbCon As New SqlServerCe.SqlCeConnection(gsGradingData)
        Dim dbCmd As New SqlServerCe.SqlCeCommand
        Dim SQL As String = Nothing

        Try
            dbCmd.Connection = dbCon
            dbCon.Open()

            ' Overwrites GradeUnits on the shared rule table before the insert, so the new
            ' RuleTables row stores 0 and any later reader of udtRuleTable also sees 0.
            udtRuleTable.GradeUnits = 0

            '''Add to RuleTables Table
            SQL = "INSERT INTO RuleTables(TableName, " & _
                    " BodyType, GradeMethod, SizeCount, BaseSize, iBaseSize, SizeRangeName, BaseChartName, Notes, GradeUnits)" & _
                    " VALUES (@TableName, " & _
                    udtGlobal.BodyType & ", " & _
                    udtRuleTable.GradeMethod & ", " & _
                    udtRuleTable.SizeCount & ", " & _
                    "@BaseSize, " & _
                    udtRuleTable.iBaseSize & ", " & _
                    "@SizeRangeName, " & _
                    "@BaseChartName, " & _
                    "@Notes, " & _
                    udtRuleTable.GradeUnits & ")"

            ' Numeric fields are concatenated into the text and text fields go through parameters;
            ' Nothing in any text field is stored as an empty string.
            dbCmd.CommandText = SQL
            dbCmd.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
            dbCmd.Parameters.AddWithValue("@BaseSize", If(udtRuleTable.BaseSizeName, ""))
            dbCmd.Parameters.AddWithValue("@SizeRangeName", If(udtRuleTable.SizeRangeName, ""))
            dbCmd.Parameters.AddWithValue("@BaseChartName", If(udtRuleTable.BaseChartName, ""))
            dbCmd.Parameters.AddWithValue("@Notes", If(udtRuleTable.Notes, ""))
            dbCmd.ExecuteNonQuery()

            ' The insert sets no size names, so this loop fills one SizeN column per size. For
            ' example, SizeCount 3 writes Size0, Size1 and Size2 from Sizes(0), Sizes(1) and
            ' Sizes(2). Each update matches on table name, body type and grade method, which finds
            ' the row just inserted plus any older row with the same key.
            For iSize As Integer = 0 To udtRuleTable.SizeCount - 1
                SQL = "UPDATE RuleTables SET " & _
                    "Size" & iSize & " = @Size " & _
                    "WHERE TableName = @TableName AND " & _
                    "BodyType = " & udtGlobal.BodyType & " AND " & _
                    "GradeMethod = " & udtRuleTable.GradeMethod

                dbCmd.CommandText = SQL
                ' The command object is reused, so the insert's parameters and those of the
                ' previous pass are cleared first; otherwise @TableName would be added a second
                ' time under the same name.
                dbCmd.Parameters.Clear()
                dbCmd.Parameters.AddWithValue("@Size", If(udtRuleTable.Sizes(iSize), ""))
                dbCmd.Parameters.AddWithValue("@TableName", If(udtRuleTable.TableName, ""))
                dbCmd.ExecuteNonQuery()
            Next

            ' Sets the chart name on the measurement record right before LoadMeasurementChart is
            ' called; the conversion and table build that follow read udtMeas after that call.
            udtMeas.ChartName = udtRuleTable.BaseChartName
            LoadMeasurementChart()

            ' Conversion comes after loading so that freshly loaded values are scaled once;
            ' ConvertMeasuresToCM multiplies in place, so a second call would scale them again.
            If udtGlobal.iUnits = eUnits.CM Then
                ConvertMeasuresToCM()
            End If

            ' Runs last because it reads the table name, sizes and base size from udtRuleTable and
            ' the measurements from udtMeas set above; it opens its own connection, separate from
            ' dbCon here.
            CreateNewMGRTable()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            ' Closes this method's connection on every path, including after an error has been
            ' handed to GeneralError.
            dbCon.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Multiplies each stored measurement by udtGlobal.dUnits and rounds to udtGlobal.RoundUnits
    ''' decimal places, overwriting the value in udtMeas. For example, a product of 91.44 with
    ''' RoundUnits 1 is stored as 91.4. Because it works in place, the result depends on being
    ''' called exactly once per load.
    ''' </summary>
    Private Sub ConvertMeasuresToCM()
        '''Convert to Centimeters
        udtMeas.ChestCir = Math.Round(udtMeas.ChestCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.Cb = Math.Round(udtMeas.Cb * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.BWidth = Math.Round(udtMeas.BWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.BSlope = Math.Round(udtMeas.BSlope * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.NeckCir = Math.Round(udtMeas.NeckCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.WaistCir = Math.Round(udtMeas.WaistCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.HipCir = Math.Round(udtMeas.HipCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.CrotchLength = Math.Round(udtMeas.CrotchLength * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.ShWrist = Math.Round(udtMeas.ShWrist * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.Bicep = Math.Round(udtMeas.Bicep * udtGlobal.dUnits, udtGlobal.RoundUnits)
        udtMeas.Height = Math.Round(udtMeas.Height * udtGlobal.dUnits, udtGlobal.RoundUnits)

        ' Bust measurements are converted only for the Woman body type, which is also the only
        ' type for which AddMeasurementRows writes bust rows.
        If udtGlobal.BodyType = eBodyType.Woman Then
            udtMeas.BustDepth = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
            udtMeas.BustPoint = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)
            udtMeas.BraBustCir = Math.Round(udtMeas.BraBustCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
            udtMeas.BraBustPt = Math.Round(udtMeas.BraBustPt * udtGlobal.dUnits, udtGlobal.RoundUnits)
            udtMeas.BustCurve = Math.Round(udtMeas.BustCurve * udtGlobal.dUnits, udtGlobal.RoundUnits)
            udtMeas.BustMound = Math.Round(udtMeas.BustMound * udtGlobal.dUnits, udtGlobal.RoundUnits)
            udtMeas.BustRadius = Math.Round(udtMeas.BustRadius * udtGlobal.dUnits, udtGlobal.RoundUnits)
        End If
    End Sub

    ''' <summary>
    ''' Creates the grade table named by udtRuleTable.TableName with a Measurement text column, one
    ''' FLOAT column per size and an identity key. It then fills the table unless the creation fails
    ''' or gbCopyTableFlag is set.
    ''' </summary>
    Friend Sub CreateNewMGRTable()
        Dim dbCon As New SqlServerCe.SqlCeConnection(gsGradingData)
        Dim dbCmd As New SqlServerCe.SqlCeCommand
        Dim sSizes As String = ""
        Dim sValues As String = ""
        Dim sGroup As String = ""
        Dim SQL As String = Nothing

        sSizes = ""

        ' Builds one column definition per size, named Size_ plus the size text and bracketed by
        ' QuoteIdentifier, with commas between definitions but none after the last. For example,
        ' sizes S and M give [Size_S] [FLOAT], [Size_M] [FLOAT]. Two sizes with the same text
        ' produce duplicate column names, and the CREATE TABLE below then throws.
        For iSize As Integer = 0 To udtRuleTable.SizeCount - 1
            sSizes = sSizes & QuoteIdentifier("Size_" & udtRuleTable.Sizes(iSize).ToString) & " " & "[FLOAT]"
            If iSize <> udtRuleTable.SizeCount - 1 Then
                sSizes = sSizes & ", "
            End If
        Next

        ' Appends the identity key and the closing parenthesis that ends the whole column list,
        ' which opens in the CREATE TABLE text before the Measurement column. The ID values record
        ' the order in which rows are inserted.
        sSizes = sSizes & ", [ID] [INT] IDENTITY(1,1) PRIMARY KEY)"

        Try
            dbCmd.Connection = dbCon
            dbCon.Open()

            '''Create Table
            dbCmd.CommandText = "CREATE TABLE " & QuoteIdentifier(udtRuleTable.TableName) & "([Measurement] [nvarchar](100), " & sSizes
            ' Creates the table with an nvarchar(100) Measurement column followed by the size
            ' columns; the statement throws if a table of that name already exists.
            dbCmd.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
            ' Stops after reporting the error so no rows are added to a table that was not
            ' created; Finally still closes the connection before the method returns.
            Return

        Finally

            dbCon.Close()

        End Try

        '''If not copying table, add measurements
        If Not gbCopyTableFlag Then AddMeasurementRows()

    End Sub

    ''' <summary>
    ''' Inserts one row per body measurement into the table named by udtRuleTable.TableName, each
    ''' row holding a graded value for every size. There are eleven general rows, plus eight more
    ''' for the Woman body type. Each value starts from the udtMeas base-size measurement and
    ''' follows one of three rules: a running sum of gdSizeIncrements between base and size, a
    ''' constant step per size away from base, or a lookup amount per increment. All inserts share
    ''' one connection and no transaction.
    ''' </summary>
    Friend Sub AddMeasurementRows()
        Dim dbCon As New SqlServerCe.SqlCeConnection(gsGradingData)
        Dim dbCmd As New SqlServerCe.SqlCeCommand
        Dim sFields As String = ""
        Dim sValues As String = ""

        Dim SQL As String = Nothing

        ' Despite its name, sSize is a Double that holds the summed grade amount for the
        ' increment-based rows; dSize holds the fixed-step amount.
        Dim sSize As Double = 0
        Dim iSize As Integer = 0
        Dim dSize As Double = 0
        Dim sSizeRange As String = ""

        Try
            dbCmd.Connection = dbCon
            dbCon.Open()

            'Build Column List
            For i As Integer = 0 To udtRuleTable.SizeCount - 1
                ' Column names must match those CreateNewMGRTable built, Size_ plus each size text
                ' quoted the same way, and keep the order of the value lists below so the nth
                ' value lands in the nth size column.
                sFields = sFields & QuoteIdentifier("Size_" & udtRuleTable.Sizes(i).ToString)
                If i <> udtRuleTable.SizeCount - 1 Then sFields = sFields & ", "
            Next

            'Calculate Chest Circumference -------------
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                ' Increment-sum rule: gdSizeIncrements(i) is used as the step between size i and
                ' size i+1. A smaller size subtracts the increments from itself up to the base,
                ' and a larger size adds those from the base up to the size before it. Example:
                ' iBaseSize 2, increments 2, 2, 3, 3 and ChestCir 36 give 32, 34, 36, 39, 42 for
                ' sizes 0 to 4. gdSizeIncrements therefore needs at least SizeCount - 1 entries.
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    sSize = 0
                    For iSize = iCntr To udtRuleTable.iBaseSize - 1
                        sSize = sSize + gdSizeIncrements(iSize)
                    Next
                    ' InvariantCulture keeps a period as the decimal separator because the number
                    ' is spliced into SQL text, where a comma from another culture would split it
                    ' into two values.
                    sValues = sValues & Math.Round(udtMeas.ChestCir - sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    sSize = 0
                    ' The base size writes the measurement as loaded, without the three-decimal
                    ' rounding applied to the other sizes.
                    sValues = sValues & udtMeas.ChestCir.ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else 'Greater than base size
                    sSize = 0
                    For iSize = udtRuleTable.iBaseSize To iCntr - 1
                        sSize = sSize + gdSizeIncrements(iSize)
                    Next
                    sValues = sValues & Math.Round(udtMeas.ChestCir + sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                ' Commas go between values only, matching the column list built above.
                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            ' The measurement label is literal text, and the numbers come from the value string
            ' built above.
            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Chest Circumference', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Center Back Length -------------
            sValues = ""
            ' Fixed-step rule: each size away from the base moves the value by a constant, here
            ' 1/4. So with iBaseSize 2 and Cb 16, sizes 0 to 4 get 15.5, 15.75, 16, 16.25, 16.5.
            ' The same shape recurs below with other steps: 3/4 for crotch length, 3/8 for
            ' shoulder to wrist, 1/2 for height, 1/8 for bust radius, and 1/4 for the rest.
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    ' The minus sign applies to the whole quotient, so -(2 - 0) / 4 gives -0.5 for
                    ' size 0 when the base is 2. VB's / operator yields a Double, so the quarter
                    ' is not lost to integer division.
                    dSize = -(udtRuleTable.iBaseSize - iCntr) / 4
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    dSize = 0
                Else 'Greater than base size
                    dSize = ((iCntr - udtRuleTable.iBaseSize) / 4)
                End If
                ' In centimetre mode the step is multiplied by dUnits and rounded to RoundUnits,
                ' the same scaling ConvertMeasuresToCM applied to the base value.
                If udtGlobal.iUnits = eUnits.CM Then
                    dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                End If

                sValues = sValues & Math.Round(udtMeas.Cb + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Center Back Length', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Back Shoulder Width -------------
            sValues = ""
            ' Back shoulder width uses the same quarter step per size as center back length.
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    dSize = -(udtRuleTable.iBaseSize - iCntr) / 4
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    dSize = 0
                Else 'Greater than base size
                    dSize = ((iCntr - udtRuleTable.iBaseSize) / 4)
                End If
                If udtGlobal.iUnits = eUnits.CM Then
                    dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                End If

                sValues = sValues & Math.Round(udtMeas.BWidth + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Back Shoulder Width', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Back Shoulder Slope -------------
            sValues = ""
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    dSize = -(udtRuleTable.iBaseSize - iCntr) / 4
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    dSize = 0
                Else 'Greater than base size
                    dSize = ((iCntr - udtRuleTable.iBaseSize) / 4)
                End If
                If udtGlobal.iUnits = eUnits.CM Then
                    dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                End If

                ' Back shoulder slope also uses the quarter step, but its final value is rounded
                ' to RoundUnits places instead of three.
                sValues = sValues & Math.Round(udtMeas.BSlope + dSize, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)

                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Back Shoulder Slope', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Neck Circumference -------------
            sValues = ""
            ' Lookup rule for neck, repeated for bicep below: each increment between this size and
            ' the base adds a fixed amount chosen by the increment's value, and unlisted
            ' increments add nothing. In inches, 1, 1.25 or 1.5 add 1/8; 2 or 2.5 add 1/4; 3 or
            ' 3.5 add 3/8; and 4 adds 1/2. In centimetres, 2.5, 3 or 3.5 add 1/8; 4, 4.5 or 5 add
            ' 1/4; and 5.5 or 6 add 3/8. Example in inches: iBaseSize 2, increments 2, 2, 3, 3 and
            ' NeckCir 15 give 14.5, 14.75, 15, 15.375, 15.75.
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    sSize = 0
                    Select Case udtGlobal.iUnits

                        Case eUnits.CM

                            For iSize = iCntr To udtRuleTable.iBaseSize - 1
                                ' Matches are exact Double comparisons, so an increment such as
                                ' 2.75 falls through every case and adds 0.
                                Select Case gdSizeIncrements(iSize)

                                    Case Is = 2.5, 3, 3.5
                                        sSize = sSize + (1 / 8)
                                    Case 4, 4.5, 5
                                        sSize = sSize + (1 / 4)
                                    Case Is = 5.5, 6
                                        sSize = sSize + ((1 / 4) + (1 / 8))

                                End Select
                            Next

                        Case Else

                            For iSize = iCntr To udtRuleTable.iBaseSize - 1
                                Select Case gdSizeIncrements(iSize)

                                    Case Is = 1, 1.25, 1.5
                                        sSize = sSize + (1 / 8)
                                    Case Is = 2, 2.5
                                        sSize = sSize + (1 / 4)
                                    Case Is = 3, 3.5
                                        sSize = sSize + ((1 / 4) + (1 / 8))
                                    Case 4
                                        sSize = sSize + (1 / 2)
                                End Select
                            Next

                    End Select
                    ' Both unit tables add the same fractions, so in centimetre mode the total is
                    ' scaled by dUnits and rounded only after summing.
                    If udtGlobal.iUnits = eUnits.CM Then sSize = Math.Round((sSize * udtGlobal.dUnits), udtGlobal.RoundUnits)

                    sValues = sValues & Math.Round(udtMeas.NeckCir - sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    sSize = 0
                    ' The neck base value is rounded to RoundUnits places, unlike the chest, waist
                    ' and hip base values, which are written as loaded.
                    sValues = sValues & Math.Round(udtMeas.NeckCir, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else 'Greater than base size
                    sSize = 0
                    ' Uses the same lookup as for the smaller sizes, but over the increments from
                    ' the base up to the size before this one.
                    Select Case udtGlobal.iUnits

                        Case eUnits.CM
                            For iSize = udtRuleTable.iBaseSize To iCntr - 1
                                Select Case gdSizeIncrements(iSize)

                                    Case Is = 2.5, 3, 3.5
                                        sSize = sSize + (1 / 8)
                                    Case Is = 4, 4.5, 5
                                        sSize = sSize + (1 / 4)
                                    Case Is = 5.5, 6
                                        sSize = sSize + ((1 / 4) + (1 / 8))

                                End Select
                            Next

                        Case Else

                            For iSize = udtRuleTable.iBaseSize To iCntr - 1
                                Select Case gdSizeIncrements(iSize)

                                    Case Is = 1, 1.25, 1.5
                                        sSize = sSize + (1 / 8)
                                    Case Is = 2, 2.5
                                        sSize = sSize + (1 / 4)
                                    Case Is = 3, 3.5
                                        sSize = sSize + ((1 / 4) + (1 / 8))
                                    Case 4
                                        sSize = sSize + (1 / 2)

                                End Select
                            Next

                    End Select
                    If udtGlobal.iUnits = eUnits.CM Then sSize = Math.Round((sSize * udtGlobal.dUnits), udtGlobal.RoundUnits)

                    sValues = sValues & Math.Round(udtMeas.NeckCir + sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Neck Circumference', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Waist Circumference -------------
            sValues = ""
            ' Waist circumference uses the increment-sum rule, exactly like chest circumference.
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    sSize = 0
                    For iSize = iCntr To udtRuleTable.iBaseSize - 1
                        sSize = sSize + gdSizeIncrements(iSize)
                    Next
                    sValues = sValues & Math.Round(udtMeas.WaistCir - sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    sSize = 0
                    sValues = sValues & udtMeas.WaistCir.ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else 'Greater than base size
                    sSize = 0
                    For iSize = udtRuleTable.iBaseSize To iCntr - 1
                        sSize = sSize + gdSizeIncrements(iSize)
                    Next
                    sValues = sValues & Math.Round(udtMeas.WaistCir + sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Waist Circumference', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Hip Circumference -------------
            sValues = ""
            ' Hip circumference also uses the increment-sum rule.
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    sSize = 0
                    For iSize = iCntr To udtRuleTable.iBaseSize - 1
                        sSize = sSize + gdSizeIncrements(iSize)
                    Next
                    sValues = sValues & Math.Round(udtMeas.HipCir - sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    sSize = 0
                    sValues = sValues & udtMeas.HipCir.ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else 'Greater than base size
                    sSize = 0
                    For iSize = udtRuleTable.iBaseSize To iCntr - 1
                        sSize = sSize + gdSizeIncrements(iSize)
                    Next
                    sValues = sValues & Math.Round(udtMeas.HipCir + sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Hip Circumference', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Crotch Length -------------
            sValues = ""
            ' Crotch length uses the fixed-step rule with 3/4 per size, so two sizes below base
            ' subtract 1.5.
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    dSize = -(udtRuleTable.iBaseSize - iCntr) * (3 / 4)
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    dSize = 0
                Else 'Greater than base size
                    dSize = ((iCntr - udtRuleTable.iBaseSize) * (3 / 4))
                End If
                If udtGlobal.iUnits = eUnits.CM Then
                    dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                End If

                sValues = sValues & Math.Round(udtMeas.CrotchLength + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Crotch Length', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Shoulder to Wrist -------------
            sValues = ""
            ' Shoulder to wrist moves 3/8 per size, so two sizes above base add 0.75.
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    dSize = -(udtRuleTable.iBaseSize - iCntr) * (3 / 8)
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    dSize = 0
                Else 'Greater than base size
                    dSize = ((iCntr - udtRuleTable.iBaseSize) * (3 / 8))
                End If
                If udtGlobal.iUnits = eUnits.CM Then
                    dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                End If

                sValues = sValues & Math.Round(udtMeas.ShWrist + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Shoulder to Wrist', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Bicep Circumference -------------
            sValues = ""
            ' Bicep circumference repeats the neck lookup tables, but as a separate copy, so a
            ' change to one set of tables is not picked up by the other.
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    sSize = 0
                    Select Case udtGlobal.iUnits

                        Case eUnits.CM

                            For iSize = iCntr To udtRuleTable.iBaseSize - 1
                                Select Case gdSizeIncrements(iSize)

                                    Case Is = 2.5, 3, 3.5
                                        sSize = sSize + (1 / 8)
                                    Case Is = 4, 4.5, 5
                                        sSize = sSize + (1 / 4)
                                    Case Is = 5.5, 6
                                        sSize = sSize + ((1 / 4) + (1 / 8))

                                End Select
                            Next

                        Case Else

                            For iSize = iCntr To udtRuleTable.iBaseSize - 1
                                Select Case gdSizeIncrements(iSize)

                                    Case Is = 1, 1.25, 1.5
                                        sSize = sSize + (1 / 8)
                                    Case Is = 2, 2.5
                                        sSize = sSize + (1 / 4)
                                    Case Is = 3, 3.5
                                        sSize = sSize + ((1 / 4) + (1 / 8))
                                    Case 4
                                        sSize = sSize + (1 / 2)
                                End Select
                            Next

                    End Select
                    If udtGlobal.iUnits = eUnits.CM Then sSize = Math.Round((sSize * udtGlobal.dUnits), udtGlobal.RoundUnits)

                    sValues = sValues & Math.Round(udtMeas.Bicep - sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    sSize = 0
                    ' The bicep base value is written unrounded, while the neck base value above
                    ' is rounded to RoundUnits.
                    sValues = sValues & udtMeas.Bicep.ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else 'Greater than base size
                    sSize = 0
                    Select Case udtGlobal.iUnits

                        Case eUnits.CM
                            For iSize = udtRuleTable.iBaseSize To iCntr - 1
                                Select Case gdSizeIncrements(iSize)

                                    Case Is = 2.5, 3, 3.5
                                        sSize = sSize + (1 / 8)
                                    Case Is = 4, 4.5, 5
                                        sSize = sSize + (1 / 4)
                                    Case Is = 5.5, 6
                                        sSize = sSize + ((1 / 4) + (1 / 8))

                                End Select
                            Next

                        Case Else

                            For iSize = udtRuleTable.iBaseSize To iCntr - 1
                                Select Case gdSizeIncrements(iSize)

                                    Case Is = 1, 1.25, 1.5
                                        sSize = sSize + (1 / 8)
                                    Case Is = 2, 2.5
                                        sSize = sSize + (1 / 4)
                                    Case Is = 3, 3.5
                                        sSize = sSize + ((1 / 4) + (1 / 8))
                                    Case 4
                                        sSize = sSize + (1 / 2)

                                End Select
                            Next

                    End Select
                    If udtGlobal.iUnits = eUnits.CM Then sSize = Math.Round((sSize * udtGlobal.dUnits), udtGlobal.RoundUnits)

                    sValues = sValues & Math.Round(udtMeas.Bicep + sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Bicep Circumference', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            'Calculate Height -------------
            sValues = ""
            ' Height moves 1/2 per size, so with iBaseSize 1, size 3 gets Height + 1.
            For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                    dSize = -(udtRuleTable.iBaseSize - iCntr) / 2
                ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                    dSize = 0
                Else 'Greater than base size
                    dSize = ((iCntr - udtRuleTable.iBaseSize) / 2)
                End If
                If udtGlobal.iUnits = eUnits.CM Then
                    dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                End If

                sValues = sValues & Math.Round(udtMeas.Height + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
            Next

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Height', " & sValues & ")"

            dbCmd.ExecuteNonQuery()

            ' Reset here so the Woman rows start from an empty value list; for other body types no
            ' further rows are inserted.
            sValues = ""

            'If Woman Measurements
            If udtGlobal.BodyType = eBodyType.Woman Then

                'Calculate Bra Cup Size -------------
                For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1

                    ' GetUnderbustMeasurement receives ChestCir rather than a per-size value, and
                    ' its result is stored in udtMeas.UnderBust, changing the shared record. It is
                    ' called on every pass with the same input. The Bra Cup Size row then grades
                    ' that underbust with the increment-sum rule.
                    udtMeas.UnderBust = GetUnderbustMeasurement(udtMeas.ChestCir)
                    If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                        sSize = 0
                        For iSize = iCntr To udtRuleTable.iBaseSize - 1
                            sSize = sSize + gdSizeIncrements(iSize)
                        Next
                        sValues = sValues & Math.Round(udtMeas.UnderBust - sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                        sSize = 0
                        ' Unlike most base values, the underbust base is rounded to three places.
                        sValues = sValues & Math.Round(udtMeas.UnderBust, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    Else 'Greater than base size
                        sSize = 0
                        For iSize = udtRuleTable.iBaseSize To iCntr - 1
                            sSize = sSize + gdSizeIncrements(iSize)
                        Next
                        sValues = sValues & Math.Round(udtMeas.UnderBust + sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    End If
                    If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
                Next

                dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                    " VALUES ('Bra Cup Size', " & sValues & ")"

                dbCmd.ExecuteNonQuery()

                'Calculate Bust Depth -------------
                sValues = ""
                ' Bust depth picks its step from a single increment. Below base it reads
                ' gdSizeIncrements(iCntr), above base gdSizeIncrements(iCntr - 1), and it uses 1/4
                ' per size when that increment is under 3, otherwise 3/8, times the distance from
                ' base. Example: iBaseSize 2, increments 2, 2, 3, 3 and BustDepth 10 give 9.5,
                ' 9.75, 10, 10.375, 10.75.
                For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                    If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                        dSize = 0
                        If gdSizeIncrements(iCntr) < 3.0 Then
                            ' dSize stays positive here and is subtracted when the value is
                            ' written, whereas the fixed-step rows negate it instead.
                            dSize = (udtRuleTable.iBaseSize - iCntr) / 4
                        Else
                            dSize = (udtRuleTable.iBaseSize - iCntr) * (3 / 8)
                        End If
                        ' The 3.0 threshold is compared against the raw increment in both unit
                        ' modes, before the step is scaled by dUnits.
                        If udtGlobal.iUnits = eUnits.CM Then dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)

                        sValues = sValues & Math.Round(udtMeas.BustDepth - dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                        dSize = 0
                        sValues = sValues & udtMeas.BustDepth.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    Else 'Greater than base size
                        dSize = 0
                        If gdSizeIncrements(iCntr - 1) < 3.0 Then
                            dSize = (iCntr - udtRuleTable.iBaseSize) / 4
                        Else
                            dSize = ((iCntr - udtRuleTable.iBaseSize) * (3 / 8))
                        End If
                        If udtGlobal.iUnits = eUnits.CM Then dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)

                        sValues = sValues & Math.Round(udtMeas.BustDepth + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    End If
                    If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
                Next

                dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                    " VALUES ('Bust Depth', " & sValues & ")"

                dbCmd.ExecuteNonQuery()

                'Calculate Bust Point -------------
                sValues = ""
                ' Bust point uses the quarter step per size.
                For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                    If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                        dSize = -(udtRuleTable.iBaseSize - iCntr) / 4
                    ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                        dSize = 0
                    Else 'Greater than base size
                        dSize = ((iCntr - udtRuleTable.iBaseSize) / 4)
                    End If
                    If udtGlobal.iUnits = eUnits.CM Then
                        dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    End If

                    sValues = sValues & Math.Round(udtMeas.BustPoint + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                    If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
                Next

                dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                    " VALUES ('Bust Point', " & sValues & ")"

                dbCmd.ExecuteNonQuery()

                'Calculate Bra Bust Circumference -------------
                sValues = ""
                ' Bra bust circumference uses the increment-sum rule, like chest circumference.
                For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                    If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                        sSize = 0
                        For iSize = iCntr To udtRuleTable.iBaseSize - 1
                            sSize = sSize + gdSizeIncrements(iSize)
                        Next
                        sValues = sValues & Math.Round(udtMeas.BraBustCir - sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                        sSize = 0
                        sValues = sValues & udtMeas.BraBustCir.ToString(System.Globalization.CultureInfo.InvariantCulture)
                    Else 'Greater than base size
                        sSize = 0
                        For iSize = udtRuleTable.iBaseSize To iCntr - 1
                            sSize = sSize + gdSizeIncrements(iSize)
                        Next
                        sValues = sValues & Math.Round(udtMeas.BraBustCir + sSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    End If
                    If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
                Next

                dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                    " VALUES ('Bra Bust Circumference', " & sValues & ")"

                dbCmd.ExecuteNonQuery()

                'Calculate Bra Bust Point -------------
                sValues = ""
                ' Bra bust point uses the quarter step per size.
                For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                    If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                        dSize = -(udtRuleTable.iBaseSize - iCntr) / 4
                    ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                        dSize = 0
                    Else 'Greater than base size
                        dSize = ((iCntr - udtRuleTable.iBaseSize) / 4)
                    End If
                    If udtGlobal.iUnits = eUnits.CM Then
                        dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    End If

                    sValues = sValues & Math.Round(udtMeas.BraBustPt + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                    If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
                Next

                dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                   " VALUES ('Bra Bust Point', " & sValues & ")"

                dbCmd.ExecuteNonQuery()

                'Calculate Bust Mound -------------
                sValues = ""
                ' Bust mound uses the quarter step per size.
                For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                    If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                        dSize = -(udtRuleTable.iBaseSize - iCntr) / 4
                    ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                        dSize = 0
                    Else 'Greater than base size
                        dSize = ((iCntr - udtRuleTable.iBaseSize) / 4)
                    End If
                    If udtGlobal.iUnits = eUnits.CM Then
                        dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    End If

                    sValues = sValues & Math.Round(udtMeas.BustMound + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                    If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
                Next

                dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                " VALUES ('Bust Mound', " & sValues & ")"

                dbCmd.ExecuteNonQuery()

                'Calculate Bust Curve -------------
                sValues = ""
                ' Bust curve uses the quarter step per size.
                For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                    If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                        dSize = -(udtRuleTable.iBaseSize - iCntr) / 4
                    ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                        dSize = 0
                    Else 'Greater than base size
                        dSize = ((iCntr - udtRuleTable.iBaseSize) / 4)
                    End If
                    If udtGlobal.iUnits = eUnits.CM Then
                        dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    End If

                    sValues = sValues & Math.Round(udtMeas.BustCurve + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                    If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
                Next

                dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                    " VALUES ('Bust Curve', " & sValues & ")"

                dbCmd.ExecuteNonQuery()

                'Calculate Bust Radius -------------
                sValues = ""
                ' Bust radius moves 1/8 per size, so three sizes below base subtract 0.375.
                For iCntr As Integer = 0 To udtRuleTable.SizeCount - 1
                    If iCntr < udtRuleTable.iBaseSize Then 'Less than base size
                        dSize = -(udtRuleTable.iBaseSize - iCntr) / 8
                    ElseIf iCntr = udtRuleTable.iBaseSize Then 'Base size
                        dSize = 0
                    Else 'Greater than base size
                        dSize = ((iCntr - udtRuleTable.iBaseSize) / 8)
                    End If
                    If udtGlobal.iUnits = eUnits.CM Then
                        dSize = Math.Round((dSize * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    End If

                    sValues = sValues & Math.Round(udtMeas.BustRadius + dSize, 3).ToString(System.Globalization.CultureInfo.InvariantCulture)

                    If iCntr <> udtRuleTable.SizeCount - 1 Then sValues = sValues & ", "
                Next

                dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sFields & ")" & _
                                                    " VALUES ('Bust Radius', " & sValues & ")"

                dbCmd.ExecuteNonQuery()

            End If

        Catch ex As Exception

            ' Any failed insert ends up here, so the rows inserted before it remain in the table
            ' and those after it are not written.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            ' Closes the connection whether all rows were written or an insert failed.
            dbCon.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Inserts one row into the current grade table using a column list and value list built by the
    ''' caller. Only the description is a parameter; sSizes and sMeas are spliced into the SQL text
    ''' as given. They must therefore already be quoted, ordered and equal in count, for example
    ''' sSizes [Size_S], [Size_M] with sMeas 30.5, 32.5, and use a period as the decimal separator.
    ''' </summary>
    Friend Sub AddNewMGRRow(sDesc As String, sSizes As String, sMeas As String)
        Dim dbCon As New SqlServerCe.SqlCeConnection(gsGradingData)
        Dim dbCmd As New SqlServerCe.SqlCeCommand
        Dim SQL As String = Nothing

        Try
            dbCmd.Connection = dbCon
            dbCon.Open()

            dbCmd.CommandText = "INSERT INTO " & QuoteIdentifier(udtRuleTable.TableName) & "(Measurement, " & sSizes & ")" & _
                                                " VALUES (@Desc, " & sMeas & ")"
            ' A Nothing description is stored as an empty string.
            dbCmd.Parameters.AddWithValue("@Desc", If(sDesc, ""))

            dbCmd.ExecuteNonQuery()

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally

            ' Closes the connection after the insert or after an error has been reported.
            dbCon.Close()

        End Try

    End Sub

End Module
