' Builds the front bodice rows of a grade rule table. For each landmark it computes an X and a Y
' offset for every size, relative to the base size, joins them into a comma-separated string and
' hands the row to AddNewCALRAFENRow with the shared size header and the current rule number.
' Offsets come from one of two methods. The lookup method maps each step in gdSizeIncrements to a
' fixed amount, sums the steps between a size and the base, then scales by dUnits and rounds. The
' formula method sums the raw steps and multiplies by GradeUnits over a divisor. Working values
' sit in shared variables that each row resets, so each X row is written before its Y row reuses
' sCoor; dart, back and sleeve routines then continue from iRule.
Imports System.Globalization

Partial Module modCreateCALRAFENTablesCM
    ''' <summary>
    ''' Any exception in the front rows goes to GeneralError, and the rows written before it stay
    ''' written. The back and sleeve routines are called after the Try, so they still run when the
    ''' front rows fail partway.
    ''' </summary>
    Friend Sub BodiceCALRAFENTableCM()

        ' Indexes sizes from 0 to SizeCount - 1. udtRuleTable.iBaseSize is the index of the base
        ' size, whose offset is always 0.
        Dim iSize As Integer = 0
        ' Indexes gdSizeIncrements. The loops below treat entry k as the step between size k and
        ' size k + 1.
        Dim iIncr As Integer = 0

        ' These strings are shared and are appended to, so they must start empty or text from an
        ' earlier call would run into this table.
        sSizes = ""
        sCoor = ""
        sDesc = ""

        Try

            ' Builds the size header once; every row below reuses it. Example: Sizes 8, 10 and 12
            ' give "Size_8, Size_10, Size_12".
            For iSize = 0 To udtRuleTable.SizeCount - 1
                sSizes = sSizes & "Size_" & udtRuleTable.Sizes(iSize).ToString
                ' Leaves out the separator after the last size, so the list has exactly SizeCount
                ' - 1 commas.
                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sSizes = sSizes & ", "
                End If
            Next

            'Center at Neck
            iRule = 1
            ' Rule 1. Every row of this landmark is written under the same rule number, once with
            ' "X" and once with "Y".
            sDesc = "Center at Neck"
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Writes one "0" per size whenever iBaseSize + 3 is not zero, so this X row holds
                ' no horizontal movement.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' The Y row is written with an empty description, so only the X row carries the
            ' landmark name. sCoor is cleared because the X values are already handed off.
            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Each size falls into one of three cases: below the base, which sums the steps
                ' from itself up to the base; the base itself; or above the base, which sums the
                ' steps from the base up to itself.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    ' Table-based grade. Each step's dCoor is added up. A step not in the list
                    ' (e.g. 1.75) adds 0. Matching is exact Double equality.
                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        ' Maps one step to a fixed amount. Pairs of steps share an amount: for
                        ' example, 1.5 and 2 both give 0.16.
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select

                        ' Adds the step's amount to the running total. With steps 1, 2 and 3 the
                        ' total is 0.08 + 0.16 + 0.3 = 0.54.
                        dIncrement = dIncrement + dCoor
                    Next

                    ' The sum is negated. Example: base index 3, size 1, steps 1.5 and 2 give
                    ' -(0.16 + 0.16) = -0.32, before scaling by dUnits and rounding.
                    dIncrement = -dIncrement

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size is the reference point, so its offset is 0 in every row.
                    dIncrement = 0
                Else

                    dIncrement = 0
                    ' For sizes above the base, the loop runs from the base index to iSize - 1.
                    ' Example: base 2 and size 4 sum entries 2 and 3.
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Sizes above the base keep the sum. Example: two sizes up at 0.16 each give
                    ' 0.16 + 0.16 = 0.32.

                End If
                ' Scales the total by dUnits and rounds to RoundUnits places using Math.Round's
                ' default rounding. InvariantCulture keeps "." as the decimal mark, so a comma
                ' never shows up inside a value. Example: -0.32 with dUnits 10 and RoundUnits 1
                ' gives "-3.2".
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the Y row under the same rule number as the X row above.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' Moves to the next rule number, so Center at Waist becomes rule 2.
            iRule = iRule + 1

            'Center at Waist
            sDesc = "Center at Waist"
            ' sCoor was cleared after the previous Y row, but it is reset again here, so this
            ' landmark does not depend on that earlier clear.
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Same all-zero X row as Center at Neck.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' The description is cleared again so the Y row goes out unlabeled.
            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' This uses the same lookup as the neck Y row, but only sizes above the base are
                ' negated below.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    ' Sums the amounts for the steps from this size up to the base. Example: size
                    ' 0, base 2, steps 1 and 1.25 give 0.08 + 0.08 = 0.16.
                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select

                        dIncrement = dIncrement + dCoor
                    Next

                    ' Center at Waist moves opposite to Center at Neck: here smaller sizes keep the
                    ' positive sum, while at the neck it is negated.

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                Else

                    dIncrement = 0
                    ' Sums the amounts for the steps from the base up to this size.
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Example: one size up with a step of 3 gives -0.3 before scaling.
                    dIncrement = -dIncrement

                End If

                ' Scaled, rounded and formatted the same way as every lookup-based value in this
                ' routine.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the waist Y row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' Center at Hem becomes rule 3.
            iRule = iRule + 1

            'Center at Hem
            sDesc = "Center at Hem"
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' The hem X row is also all zeros.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' The hem Y row uses the formula method: raw steps times GradeUnits, divided by 2,
                ' with no lookup.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        ' Adds the raw step values. Unlike the lookup, no step value is ignored
                        ' here.
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next

                    ' Example: steps 2 and 2 below the base with GradeUnits 1 give 4 * 1 / 2 = 2.
                    ' Formula values are neither scaled by dUnits nor rounded.
                    dIncrement = ((dIncrement) * udtRuleTable.GradeUnits / 2)
                    ' Formatted with InvariantCulture so the decimal mark is always ".".
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' Appends 0 with the default conversion. A zero formats as "0" in any culture.
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    ' Sums the raw steps from the base up to this size.
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next
                    ' Sizes above the base are negated. Example: a step of 3 with GradeUnits 2
                    ' gives -(3 * 2) / 2 = -3.
                    dIncrement = -(CDbl(dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If


                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the hem Y row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' Front Shoulder at Neck becomes rule 4.
            iRule = iRule + 1

            'Front Shoulder at Neck
            sDesc = "Front Shoulder at Neck"
            ' The X row of this landmark uses the lookup method, not zeros, so the neck point
            ' moves sideways.
            sCoor = ""
            ' Each size's X value is built in one of the three cases below.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select

                        dIncrement = dIncrement + dCoor
                    Next

                    ' Shoulder at Neck X: smaller sizes keep the positive sum, larger sizes are
                    ' negated. The Y row below uses the opposite signs.

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                Else

                    ' Sizes above the base start from 0 and sum the steps from the base up to
                    ' themselves.
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Example: two sizes up with steps 1 and 1 give -(0.08 + 0.08) = -0.16.
                    dIncrement = -dIncrement

                End If
                ' Scaled by dUnits and rounded to RoundUnits places before it is appended.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' Clears the label and the coordinates before the Y row.
            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Sizes below the base sum the same lookup amounts as the X row.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select

                        dIncrement = dIncrement + dCoor
                    Next

                    ' Smaller sizes are negated here. Example: steps 2 and 2 give -0.32.
                    dIncrement = -dIncrement

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                Else

                    ' Sizes above the base keep the positive sum.
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next

                End If
                ' Scaled and rounded like the X row.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the Y row under the same rule number as its X row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' Front Shoulder at Armscye becomes rule 5.
            iRule = iRule + 1

            'Front Shoulder at Armscye
            sDesc = "Front Shoulder at Armscye"
            ' The X row of this landmark uses the formula method with divisor 8.
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Sizes below the base sum the raw steps from themselves up to the base.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next

                    ' Example: steps 2 and 2 with GradeUnits 1 give 4 * 1 / 8 = 0.5, left
                    ' unrounded.
                    dIncrement = ((dIncrement) * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    ' Sizes above the base start from 0 and sum the raw steps from the base up to
                    ' themselves.
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next
                    ' Negated for sizes above the base. Example: a step of 2 with GradeUnits 1
                    ' gives -0.25.
                    dIncrement = -((CDbl(dIncrement * udtRuleTable.GradeUnits) / 8))
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If


                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' Clears the label and the coordinates before the Y row.
            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' The Y row switches to the lookup method.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select

                        dIncrement = dIncrement + dCoor
                    Next

                    ' Smaller sizes are negated, so the armscye point drops for them, matching the
                    ' shoulder-at-neck Y signs.
                    dIncrement = -dIncrement


                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                Else

                    ' Sizes above the base keep the positive lookup sum.
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next

                End If
                ' Scaled by dUnits and rounded.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the armscye Y row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' Front Mid Armscye becomes rule 6.
            iRule = iRule + 1

            'Front Mid Armscye
            sDesc = "Front Mid Armscye"
            ' The formulas match Front Shoulder at Armscye, so this point grades by the same
            ' amounts.
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next

                    ' Divisor 8, as at the shoulder armscye point. Example: a step of 4 with
                    ' GradeUnits 1 gives 0.5.
                    dIncrement = ((dIncrement) * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next
                    ' Sizes above the base get the negated one-eighth share.
                    dIncrement = -((CDbl(dIncrement * udtRuleTable.GradeUnits) / 8))
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If


                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' Clears the label and the coordinates before the Y row.
            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' The Y row repeats the shoulder armscye lookup: smaller sizes negated, larger
                ' sizes positive.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select

                        dIncrement = dIncrement + dCoor
                    Next

                    ' Example: a step of 1.25 gives -0.08 before scaling.
                    dIncrement = -dIncrement


                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                Else

                    ' Sizes above the base keep the positive lookup sum.
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next

                End If
                ' Scaled by dUnits and rounded.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the mid armscye Y row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' Front Sideseam at Armscye becomes rule 7.
            iRule = iRule + 1

            'Front Sideseam at Armscye
            sDesc = "Front Sideseam at Armscye"
            ' The sideseam X rows use the formula method with divisor 4, twice the share of the
            ' armscye points.
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Sizes below the base sum the raw steps from themselves up to the base.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next

                    ' Example: steps 2 and 2 with GradeUnits 1 give 4 / 4 = 1.
                    dIncrement = ((dIncrement) * udtRuleTable.GradeUnits / 4)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next
                    ' Sizes above the base get the negated quarter share. Example: a step of 2
                    ' gives -0.5 when GradeUnits is 1.
                    dIncrement = -((CDbl(dIncrement * udtRuleTable.GradeUnits) / 4))
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If


                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' Clears the label and the coordinates before the Y row.
            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Writes "0" for each size while iBaseSize + 3 is not zero, so this point has no
                ' vertical movement.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the all-zero Y row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' Front Sideseam at Waist becomes rule 8.
            iRule = iRule + 1

            'Front Sideseam at Waist
            sDesc = "Front Sideseam at Waist"
            ' The X row uses the same quarter-share formula as the armscye sideseam.
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next

                    ' Example: one step of 3 below the base with GradeUnits 2 gives 3 * 2 / 4 =
                    ' 1.5.
                    dIncrement = ((dIncrement) * udtRuleTable.GradeUnits / 4)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next
                    ' Sizes above the base get the negated quarter share.
                    dIncrement = -((CDbl(dIncrement * udtRuleTable.GradeUnits) / 4))
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If


                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' Clears the label and the coordinates before the Y row.
            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Sizes below the base sum the lookup amounts up to the base.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select

                        dIncrement = dIncrement + dCoor
                    Next

                    ' Waist sideseam Y follows the Center at Waist signs: smaller sizes keep the
                    ' positive sum.

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                Else

                    ' Sizes above the base sum the lookup amounts from the base.
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIncr)
                            Case (1), (1.25)
                                dCoor = 0.08
                            Case (1.5), (2)
                                dCoor = 0.16
                            Case (2.5), (3)
                                dCoor = 0.3
                            Case (3.5), (4)
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Example: one size up with a step of 4 gives -0.6 before scaling.
                    dIncrement = -dIncrement

                End If
                ' Scaled by dUnits and rounded.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the waist sideseam Y row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' Front Sideseam at Hip becomes rule 9.
            iRule = iRule + 1

            'Front Sideseam at Hip
            sDesc = "Front Sideseam at Hip"
            ' The X row uses the quarter-share formula again.
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next

                    ' Sizes below the base take a positive quarter of the summed steps times
                    ' GradeUnits.
                    dIncrement = ((dIncrement) * udtRuleTable.GradeUnits / 4)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next
                    ' Sizes above the base take the negated quarter share.
                    dIncrement = -((CDbl(dIncrement * udtRuleTable.GradeUnits) / 4))
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If


                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' Clears the label and the coordinates before the Y row.
            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' The hip Y row is all zeros, like the armscye sideseam row.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the all-zero hip Y row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' Front Sideseam at Hem becomes rule 10.
            iRule = iRule + 1

            'Front Sideseam at Hem
            sDesc = "Front Sideseam at Hem"
            ' The X row uses the quarter-share formula.
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next

                    ' Example: steps 1.5 and 2.5 with GradeUnits 1 give 4 / 4 = 1.
                    dIncrement = ((dIncrement) * udtRuleTable.GradeUnits / 4)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next
                    ' Sizes above the base take the negated quarter share.
                    dIncrement = -((CDbl(dIncrement * udtRuleTable.GradeUnits) / 4))
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            'Write the X Axis Values First
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' Clears the label and the coordinates before the Y row.
            sDesc = ""
            sCoor = ""

            'Write the Y Axis Values Second
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' The hem sideseam Y row uses the half-share formula, matching the Center at Hem Y
                ' row, so the hem line moves evenly.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIncr = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next
                    ' Example: a step of 2 below the base with GradeUnits 1 gives 1.
                    dIncrement = ((dIncrement) * udtRuleTable.GradeUnits / 2)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size gets 0.
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For iIncr = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iIncr)
                    Next
                    ' Sizes above the base take the negated half share.
                    dIncrement = -(CDbl(dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If


                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' iRule is not incremented after this row, so the routines below receive the hem
            ' sideseam's number.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)


            'Now Call the Dart Tables
            If udtRuleTable.DartTypes(0) = True Then ShoulderDartCALRAFENTableCM(iRule)
            ' Each set DartTypes flag runs its own routine in index order, and each receives iRule
            ' as it stands after the front rows.
            If udtRuleTable.DartTypes(1) = True Then SideDartCALRAFENTableCM(iRule)
            If udtRuleTable.DartTypes(2) = True Then CenterDartCALRAFENTableCM(iRule)
            If udtRuleTable.DartTypes(3) = True Then NeckDartCALRAFENTableCM(iRule)
            If udtRuleTable.DartTypes(4) = True Then ArmscyeDartCALRAFENTableCM(iRule)
            ' DartTypes(5) runs the bodice waist darts routine. DartTypes(6) has no routine here;
            ' it only affects the check below.
            If udtRuleTable.DartTypes(5) = True Then BodiceWaistDartsCALRAFENTableCM(iRule)

            ' The Front Dart Point rule is written only when neither DartTypes(5) nor DartTypes(6)
            ' is set.
            If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then

                'Rule for the location of the point of the Dart Apex Location at Princess Seamline
                iRule = iRule + 1

                ' The dart point takes the next rule number, one past the value iRule holds after
                ' the dart routines.
                sDesc = "Front Dart Point"
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    ' Three cases again, but the step table used depends on udtGlobal.iUnits.
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        ' The step table depends on units. iUnits 1 (inches) matches steps 2.5 to
                        ' 6; any other value uses the centimeter steps 1 to 4. A step outside the
                        ' chosen table adds 0.
                        Select Case udtGlobal.iUnits

                            ' Example: with iUnits 1, steps 3 and 4 give 0.08 + 0.16 = 0.24, while
                            ' a step of 1 gives 0.
                            Case 1  'Inches

                                For iIncr = iSize To udtRuleTable.iBaseSize - 1
                                    Select Case gdSizeIncrements(iIncr)
                                        Case (2.5), (3)
                                            dCoor = 0.08
                                        Case (3.5), (4)
                                            dCoor = 0.16
                                        Case (4.5), (5)
                                            dCoor = 0.3
                                        Case (5.5), (6)
                                            dCoor = 0.6
                                        Case Else
                                            dCoor = 0
                                    End Select
                                    dIncrement = dIncrement + dCoor

                                Next

                            ' Any iUnits value other than 1 uses the same lookup as the front
                            ' rows.
                            Case Else  'Centimeters

                                For iIncr = iSize To udtRuleTable.iBaseSize - 1
                                    Select Case gdSizeIncrements(iIncr)
                                        Case (1), (1.25)
                                            dCoor = 0.08
                                        Case (1.5), (2)
                                            dCoor = 0.16
                                        Case (2.5), (3)
                                            dCoor = 0.3
                                        Case (3.5), (4)
                                            dCoor = 0.6
                                        Case Else
                                            dCoor = 0
                                    End Select
                                    dIncrement = dIncrement + dCoor
                                Next
                        End Select

                        ' For the dart point, X and Y take the same signs: smaller sizes keep the
                        ' positive sum, larger sizes are negated.
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        ' The base size gets 0.
                        dIncrement = 0
                    Else
                        ' Sizes above the base use the same iUnits-dependent table.
                        dIncrement = 0
                        Select Case udtGlobal.iUnits

                            Case 1  'Inches

                                For iIncr = udtRuleTable.iBaseSize To iSize - 1
                                    Select Case gdSizeIncrements(iIncr)
                                        Case (2.5), (3)
                                            dCoor = 0.08
                                        Case (3.5), (4)
                                            dCoor = 0.16
                                        Case (4.5), (5)
                                            dCoor = 0.3
                                        Case (5.5), (6)
                                            dCoor = 0.6
                                        Case Else
                                            dCoor = 0
                                    End Select
                                    dIncrement = dIncrement + dCoor

                                Next

                            Case Else  'Centimeters

                                For iIncr = udtRuleTable.iBaseSize To iSize - 1
                                    Select Case gdSizeIncrements(iIncr)
                                        Case (1), (1.25)
                                            dCoor = 0.08
                                        Case (1.5), (2)
                                            dCoor = 0.16
                                        Case (2.5), (3)
                                            dCoor = 0.3
                                        Case (3.5), (4)
                                            dCoor = 0.6
                                        Case Else
                                            dCoor = 0
                                    End Select
                                    dIncrement = dIncrement + dCoor

                                Next

                        End Select

                        ' Example: one size up with an inch step of 5 gives -0.3 before scaling.
                        dIncrement = -dIncrement
                    End If
                    ' Scaled by dUnits and rounded, like the other lookup rows.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)

                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                'Write the X Axis Values First
                AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

                ' Clears the label and the coordinates before the Y row.
                sDesc = ""
                sCoor = ""

                'Write the Y Axis Values Second
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    ' The Y row repeats the X calculation exactly, so the two rows hold the same
                    ' values.
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        Select Case udtGlobal.iUnits

                            Case 1  'Inches

                                For iIncr = iSize To udtRuleTable.iBaseSize - 1
                                    Select Case gdSizeIncrements(iIncr)
                                        Case (2.5), (3)
                                            dCoor = 0.08
                                        Case (3.5), (4)
                                            dCoor = 0.16
                                        Case (4.5), (5)
                                            dCoor = 0.3
                                        Case (5.5), (6)
                                            dCoor = 0.6
                                        Case Else
                                            dCoor = 0
                                    End Select
                                    dIncrement = dIncrement + dCoor

                                Next

                            Case Else  'Centimeters

                                For iIncr = iSize To udtRuleTable.iBaseSize - 1
                                    Select Case gdSizeIncrements(iIncr)
                                        Case (1), (1.25)
                                            dCoor = 0.08
                                        Case (1.5), (2)
                                            dCoor = 0.16
                                        Case (2.5), (3)
                                            dCoor = 0.3
                                        Case (3.5), (4)
                                            dCoor = 0.6
                                        Case Else
                                            dCoor = 0
                                    End Select
                                    dIncrement = dIncrement + dCoor
                                Next
                        End Select

                        ' Same signs as the X row above: smaller sizes keep the positive sum.

                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        ' The base size gets 0.
                        dIncrement = 0
                    Else

                        ' Sizes above the base sum the same table from the base up to themselves.
                        dIncrement = 0
                        Select Case udtGlobal.iUnits

                            Case 1  'Inches

                                For iIncr = udtRuleTable.iBaseSize To iSize - 1
                                    Select Case gdSizeIncrements(iIncr)
                                        Case (2.5), (3)
                                            dCoor = 0.08
                                        Case (3.5), (4)
                                            dCoor = 0.16
                                        Case (4.5), (5)
                                            dCoor = 0.3
                                        Case (5.5), (6)
                                            dCoor = 0.6
                                        Case Else
                                            dCoor = 0
                                    End Select
                                    dIncrement = dIncrement + dCoor

                                Next

                            Case Else  'Centimeters

                                For iIncr = udtRuleTable.iBaseSize To iSize - 1
                                    Select Case gdSizeIncrements(iIncr)
                                        Case (1), (1.25)
                                            dCoor = 0.08
                                        Case (1.5), (2)
                                            dCoor = 0.16
                                        Case (2.5), (3)
                                            dCoor = 0.3
                                        Case (3.5), (4)
                                            dCoor = 0.6
                                        Case Else
                                            dCoor = 0
                                    End Select
                                    dIncrement = dIncrement + dCoor
                                Next

                        End Select
                        ' Negated for sizes above the base, as in the X row.
                        dIncrement = -dIncrement

                    End If
                    ' Scaled by dUnits and rounded.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)

                    If iSize <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                ' Writes the dart point Y row under the same rule number as its X row.
                AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            End If

        Catch exErr As Exception
            ' Takes the running method's name through reflection so the error report names this
            ' routine.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Hands the name and the exception to GeneralError. Execution then continues to the
            ' back and sleeve calls.
            GeneralError(sProcName, exErr)
        End Try

        ' Called after the Try whether or not the front rows succeeded, and given iRule so the
        ' back rules follow on from it.
        BodiceBackCALRAFENTableCM(iRule)
        ' Runs after the back table and also receives iRule.
        SleeveCALRAFENTableCM(iRule)


    End Sub
End Module
