' Builds the grading rules for the back pant piece and writes each one through AddNewCALRAFENRow
' as an X row carrying the description and a Y row with a blank description, both under the same
' rule number. For every rule, the value for each size is measured from the base size, which gets
' 0. Smaller sizes sum the steps in gdSizeIncrements between them and the base, and larger sizes
' sum the steps from the base up. The sum is scaled by GradeUnits and a fraction, with a sign
' chosen per point and axis. The method reads and writes state declared outside it (iRule, sDesc,
' sCoor, dIncrement, iCoor), so iRule keeps counting from wherever earlier code left it, and lower
' back darts are added last only when DartTypes(6) is set.
Imports System.Data.SqlServerCe

Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' Rows are written in a fixed order (waist, hip, hem, inseam, crotch point), with X before Y
    ''' for each, so a failure at any step skips every row after it.
    ''' </summary>
    Friend Sub PantsBackCALRAFENTable()
        Dim i As Integer = 0
        Dim j As Integer = 0


        '      WRITE  BACK SIDESEAM @ WAIST X-COOORDINATE

        iRule += 1
        ' Each rule takes the next number, and its Y row below reuses that number with a blank
        ' description.
        sDesc = "Back Sideseam at Waist"

        ' sCoor is rebuilt from empty for each row, so no values carry over between rows.
        sCoor = ""
        Try
            ' Index i runs over every size, and gdSizeIncrements(j) is read as the step between
            ' size j and size j+1, so sizes above the base read indexes up to SizeCount-2.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    ' Below the base, the summed steps are scaled and divided by 4 before a single
                    ' CInt (which rounds half to even), then negated. Example: with base index 2,
                    ' steps of 2 and GradeUnits 1000, size 0 sums to 4 and gets -CInt(1000) =
                    ' -1000, and size 1 gets -500.
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf i = udtRuleTable.iBaseSize Then
                    ' The base size is written as CStr(0.0), which produces "0".
                    dIncrement = 0.0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0.0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    ' Above the base, the rounding order differs: the scaled sum is rounded first,
                    ' divided by 4.0, then rounded again by the CInt on the next line. Continuing
                    ' the example, size 3 gets CInt(2000)/4.0 = 500 and size 4 gets 1000, so the
                    ' row reads -1000, -500, 0, 500, 1000.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 4.0
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                ' The separator follows every value but the last, so N sizes give N-1 separators.
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            ' sSizes is passed unchanged to every row this method writes.
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            ' write  BACK SIDESEAM @ WAIST Y Coordinate
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For j = i To udtRuleTable.iBaseSize - 1
                        ' Each step adds its own iCoor. An increment that matches none of these
                        ' cases adds 0.
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                ' The step size picks a fixed share of GradeUnits rather than a
                                ' proportional one: 1 or 1.25 gives 1/32, 1.5 or 2 gives 1/16, 2.5
                                ' or 3 gives 1/8, and 3.5 or 4 gives 1/4. Matching is exact on the
                                ' Double value.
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
                    ' Example: with GradeUnits 1000 and two steps of 2 below the base, iCoor =
                    ' CInt(62.5) = 62, and size 0 gets -(62 + 62) = -124 before scaling.
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                Else
                    dIncrement = 0.0
                    ' Above the base, the same lookup is summed without negation; one step of 3.5
                    ' with GradeUnits 1000 adds CInt(250) = 250.
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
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
                ' Unlike the X rows, these Y values are multiplied by udtGlobal.dUnits and rounded
                ' to udtGlobal.RoundUnits decimal places with Math.Round's default half-to-even
                ' rule, so the written value can carry decimals.
                sCoor = sCoor & CStr(System.Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            ' WRITE BACK SIDESEAM @ HIP

            iRule += 1
            ' Hip X uses the same quarter-step formula as the waist, so the two X rows hold
            ' identical values.
            sDesc = "Back Sideseam at Hip"

            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0.0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 4.0
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            ' WRITE BACK SIDESEAM @ HIP  Y-COORDINATE
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                ' The test does not depend on i, so either every entry is "0" or, when iBaseSize +
                ' 3 is 0, every entry is empty between the separators.
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            'WRITE BACK SIDESEAM @ HEM X-COORDINATE

            iRule += 1
            sDesc = "Back Sideseam at Hem"

            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    ' Hem X uses one eighth of the scaled sum, negative below the base and
                    ' positive above it.
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0.0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement += gdSizeIncrements(j)
                    Next

                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8.0
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'WRITE SIDESEAM @ HEM  Y-COORDINATE
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    ' Hem Y reverses the sign pattern of its X row, so smaller sizes get a
                    ' positive half-step sum and larger sizes a negative one. With steps of 2 and
                    ' GradeUnits 1000, the size just below the base gets CInt(1000) = 1000 and the
                    ' size just above gets -1000.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0.0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    ' Above the base, the rounded product is halved, so an odd product leaves .5,
                    ' which the CInt on the next line rounds to even; a product of 1001 gives
                    ' -500.5 and then -500.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            'WRITE BACK INSEAM  X-COORDINATE
            iRule += 1
            sDesc = "Back Inseam at Hem"

            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    ' Inseam X mirrors hem X: it uses an eighth of the sum, positive below the
                    ' base and negative above it.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0.0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'WRITE BACK INSEAM  Y-COORDINATE
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(j)
                    Next

                    ' Inseam Y uses the same positive-below, negative-above half-step rule as hem
                    ' Y, so these two Y rows hold the same values.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0.0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement += gdSizeIncrements(j)
                    Next

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            ' WRITE CROTCH POINT X-COORDINATE

            iRule += 1
            sDesc = "Back Crotch Point"

            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    ' Crotch point X repeats the inseam X formula and gives the same values.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0.0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement += gdSizeIncrements(j)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            ' WRITE CROTCH POINT Y-COORDINATE
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For j = i To udtRuleTable.iBaseSize - 1
                        ' Crotch point Y repeats the waist Y lookup, including 0 for unmatched
                        ' steps, so its row equals the waist Y row.
                        Select Case gdSizeIncrements(j)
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
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                Else
                    dIncrement = 0.0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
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
                ' Scaled by dUnits and rounded the same way as the waist Y row.
                sCoor = sCoor & CStr(System.Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            ' DartTypes(6) gates the lower back darts, which receive the current iRule, the number
            ' used by the crotch point rows.
            If udtRuleTable.DartTypes(6) Then
                LowerBackDartsCALRAFENTable(iRule)
            End If

        Catch ex As Exception
            ' Any exception ends the method: rows already passed to AddNewCALRAFENRow are not
            ' undone here, the rows after the failure are skipped, and GeneralError reports the
            ' error under this method's name.
            Dim currentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub

End Module
