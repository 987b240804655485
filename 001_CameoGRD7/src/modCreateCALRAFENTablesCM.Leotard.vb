' Builds a size-grading rule table for a leotard pattern. It works one point at a time, sending
' each point to AddNewCALRAFENRow as an X row and a Y row whose values are comma-separated
' offsets, one per size. Each offset is measured from the base size udtRuleTable.iBaseSize by
' summing the entries of gdSizeIncrements that lie between that size and the base. The sum is
' either mapped gap by gap through a fixed step table and then scaled by udtGlobal.dUnits and
' rounded, or multiplied by udtRuleTable.GradeUnits and divided by 2, 4 or 8. The working strings
' sSizes, sCoor and sDesc, the rule counter iRule and the accumulators dIncrement and dCoor are
' shared module state that each block resets before use. After the body points come the dart
' routines selected by udtRuleTable.DartTypes, then either the torso-to-waist darts or a front
' dart point, and finally the back and sleeve tables, each handed the current iRule.
Imports System.Globalization

Partial Module modCreateCALRAFENTablesCM
#Region "Leotard Table"
    ''' <summary>
    ''' Call only after udtRuleTable, udtGlobal and gdSizeIncrements are filled. The loops read
    ''' gdSizeIncrements(i) as the gap between size i and size i + 1, so they touch indices 0 to
    ''' SizeCount - 2. The routine returns nothing; its output is the sequence of AddNewCALRAFENRow
    ''' calls and the rule number left in iRule.
    ''' </summary>
    Friend Sub LeotardCALRAFENTableCM()

        ' Reused by every per-size loop below as the index of the size whose value is being
        ' appended, running from 0 to SizeCount - 1.
        Dim iSizeCount As Integer = 0
        ' Inner index into gdSizeIncrements, walking the gaps that lie between the current size
        ' and the base size.
        Dim iNumberOfSizes As Integer = 0


        ' The three shared strings are cleared so that nothing left from an earlier table leaks
        ' into this table's header, values or descriptions.
        sSizes = ""
        sCoor = ""
        sDesc = ""

        ' Everything below runs inside one Try, so an exception in any point, dart routine, back
        ' table or sleeve table stops the rest of the table. Rows already sent to
        ' AddNewCALRAFENRow are not withdrawn here.
        Try

        ' Builds the size header once, and every row added in this routine reuses it. For sizes 8,
        ' 10 and 12 it reads Size_8, Size_10, Size_12. With SizeCount = 0 the loop is skipped, so
        ' the header and every value string stay empty, yet the rows are still added.
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            sSizes = sSizes & "Size_" & udtRuleTable.Sizes(iSizeCount).ToString
            ' A separator follows every entry except the last, so the list never ends with a
            ' comma; the same test closes each value loop below, keeping header and values aligned
            ' entry for entry.
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sSizes = sSizes & ", "
        Next

        'Center at Neck
        iRule = 1
        ' Rules are numbered from 1, and iRule rises by one only after a point's Y row, so the X
        ' and Y rows of a point share one number.
        sDesc = "Center at Neck"
        sCoor = ""
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' With a non-negative base index the test iBaseSize + 3 is non-zero and converts to
            ' True, so each size writes 0 and the neck does not move on X.
            If udtRuleTable.iBaseSize + 3 Then
                sCoor = sCoor & "0"
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next
        ' The description travels with the X row only. sDesc is cleared next, so the matching Y
        ' row is added with an empty description, as happens for every point below.
        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

        sDesc = ""
        sCoor = ""

        ' Lookup grading for the neck Y. Each size step between this size and the base adds a
        ' fixed step value: an increment of 1 or 1.25 maps to 0.08, 1.5 or 2 to 0.16, 2.5 or 3 to
        ' 0.3, and 3.5 or 4 to 0.6. The match is exact, so an increment outside this list adds 0.
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' Sizes below the base sum the gaps from this size up to the base. The base itself
            ' writes 0, and sizes above sum the gaps from the base up to this size. The same
            ' three-way split is used by every graded row in this routine.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    Select Case gdSizeIncrements(iNumberOfSizes)
                        Case 1, 1.25 : dCoor = 0.08
                        Case 1.5, 2 : dCoor = 0.16
                        Case 2.5, 3 : dCoor = 0.3
                        Case 3.5, 4 : dCoor = 0.6
                        Case Else : dCoor = 0
                    End Select
                    ' dCoor holds only the current gap's step value, while dIncrement carries the
                    ' running total across the inner loop and is reset to 0 for each size.
                    dIncrement = dIncrement + dCoor
                Next
                ' For example, two sizes below the base with gaps 1.5 and 2 give -(0.16 + 0.16) =
                ' -0.32. Smaller sizes get a negative Y at the neck.
                dIncrement = -dIncrement
            Else
                ' The base size is the origin of every offset, so it writes 0 on every graded row.
                If (iSizeCount = udtRuleTable.iBaseSize) Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Above the base the sum stays positive, so larger sizes move positive on Y at
                    ' the neck. For example, one size above the base with a gap of 3 gives 0.3
                    ' before scaling.
                    For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                        Select Case gdSizeIncrements(iNumberOfSizes)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
            End If
            ' Only the step-table rows are scaled by udtGlobal.dUnits and rounded to
            ' udtGlobal.RoundUnits places; for instance, -0.32 with dUnits 10 and RoundUnits 1
            ' writes -3.2. The invariant culture keeps a dot as the decimal separator, so the
            ' commas remain unambiguous as list separators.
            sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1

        'Center at Waist
        sDesc = "Center at Waist"
        ' The waist point is built with the same iBaseSize + 3 test as the neck X on both axes, so
        ' with a non-negative base index it writes a 0 for every size and stays at the base
        ' position.
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            If udtRuleTable.iBaseSize + 3 Then
                sCoor = sCoor & "0"
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            If udtRuleTable.iBaseSize + 3 Then
                sCoor = sCoor & "0"
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1

        'Center at Crotch
        sDesc = "Center at Crotch"
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            If udtRuleTable.iBaseSize + 3 Then
                sCoor = sCoor & "0"
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' Crotch Y uses the plain gap sum instead of the step table. The sum is multiplied by
            ' GradeUnits and halved, positive below the base and negative above, and written
            ' without dUnits scaling or rounding. Example: with base index 2, gaps 2 and 2 below
            ' it and GradeUnits 1, size 0 writes (2 + 2) * 1 / 2 = 2 and size 1 writes 1.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 2
                ' Because these rows skip Math.Round, results keep every digit the Double carries;
                ' a sum of 1.25 with GradeUnits 1 writes 0.625.
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                ' Zero is written without an explicit culture, but a zero Double formats as 0
                ' under any culture, so the list stays consistent with the invariant-culture
                ' entries around it.
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                ' Above the base the result is negated, so a single gap of 2 with GradeUnits 1
                ' makes the next size write -1.
                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1

        'Front Shoulder at Neck
        sDesc = "Front Shoulder at Neck"
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    Select Case gdSizeIncrements(iNumberOfSizes)
                        Case 1, 1.25 : dCoor = 0.08
                        Case 1.5, 2 : dCoor = 0.16
                        Case 2.5, 3 : dCoor = 0.3
                        Case 3.5, 4 : dCoor = 0.6
                        Case Else : dCoor = 0
                    End Select
                    dIncrement = dIncrement + dCoor
                Next
                ' The sum is kept positive: the shoulder-at-neck X has the opposite sign to the
                ' neck Y, so smaller sizes move positive here.
            Else
                If (iSizeCount = udtRuleTable.iBaseSize) Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                        Select Case gdSizeIncrements(iNumberOfSizes)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Larger sizes are negated here, the reverse of the neck Y. A size one gap of
                    ' 1.5 above the base writes -0.16 before scaling, where the neck Y gave +0.16.
                    dIncrement = -dIncrement
                End If
            End If
            ' Rounded and scaled like the neck Y. The same size therefore carries opposite signs
            ' on this X and on the neck Y, for example -1.6 here against 1.6 there with dUnits 10.
            sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' Shoulder-at-neck Y repeats the neck Y rule exactly, negative below the base and
            ' positive above, so the two points keep the same vertical offset for every size.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    Select Case gdSizeIncrements(iNumberOfSizes)
                        Case 1, 1.25 : dCoor = 0.08
                        Case 1.5, 2 : dCoor = 0.16
                        Case 2.5, 3 : dCoor = 0.3
                        Case 3.5, 4 : dCoor = 0.6
                        Case Else : dCoor = 0
                    End Select
                    dIncrement = dIncrement + dCoor
                Next
                dIncrement = -dIncrement
            Else
                If (iSizeCount = udtRuleTable.iBaseSize) Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                        Select Case gdSizeIncrements(iNumberOfSizes)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
            End If
            sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1

        'Front Shoulder at Armscye
        sDesc = "Front Shoulder at Armscye"
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' The shoulder-at-armscye X takes an eighth of GradeUnits times the gap sum. For
            ' example, gaps 2 and 2 below the base with GradeUnits 1 give 4 / 8 = 0.5 for the size
            ' two steps below.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' This Y follows the same step-table rule as the neck Y, negative below the base and
            ' positive above, and is scaled and rounded like it.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    Select Case gdSizeIncrements(iNumberOfSizes)
                        Case 1, 1.25 : dCoor = 0.08
                        Case 1.5, 2 : dCoor = 0.16
                        Case 2.5, 3 : dCoor = 0.3
                        Case 3.5, 4 : dCoor = 0.6
                        Case Else : dCoor = 0
                    End Select
                    dIncrement = dIncrement + dCoor
                Next
                dIncrement = -dIncrement
            Else
                If (iSizeCount = udtRuleTable.iBaseSize) Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                        Select Case gdSizeIncrements(iNumberOfSizes)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
            End If
            sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1

        'Front Mid Armscye
        sDesc = "Front Mid Armscye"
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' The mid armscye uses the same eighth-of-sum X and the same step-table Y as the
            ' shoulder at armscye, so these two points grade identically on both axes.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    Select Case gdSizeIncrements(iNumberOfSizes)
                        Case 1, 1.25 : dCoor = 0.08
                        Case 1.5, 2 : dCoor = 0.16
                        Case 2.5, 3 : dCoor = 0.3
                        Case 3.5, 4 : dCoor = 0.6
                        Case Else : dCoor = 0
                    End Select
                    dIncrement = dIncrement + dCoor
                Next
                dIncrement = -dIncrement
            Else
                If (iSizeCount = udtRuleTable.iBaseSize) Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                        Select Case gdSizeIncrements(iNumberOfSizes)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
            End If
            sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next
        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1

        'Front Sideseam at Armscye
        sDesc = "Front Sideseam at Armscye"
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' The side seam points divide by 4, twice the armscye share. A single gap of 2 with
            ' GradeUnits 1 writes 0.5 for the size below the base and -0.5 for the size above.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' With the same iBaseSize + 3 test as before, each size writes 0 on Y, so the side
            ' seam at armscye moves only on X.
            If udtRuleTable.iBaseSize + 3 Then
                sCoor = sCoor & "0"
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1


        'Front Sideseam at Waist
        sDesc = "Front Sideseam at Waist"
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' Uses the same quarter-of-sum X as the armscye side seam, so both side seam points
            ' shift together on X while their Y stays 0.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            If udtRuleTable.iBaseSize + 3 Then
                sCoor = sCoor & "0"
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1

        'Front Sideseam at Hip
        sDesc = "Front Sideseam at Hip"
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' Unlike the side seam points above it, the hip also grades on Y, by the same quarter
            ' of the sum and with the same signs as its X. The point therefore moves by equal
            ' amounts on both axes.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next
        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1

        'Mid Leg Opening
        sDesc = "Mid Leg Opening"
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' Mid leg opening uses a quarter of the sum on X and half of it on Y. For one gap of 2
            ' with GradeUnits 1, the size below the base writes X 0.5 and Y 1.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 2
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        iRule = iRule + 1

        'Inseam at Leg Opening
        sDesc = "Inseam at Leg Opening"
        sCoor = ""

        'X
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            ' The inseam uses an eighth of the sum on X and half on Y. For one gap of 2 with
            ' GradeUnits 1, the size above the base writes X -0.25 and Y -1.
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
        sDesc = ""
        sCoor = ""

        'Y
        For iSizeCount = 0 To udtRuleTable.SizeCount - 1
            If iSizeCount < udtRuleTable.iBaseSize Then
                dIncrement = 0
                For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next
                dIncrement = dIncrement * udtRuleTable.GradeUnits / 2
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            ElseIf (iSizeCount = udtRuleTable.iBaseSize) Then
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else
                dIncrement = 0
                For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                    dIncrement = dIncrement + gdSizeIncrements(iNumberOfSizes)
                Next

                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)
                sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
            End If
            If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next

        ' No increment follows this last body row, so each branch below starts with iRule still
        ' holding the inseam's number. The Front Dart Point block raises it itself before writing.
        AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


        '*****************************************************************************
        'Darts
        '*****************************************************************************

        '***************************************************
        'Shoulder Dart
        '***************************************************

        If udtRuleTable.DartTypes(0) = True Then
            ' Each dart routine receives the current rule number. DartTypes(0) through
            ' DartTypes(4) are tested independently, so any combination of these routines can run,
            ' always in this fixed order.
            ShoulderDartCALRAFENTableCM(iRule)
        End If

        '***************************************************
        'Waist Dart
        '***************************************************

        If udtRuleTable.DartTypes(1) = True Then
            ' DartTypes(1) is labelled as the waist dart but calls SideDartCALRAFENTableCM.
            SideDartCALRAFENTableCM(iRule)
        End If

        '***************************************************
        'Center Dart
        '***************************************************

        If udtRuleTable.DartTypes(2) = True Then
            CenterDartCALRAFENTableCM(iRule)
        End If

        '***************************************************
        'Neckline Dart
        '***************************************************

        If udtRuleTable.DartTypes(3) = True Then
            NeckDartCALRAFENTableCM(iRule)
        End If

        '***************************************************
        'Armscye Dart
        '***************************************************

        If udtRuleTable.DartTypes(4) = True Then
            ArmscyeDartCALRAFENTableCM(iRule)
        End If

        '***************************************************
        'Torso to Waist
        'This area needed to be added to have the left over
        'waist dart travel up to the lowest extended
        'dart point.  Reference the TorsoWaistDartsCALRAFENTableCM Sub
        'for length measurements and calculations.
        '***************************************************

        If udtRuleTable.DartTypes(5) = True Or udtRuleTable.DartTypes(6) = True Then
            ' DartTypes(5) and DartTypes(6) share one routine, called once when either flag is
            ' set. The block after it uses the exact opposite test, so exactly one of the two
            ' paths runs.
            TorsoWaistDartsCALRAFENTableCM(iRule)
        End If

        '*****************************************************************************
        'End Darts
        '*****************************************************************************
        '*****************************************************************************
        'Front Dart Point
        '*****************************************************************************
        If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then
            ' The rule number is raised before writing because the last body row above left it
            ' unchanged.
            iRule = iRule + 1

            ' This point is written only when neither torso-to-waist dart flag is set.
            sDesc = "Front Dart Point"
            sCoor = ""


            'X
            For iSizeCount = 0 To udtRuleTable.SizeCount - 1
                If iSizeCount < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iNumberOfSizes)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' The sum is kept positive: the front dart point moves in the same direction on
                    ' both axes. Smaller sizes get positive X and positive Y, which differs from the
                    ' neck point, where Y is negative for smaller sizes.
                Else
                    If iSizeCount = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                            Select Case gdSizeIncrements(iNumberOfSizes)
                                Case 1, 1.25 : dCoor = 0.08
                                Case 1.5, 2 : dCoor = 0.16
                                Case 2.5, 3 : dCoor = 0.3
                                Case 3.5, 4 : dCoor = 0.6
                                Case Else : dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        dIncrement = -dIncrement
                    End If
                End If
                ' X is rounded and scaled like the other step-table rows. For example, one gap of
                ' 4 below the base writes 0.6 * dUnits, rounded to RoundUnits places.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""

            'Y
            For iSizeCount = 0 To udtRuleTable.SizeCount - 1
                ' Computed exactly like the X loop above, so both rows of the front dart point
                ' hold the same list of values.
                If iSizeCount < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iNumberOfSizes = iSizeCount To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iNumberOfSizes)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                Else
                    If iSizeCount = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iNumberOfSizes = udtRuleTable.iBaseSize To iSizeCount - 1
                            Select Case gdSizeIncrements(iNumberOfSizes)
                                Case 1, 1.25 : dCoor = 0.08
                                Case 1.5, 2 : dCoor = 0.16
                                Case 2.5, 3 : dCoor = 0.3
                                Case 3.5, 4 : dCoor = 0.6
                                Case Else : dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        dIncrement = -dIncrement
                    End If
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSizeCount <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            ' The front dart point closes without raising iRule, so the back routine is handed
            ' this point's number.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        End If
        'End Front Dart Point
        '*****************************************************************************

        LeotardBackCALRAFENTableCM(iRule)


        ' The sleeve table follows the back table whichever dart flags are set, and both are given
        ' iRule as it stands at this point.
        SleeveCALRAFENTableCM(iRule)

        Catch ex As Exception
            ' The failing routine's name is taken by reflection and passed with the exception to
            ' GeneralError. The exception is not rethrown, so the caller sees a normal return.
            Dim CurrMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(CurrMethod, ex)

        End Try
    End Sub

#End Region


End Module
