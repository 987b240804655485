' Builds grading rows for the CALRAFEN table: one X row and one Y row for each dart point, each a
' comma-separated list with one signed offset per size. For each size, the offset is summed over
' the size steps in gdSizeIncrements between that size and the base size, so the base size always
' gets 0 and the sign flips across the base. LowerDartsCALRAFENTableCM writes three waist dart
' points, and SideDartCALRAFENTableCM writes two side dart points only when DartTypes(1) is True.
' Both methods work through sDesc, sCoor, dIncrement and dCoor, which are declared outside these
' methods and overwritten on every row. Both also advance the caller's rule counter, so later rows
' continue the numbering where these stop.
Imports System.Globalization
Partial Module modCreateCALRAFENTablesCM

#Region "CUSTOMER2 CAMEO"
    ''' <summary>
    ''' Adds six rows under three consecutive rule numbers, raising iRule by three, so on return
    ''' iRule holds the last number used. Each pass over the sizes maps every step in
    ''' gdSizeIncrements to a stepped dCoor and sums those values toward the base size. The sum is
    ''' then scaled by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits places.
    ''' </summary>
    Friend Sub LowerDartsCALRAFENTableCM(ByRef iRule As Integer)
        Dim iSize As Integer = 0
        Dim iIndex As Integer = 0
        ' The rule number is raised before the first row is added, so on entry the caller's iRule
        ' must hold the last number already used.
        iRule += 1
        sDesc = "Front Right Waist Dart"
        ' sCoor is rebuilt from empty for every row because it is shared state that still holds
        ' the previous row's list.
        sCoor = ""
        Try

            ' Every size from 0 to SizeCount - 1 gets exactly one value, so the list has SizeCount
            ' entries. gdSizeIncrements must therefore hold at least SizeCount - 1 entries, and
            ' reading past its end throws inside the Try.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' Steps run from this size up to the one just below the base, so index i is
                    ' read as the step between size i and size i + 1.
                    For iIndex = iSize To udtRuleTable.iBaseSize - 1
                        ' An increment that matches none of these cases sets dCoor to 0.
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                    ' X is the sum of dCoor over the steps. Example: base 2, size 0, steps 2 and
                    ' 1.5 give dCoor 0.16 each and an X of 0.16 + 0.16 = 0.32.
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size is the zero point of the grade, so its offset is 0 and no step
                    ' is read.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iIndex = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                    ' X is negated above the base. With base 1, size 3 and steps 2.5 and 1 at
                    ' indexes 1 and 2, the sum 0.3 + 0.08 = 0.38 is written as -0.38.
                    dIncrement = -dIncrement
                End If
                ' Invariant culture keeps the decimal mark a period, so a locale that uses a comma
                ' cannot merge digits into the ", " separators. Math.Round rounds halves to even
                ' here, and a RoundUnits outside 0 to 15 throws.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                ' The separator is skipped after the last size, so the list never ends with a
                ' comma.
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize


            ' The X and Y rows of one point share iRule and sSizes; only the axis letter and the
            ' coordinate list differ.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            ' The Y row goes in with a blank description, so the text appears only on the point's
            ' X row.
            sDesc = " "
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIndex = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                    ' Y takes the opposite sign to X, with the sum negated below the base. Example
                    ' with dUnits 1: SizeCount 3, base 1 and steps 1.5 and 2.5 give an X list of
                    ' "0.16, 0, -0.3" and a Y list of "-0.16, 0, 0.3".
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iIndex = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize

            ' Y row for the right waist dart, under the same rule number as its X row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' A new rule number opens the left waist dart, whose offsets are computed with the
            ' same steps, table and signs as the right dart's.
            iRule += 1

            sDesc = "Front Left Waist Dart"
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIndex = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                    ' Same signs as the right dart: X keeps the sum positive below the base and
                    ' negates it above.
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iIndex = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            ' The left dart's X row carries the description; its Y row below is added with a blank
            ' one.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIndex = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                    ' As for the right dart, Y is negative below the base and positive above it.
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iIndex = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            ' Third and last rule number of this method, taken by the dart point.
            iRule += 1
            sDesc = "Front Dart Point"
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIndex = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iIndex = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            ' The dart point's X row keeps the waist darts' signs: positive below the base,
            ' negative above it.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iIndex = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                    ' Negating below the base gives the dart point the same Y list as both waist
                    ' darts for the same inputs.
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iIndex = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iIndex)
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
                    Next iIndex
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            ' Last row of the method; iRule now stands on the dart point's rule number.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        Catch ex As Exception
            ' The error is reported under this method's name, and the Catch itself does not
            ' rethrow. Rows added before the failure are not removed here, and iRule keeps any
            ' increments already made.
            Dim Msg As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the top and bottom side dart points, each under its own rule number, only when
    ''' DartTypes(1) is True; otherwise no rows are added and iRule is left unchanged. Unlike the
    ''' waist darts, the X lists are a quarter of the raw step sum times GradeUnits, while the Y
    ''' lists use the stepped dCoor table.
    ''' </summary>
    Friend Sub SideDartCALRAFENTableCM(ByRef iRule As Integer)
        Dim iSize As Integer = 0
        Dim iIndex As Integer = 0
        Try
            ' Because the test compares with True, any other value skips both side dart points.
            If udtRuleTable.DartTypes(1) = True Then
                iRule += 1
                sDesc = "Front Side Top Dart"
                sCoor = ""
                ' X reads the raw increments rather than the stepped dCoor table.
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iIndex = iSize To udtRuleTable.iBaseSize - 1
                            dIncrement = dIncrement + gdSizeIncrements(iIndex)
                        Next iIndex
                        ' Example with GradeUnits 1: base 2, size 0 and steps 2 and 1.5 sum to
                        ' 3.5, giving 3.5 * 1 / 4 = 0.875.
                        dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                        ' X values are written without dUnits scaling or rounding, unlike the Y
                        ' list.
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        ' CStr of 0 gives "0" under any culture, so this entry matches the
                        ' invariant format of the other entries.
                        sCoor += CStr(dIncrement)
                    Else
                        dIncrement = 0
                        For iIndex = udtRuleTable.iBaseSize To iSize - 1
                            dIncrement = dIncrement + gdSizeIncrements(iIndex)
                        Next iIndex
                        ' Above the base the quarter sum is negated. Base 2, size 3, a step of 2
                        ' at index 2 and GradeUnits 1 give -(2 * 1) / 4 = -0.5.
                        dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 4)
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                    End If
                    If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next iSize

                ' This X row opens the rule for the top side dart.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
                sDesc = ""
                sCoor = ""
                ' Here Y is positive below the base and negative above it, the opposite of the
                ' waist darts' Y.
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iIndex = iSize To udtRuleTable.iBaseSize - 1
                            ' The Y movement uses the same stepped table as the waist darts. An
                            ' increment outside the listed cases sets dCoor to 0.
                            Select Case gdSizeIncrements(iIndex)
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
                        Next iIndex
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iIndex = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(iIndex)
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
                        Next iIndex
                        ' Only sizes above the base are negated, so the Y list runs from positive
                        ' to negative, as the X list does.
                        dIncrement = -dIncrement
                    End If
                    ' Y values are scaled by dUnits and rounded, as in the waist dart rows.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                    If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next iSize
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
                ' The bottom side dart takes the next rule number and repeats the top dart's
                ' formulas, so both points give identical lists for the same inputs.
                iRule += 1
                sDesc = "Front Side Bottom Dart"
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iIndex = iSize To udtRuleTable.iBaseSize - 1
                            dIncrement = dIncrement + gdSizeIncrements(iIndex)
                        Next iIndex
                        ' Same quarter-of-sum rule as the top dart's X row, with the sum kept
                        ' positive below the base.
                        dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        sCoor += CStr(dIncrement)
                    Else
                        dIncrement = 0
                        For iIndex = udtRuleTable.iBaseSize To iSize - 1
                            dIncrement = dIncrement + gdSizeIncrements(iIndex)
                        Next iIndex
                        dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 4)
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                    End If
                    If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next iSize
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
                ' The description is cleared so the bottom dart's Y row carries none.
                sDesc = ""
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iIndex = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iIndex)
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
                        Next iIndex
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iIndex = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(iIndex)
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
                        Next iIndex
                        dIncrement = -dIncrement
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                    If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next iSize
                ' When the side dart points are written, iRule ends on the bottom dart's rule
                ' number.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            End If

        Catch ex As Exception
            ' As in the waist dart method, the failure is reported under this method's name, and
            ' the Catch does not rethrow.
            Dim Msg As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Msg, ex)
        End Try
    End Sub

#End Region 'CUSTOMER2 CAMEO

End Module
