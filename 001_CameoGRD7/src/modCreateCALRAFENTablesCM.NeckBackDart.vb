' Builds grading rows for a pair of back neck darts when the fourth dart-type flag in udtRuleTable
' is set. It writes four rows through AddNewCALRAFENRow: an X row and a Y row for the left dart,
' then the same pair for the right dart. Each row is a comma-separated list with one offset per
' size, built by summing per-step bands from gdSizeIncrements outward from the base size, then
' scaling and rounding. Working values (sDesc, sCoor, dIncrement, dCoor, sSizes) are module-level
' state shared with other members, so each pass resets what it reuses.
Partial Module modCreateCALRAFENTablesCM

    ''' <summary>
    ''' iRule is ByRef so the caller's rule counter carries on: it rises by two when the flag is set
    ''' (one per dart) and is left alone otherwise, in which case no rows are written.
    ''' </summary>
    Friend Sub NeckBackDartCALRAFENTableCM(ByRef iRule As Integer)

        Dim x As Integer
        Dim Y As Integer

        Try

            ' Index 3 is the fourth dart-type flag; when False the whole method does nothing.
            If udtRuleTable.DartTypes(3) = True Then
                ' Incremented before the first row so the left dart's X and Y rows share this new
                ' rule number.
                iRule = iRule + 1

                'get dart lengths
                sDesc = "Back Neck Left Dart"
                ' sCoor is module state and only ever appended to below, so it must start empty
                ' for each row.
                sCoor = ""

                ' Yields exactly SizeCount values, in size-index order, with the base size at
                ' iBaseSize.
                For x = 0 To udtRuleTable.SizeCount - 1
                    If x < udtRuleTable.iBaseSize Then
                        ' dIncrement is shared and accumulated, so it is cleared for every size.
                        dIncrement = 0
                        ' Each step adds its own band. A step outside the listed cases adds 0.
                        For Y = x To udtRuleTable.iBaseSize - 1
                            ' Select Case on a Double matches exact values only, so a step of 1.75
                            ' lands in Case Else.
                            Select Case gdSizeIncrements(Y)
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
                        ' Sizes below the base get a negative offset that grows with distance. For
                        ' example, base index 2 and gdSizeIncrements(0) = gdSizeIncrements(1) = 2
                        ' give dCoor 0.16 each, so x = 0 yields -(0.16 + 0.16) = -0.32.
                        dIncrement = -dIncrement
                    ElseIf x = udtRuleTable.iBaseSize Then
                        ' The base size is the zero point; every other offset is measured from it.
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        ' Step Y is the gap from size Y to size Y+1, so going up sums steps
                        ' iBaseSize through x-1. With base 2, gdSizeIncrements(2) = 1 and
                        ' gdSizeIncrements(3) = 3.5, x = 4 gives 0.08 + 0.6 = 0.68.
                        For Y = udtRuleTable.iBaseSize To x - 1
                            Select Case gdSizeIncrements(Y)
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

                    ' Scaled by dUnits and rounded to RoundUnits decimals; Math.Round here uses
                    ' banker's rounding, and the invariant culture keeps '.' as the decimal mark
                    ' whatever the machine locale.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    ' The separator goes after every value but the last, so three sizes give "a,
                    ' b, c".
                    If x <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

                Next

                ' sSizes is read from module state as it stands; this method never sets it.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                'get dart lengths
                sDesc = ""
                ' A blank description marks this as the Y companion of the row just written, under
                ' the same rule number.
                sCoor = ""

                ' Same calculation as the X pass, so this Y row holds the same offsets as the X
                ' row.
                For x = 0 To udtRuleTable.SizeCount - 1
                    If x < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Y = x To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(Y)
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
                    ElseIf x = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Y = udtRuleTable.iBaseSize To x - 1
                            Select Case gdSizeIncrements(Y)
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

                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If x <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next

                ' Written under the same iRule as the left dart's X row.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                ' Second increment gives the right dart its own rule number for its X and Y pair.
                iRule = iRule + 1

                'get dart lengths
                sDesc = "Back Neck Right Dart"
                ' Reset again because the previous pass left the left dart's Y values here.
                sCoor = ""

                ' Same calculation as the left dart, so all four rows carry identical offsets.
                For x = 0 To udtRuleTable.SizeCount - 1
                    If x < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Y = x To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(Y)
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
                    ElseIf x = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Y = udtRuleTable.iBaseSize To x - 1
                            Select Case gdSizeIncrements(Y)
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

                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If x <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

                Next

                ' Uses the new rule number from the second increment.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                'get dart lengths
                sDesc = ""
                ' Blank description for the right dart's Y row, as for the left.
                sCoor = ""

                ' Identical to the other three passes.
                For x = 0 To udtRuleTable.SizeCount - 1
                    If x < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Y = x To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(Y)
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
                    ElseIf x = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Y = udtRuleTable.iBaseSize To x - 1
                            Select Case gdSizeIncrements(Y)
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

                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If x <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next

                ' Last of the four rows; after this iRule stands two above its value on entry.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            End If

        Catch ex As Exception

            ' An exception anywhere above ends the method here. Rows already added stay added and
            ' any iRule increment already made stays with the caller, and the method name is
            ' passed so the log shows where it happened.
            Dim StrRtn As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            'log the error
            GeneralError(StrRtn, ex)

        End Try

    End Sub

End Module
