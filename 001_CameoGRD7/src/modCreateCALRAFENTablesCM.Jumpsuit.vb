' Builds the front rows of a jumpsuit grading table. For each named point it sends an X row and a
' Y row of per-size moves to AddNewCALRAFENRow, with each row a comma-separated list in the same
' column order as a shared size header. Each move is measured from the base column
' udtRuleTable.iBaseSize, using one of two methods. The first maps each gdSizeIncrements entry to
' a fixed step, scales by udtGlobal.dUnits and rounds. The second sums raw increments, multiplies
' by GradeUnits and divides by 8, 4 or 2. sSizes, sCoor, sDesc, iRule, dIncrement and dCoor are
' not declared here and carry state between the steps; iRule numbers the points from 1. Enabled
' dart rules follow the front points, and the back and sleeve routines are then called with iRule
' outside the error handler.
Partial Module modCreateCALRAFENTablesCM

    Friend Sub JumpsuitCALRAFENTableCM()
        ' i walks the size columns, 0 to SizeCount - 1, and j walks the gdSizeIncrements entries
        ' between column i and the base column. Both are reused by every row below, so each loop
        ' resets its own start value.
        Dim i As Integer = 0
        Dim j As Integer = 0

        ' These strings are not declared in this method, so they are cleared before use. That
        ' keeps text left by an earlier table out of the header and the first row.
        sSizes = ""
        sCoor = ""
        sDesc = ""

        ' The handler covers only the front points and the dart calls. The back and sleeve calls
        ' after End Try run even when something here throws.
        Try
            ' The size header is built once and passed unchanged to every AddNewCALRAFENRow call. If
            ' Sizes holds 8, 10 and 12, it reads "Size_8, Size_10, Size_12".
            For i = 0 To udtRuleTable.SizeCount - 1
                sSizes = sSizes & "Size_" & udtRuleTable.Sizes(i).ToString
                ' The empty Then branch means a separator follows every column except the last. So
                ' a header for three sizes has exactly two ", " separators, and each coordinate
                ' row below uses the same test to match it.
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sSizes = sSizes & ", "
                End If
            Next 'Columns

            '****************************************************************************

            'center at neck
            iRule = 1
            ' iRule is set to 1 directly rather than incremented, so each run of this method
            ' starts numbering the front points at 1. Each later point adds one before its
            ' description is set.
            sDesc = "Center at Neck"
            sCoor = ""
            ' This row reads no increments. Under its guard each column is the literal "0", and
            ' the separator logic still matches the header column for column.
            For i = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            ' The X row carries the description, and the Y row for the same iRule follows with an
            ' empty description. The two rows are tied only by sharing the rule number.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The description is cleared so that only the X row of each point is labelled. The
            ' same clearing happens before every Y row below.
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                ' Every graded row splits the columns three ways: before the base, at the base,
                ' and after the base. Only the two outer branches read gdSizeIncrements.
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' For column i before the base, the loop covers gdSizeIncrements(i) through
                    ' gdSizeIncrements(iBaseSize - 1). With iBaseSize 3 and i = 0 that is three
                    ' entries, and one column nearer the base drops one entry.
                    For j = i To udtRuleTable.iBaseSize - 1
                        ' Each pass adds the dCoor of its increment. An increment outside the listed
                        ' values gives 0.
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Worked example: iBaseSize 3, i = 1, increments 2 and 2 give dCoor 0.16 each.
                    ' The shift is -(0.16 + 0.16) = -0.32, before unit scaling. Sizes below the base
                    ' move negative on this row.
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    ' The base column gets 0 in every graded row, so the base size stays where it
                    ' is and the other sizes move relative to it.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' For column i after the base, the loop covers gdSizeIncrements(iBaseSize)
                    ' through gdSizeIncrements(i - 1). With iBaseSize 3 and i = 5 that is entries
                    ' 3 and 4, so the sum grows by one entry per column of distance.
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Sizes above the base keep the positive sum, the sign opposite to those below.
                End If

                ' The step sum is multiplied by udtGlobal.dUnits and rounded to
                ' udtGlobal.RoundUnits decimal places. With dUnits 10 and RoundUnits 1, -0.32
                ' becomes -3.2. Invariant culture keeps the decimal point a period, so a comma
                ' decimal cannot be mistaken for the ", " column separator.
                sCoor = sCoor & System.Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            ' This Y row is the only one in the method where sizes below the base are negative and
            ' sizes above are positive, both using the step table.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            'center at waist
            iRule = iRule + 1
            sDesc = "Center at Waist"
            sCoor = ""
            ' Like the neck X row, this waist row writes "0" per column under the same guard, with
            ' no increment lookups.
            For i = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If

            Next 'Columns
            ' This is the X row of the waist point, with its description.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                ' The Y row of the waist point is built the same way as its X row, so the waist
                ' point has no grade on either axis under the guard.
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If

            Next 'Columns
            ' This Y row is passed with an empty description and the same iRule as the waist X row
            ' above.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '************************************************************************************************
            'front shoulder at neck
            iRule = iRule + 1
            ' The shoulder-at-neck point is graded on both axes with the step table, but its X and
            ' Y rows give opposite signs to the same sum.
            sDesc = "Front Shoulder at Neck"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' This is the same step-table sum as the neck Y row. Only the handling of the
                    ' sign differs in this X row.
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' On this X row, sizes below the base keep the positive sum and sizes above are
                    ' negated. That is the reverse of the Y rows around it.
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Sizes after the base move negative on this X row. For example, with a single
                    ' increment of 3 after the base, the step is 0.3 and the column gives -0.3
                    ' before scaling by dUnits.
                    dIncrement = -dIncrement
                End If

                ' This uses the same scaling and rounding as every step-table row, so X and Y
                ' values from this table share units and precision.
                sCoor = sCoor & System.Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The Y row uses the opposite sign pattern to the X row above: sizes before the base
            ' are negated, and sizes after the base stay positive.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' For example, increments 1.5 and 4 before the base give steps 0.16 and 0.6.
                    ' The column is -0.76 before unit scaling.
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If

                sCoor = sCoor & System.Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            ' This Y row has the same iRule as the shoulder-at-neck X row and an empty
            ' description.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '*******************************************************************************************
            'front shoulder at armscye
            iRule = iRule + 1
            ' From here the X rows use raw increment values instead of the step table. The results
            ' are neither multiplied by dUnits nor rounded.
            sDesc = "Front Shoulder at Armscye"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        ' Raw sums are used here, so an increment that the step table would map to
                        ' 0, such as 0.5, still moves this point.
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' For sizes before the base the sum is scaled by GradeUnits and divided by 8.
                    ' For example, increments 2 and 2 with GradeUnits 1 give 4 / 8 = 0.5, written
                    ' unrounded.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' The base column appends dIncrement through implicit string conversion
                    ' instead of the invariant-culture call. Because the value is 0, it renders as
                    ' "0" either way.
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' Sizes after the base are negated here, so on this X row the sign pattern
                    ' matches the shoulder-at-neck X row, although the method differs.
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The armscye Y row goes back to the step table and to the neck Y sign pattern, with
            ' sizes before the base negative.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If

                sCoor = sCoor & System.Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            ' This Y row closes the shoulder-at-armscye point, and the next point increments
            ' iRule.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '********************************************************************************************
            'front Mid Armscye
            iRule = iRule + 1
            ' The mid-armscye X row uses the same raw sum and divisor of 8 as the
            ' shoulder-at-armscye X row, so for any size they produce identical text.
            sDesc = "Front Mid Armscye"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' With GradeUnits 2 and increments 1 and 1, the result is (2 × 2) / 8 = 0.5
                    ' for the column two steps before the base.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' As in the other step-table Y rows, sizes before the base are negated, and the base
            ' column is 0 before rounding.
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If

                sCoor = sCoor & System.Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '********************************************************************************************************
            'front sideseam at armscye
            iRule = iRule + 1
            ' The sideseam points use a divisor of 4 instead of 8, so for the same increments
            ' their X move is twice that of the armscye points.
            sDesc = "Front Sideseam at Armscye"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' For example, increments 2 and 2 with GradeUnits 1 give 4 / 4 = 1 for sizes
                    ' before the base.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' Sizes after the base are negated. A single increment of 3 with GradeUnits 1
                    ' gives -0.75.
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The Y row of this sideseam point is all zeros under the same guard as the neck and
            ' waist rows.
            For i = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If

            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '*********************************************************************************************************
            'front sideseam at waist
            iRule = iRule + 1
            ' The waist sideseam X row copies the armscye sideseam formula, divisor 4 with the
            ' same sign pattern, and its Y row is again zero.
            sDesc = "Front Sideseam at Waist"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' The same sum gives the same value as the armscye sideseam row, so those two
                    ' X rows always match column for column.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                ' No increment is read here, so changes to gdSizeIncrements do not affect this
                ' row.
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If

            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '*********************************************************************************************************
            'front sideseam at hip
            iRule = iRule + 1
            ' The hip sideseam X row also uses divisor 4, so the armscye, waist and hip sideseam
            ' rows are identical on X.
            sDesc = "Front Sideseam at Hip"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' After the base the value is negated. Two increments of 1 with GradeUnits 1
                    ' give -0.5.
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The hip Y row has zero moves, like the other sideseam Y rows above it.
            For i = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If

            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '***************************************************************************************************
            'front sideseam at hem
            iRule = iRule + 1
            ' At the hem the X divisor goes back to 8, half the sideseam move above it, and the
            ' sign pattern is the same as the other sideseam X rows.
            sDesc = "Front Sideseam at Hem"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' For example, increments 2 and 2 with GradeUnits 1 give 0.5.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' This is the first raw-sum Y row. It uses divisor 2, so sizes before the base move
            ' positive, and by four times the X move of the same point.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' With increments 2 and 2 and GradeUnits 1, the column is 4 / 2 = 2.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 2
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' Sizes after the base are negated, for example -2 for the same sum.
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '************************************************************************************
            'front inseam at hem
            iRule = iRule + 1
            ' The inseam X row reverses the sign pattern of the sideseam hem X row: sizes before
            ' the base move negative and sizes after move positive.
            sDesc = "Front Inseam at Hem"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' For example, increments 2 and 2 with GradeUnits 1 give -0.5 for this column.
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' Sizes after the base keep the positive value.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The inseam Y row uses the same formula and signs as the sideseam hem Y row, so both
            ' hem points move together on Y.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' With increments 1.5 and 2.5 and GradeUnits 1, the column is 4 / 2 = 2.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 2
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '************************************************************************************
            'front crotch point
            iRule = iRule + 1
            ' The crotch point X row matches the inseam X row: divisor 8, negative before the base
            ' and positive after.
            sDesc = "Front Crotch Point"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' For example, one increment of 4 with GradeUnits 1 gives -0.5.
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The crotch point Y row returns to the step table, with the same signs as the neck
            ' and armscye Y rows.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' For example, increments 2.5 and 3 map to 0.3 each, giving -0.6 before
                    ' scaling.
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If

                sCoor = sCoor & System.Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If i = udtRuleTable.SizeCount - 1 Then
                Else
                    sCoor = sCoor & ", "
                End If
            Next 'Columns
            ' This is the last front point before the dart rules, so iRule here is the number of
            ' the crotch point.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            '************************************************************************************
            'shoulder dart rule
            If udtRuleTable.DartTypes(0) Then
                Call ShoulderDartCALRAFENTableCM(iRule)
            End If

            'side dart rule
            If udtRuleTable.DartTypes(1) Then
                Call SideDartCALRAFENTableCM(iRule)
            End If

            'center dart rule
            If udtRuleTable.DartTypes(2) Then
                Call CenterDartCALRAFENTableCM(iRule)
            End If

            'neck dart rule
            If udtRuleTable.DartTypes(3) Then
                Call NeckDartCALRAFENTableCM(iRule)
            End If

            'armscye dart rule
            If udtRuleTable.DartTypes(4) Then
                Call ArmscyeDartCALRAFENTableCM(iRule)
            End If

            'waist/torso waist dart rule 
            If udtRuleTable.DartTypes(5) Or udtRuleTable.DartTypes(6) Then
                Call TorsoWaistDartsCALRAFENTableCM(iRule)
            End If

            'front Dart point
            'XY
            If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then
                ' The fallback point takes the next rule number in the front sequence.
                iRule = iRule + 1
                sDesc = "Front Dart Point"
                sCoor = ""
                For i = 0 To udtRuleTable.SizeCount - 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            ' This is the same step mapping as elsewhere. For example, increments
                            ' 1 and 1.25 each map to 0.08.
                            Select Case gdSizeIncrements(j)
                                Case 1, 1.25
                                    dCoor = 0.08
                                Case 1.5, 2
                                    dCoor = 0.16
                                Case 2.5, 3
                                    dCoor = 0.3
                                Case 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' The fallback dart point uses the step table on both axes. Smaller sizes
                        ' keep the positive sum in X and Y, and larger sizes are negated.
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            Select Case gdSizeIncrements(j)
                                Case 1, 1.25
                                    dCoor = 0.08
                                Case 1.5, 2
                                    dCoor = 0.16
                                Case 2.5, 3
                                    dCoor = 0.3
                                Case 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        dIncrement = -dIncrement
                    End If

                    ' This uses the same dUnits scaling and RoundUnits rounding as the other
                    ' step-table rows.
                    sCoor = sCoor & System.Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If i = udtRuleTable.SizeCount - 1 Then
                    Else
                        sCoor = sCoor & ", "
                    End If
                Next 'Columns
                ' The X row carries the "Front Dart Point" description, and the Y row below is
                ' blank.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""
                ' Unlike the other step-table Y rows, this one keeps sizes before the base
                ' positive and negates sizes after, matching its own X row.
                For i = 0 To udtRuleTable.SizeCount - 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(j)
                                Case 1, 1.25
                                    dCoor = 0.08
                                Case 1.5, 2
                                    dCoor = 0.16
                                Case 2.5, 3
                                    dCoor = 0.3
                                Case 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            Select Case gdSizeIncrements(j)
                                Case 1, 1.25
                                    dCoor = 0.08
                                Case 1.5, 2
                                    dCoor = 0.16
                                Case 2.5, 3
                                    dCoor = 0.3
                                Case 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' For example, one increment of 2 after the base gives -0.16 here, as on
                        ' this point's X row.
                        dIncrement = -dIncrement
                    End If

                    sCoor = sCoor & System.Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If i = udtRuleTable.SizeCount - 1 Then
                    Else
                        sCoor = sCoor & ", "
                    End If
                Next 'Columns
                ' This closes the fallback dart point. Nothing else in this method writes rows
                ' after it.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            End If

        Catch ex As System.Exception
            ' Any exception stops the remaining front rows and dart rules. Rows already passed to
            ' AddNewCALRAFENRow are not withdrawn here.
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

        ' This line runs after End Try whether or not an exception occurred. It receives iRule as
        ' left by the last front point or the dart calls.
        JumpsuitBackCALRAFENTableCM(iRule)
        ' The sleeve routine is called after the back routine, with iRule as it stands at that
        ' point.
        SleeveCALRAFENTableCM(iRule)

    End Sub

End Module
