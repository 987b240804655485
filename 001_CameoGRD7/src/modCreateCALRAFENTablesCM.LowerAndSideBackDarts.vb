' Builds grading-rule rows for three lower back darts and, when enabled, two side back darts,
' writing one comma-separated list of per-size offsets for X and another for Y under a single rule
' number per dart. Each list is built size by size by summing the steps in gdSizeIncrements
' between that size and udtRuleTable.iBaseSize, so the base size always gets 0 and offsets
' accumulate outward in both directions. A step is either mapped through a fixed band table, then
' scaled by udtGlobal.dUnits and rounded, or used raw and scaled by GradeUnits / 4. Both methods
' share iRule with the caller by reference. They also share sDesc, sCoor, dIncrement and dCoor,
' which are not declared in these methods, so each list is cleared before it is built and handed
' to AddNewCALRAFENRow before the next one starts.
Imports System.Globalization

Partial Module modCreateCALRAFENTablesCM
#Region "Variables"
#End Region
    ''' <summary>
    ''' Adds three rules, one per dart, so the caller's counter ends three higher on success. All
    ''' three darts get identical X and Y lists, because every list here uses the same banded sum:
    ''' negative below the base and positive above it.
    ''' </summary>
    Friend Sub LowerBackDartsCALRAFENTableCM(ByRef iRule As Integer)
        ' iSize indexes sizes and iRow indexes steps between sizes; every loop in the method
        ' reuses both.
        Dim iSize As Integer = 0
        Dim iRow As Integer = 0
        ' Any exception is reported through GeneralError and not rethrown, so rows already added
        ' and increments of iRule made before the failure remain in place.
        Try
            ' The rule number is raised before the first row, so this dart gets the number
            ' following the caller's last one.
            iRule = iRule + 1
            'Back Waist Dart #1
            sDesc = "Back Right Waist Dart"
            ' sCoor collects one value per size in size order, so it has to start empty for each
            ' list.
            sCoor = ""
            ' Every size from index 0 gets an entry. A SizeCount of 0 leaves sCoor empty, and a
            ' row is still added with an empty list.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' gdSizeIncrements(i) acts as the step between size i and size i + 1, so a smaller
                ' size sums the steps from itself up to the one just below the base.
                If iSize < udtRuleTable.iBaseSize Then
                    'Get sum of sizes to base size 
                    dIncrement = 0
                    For iRow = iSize To udtRuleTable.iBaseSize - 1
                        ' Maps a size step to a per-size dart offset: 1 or 1.25 gives 0.08, 1.5 or
                        ' 2 gives 0.16, 2.5 or 3 gives 0.3, and 3.5 or 4 gives 0.6. Any other step
                        ' (for example 1.75) gives 0.
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Sizes below the base get a negative offset equal to the sum of the per-size
                    ' amounts. With base index 3, size index 1 and steps of 2, this gives
                    ' -(0.16 + 0.16) = -0.32.
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' The base size is the reference point and always grades by zero.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Larger sizes sum the steps from the base up to the one just before
                    ' themselves. With base index 2 and size index 4 whose steps are 1.5 and 3,
                    ' this gives 0.16 + 0.3 = 0.46.
                    For iRow = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                ' The offset is multiplied by udtGlobal.dUnits, rounded to udtGlobal.RoundUnits
                ' decimals and formatted with the invariant culture, so the decimal separator is a
                ' period on any locale. With dUnits of 10 and RoundUnits of 2, -0.32 becomes -3.2.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                ' The separator is skipped after the last size, so a three-size list reads like
                ' -3.2, 0, 4.6 with no trailing comma.
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            ' Back Waist Dart x coordinate
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            '  Back Waist Dart y coordinate
            sDesc = " "
            ' The Y list is rebuilt from scratch with the same calculation as the X list, so both
            ' axes of this dart move by the same amount at each size.
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    'Get sum of sizes to base size 
                    dIncrement = 0
                    For iRow = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iRow = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            ' Both rows of a dart carry the same iRule; the description sits on the X row and the
            ' Y row gets a blank one.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            'Back Waist Dart #2
            iRule = iRule + 1
            ' The second dart takes the next rule number and repeats the same banded grading for
            ' both axes.
            sDesc = "Back Left Waist Dart"
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    'Get sum of sizes to base size 
                    dIncrement = 0
                    For iRow = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iRow = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                ' Every value in this method goes through the same unit scaling and rounding, so
                ' changing udtGlobal.RoundUnits or dUnits alters all six lists together.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            ' Back Waist Dart x coordinate
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            '  Back Waist Dart y coordinate
            sDesc = ""
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    'Get sum of sizes to base size 
                    dIncrement = 0
                    For iRow = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iRow = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


            'Back Waist Dart #3
            iRule = iRule + 1
            ' The dart point is graded exactly like the two waist darts, so all three points shift
            ' together at each size.
            sDesc = "Back Dart Point"
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    'Get sum of sizes to base size 
                    dIncrement = 0
                    For iRow = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iRow = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            ' Back Waist Dart x coordinate
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            '  Back Waist Dart y coordinate
            sDesc = ""
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    'Get sum of sizes to base size 
                    dIncrement = 0
                    For iRow = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iRow = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iRow)
                            Case Is = 1, 1.25
                                dCoor = 0.08
                            Case Is = 1.5, 2
                                dCoor = 0.16
                            Case Is = 2.5, 3
                                dCoor = 0.3
                            Case Is = 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next iSize
            ' After this call the caller's iRule holds the last of the three rule numbers written
            ' here.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds two rules for the side back darts only when udtRuleTable.DartTypes(1) is True;
    ''' otherwise it writes nothing and leaves iRule unchanged. Unlike the lower back darts, X and Y
    ''' use different formulas here: X scales the raw steps, and Y uses the band table with its sign
    ''' reversed.
    ''' </summary>
    Friend Sub SideBackDartCALRAFENTableCM(ByRef iRule As Integer)
        Dim iSize As Integer = 0
        Dim iRow As Integer = 0
        Try
            'Dart #1
            If udtRuleTable.DartTypes(1) = True Then
                iRule = iRule + 1
                sDesc = "Back Side Top Dart"
                sCoor = ""
                ' For X the raw step sizes are summed instead of being mapped to bands, so any
                ' step value moves the dart, including values the band table turns into 0.
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        'Get sum of sizes to base size 
                        dIncrement = 0
                        For iRow = iSize To udtRuleTable.iBaseSize - 1
                            dIncrement += gdSizeIncrements(iRow)
                        Next
                        ' Unary minus binds before the multiply and divide. With steps of 2 and 2
                        ' below the base and GradeUnits of 1, this gives -4 * 1 / 4 = -1.
                        dIncrement = -dIncrement * udtRuleTable.GradeUnits / 4
                        ' These X values are written without udtGlobal.dUnits or rounding, so the
                        ' text holds the unrounded Double.
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        ' Zero is appended through implicit string conversion and prints as 0 in
                        ' any culture.
                        sCoor = sCoor & dIncrement
                    Else
                        dIncrement = 0
                        For iRow = udtRuleTable.iBaseSize To iSize - 1
                            dIncrement += gdSizeIncrements(iRow)
                        Next
                        ' Larger sizes get the same quarter-of-GradeUnits scaling with a positive
                        ' sign, so X mirrors in sign about the base.
                        dIncrement = dIncrement * udtRuleTable.GradeUnits / 4

                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                    End If
                    If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next iSize
                ' Dart x coordinate
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
                '  Dart y coordinate
                sDesc = ""
                ' The Y list starts empty again and switches to the band table, scaled by
                ' udtGlobal.dUnits.
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        'Get sum of sizes to base size 
                        dIncrement = 0
                        ' This sum is not negated, unlike the lower back darts, so sizes below the
                        ' base get positive Y offsets. Two steps of 1.25 give 0.08 + 0.08 = 0.16.
                        For iRow = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iRow)
                                Case Is = 1, 1.25
                                    dCoor = 0.08
                                Case Is = 1.5, 2
                                    dCoor = 0.16
                                Case Is = 2.5, 3
                                    dCoor = 0.3
                                Case Is = 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iRow = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(iRow)
                                Case Is = 1, 1.25
                                    dCoor = 0.08
                                Case Is = 1.5, 2
                                    dCoor = 0.16
                                Case Is = 2.5, 3
                                    dCoor = 0.3
                                Case Is = 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' The minus applies to the summed bands, so larger sizes move in the
                        ' negative direction.
                        dIncrement = -dIncrement
                    End If
                    ' Rounding and invariant formatting match the lower back dart lists, so only
                    ' the X lists in this method skip the unit scale.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                    If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next iSize
                ' The Y row shares the X row's rule number and has a blank description.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                'Dart #2
                iRule = iRule + 1
                ' The bottom dart uses the same X and Y formulas as the top dart, so both move by
                ' identical amounts at each size.
                sDesc = "Back Side Bottom Dart"
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        'Get sum of sizes to base size 
                        dIncrement = 0
                        For iRow = iSize To udtRuleTable.iBaseSize - 1
                            dIncrement += gdSizeIncrements(iRow)
                        Next
                        ' A single step of 3 below the base with GradeUnits of 2 gives -3 * 2 / 4
                        ' = -1.5.
                        dIncrement = -dIncrement * udtRuleTable.GradeUnits / 4
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        sCoor = sCoor & dIncrement
                    Else
                        dIncrement = 0
                        For iRow = udtRuleTable.iBaseSize To iSize - 1
                            dIncrement += gdSizeIncrements(iRow)
                        Next
                        dIncrement = dIncrement * udtRuleTable.GradeUnits / 4

                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                    End If
                    If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next iSize
                ' The bottom dart's X row goes out under the second rule number raised in this
                ' method.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
                sDesc = ""
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        'Get sum of sizes to base size 
                        dIncrement = 0
                        For iRow = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iRow)
                                Case Is = 1, 1.25
                                    dCoor = 0.08
                                Case Is = 1.5, 2
                                    dCoor = 0.16
                                Case Is = 2.5, 3
                                    dCoor = 0.3
                                Case Is = 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iRow = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(iRow)
                                Case Is = 1, 1.25
                                    dCoor = 0.08
                                Case Is = 1.5, 2
                                    dCoor = 0.16
                                Case Is = 2.5, 3
                                    dCoor = 0.3
                                Case Is = 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' Larger sizes get negative Y offsets here, the reverse of the waist dart
                        ' rules.
                        dIncrement = -dIncrement
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                    If iSize <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next iSize
                ' On success with the dart type enabled, the caller's iRule ends two higher than
                ' on entry.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            End If
        Catch ex As Exception
            ' Errors are reported through GeneralError with this method's name and are not
            ' rethrown, so the caller continues with whatever rows and rule numbers were already
            ' produced.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
