' Builds the grading rules for the bodice front waist darts: three rules, each written as an X row
' and a Y row through AddNewCALRAFENRow. Every row is filled by the same calculation. Each step in
' gdSizeIncrements is mapped to a fixed fraction of udtRuleTable.GradeUnits. For each size, those
' amounts are summed from that size to the base size: positive below the base, zero at it, negated
' above it. sDesc, sCoor, dIncrement and iCoor are not local to the procedure, so each row resets
' them before use, and the caller's rule counter advances through the ByRef iRule.
Partial Module modCreateCALRAFENTables

#Region "Module Working Variables"

    'These local variables are used to create the new rule table
    'They are global So they may be declared only once for
    'the entire module.

#End Region

#Region "Module Working Procedures"

    ''' <summary>
    ''' Advances iRule once before each of the three rules, so the first rule is written with the
    ''' entry value plus one and the caller's counter ends three higher than on entry. The six
    ''' coordinate loops are identical, so every row carries the same list of values. Changing the
    ''' grading of one point means editing only that point's own copy of the loop.
    ''' </summary>
    Friend Sub BodiceWaistDartsCALRAFENTable(ByRef iRule As Integer)
        'Purpose: The purpose of this procedure is to replicate
        '         Pattern Design Master's Body Front Waist Darts
        '         algorithm using local variables and the grading
        '         variables in the master table.

        Dim iCntr1 As Integer = Nothing
        Dim iCntr2 As Integer = Nothing

        ' This number is shared by the X and Y rows that follow, which ties the two rows into one
        ' rule.
        iRule = iRule + 1 'Rule_02

        sDesc = "Front Right Waist Dart"
        ' sCoor is built by concatenation, so it must start empty or the previous row's text would
        ' lead this one.
        sCoor = ""

        Try

            ' Produces one value per size, from index 0 to SizeCount - 1. If SizeCount is 0 the
            ' loop is skipped and the row is still added with an empty coordinate string.
            For iCntr1 = 0 To udtRuleTable.SizeCount - 1
                ' iBaseSize is an index into the size list. The steps read are iCntr1 to iBaseSize
                ' - 1 below the base and iBaseSize to iCntr1 - 1 above it, so with the base in
                ' range the highest step index read is SizeCount - 2.
                If iCntr1 < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' The sum walks upward from the current size to the step just before the base.
                    ' For iCntr1 = iBaseSize - 1 this reads exactly one step.
                    For iCntr2 = iCntr1 To udtRuleTable.iBaseSize - 1
                        ' The step is matched as an exact Double against the listed values. A step
                        ' that matches none of them sets iCoor to 0.
                        Select Case gdSizeIncrements(iCntr2)
                            Case 1, 1.25
                                ' CInt rounds halves to the even integer. With GradeUnits = 100
                                ' the four bands give 3, 6, 12 (from 12.5) and 25. With GradeUnits
                                ' = 16 the first band gives CInt(0.5) = 0, so steps of 1 or 1.25
                                ' add nothing.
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

                        ' iCoor is an Integer, so dIncrement holds a whole number of grade units
                        ' until it is scaled on output.
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Sizes below the base grade by a positive amount: the sum of iCoor over the
                    ' steps to the base. With iBaseSize = 3, iCntr1 = 1 and iCoor = 2 on both
                    ' steps this gives 4.
                ElseIf iCntr1 = udtRuleTable.iBaseSize Then
                    ' The base size is the reference point and always grades by zero.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Starts at the base and stops one short of the current size. For iCntr1 =
                    ' iBaseSize + 1 only step iBaseSize is read.
                    For iCntr2 = udtRuleTable.iBaseSize To iCntr1 - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                    ' Sizes above the base get the same sum with the sign flipped. With iCntr1 =
                    ' 5, iBaseSize = 3 and iCoor = 2 on both steps this gives -4.
                    dIncrement = -dIncrement
                End If
                ' Scales grade units by udtGlobal.dUnits and rounds to udtGlobal.RoundUnits
                ' decimal places. Math.Round without a mode also rounds halves to even. For
                ' example, dIncrement = 4 with dUnits = 0.5 gives 2.
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                ' Adds the separator after every value except the last. With four sizes, the base
                ' at index 2, 2 units per step and dUnits = 1, the string reads "4, 2, 0, -2".
                If iCntr1 <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the X row of the first rule. sSizes is passed unchanged to every row in this
            ' procedure.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The Y row of a rule carries a blank description; only the X row names the point.
            sDesc = " "
            sCoor = ""
            ' Repeats the X calculation step for step, so the Y values equal the X values for
            ' every size.
            For iCntr1 = 0 To udtRuleTable.SizeCount - 1
                If iCntr1 < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iCntr2 = iCntr1 To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                ElseIf iCntr1 = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iCntr2 = udtRuleTable.iBaseSize To iCntr1 - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCntr1 <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Uses the same iRule as the X row above, pairing the two rows.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            ' The next rule starts here. If an exception occurs later, the caller's counter keeps
            ' the increments already made.
            iRule = iRule + 1 'Rule_03

            ' sDesc is replaced rather than appended to, so the previous blank description does
            ' not carry over.
            sDesc = "Front Left Waist Dart"
            sCoor = ""
            For iCntr1 = 0 To udtRuleTable.SizeCount - 1
                If iCntr1 < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iCntr2 = iCntr1 To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                ElseIf iCntr1 = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iCntr2 = udtRuleTable.iBaseSize To iCntr1 - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCntr1 <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the X row of the second rule, using the same values as the first rule.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' Clears both shared strings so the Y row starts from an empty list and a blank
            ' description.
            sDesc = ""
            sCoor = ""
            For iCntr1 = 0 To udtRuleTable.SizeCount - 1
                If iCntr1 < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iCntr2 = iCntr1 To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                ElseIf iCntr1 = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iCntr2 = udtRuleTable.iBaseSize To iCntr1 - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCntr1 <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the Y row of the second rule under the same rule number as its X row.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            ' Third and last rule; after this line iRule holds the value the caller receives.
            iRule = iRule + 1 'Rule_04

            ' The same per-size sums are used for this point as for both dart rows.
            sDesc = "Front Upper Dart Point"
            sCoor = ""
            For iCntr1 = 0 To udtRuleTable.SizeCount - 1
                If iCntr1 < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iCntr2 = iCntr1 To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                ElseIf iCntr1 = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iCntr2 = udtRuleTable.iBaseSize To iCntr1 - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCntr1 <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the X row of the third rule.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' Resets the strings for the final Y row, as before each earlier Y row.
            sDesc = ""
            sCoor = ""
            For iCntr1 = 0 To udtRuleTable.SizeCount - 1
                If iCntr1 < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iCntr2 = iCntr1 To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                ElseIf iCntr1 = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iCntr2 = udtRuleTable.iBaseSize To iCntr1 - 1
                        Select Case gdSizeIncrements(iCntr2)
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
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCntr1 <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' Writes the last of the six rows. After this the procedure returns with no further
            ' state change.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

        Catch ex As Exception
            ' Gets the running method's name by reflection and passes it to GeneralError with the
            ' exception. Rows already written before the failure are not removed, so a partly
            ' built set of rules can remain.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

#End Region

End Module
