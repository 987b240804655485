' Builds the grading rows for shoulder darts and front center darts. Each dart gets an X row and a
' Y row, and each row is a comma-separated list of shifts, one per size, passed to
' AddNewCALRAFENRow. Both methods read shared module-level state: udtRuleTable gives the dart
' flags, size count, base size index and grade units, gdSizeIncrements gives the step between
' neighbouring sizes, and udtGlobal gives the unit scale and rounding. They also use the shared
' sDesc, sCoor, dIncrement and iCoor as scratch. The caller's rule counter iRule is passed ByRef
' and goes up by one per dart, so calling the methods in turn numbers the rules consecutively.
Partial Module modCreateCALRAFENTables

    '********************************************************************************************
    ' Purpose: Adds a row to the datagridview which contains the information for the
    '          shoulder darts
    '********************************************************************************************
    Friend Sub ShoulderDartCALRAFENTable(ByRef iRule As Integer)
        ' When DartTypes(0) is set, iRule goes up twice, first for the front right dart and then
        ' for the front left. Four rows are added: X then Y for each dart. When the flag is off,
        ' nothing is added and iRule keeps its value.
        Dim iRow As Integer = 0
        Dim j As Integer = 0

        Try
            With udtRuleTable

                If .DartTypes(0) = True Then

                    'Create front right shoulder CALRAFEN
                    iRule = iRule + 1
                    sDesc = "Front Right Shoulder Dart"

                    ' The loop below only appends, so sCoor must be cleared before each row, or
                    ' the previous row's text would be prefixed.
                    sCoor = ""

                    ' There is one entry per size index from 0 to SizeCount - 1. The entry at
                    ' iBaseSize is always 0, and other entries grow with their distance from it.
                    For iRow = 0 To .SizeCount - 1

                        If iRow < .iBaseSize Then
                            ' gdSizeIncrements(j) is treated as the step between size j and size j
                            ' + 1. Every index up to the larger of iBaseSize - 1 and SizeCount - 2
                            ' must exist, or the Catch below ends the method part-way through.
                            dIncrement = 0

                            ' Each pass adds its own iCoor. An increment that matches none of the
                            ' cases, such as 1.75, adds 0.
                            For j = iRow To .iBaseSize - 1

                                ' Select Case compares the Double exactly, so a value such as 1.2
                                ' or 2.0001 falls to Case Else. With GradeUnits = 16 the four
                                ' bands give 0.5, 1, 2 and 4.
                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                            ' The shift is the sum of iCoor over the steps to the base size. For
                            ' example, iBaseSize = 2, gdSizeIncrements(0) and (1) = 2 and
                            ' GradeUnits = 16 give iCoor = 1 per step, so size 0 gets 2 and size 1
                            ' gets 1.
                        ElseIf iRow = .iBaseSize Then
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            ' For sizes above the base, the steps from the base up to iRow - 1 are
                            ' summed. With iBaseSize = 2 and SizeCount = 5, size 3 sums
                            ' gdSizeIncrements(2), and size 4 sums indexes 2 and 3.
                            For j = .iBaseSize To iRow - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select

                                dIncrement = dIncrement + iCoor
                            Next

                            ' In this X row, sizes above the base come out negative and sizes
                            ' below come out positive. The Y row below uses the opposite signs.
                            dIncrement = -dIncrement

                        End If

                        ' The shift is scaled by udtGlobal.dUnits and rounded to RoundUnits
                        ' decimal places. Math.Round without a mode rounds a midpoint to the even
                        ' neighbour, so 0.125 at two places gives 0.12. For example, dIncrement =
                        ' 2 and dUnits = 1 give "2".
                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                        ' A separator follows every entry except the last, so three sizes give "a,
                        ' b, c". With SizeCount = 0 the loop never runs, and the row is still
                        ' added with an empty list.
                        If Not iRow = .SizeCount - 1 Then
                            sCoor = sCoor & ", "
                        End If

                    Next

                    ' The dart name goes only on the X row. sSizes is shared module state and is
                    ' not built here.
                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                    ' The Y row of the pair carries a blank description: a single space here, and
                    ' an empty string for the left dart.
                    sDesc = " "

                    sCoor = ""

                    ' The sums match the X loop above. Only the signs differ.
                    For iRow = 0 To .SizeCount - 1

                        If iRow < .iBaseSize Then
                            dIncrement = 0

                            For j = iRow To .iBaseSize - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                            ' In the Y row, sizes below the base are negative and sizes above are
                            ' positive.
                            dIncrement = -dIncrement

                        ElseIf iRow = .iBaseSize Then
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            For j = .iBaseSize To iRow - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                        End If

                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                        If Not iRow = .SizeCount - 1 Then
                            sCoor = sCoor & ", "
                        End If

                    Next

                    ' The Y row reuses the X row's iRule, which ties the two rows to the same
                    ' rule.
                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                    'Create front left shoulder CALRAFEN
                    iRule = iRule + 1

                    ' The left dart uses the same sums and signs as the right dart: in X, positive
                    ' below the base and negative above; in Y, the reverse.
                    sDesc = "Front Left Shoulder Dart"

                    sCoor = ""

                    For iRow = 0 To .SizeCount - 1

                        If iRow < .iBaseSize Then
                            dIncrement = 0

                            For j = iRow To .iBaseSize - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                        ElseIf iRow = .iBaseSize Then
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            For j = .iBaseSize To iRow - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                            ' Sizes above the base are negative in the left dart's X row.
                            dIncrement = -dIncrement
                        End If

                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                        If Not iRow = .SizeCount - 1 Then
                            sCoor = sCoor & ", "
                        End If

                    Next

                    ' This is the X row for the left dart, under the rule number just raised.
                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                    sDesc = ""

                    sCoor = ""

                    For iRow = 0 To .SizeCount - 1

                        If iRow < .iBaseSize Then
                            dIncrement = 0

                            For j = iRow To .iBaseSize - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                            ' Sizes below the base are negative in the left dart's Y row.
                            dIncrement = -dIncrement

                        ElseIf iRow = .iBaseSize Then
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            For j = .iBaseSize To iRow - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                        End If

                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                        If Not iRow = .SizeCount - 1 Then
                            sCoor = sCoor & ", "
                        End If

                    Next

                    ' This Y row ends the shoulder output, so iRule is left two higher than on
                    ' entry.
                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                End If
            End With
        Catch ex As Exception
            ' Any exception is reported to GeneralError with this method's name and is not
            ' rethrown. Rows already passed to AddNewCALRAFENRow are not removed, and iRule keeps
            ' any increments made before the failure.
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try

    End Sub

    '********************************************************************************************
    ' Purpose: Adds rows to the datagridview which contain the information for the
    '          front center darts
    '********************************************************************************************
    Friend Sub CenterDartCALRAFENTable(ByRef iRule As Integer)
        ' When DartTypes(2) is set, two rules are added, top then bottom, each with an X row and a
        ' Y row. No other DartTypes entry is read here.
        Dim i As Integer = 0
        Dim j As Integer = 0

        Try
            With udtRuleTable
                If .DartTypes(2) = True Then

                    iRule = iRule + 1

                    sDesc = "Front Center Top Dart"

                    ' This X row is built from the literal "0" rather than from the size
                    ' increments.
                    sCoor = ""

                    For i = 0 To .SizeCount - 1

                        ' For any iBaseSize other than -3, every size gets "0", so the center dart
                        ' does not move horizontally. For -3 the entries between the separators
                        ' stay empty.
                        If .iBaseSize + 3 <> 0 Then
                            sCoor = sCoor & "0"
                        End If

                        If Not i = .SizeCount - 1 Then
                            sCoor = sCoor & ", "
                        End If


                    Next

                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                    sDesc = ""

                    sCoor = ""

                    ' The Y values come from the same summed steps as the shoulder rows. Sizes
                    ' below the base are positive and sizes above are negative, the same signs as
                    ' the shoulder X rows.
                    For i = 0 To .SizeCount - 1

                        If i < .iBaseSize Then
                            dIncrement = 0

                            For j = i To .iBaseSize - 1

                                ' This uses the same exact-match bands as the shoulder code. An
                                ' increment outside the listed values adds nothing for that step.
                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                        ElseIf i = .iBaseSize Then
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            For j = .iBaseSize To i - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select

                                dIncrement = dIncrement + iCoor
                            Next

                            dIncrement = -dIncrement

                        End If

                        ' The result is scaled and rounded the same way as the shoulder rows, with
                        ' the same comma handling after the last size.
                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                        If Not i = .SizeCount - 1 Then
                            sCoor = sCoor & ", "
                        End If
                    Next

                    ' This is the top dart's Y row under the same rule number as its X row.
                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                    ' The bottom dart gets the next rule number. Its rows are computed exactly
                    ' like the top dart's; only the description differs.
                    iRule = iRule + 1

                    sDesc = "Front Center Bottom Dart"

                    sCoor = ""

                    For i = 0 To .SizeCount - 1

                        ' This is the same zero-filled X row as for the top dart.
                        If .iBaseSize + 3 <> 0 Then
                            sCoor = sCoor & "0"
                        End If

                        If Not i = .SizeCount - 1 Then
                            sCoor = sCoor & ", "
                        End If

                    Next

                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                    sDesc = ""

                    sCoor = ""

                    ' The bottom dart's Y shifts repeat the top dart's signs: positive below the
                    ' base and negative above.
                    For i = 0 To .SizeCount - 1

                        If i < .iBaseSize Then
                            dIncrement = 0

                            For j = i To .iBaseSize - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                        ElseIf i = .iBaseSize Then
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            For j = .iBaseSize To i - 1

                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = (0.03125 * .GradeUnits)
                                    Case 1.5, 2
                                        iCoor = (0.0625 * .GradeUnits)
                                    Case 2.5, 3
                                        iCoor = (0.125 * .GradeUnits)
                                    Case 3.5, 4
                                        iCoor = (0.25 * .GradeUnits)
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next

                            ' Sizes above the base are negative for the bottom dart, as they are
                            ' for the top dart.
                            dIncrement = -dIncrement
                        End If

                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                        If Not i = .SizeCount - 1 Then
                            sCoor = sCoor & ", "
                        End If

                    Next

                    ' After this row, iRule is two higher than on entry.
                    AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                End If

            End With
        Catch ex As Exception
            ' As in the shoulder method, the error is reported by method name and swallowed. Rows
            ' and rule numbers added before the failure stay as they are.
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try

    End Sub


End Module
