' Builds grade rules for three back-bodice waist-dart points. Each point gets an X row and a Y row
' of per-size offsets measured from the base size. For each size, the offset is the sum of the
' size-step increments between that size and the base. Each step is mapped through a fixed table
' to a fraction of udtRuleTable.GradeUnits, then signed, scaled by udtGlobal.dUnits and rounded.
' The values are joined into sCoor and handed, with sDesc, sSizes and the current rule number, to
' AddNewCALRAFENRow. sDesc, sCoor, dIncrement and iCoor are shared fields reused by every row, so
' each row resets them before it is built.
Imports CameoGRD7.modGlobals
Imports CameoGRD7.modStructures

Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' The caller's running rule number is passed by reference and advanced once per point, three
    ''' times in all. The X and Y rows of one point share a number, and the caller continues from
    ''' the last number used here.
    ''' </summary>
    Friend Sub BodiceBackWaistDartsCALRAFENTable(ByRef iRule As Integer)
        Dim iSize As Integer = 0
        Dim iWork As Integer = 0

        ' The first point takes the next free rule number before any rows are built.
        iRule = iRule + 1

        sDesc = "Back Right Waist Dart"
        ' sCoor must start empty because the size loop only appends to it; a leftover value would
        ' prefix this row with another row's numbers.
        sCoor = ""

        Try

            ' Index k of gdSizeIncrements is the step between size k and size k+1, as the two
            ' inner loop ranges show. If SizeCount is 0 the loop is skipped and the row is still
            ' added with an empty coordinate string.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' Walks the steps from this size up to the base. With base 2 and size 0, it
                    ' sums the steps at indexes 0 and 1.
                    For iWork = iSize To udtRuleTable.iBaseSize - 1
                        ' The Case lists match exact Double values only, so a step such as 1.75
                        ' matches no branch and adds 0.
                        Select Case gdSizeIncrements(iWork)
                            ' With GradeUnits 32, steps of 1 or 1.25 add 1, steps of 1.5 or 2 add
                            ' 2, steps of 2.5 or 3 add 4, and steps of 3.5 or 4 add 8.
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        ' Each step adds its own amount, so a size two steps away gets the sum of
                        ' two possibly different steps, not double one of them.
                        dIncrement = dIncrement + iCoor
                    Next
                    ' X grows with size, so sizes below the base get a negative value. With base
                    ' 2, size 0 and iCoor 31 at each step, the value is -(31 + 31) = -62.
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size always grades by 0, which keeps the base pattern point fixed
                    ' while every other size moves relative to it.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Walks the steps from the base up to this size. With base 2 and size 4, it
                    ' sums the steps at indexes 2 and 3.
                    For iWork = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Sizes above the base keep the positive sum as X. With base 2, size 4 and
                    ' iCoor 31 at each step, the value is 31 + 31 = 62.
                End If

                ' Converts grade units to output units and rounds to RoundUnits decimals with
                ' Math.Round's default round-half-to-even. For example, 3 times 0.25 is 0.75,
                ' which becomes 0.8 at one decimal.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                ' A separator is added after every value except the last, so three sizes produce a
                ' string such as "-2, 0, 2" with no trailing comma.
                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' The X row carries the point's description; the Y row that follows uses the same rule
            ' number.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The Y row gets a blank description so only the X row is labelled, and sCoor is
            ' cleared again before the Y values are appended.
            sDesc = " "
            sCoor = ""

            ' Repeats the same step sums as the X row; only the sign chosen for each side of the
            ' base differs.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iWork = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' The Y signs are the reverse of X: smaller sizes get positive values and
                    ' larger sizes get negative ones. With base 2, size 0 and iCoor 31 at each
                    ' step, the value is 31 + 31 = 62.
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iWork = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Sizes above the base get negative Y values. With base 2, size 4 and 31 per
                    ' step, the value is -62.
                    dIncrement = -dIncrement
                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' The second point starts a new rule number; its X and Y rows share it.
            iRule = iRule + 1

            ' The left dart uses the same step table and the same signs as the right dart: X is
            ' negative below the base and positive above, while Y is the reverse.
            sDesc = "Back Left Waist Dart"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iWork = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Sizes below the base get negative X values for this point as well.
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iWork = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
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

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' Blank description for the Y row, as with the first point; sCoor is reset so this
            ' row's values do not follow the X values.
            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iWork = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        ' No negation here, so Y stays positive below the base, matching the first
                        ' point's Y row.
                        dIncrement = dIncrement + iCoor
                    Next
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iWork = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Sizes above the base get negative Y values.
                    dIncrement = -dIncrement
                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' The third point takes the last rule number this method uses, leaving iRule three
            ' higher than on entry.
            iRule = iRule + 1

            ' The upper dart point is graded with the same step table and sign pattern as both
            ' waist dart points.
            sDesc = "Back Upper Dart Point"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iWork = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Below the base, X is negative, as for the other two points.
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iWork = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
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

            ' Adds the X row of the upper dart point under the third rule number.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The description is cleared so the Y row is unlabelled, and sCoor is reset for the
            ' new values.
            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iWork = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iWork = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iWork)
                            Case 1, 1.25
                                iCoor = udtRuleTable.GradeUnits * (1 / 32)
                            Case 1.5, 2
                                iCoor = udtRuleTable.GradeUnits * (1 / 16)
                            Case 2.5, 3
                                iCoor = udtRuleTable.GradeUnits * (1 / 8)
                            Case 3.5, 4
                                iCoor = udtRuleTable.GradeUnits * (1 / 4)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Above the base, Y is negative, which completes the same sign pattern used by
                    ' the two waist darts.
                    dIncrement = -dIncrement
                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Adds the final Y row; after this call iRule still holds the third point's number for
            ' the caller to advance.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

        Catch ex As Exception
            ' Any exception is reported through GeneralError under this method's name, and the
            ' method then returns. Rows already added stay in place, and iRule keeps every
            ' increment made before the failure.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
