' Builds the grading rows for the back armscye darts and the back neck darts, and inserts each row
' into the SQL Server Compact table named in udtRuleTable.TableName. Every dart gives an X row and
' a Y row under one rule number. Each row holds one offset per size, worked out from the steps
' between that size and the base size in gdSizeIncrements. The dart subs pass these lists to
' AddNewCALRAFENRow, which runs one INSERT per row. They build rows in the module-level sDesc,
' sCoor, dIncrement and iCoor, and read sSizes, udtRuleTable and udtGlobal, so those must be set
' before any dart sub is called.
Imports System.Data.SqlServerCe

Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' Writes an X row and a Y row for the top dart, then the same for the bottom dart. Each dart
    ''' takes the next rule number, and its X and Y rows share it. iRule is ByRef, so the caller's
    ''' counter advances by two. The parameter hides the module-level iRule.
    ''' </summary>
    Friend Sub ArmscyeBackDartCALRAFENTable(ByRef iRule As Integer)
        Dim iSize As Integer = 0
        ' Index runs from the lower of this size and the base index up to one below the higher, so
        ' size 1 with base 3 visits indices 1 and 2.
        Dim Index As Integer = 0

        ' An error in the offset arithmetic jumps to the Catch and skips every later row of both
        ' darts. A failed insert is handled inside AddNewCALRAFENRow and does not reach here.
        Try
            ' When the flag is off, nothing is written and iRule is left unchanged.
            If udtRuleTable.DartTypes(4) Then
                ' With iRule 4 on entry, the top dart is written as rule 5 and the bottom dart as
                ' rule 6.
                iRule = iRule + 1
                sDesc = "Back Armscye Top Dart"
                ' sCoor is built by appending, so it must be emptied before each list, or the new
                ' values would follow those of the previous row.
                sCoor = ""
                ' Back armscye X offsets are the summed increments times GradeUnits / 8. They are
                ' negative below the base and positive above it, the reverse of the signs in
                ' ArmscyeDartCALRAFENTable.
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        ' For size 1 with base 3, the sum is gdSizeIncrements(1) +
                        ' gdSizeIncrements(2). Size 0 would add gdSizeIncrements(0) as well.
                        For Index = iSize To udtRuleTable.iBaseSize - 1
                            dIncrement = dIncrement + gdSizeIncrements(Index)
                        Next
                        ' This rounds once, after dividing by 8. For example, a summed increment
                        ' of 1.25 with GradeUnits 100 gives 125 / 8 = 15.625, which becomes 16,
                        ' stored as -16.
                        dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                        ' dIncrement is already whole here, so CInt only turns it into an Integer
                        ' and the text has no decimal part.
                        sCoor = sCoor & CInt(dIncrement)
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        ' At the base index the offset is zero, so every X and Y row has 0 in the
                        ' base size's column.
                        sCoor = sCoor & dIncrement
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To iSize - 1
                            dIncrement = dIncrement + gdSizeIncrements(Index)
                        Next
                        ' Above the base the product is rounded before the division by 8, so the
                        ' quotient can keep a fraction. A sum of 1 with GradeUnits 100 gives 100 /
                        ' 8 = 12.5.
                        dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8
                        ' This CInt rounds the quotient again, with halves going to even, so 12.5
                        ' is written as 12 and 15.625 as 16.
                        sCoor = sCoor & CInt(dIncrement)
                    End If
                    ' This yields one comma-separated value per size and no trailing comma. The
                    ' INSERT needs exactly one value for each column named in sSizes.
                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                ' sSizes is not built in this sub. It is read as it stands and must already name
                ' the size columns in the same order as the values in sCoor.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                ' The Y row carries an empty description. It is tied to its X row only through the
                ' shared rule number.
                sDesc = ""
                sCoor = ""
                ' For Y, the size of an increment picks only its band. Each step adds a fixed
                ' share of GradeUnits: 1/32 for 1 or 1.25, 1/16 for 1.5 or 2, 1/8 for 2.5 or 3,
                ' and 1/4 for 3.5 or 4.
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Index = iSize To udtRuleTable.iBaseSize - 1
                            ' Each pass adds the band of its increment. An increment outside the
                            ' listed cases, such as 1.75, matches nothing and adds 0.
                            Select Case gdSizeIncrements(Index)
                                ' With GradeUnits 1000 the four bands are 31, 62, 125 and 250.
                                ' CInt rounds 31.25 down and 62.5 to even.
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        ' The Y offset is the sum of the step bands, kept positive below the base.
                        ' For example, with the base at index 3, size 1 and iCoor 31 at each step,
                        ' the result is 31 + 31 = 62.
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        ' Above the base the summed bands are negated, so one step of 2 at
                        ' GradeUnits 1000 gives -62 before the dUnits scaling.
                        dIncrement = -dIncrement
                    End If
                    ' Y values are scaled by dUnits and rounded to RoundUnits decimals. The X
                    ' values above are stored as whole grade units without that scaling.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                ' The Y row reuses the rule number of the X row just written, since iRule is
                ' raised only at the start of each dart.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                'Bottom Dart
                iRule = iRule + 1
                ' The bottom dart repeats the top dart's X and Y formulas exactly. Only the
                ' description and the rule number differ, so both darts carry the same offsets.
                sDesc = "Back Armscye Bottom Dart"
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Index = iSize To udtRuleTable.iBaseSize - 1
                            dIncrement = dIncrement + gdSizeIncrements(Index)
                        Next
                        dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                        sCoor = sCoor & CInt(dIncrement)
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        sCoor = sCoor & dIncrement
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To iSize - 1
                            dIncrement = dIncrement + gdSizeIncrements(Index)
                        Next
                        dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8
                        sCoor = sCoor & CInt(dIncrement)
                    End If
                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Index = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        dIncrement = -dIncrement
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                ' After this insert iRule holds the bottom dart's number, and the caller's next
                ' rule continues from it.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            End If
        Catch ex As Exception
            ' The error is reported and not rethrown. Rows already inserted stay in the table, and
            ' iRule keeps the numbers it has already taken.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Writes X and Y rows for the left and right back neck darts. iRule advances once per dart,
    ''' two in all.
    ''' </summary>
    Friend Sub NeckBackDartCALRAFENTable(ByRef iRule As Integer)
        Dim iSize As Integer = 0
        Dim Index As Integer = 0

        Try
            ' DartTypes(3) selects the neck darts, as DartTypes(4) selects the armscye darts. When
            ' it is off, nothing is inserted and iRule is returned unchanged.
            If udtRuleTable.DartTypes(3) Then

                'LEFT NECK DART
                iRule = iRule + 1
                ' Unlike the armscye X rows, neck X offsets are built from the fixed bands instead
                ' of the increments divided by 8. They are scaled by dUnits and rounded like a Y
                ' value.
                sDesc = "Back Neck Left Dart"
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Index = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            ' For size 0 with base 2 and increments 2 and 3 at GradeUnits 1000,
                            ' the bands 62 and 125 sum to 187, which is then negated to -187.
                            dIncrement = dIncrement + iCoor
                        Next
                        ' For neck darts, X is negative below the base size and positive above it.
                        ' For armscye darts, Y has the opposite signs.
                        dIncrement = -dIncrement
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                ' The neck Y list uses the same formula and signs as the X list above it, so both
                ' rows of a neck dart hold the same values.
                sDesc = ""
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Index = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        ' The neck Y offsets use the same signs and magnitudes as the neck X
                        ' offsets above.
                        dIncrement = -dIncrement
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                'RIGHT NECK DART
                iRule = iRule + 1
                ' The right dart reuses the left dart's formulas, so its X and Y rows hold the
                ' same lists as the left dart's. Only the description and the rule number change.
                sDesc = "Back Neck Right Dart"
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Index = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        dIncrement = -dIncrement
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Index = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        dIncrement = -dIncrement
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(Index)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            End If
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts one rule row into the table named in udtRuleTable.TableName. The size columns come
    ''' from sSizes, and their values are spliced into the statement from sCoor, so the two lists
    ''' must match in count and order.
    ''' </summary>
    Friend Sub AddNewCALRAFENRow(ByVal sDesc As String, ByVal sSizes As String, ByVal RowNum As String, ByVal RuleXY As String, ByVal sCoor As String)

        ' Each row opens and closes its own connection from gsGradingData, so each dart costs two
        ' open-and-close cycles.
        Dim conn As New SqlCeConnection(gsGradingData)
        Dim cmd As New SqlCeCommand()
        Try
            cmd.Connection = conn
            conn.Open()

            ' A Nothing description is stored as an empty string.
            cmd.Parameters.AddWithValue("@Description", If(sDesc, String.Empty))

            ' Any RuleXY other than "X" is written as 'Y'. The two branches differ only in that
            ' literal.
            If RuleXY = "X" Then
                ' RowNum arrives as text, so the integer rule number is converted to a string on
                ' the call.
                cmd.CommandText = "INSERT INTO " & udtRuleTable.TableName & "(Description, Rules, XY, " & sSizes & ") " & _
                "VALUES (@Description, " & RowNum & ", 'X', " & sCoor & ")"

                ' Only the description is passed as a parameter. The table name, column list, rule
                ' number and size values are part of the statement text, so each must already read
                ' as valid SQL, for example a sCoor of "12, 0, -16".
                cmd.ExecuteNonQuery()
            Else
                cmd.CommandText = "INSERT INTO " & udtRuleTable.TableName & "(Description, Rules, XY, " & sSizes & ") " & _
                "VALUES (@Description, " & RowNum & ", 'Y', " & sCoor & ")"

                cmd.ExecuteNonQuery()
            End If

        Catch ex As Exception
            ' A failed insert is reported here and not rethrown. The calling dart sub therefore
            ' carries on and still tries its later rows.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' The connection is closed whether or not the insert succeeded.
            conn.Close()
        End Try

    End Sub


End Module
