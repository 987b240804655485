' Builds grade-rule rows for back darts. For each enabled dart, it works out a cumulative offset
' from the base size for every size and writes the offsets as an X row and a Y row through
' AddNewCALRAFENRow. Both methods read the module-level rule table (size count, base size index,
' grade units and dart flags) and the shared gdSizeIncrements list. They reuse the module fields
' sDesc, sCoor, dIncrement and iCoor as scratch space, so two calls must not interleave. The ByRef
' iRule counter goes up once per dart before that dart's rows are written, so each X/Y pair shares
' one rule number and the caller gets back the last number used.
Option Strict Off
Option Explicit On
Imports FocusedTextBox
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlServerCe
Imports DevExpress.XtraRichEdit.Fields
Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' Writes a right and a left shoulder dart rule. All four rows use one formula: sizes below the
    ''' base get the negated sum of their step bands, the base gets 0, and sizes above the base get
    ''' the positive sum.
    ''' </summary>
    Friend Sub ShoulderBackDartCALRAFENTable(ByRef iRule As Integer)
        Dim iCtr As Integer
        Dim iBaseSize As Integer

        Try
            ' When this flag is False, no rows are written and iRule comes back unchanged.
            If udtRuleTable.DartTypes(0) Then
                ' Incremented before any row is written, so this dart's X and Y rows both carry
                ' the new number.
                iRule = iRule + 1
                sDesc = "Back Right Shoulder Dart"
                ' sCoor collects one value per size in size order, separated by commas. It is
                ' module state, so it must be emptied before each row or the previous row's list
                ' would be prepended.
                sCoor = ""
                '2) set X-Coord for half back construction
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    ' Sizes below the base size get negative offsets, summed over the steps
                    ' between them and the base.
                    If iCtr < udtRuleTable.iBaseSize Then
                        ' Reset for each size because the module-level dIncrement would otherwise
                        ' still hold the sum from the previous size.
                        dIncrement = 0
                        ' Each pass adds the band of its step.
                        For iBaseSize = iCtr To udtRuleTable.iBaseSize - 1
                            ' An increment not listed in any Case, such as 0.75, adds 0.
                            Select Case gdSizeIncrements(iBaseSize)
                                ' Each Case matches only the exact values listed. Steps of 1 or
                                ' 1.25 give 1/32 of GradeUnits, 1.5 or 2 give 1/16, 2.5 or 3 give
                                ' 1/8, and 3.5 or 4 give 1/4. For example, a step of 1.5 with
                                ' GradeUnits 32 gives 0.0625 * 32 = 2.
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            ' Entry k of gdSizeIncrements is used as the step between size k and
                            ' size k+1, so the loop adds one band per step crossed on the way to
                            ' the base.
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize
                        ' For example, with base 3, size 1, steps of 2 and GradeUnits 16: iCoor =
                        ' 1 per step, so dIncrement = -(1 + 1) = -2.
                        dIncrement = -dIncrement

                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        ' The base size never moves, so its offset is always 0 whatever the
                        ' increments are.
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        ' Sizes above the base sum the steps from the base up to the size before
                        ' them. With base 1, size 3, increments(1) = 1, increments(2) = 3 and
                        ' GradeUnits 16, the sum is 0.5 + 2 = 2.5.
                        For iBaseSize = udtRuleTable.iBaseSize To iCtr - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize
                        ' Sizes above the base keep the positive sum of their steps.

                    End If

                    ' The offset is scaled by udtGlobal.dUnits and then rounded to RoundUnits
                    ' decimals. Math.Round defaults to round-half-to-even, so 2.5 rounded to 0
                    ' decimals becomes 2, not 3.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    ' The separator is skipped after the last size, so SizeCount values give
                    ' SizeCount - 1 commas. With a SizeCount of 0 the loop does not run and an
                    ' empty list is written.
                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If

                Next iCtr

                ' sSizes is read as module state and is not built in this method. The same value
                ' is passed for every row this module writes.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                '3) set Y-Coord for half back construction
                sDesc = " "
                ' The Y row keeps the rule number from the X row and carries a blank description,
                ' so only the X row names the dart.
                sCoor = ""
                ' The Y offsets for the shoulder darts come from the same per-size formula as the
                ' X offsets, so the two lists match value for value.
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    If iCtr < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iBaseSize = iCtr To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize
                        dIncrement = -dIncrement

                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iBaseSize = udtRuleTable.iBaseSize To iCtr - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize

                    End If

                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next iCtr
                ' This completes the right shoulder dart: two rows under one rule number, X first
                ' and then Y.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


                '1) CREATE THE GRADERULE TABLE
                iRule = iRule + 1
                ' The left shoulder dart gets its own rule number, one higher than the right
                ' dart's.
                sDesc = "Back Left Shoulder Dart"
                sCoor = ""
                '2) set X-Coord for half back construction
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    If iCtr < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iBaseSize = iCtr To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize
                        dIncrement = -dIncrement

                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iBaseSize = udtRuleTable.iBaseSize To iCtr - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize

                    End If

                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If

                Next iCtr

                ' The left dart's X list is built exactly like the right dart's, so the two rows
                ' hold the same values under different rule numbers.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                '3) set Y-Coord for half back construction
                sDesc = ""
                sCoor = ""
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    If iCtr < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iBaseSize = iCtr To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize
                        dIncrement = -dIncrement

                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iBaseSize = udtRuleTable.iBaseSize To iCtr - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize

                    End If

                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If

                Next iCtr
                ' Written last. If the dart flag was set and nothing failed, the method has now
                ' added four rows and raised iRule by 2.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


            End If
        Catch ex As Exception
            ' The method's own name is passed to GeneralError. Any rows already added before the
            ' exception stay in place, and iRule keeps any increment already made.
            Dim CurrentProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(CurrentProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Writes a top and a bottom center back dart rule when DartTypes(2) is set. Each has an X row
    ''' of zeros. The top Y row uses the shoulder pattern, and the bottom Y row flips the sign on
    ''' both sides of the base.
    ''' </summary>
    Friend Sub CenterBackDartCALRAFENTable(ByRef iRule As Integer)
        Dim iCtr As Integer
        Dim iBaseSize As Integer

        Try
            If udtRuleTable.DartTypes(2) Then
                ' Incremented before writing, so the top dart's two rows share one rule number.
                iRule = iRule + 1
                sDesc = "Back Center Top Dart"
                sCoor = ""
                '2) set X-Coord for half back construction
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    If udtRuleTable.iBaseSize + 3 Then
                        sCoor = sCoor & "0"
                    End If

                    ' The same separator rule as the other rows applies, so the zero list has
                    ' exactly SizeCount - 1 commas.
                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If

                Next iCtr

                ' For a non-negative base index, each size contributes "0", so with three sizes
                ' this row is "0, 0, 0".
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)


                '3) set Y-Coord for half back construction
                sDesc = ""
                sCoor = ""
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    ' For the top dart, sizes below the base take the negated sum of their steps
                    ' and sizes above take the positive sum, as for the shoulder darts.
                    If iCtr < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iBaseSize = iCtr To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize
                        dIncrement = -dIncrement

                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        ' Above the base, the sum runs from the base index up to iCtr - 1. For
                        ' example, base 0, size 2, two steps of 2 and GradeUnits 16 give 1 + 1 =
                        ' 2.
                        For iBaseSize = udtRuleTable.iBaseSize To iCtr - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize

                    End If

                    ' The value is scaled and rounded the same way as the shoulder dart rows, so
                    ' all rows share units and precision.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next iCtr
                ' The top dart's Y row is written under the same rule number as its X row.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


                '1) CREATE THE GRADERULE TABLE
                iRule = iRule + 1
                ' The bottom dart takes the next rule number after the top dart.
                sDesc = "Back Center Bottom Dart"
                sCoor = ""
                '2) set X-Coord for half back construction
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    If udtRuleTable.iBaseSize + 3 Then
                        sCoor = sCoor & "0"
                    End If

                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If

                Next iCtr

                ' The bottom dart's X row is built by the same loop as the top dart's, so it is
                ' also all zeros.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                '3) set Y-Coord for half back construction
                sDesc = ""
                sCoor = ""
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    ' The below-base sum is built as usual, but it is left positive here instead
                    ' of being negated.
                    If iCtr < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iBaseSize = iCtr To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize
                        ' The bottom dart's Y signs are the reverse of the top dart's: smaller
                        ' sizes move positive. With base 3, size 1 and iCoor 1 per step, the result
                        ' is 1 + 1 = +2.

                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        ' Above the base, the sum is negated afterwards. For example, base 1, size
                        ' 2, a step of 2 and GradeUnits 16 give 0.0625 * 16 = 1, stored as -1.
                        For iBaseSize = udtRuleTable.iBaseSize To iCtr - 1
                            Select Case gdSizeIncrements(iBaseSize)
                                Case Is = 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits
                                Case Is = 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits
                                Case Is = 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits
                                Case Is = 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iBaseSize
                        dIncrement = -dIncrement

                    End If

                    ' Rounding happens after the sign is set, so a below-base and an above-base
                    ' size with equal sums round to values of equal size and opposite sign.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next iCtr
                ' With the flag set and no error, this method has added four rows in total and
                ' raised iRule by 2.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            End If
        Catch ex As Exception
            ' Errors go to GeneralError under this method's name, and any rows already added stay
            ' in place.
            Dim CurrentProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(CurrentProcName, ex)
        End Try
    End Sub
End Module
