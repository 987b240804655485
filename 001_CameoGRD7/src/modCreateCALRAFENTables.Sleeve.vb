' Builds the sleeve section of a grading rule table, writing twelve sleeve points to
' AddNewCALRAFENRow as an X row and a Y row each, and each row holds one comma-separated shift per
' size. Every shift is measured from the base size udtRuleTable.iBaseSize. The code sums the
' gdSizeIncrements steps between that size and the base, scales the sum by
' udtRuleTable.GradeUnits, and gives it a sign that depends on the point and the axis. The
' module-level strings sDesc and sCoor serve as a shared scratch buffer and are cleared before
' each row. The rule number goes up once per point, so a point's X and Y rows share it, and any
' exception is handed to GeneralError.
Partial Module modCreateCALRAFENTables

#Region "Sleeve"
    ' ********************************************************************************************
    '   SleeveCALRAFENTable
    '   Specific Table Build Procedure; Sleeve
    '
    '   Created: 5/21/08
    '
    ' ********************************************************************************************
    Friend Sub SleeveCALRAFENTable(ByVal iRule As Integer)
        ' iSCnt picks the output column, from size 0 to SizeCount - 1. iSize walks the steps
        ' between that size and the base, where gdSizeIncrements(i) is read as the step from size
        ' i to size i + 1.
        Dim iSize, iSCnt As Integer

        ' iRule is ByVal, so these increments number the rows without moving the caller's counter.
        ' The twelve points get the passed value plus 1 through plus 12, and the caller must
        ' advance its own counter if more rules follow.
        iRule += 1
        ' Only the X row of each point carries the name; sDesc is emptied before each Y row, so
        ' the name appears once per point.
        sDesc = "Sleeve Cap"
        ' sCoor is module-level and still holds whatever text was built last, so each row must
        ' start from an empty string.
        sCoor = ""

        ' Create row for Sleeve Cap X coordinates - Size Cnt entries
        Try
            ' With a SizeCount of 0 no loop body runs, and each call to AddNewCALRAFENRow still
            ' adds a row, with an empty coordinate string.
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                ' The Sleeve Cap X row is zero at every size. Each entry is "0" except when
                ' iBaseSize is -3, in which case the entries stay empty and only the separators
                ' are written.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor &= "0"
                ' A separator follows every entry but the last, so a SizeCount of 4 gives "0, 0,
                ' 0, 0" with three commas.
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            ' sSizes is passed unchanged to every row here. The axis letter and the shared iRule
            ' pair this X row with the Y row written next.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Sleeve Cap Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                ' Each size falls into one of three cases: below the base, at the base, or above
                ' it. The sums always run between this size and the base, so the shift grows with
                ' distance from the base.
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt 
                    ' ---  *****************************************************
                    dIncrement = 0
                    ' Below the base the loop runs from this size up to the step just under the
                    ' base. With iBaseSize 3 and iSCnt 1 it adds entries 1 and 2.
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        ' gdSizeIncrements must hold every index read here and in the above-base
                        ' loops. Otherwise the access throws, and the Catch ends the build with
                        ' the rows written so far.
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Below the base the sum is scaled by GradeUnits / 8, then CInt rounds it
                    ' (halves go to the even integer) and the result is negated. For example,
                    ' steps 2 and 2 with GradeUnits 10 give 4 * 10 / 8 = 5, stored as -5.
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    ' CInt on the append keeps the written text a whole number whatever numeric
                    ' type dIncrement holds.
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' At the base size no step is summed, and the entry is written as zero.
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    ' Above the base the loop starts at the base and stops one step short of this
                    ' size. With base 3 and iSCnt 5 it adds entries 3 and 4.
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Above the base the order of steps differs: the product is rounded first and
                    ' then divided by 8, which can leave a fraction. For example, a step sum of
                    ' 1.5 with GradeUnits 5 gives CInt(7.5) = 8, and 8 / 8 = 1. Below the base the
                    ' same sum gives 7.5 / 8 = 0.9375, which rounds to 1 and is stored as -1.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8
                    ' This CInt turns the fractional quotient into the whole number that is
                    ' written. For example, 12 / 8 = 1.5 is written as 2, and 20 / 8 = 2.5 is also
                    ' written as 2, because halves round to the even integer.
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            ' So Sleeve Cap has an all-zero X row, and its Y row carries the graded shift:
            ' negative below the base and positive above it.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The three Sleeve Cap point rows that follow do not scale the raw sum. Each step is
            ' mapped through the Select Case table to a fixed fraction of GradeUnits, and the
            ' total is then scaled by udtGlobal.dUnits and rounded.
            sDesc = "Mid Front Sleeve Cap"
            sCoor = ""
            ' Create row for Mid Front Sleeve Cap X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        ' Select Case matches each step by exact equality, not by range. A step of
                        ' 1.75, for example, lies between listed values and adds nothing.
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                ' The listed step values set iCoor: 1 and 1.25 give a 32nd,
                                ' 1.5 and 2 a 16th, 2.5 and 3 an 8th, 3.5 and 4 a quarter of
                                ' GradeUnits. Any other step value sets iCoor to 0.
                                iCoor = 1 / 32 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 1 / 16 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 1 / 8 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 1 / 4 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        ' Each step adds the amount for its band, not an amount in proportion to
                        ' its size. For example, with GradeUnits 32, steps of 1 and 2 add 1/32 *
                        ' 32 = 1 and 1/16 * 32 = 2, for 3 in total.
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    ' The shift is the sum of iCoor over the steps between this size and the base,
                    ' negated. Worked numbers: iCoor of 1 on each of two steps below the base
                    ' gives -2.
                    dIncrement = -dIncrement
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    ' At the base the shift is zero, and the shared rounding below still applies
                    ' to it.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' The same band table is applied to the steps from the base up to, but not
                    ' including, this size.
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 1 / 32 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 1 / 16 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 1 / 8 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 1 / 4 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    ' Above the base the sum is kept as a positive shift. Worked numbers: iCoor
                    ' of 1 on each of three steps above the base gives 3.
                End If
                ' These rows differ from the CInt rows: the shift is multiplied by
                ' udtGlobal.dUnits and kept to udtGlobal.RoundUnits decimal places, and Math.Round
                ' without a MidpointRounding argument rounds halves to even. For example, shift 3
                ' with dUnits 0.5 and RoundUnits 1 gives 1.5. The Double becomes text with the
                ' current culture's decimal separator.
                sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            ' For Mid Front Sleeve Cap X, the shift is negative below the base and positive above
            ' it.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Mid Front Sleeve Cap Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 1 / 32 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 1 / 16 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 1 / 8 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 1 / 4 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    ' As in the X row, the band total is negated below the base.
                    dIncrement = -dIncrement
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 1 / 32 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 1 / 16 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 1 / 8 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 1 / 4 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                End If
                ' This uses the same dUnits scaling and RoundUnits rounding as the X row, so the
                ' two rows match entry for entry.
                sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The Mid Back Sleeve Cap uses the same band table as Mid Front. Only the sign of its
            ' X row differs.
            sDesc = "Mid Back Sleeve Cap"
            sCoor = ""
            ' Create row for Mid Back Sleeve Cap X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 1 / 32 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 1 / 16 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 1 / 8 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 1 / 4 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    ' Mid Back Sleeve Cap X has the reverse sign of Mid Front Sleeve Cap X: the
                    ' sum is kept positive below the base and negated above.
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    ' The base size stays zero whatever the sign convention.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 1 / 32 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 1 / 16 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 1 / 8 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 1 / 4 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    ' Above the base the Mid Back X shift is negative. Worked numbers: iCoor of 1
                    ' on each of two steps above the base gives -2.
                    dIncrement = -dIncrement
                End If
                sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            ' For Mid Back Sleeve Cap X, the band total is positive below the base and negative
            ' above it.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Mid Back Sleeve Cap Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 1 / 32 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 1 / 16 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 1 / 8 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 1 / 4 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    ' Below the base the Y shift is negated. For example, a band total of 2
                    ' becomes -2 before scaling by dUnits.
                    dIncrement = -dIncrement
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 1 / 32 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 1 / 16 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 1 / 8 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 1 / 4 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                End If
                ' This is rounded the same way as the other Sleeve Cap point rows, with dUnits
                ' scaling and RoundUnits decimals.
                sCoor &= Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Front Underarm goes back to scaling the raw step sum by GradeUnits / 8. Its X row is
            ' graded and its Y row is zero, which is the reverse of Sleeve Cap.
            sDesc = "Front Underarm"
            sCoor = ""
            ' Create row for Front Underarm X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' The rule is the same as in the Sleeve Cap Y row: a step sum of 4 with
                    ' GradeUnits 10 gives 5, stored as -5 below the base.
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Above the base the product is rounded before the divide, as in the Sleeve
                    ' Cap Y row: CInt(4 * 10) / 8 = 5.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Front Underarm Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                ' The Front Underarm Y row follows the same zero-fill rule as the Sleeve Cap X
                ' row.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor &= "0"
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Back Underarm mirrors Front Underarm on X: positive below the base and negative
            ' above it, with the same divisor of 8.
            sDesc = "Back Underarm"
            sCoor = ""
            ' Create row for Back Underarm X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' No negation is applied below the base here. For example, a step sum of 4
                    ' with GradeUnits 10 gives +5.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Above the base the sign is applied after the divide: CInt(40) / 8 = 5,
                    ' stored as -5.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Back Underarm Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                ' The Back Underarm Y row is zero at every size under the same fill rule.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor &= "0"
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Front Elbow grades both axes. Its X row is negative below the base and positive
            ' above it, scaled by GradeUnits / 8.
            sDesc = "Front Elbow"
            sCoor = ""
            ' Create row for Front Elbow X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' For example, a step sum of 2.5 with GradeUnits 8 gives CInt(2.5) = 2, stored
                    ' as -2. Halves round to even.
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Front Elbow Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' For example, a step sum of 4 with GradeUnits 10 gives 40 / 16 = 2.5, and
                    ' CInt makes it 2.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Above the base, the same numbers give -(CInt(40) / 16) = -2.5, and the CInt
                    ' on the next line writes -2.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Back Elbow has the opposite X sign to Front Elbow: positive below the base and
            ' negative above it, with divisor 8.
            sDesc = "Back Elbow"
            sCoor = ""
            ' Create row for Back Elbow X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' For example, a step sum of 3 with GradeUnits 8 gives CInt(24) / 8 = 3,
                    ' stored as -3 above the base.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Back Elbow Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Top Elbow Dart uses the same formulas and signs as Back Elbow on both axes, so its
            ' rows hold the same numbers as the Back Elbow rows.
            sDesc = "Top Elbow Dart"
            sCoor = ""
            ' Create row for Top Elbow Dart X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Below the base the shift is positive. For example, a step sum of 2 with
                    ' GradeUnits 12 gives 24 / 8 = 3.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Top Elbow Dart Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' The Y rows of the dart points use divisor 16, positive below the base and
                    ' negative above it.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Bottom Elbow Dart repeats the Back Elbow and Top Elbow Dart formulas exactly.
            ' Changing one of these points does not change the others.
            sDesc = "Bottom Elbow Dart"
            sCoor = ""
            ' Create row for Bottom Elbow Dart X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Above the base the same numbers give -(CInt(24) / 8) = -3.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Bottom Elbow Dart Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' For example, a step sum of 2 with GradeUnits 12 gives 24 / 16 = 1.5, and
                    ' CInt writes 2.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Elbow Dart Point repeats the Back Elbow pattern as well: X uses divisor 8, Y uses
            ' divisor 16, and both are positive below the base and negative above it.
            sDesc = "Elbow Dart Point"
            sCoor = ""
            ' Create row for Elbow Dart Point X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Elbow Dart Point Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' For example, a step sum of 5 with GradeUnits 6 gives 30 / 16 = 1.875, which
                    ' rounds to 2.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Above the base, the same numbers give -(30 / 16) = -1.875, written as -2.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Front Wrist uses divisor 16 on both axes. Its X row is negative below the base and
            ' positive above it, and its Y row has the reverse signs.
            sDesc = "Front Wrist"
            sCoor = ""
            ' Create row for Front Wrist X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' For example, a step sum of 4 with GradeUnits 12 gives 48 / 16 = 3, stored as
                    ' -3.
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Above the base the product is rounded first and then divided by 16, and the
                    ' next line rounds the quotient again.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 16
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Front Wrist Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Back Wrist uses divisor 16 on both axes, positive below the base and negative above
            ' it. Its X row has the reverse sign of the Front Wrist X row, and its Y row matches
            ' the Front Wrist Y row.
            sDesc = "Back Wrist"
            sCoor = ""
            ' Create row for Back Wrist X coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' For example, a step sum of 4 with GradeUnits 12 gives 48 / 16 = 3, stored as
                    ' +3 below the base.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Above the base, the same numbers give -(48 / 16) = -3.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Create row for Back Wrist Y coordinates - Size Cnt entries
            For iSCnt = 0 To udtRuleTable.SizeCount - 1
                If iSCnt < udtRuleTable.iBaseSize Then
                    ' *****************************************************
                    ' Base Size is larger than iSCnt
                    ' ---  *****************************************************
                    dIncrement = 0
                    For iSize = iSCnt To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 16)
                    sCoor &= CInt(dIncrement)
                ElseIf iSCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSCnt - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 16)
                    sCoor &= CInt(dIncrement)
                End If
                If iSCnt <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next iSCnt
            ' This Y row is the last one built. The rule number it uses is the passed value plus
            ' 12, and that value is not returned to the caller.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        Catch ex As Exception
            ' Any exception ends the build where it happened. Rows already passed to AddNewCALRAFENRow
            ' are not removed here, so the table can hold only the points added before the
            ' failure. The procedure name is read at run time, so it follows a rename.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' GeneralError receives the procedure name and the exception. Nothing after this call
            ' rethrows, so whether the caller sees the failure depends on GeneralError.
            GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region

End Module
