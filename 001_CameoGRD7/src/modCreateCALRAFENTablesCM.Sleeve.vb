' Builds the grading rows for twelve sleeve points and hands each point to AddNewCALRAFENRow as an
' X row followed by a Y row. Each row is a comma-separated string with one offset per size. The
' offsets are measured from the base size udtRuleTable.iBaseSize, so the base column is 0 and
' every other column sums the per-size steps in gdSizeIncrements that lie between it and the base.
' Most rows scale that sum by udtRuleTable.GradeUnits divided by 8 or 16 and differ only in sign.
' The mid front and mid back sleeve cap rows instead map each step through a fixed table, scale by
' udtGlobal.dUnits and round. The description, coordinate string and running sums live in sDesc,
' sCoor, dIncrement and dCoor, which are declared outside this method and overwritten here; sSizes
' is passed through to every row unchanged.
Imports System.Globalization

Partial Module modCreateCALRAFENTablesCM

    ''' <summary>
    ''' Takes the last rule number used and gives each of the twelve points the next number, so
    ''' iRule = 10 writes the points as rules 11 through 22, each with an X and a Y row. iRule is
    ''' passed ByVal, so the caller's variable is unchanged after the call. udtRuleTable,
    ''' gdSizeIncrements, udtGlobal and sSizes must be filled before the call. gdSizeIncrements(k)
    ''' is treated as the step between size k and size k + 1, and every row reads it at indices 0
    ''' through SizeCount - 2 around the base.
    ''' </summary>
    Friend Sub SleeveCALRAFENTableCM(ByVal iRule As Integer)

        ' i walks the size columns and j walks the steps between a column and the base; both are
        ' reused by every block below, and each block resets them through its own For.
        Dim i As Integer = 0
        Dim j As Integer = 0


        ' The increment comes before the first point, so the first rule written is one above the
        ' value passed in.
        iRule = iRule + 1
        sDesc = "Sleeve Cap"
        ' sCoor is built by appending, so it must start empty for every row or the previous row's
        ' values would lead the string.
        sCoor = ""

        ' An exception partway through stops the rest of the points. Rows already passed to
        ' AddNewCALRAFENRow are not removed.
        Try
            'cap height vertical   iBaseSize
            For i = 0 To udtRuleTable.SizeCount - 1
                ' This test holds for every base index except -3, so each size column gets the
                ' literal 0; with iBaseSize = -3 the columns would be left empty between their
                ' commas.
                If udtRuleTable.iBaseSize + 3 <> 0 Then

                    sCoor = sCoor & "0"
                End If

                ' A separator follows every column but the last, so three sizes give "0, 0, 0".
                ' With SizeCount 0 no loop runs and an empty string is passed to
                ' AddNewCALRAFENRow.
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If

            Next
            ' The point's X row is written under the description; the Y row for the same point
            ' follows under the same rule number.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' Clearing sDesc makes every Y row carry an empty description, so only the X row of a
            ' point names it.
            sDesc = ""
            sCoor = ""

            'cap height horizontal   iBaseSize + cap height/2

            For i = 0 To udtRuleTable.SizeCount - 1
                ' Every graded row splits the columns three ways: smaller sizes sum the steps from
                ' themselves up to the base, the base itself is 0, and larger sizes sum the steps
                ' from the base up to themselves.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    ' For size i below the base this covers steps i through iBaseSize - 1, so the
                    ' size furthest from the base collects the most steps.
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    ' In VB, / always divides as floating point, so fractions are kept. Example
                    ' with GradeUnits 1, base index 2 and steps 2 and 2: size 0 sums 4 and gives
                    ' -(4 * 1 / 8) = -0.5, and size 1 gives -0.25.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                    ' Formatting with the invariant culture keeps the decimal point a period
                    ' whatever the machine's regional settings, which matters because commas
                    ' already separate the columns.
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    ' Zero is concatenated without a culture, which gives the same text because
                    ' 0.0 formats as "0" in every culture.
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    ' Above the base the loop covers steps iBaseSize through i - 1, so the last
                    ' size reads gdSizeIncrements(SizeCount - 2) at most.
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' Larger sizes get a positive offset that mirrors the negative one below the
                    ' base. Continuing the example, a step of 2 after the base gives 0.25 for size
                    ' 3, so four sizes yield "-0.5, -0.25, 0, 0.25".
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If

                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If

            Next

            ' In the sleeve cap, the Y row carries the graded sums, while the X row above holds
            ' only zeros.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' The second point gets its own rule number; its X and Y rows share it.
            iRule = iRule + 1
            sDesc = "Mid Front Sleeve Cap"
            sCoor = ""

            'mid front height horizontal 
            For i = 0 To udtRuleTable.SizeCount - 1
                ' This point does not scale the raw steps. Each step is mapped to a fixed value by
                ' the Select Case below, and those values are summed.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    ' j runs from size i up to the step just below the base, so size 0 with base
                    ' index 2 visits steps 0 and 1.
                    For j = i To udtRuleTable.iBaseSize - 1

                        ' Only increments of 1, 1.25, 1.5, 2, 2.5, 3, 3.5 and 4 match a case. Any
                        ' other value sets dCoor to 0.
                        Select Case gdSizeIncrements(j)

                            ' Select Case compares the step value for equality, so a step that is
                            ' only close to 1.25 and not equal to it falls to Case Else.
                            Case 1, 1.25

                                dCoor = 0.08

                            Case 1.5, 2

                                dCoor = 0.16

                            Case 2.5, 3

                                dCoor = 0.3

                            Case 3.5, 4

                                dCoor = 0.6

                            Case Else
                                ' A step outside the table adds nothing, so that size ends up with
                                ' the same offset as its neighbour nearer the base.
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next

                    ' The offset is the sum of the per-step values, negated. Example: base index
                    ' 2, i = 0, gdSizeIncrements(0) = 2 and gdSizeIncrements(1) = 1.5 give dCoor
                    ' 0.16 each, so the offset is -(0.16 + 0.16) = -0.32.
                    dIncrement = -dIncrement

                ElseIf i = udtRuleTable.iBaseSize Then

                    ' The base size spans no steps, so its sum is 0 before scaling, and Math.Round
                    ' keeps it 0.
                    dIncrement = 0.0
                Else
                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    ' Above the base the same table is applied to steps iBaseSize through i - 1,
                    ' and the sum stays positive.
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
                ' These mid front and mid back rows scale by udtGlobal.dUnits, not GradeUnits, and
                ' round to udtGlobal.RoundUnits decimals; Math.Round without a mode rounds halves
                ' to even. Example: a sum of 0.3 with dUnits 2.54 and RoundUnits 2 gives 0.762,
                ' which is written as 0.76.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            ' The X row of the mid front point; the Y row below repeats the same computation.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' Both strings are cleared before the Y row, as after every X row in this method.
            sDesc = ""
            sCoor = ""

            'mid front height vertical 
            For i = 0 To udtRuleTable.SizeCount - 1
                ' The Y offsets are computed exactly as for the X row above, with the same table,
                ' signs and rounding, so both rows of this point hold the same string.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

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

                    ' As in the X row, sizes below the base get the negated sum; for example,
                    ' steps 1 and 1.25 below the base give -0.16 before scaling.
                    dIncrement = -dIncrement

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                Else
                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    ' Above the base, the step from size iBaseSize to iBaseSize + 1 is always the
                    ' first one counted.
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
                ' The rounded value, not the raw sum, is formatted, so this row uses the same
                ' precision as the mid front X row.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            ' The Y row of the mid front point, with an empty description and the same rule number
            ' as its X row.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' The mid back point gets the next rule number and repeats the table-based grading
            ' with its own signs.
            iRule = iRule + 1
            sDesc = "Mid Back Sleeve Cap"
            sCoor = ""

            'mid back height horizontal 
            For i = 0 To udtRuleTable.SizeCount - 1
                ' The step table, the dUnits scaling and the rounding match the mid front point;
                ' only the sign of this X row differs.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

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

                    ' Mid back X has the sign opposite to mid front X: the sum is kept positive
                    ' below the base and negated above it. Its Y row keeps the mid front sign.

                ElseIf i = udtRuleTable.iBaseSize Then

                    ' The base column is 0 here as in every other row, so the point is unchanged
                    ' at the base size.
                    dIncrement = 0.0
                Else
                    'get the total size increments from basesize to i-1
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

                    ' Example: a step of 3 right after the base maps to 0.3, so the next larger
                    ' size gets -0.3 before scaling by dUnits.
                    dIncrement = -dIncrement

                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'mid back height vertical 
            For i = 0 To udtRuleTable.SizeCount - 1
                ' The mid back Y row uses the mid front signs: negative below the base and
                ' positive above.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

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

                    ' Below the base the negated table sum is kept, the same as for mid front Y.
                    dIncrement = -dIncrement

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0

                Else
                    'get the total size increments from basesize to i-1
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
                ' The same dUnits scaling and rounding as the other table-based rows; the strings
                ' differ only by sign.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            ' This ends the table-based rows; the remaining points scale raw step sums by
            ' GradeUnits.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Front underarm starts the points graded from GradeUnits again.
            iRule = iRule + 1
            sDesc = "Front Underarm"
            sCoor = ""

            'base height underarm
            For i = 0 To udtRuleTable.SizeCount - 1

                ' The front underarm X row uses the same formula and signs as the sleeve cap Y
                ' row, -sum * GradeUnits / 8 below the base and +sum * GradeUnits / 8 above, so
                ' the two rows hold equal strings.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    ' No rounding is applied, so the full quotient is written; a step of 1.25 with
                    ' GradeUnits 1 gives 0.15625.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            ' The X row of the front underarm; its Y row below is all zeros, like the sleeve cap X
            ' row.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'front underarm height vertical - base+3
            For i = 0 To udtRuleTable.SizeCount - 1
                ' As with the sleeve cap X row, every column is the literal 0 unless iBaseSize is
                ' -3.
                If udtRuleTable.iBaseSize + 3 <> 0 Then

                    sCoor = sCoor & "0"
                End If

                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next

            ' The Y row is written even though every value is 0, so each point keeps an X and a Y
            ' row.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Back underarm takes the next rule number.
            iRule = iRule + 1
            sDesc = "Back Underarm"
            sCoor = ""

            'back underarm height horizontal
            For i = 0 To udtRuleTable.SizeCount - 1

                ' Back underarm reverses the front underarm signs: smaller sizes get +sum *
                ' GradeUnits / 8 and larger sizes the negative. Example with GradeUnits 1, base
                ' index 1 and steps 1 and 1: sizes 0, 1 and 2 give "0.125, 0, -0.125".
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' The outer parentheses make the whole quotient negative, which gives the same
                    ' value as negating the sum first.
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'back underarm height vertical - base+3
            For i = 0 To udtRuleTable.SizeCount - 1
                ' This vertical row is built the same way as the front underarm Y row, so it is
                ' also all zeros.
                If udtRuleTable.iBaseSize + 3 <> 0 Then

                    sCoor = sCoor & "0"
                End If

                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Front elbow takes the next rule number; its rows mix the /8 and /16 rates.
            iRule = iRule + 1
            sDesc = "Front Elbow"
            sCoor = ""

            'front elbow height horizontal - base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' Front elbow X follows the /8 pattern, with negative offsets below the base and
                ' positive above, the same as the sleeve cap Y row.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'front elbow height vertical - base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' The vertical offsets use half the horizontal rate, dividing by 16, and the
                ' opposite signs: smaller sizes get positive values and larger ones negative.
                ' Example with GradeUnits 1 and a step of 2 between size 0 and the base: size 0
                ' gets 2 * 1 / 16 = 0.125.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    ' Values are written unrounded, so a step of 1.25 with GradeUnits 1 gives
                    ' 0.078125.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            ' The Y row of the front elbow, written under the same rule number as its X row.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Back elbow takes the next rule number.
            iRule = iRule + 1
            sDesc = "Back Elbow"
            sCoor = ""

            'back elbow height horizontal - base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' Back elbow X has the opposite signs to front elbow X: positive below the base
                ' and negative above, still at /8.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'back elbow height vertical - base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' The back elbow Y row uses the same formula and signs as the front elbow Y row,
                ' so the two strings match.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Top elbow dart takes the next rule number.
            iRule = iRule + 1
            sDesc = "Top Elbow Dart"
            sCoor = ""

            'top elbow dart horizontal - base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' The top elbow dart rows use the same formulas as the back elbow rows: X at /8
                ' and Y at /16, both positive below the base and negative above.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'top elbow dart height vertical - base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' With GradeUnits 2 and a step of 4 just below the base, the next smaller size
                ' gets 4 * 2 / 16 = 0.5.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Bottom elbow dart takes the next rule number.
            iRule = iRule + 1
            sDesc = "Bottom Elbow Dart"
            sCoor = ""

            'bottom elbow dart horizontal - base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' Bottom elbow dart repeats the top elbow dart formulas exactly, so both points
                ' receive identical X and Y strings.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'bottom elbow dart height vertical - base
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Elbow dart point takes the next rule number.
            iRule = iRule + 1
            sDesc = "Elbow Dart Point"
            sCoor = ""

            'elbow dart hoizontal to base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' The elbow dart point again uses the back elbow formulas, so its X and Y strings
                ' equal those of the two dart points above.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'elbow dart vertical to base
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Front wrist takes the next rule number.
            iRule = iRule + 1
            sDesc = "Front Wrist"
            sCoor = ""

            'front wrist to base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' Both wrist X rows divide by 16 rather than 8. Front wrist X is negative below
                ' the base and positive above.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    ' Example with GradeUnits 1 and steps 2 and 2 below a base index of 2: size 0
                    ' gets -(4 / 16) = -0.25 and size 1 gets -0.125.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 16
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'front wrist height vertical - base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' Front wrist Y has the opposite signs to its X row: positive below the base and
                ' negative above.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Back wrist takes the last rule number, which is the value passed in plus 12.
            iRule = iRule + 1
            sDesc = "Back Wrist"
            sCoor = ""

            'back wrist to base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' Back wrist X is positive below the base and negative above, so with GradeUnits 1
                ' and a step of 4 just above the base the next larger size gets -0.25.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'back wrist height vertical - base
            For i = 0 To udtRuleTable.SizeCount - 1

                ' The back wrist Y row uses the same formula and signs as the front wrist Y row,
                ' so the two strings match.
                If i < udtRuleTable.iBaseSize Then
                    'get the total size increments from i to basesize-1

                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next

                    dIncrement = (dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then

                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else

                    'get the total size increments from basesize to i-1
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1

                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If i <> udtRuleTable.SizeCount - 1 Then

                    sCoor = sCoor & ", "
                End If
            Next
            ' This is the last row written. After it, sDesc holds "" and sCoor holds this row's
            ' string, because nothing resets them on exit.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

        Catch ex As Exception
            ' GetCurrentMethod reports this method's own name, so GeneralError receives
            ' "SleeveCALRAFENTableCM" with the exception. Nothing here rethrows, so whether the
            ' caller sees the failure depends on GeneralError.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

End Module
