' Builds grading-rule rows for front neck darts and back waist darts. For each dart point it
' computes one offset per size in udtRuleTable and hands the comma-separated list to
' AddNewCALRAFENRow twice, as an X row and then a Y row, both under one rule number. Each offset
' is the sum of fixed per-step rates looked up from gdSizeIncrements over the steps between that
' size and the base, then scaled by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits. Both
' methods advance the caller's iRule by reference and build rows in the module fields sDesc,
' sCoor, dIncrement and dCoor, so nothing else may write those fields while a call runs. sSizes
' goes to every row unchanged, and neither method sets it.
Partial Module modCreateCALRAFENTablesCM
#Region "Cameo Methods"

    ''' <summary>
    ''' Adds a left and a right front neck dart rule, each as an X row and a Y row that share one
    ''' iRule value, so a call that writes rows advances iRule by two. On both darts, X values are
    ''' positive below the base and negative above it, and Y values take the opposite signs. The
    ''' rate table appears in eight copies here, and a change to one rate must be made in each copy
    ''' or the rows will disagree.
    ''' </summary>
    Friend Sub NeckDartCALRAFENTableCM(ByRef iRule As Integer)
        ' iIncrement is the index of the size whose value is being written; iSize walks the steps
        ' between that size and the base.
        Dim iIncrement As Integer = 0
        Dim iSize As Integer = 0
        Try
            ' SizeCount, iBaseSize and DartTypes are read from udtRuleTable. iBaseSize acts as a
            ' zero-based size index, so if it is SizeCount or more, every size takes the
            ' below-base branch and no entry comes out as 0.
            With udtRuleTable
                ' When this flag is False, the method adds no rows and leaves iRule as the caller
                ' passed it.
                If .DartTypes(3) Then
                    ' iRule is incremented before the first row, so the left dart's rule number is
                    ' the caller's value plus one.
                    iRule += 1
                    sDesc = "Front Neck Left Dart"
                    ' sCoor is a shared field that still holds the last row's text from whatever
                    ' ran before, so it must be emptied before values are appended.
                    sCoor = ""
                    ' One value is appended per size index, from 0 up to SizeCount - 1, in order.
                    ' If SizeCount is 0, the loop is skipped and the row is still added with an
                    ' empty coordinate list.
                    For iIncrement = 0 To .SizeCount - 1
                        ' Sizes below the base are graded by the steps between them and it.
                        If iIncrement < .iBaseSize Then
                            ' dIncrement is a shared field, and each size starts its own sum from
                            ' zero so the totals of earlier sizes do not carry over.
                            dIncrement = 0

                            ' gdSizeIncrements is read from this size up to the step just before
                            ' the base, so it must hold at least iBaseSize entries. Each step
                            ' adds its own dCoor.
                            For iSize = iIncrement To .iBaseSize - 1
                                ' Select Case compares exact Double values. A step such as 1.75
                                ' matches no case and sets dCoor to 0.
                                Select Case gdSizeIncrements(iSize)
                                    Case 1.0, 1.25
                                        dCoor = 0.08
                                    Case 1.5, 2.0
                                        dCoor = 0.16
                                    Case 2.5, 3.0
                                        dCoor = 0.3
                                    Case 3.5, 4.0
                                        dCoor = 0.6
                                    ' Case Else also assigns dCoor, so a rate left over from an
                                    ' earlier step can never be added twice to this sum.
                                    Case Else
                                        dCoor = 0
                                End Select
                                dIncrement = dIncrement + dCoor
                            Next
                            ' The sum of the per-step rates. For example, with base 3, size 1 and
                            ' steps of 1.5 and 2.0, the rate is 0.16 for each and the result is
                            ' 0.16 + 0.16 = 0.32.
                        ElseIf iIncrement = .iBaseSize Then
                            ' The base size is the reference point, so its offset is 0 whatever
                            ' gdSizeIncrements holds.
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            ' Above the base, the steps are read from the base index up to the
                            ' step just before this size. The largest size therefore reads index
                            ' SizeCount - 2, so gdSizeIncrements needs at least SizeCount - 1
                            ' entries.
                            For iSize = .iBaseSize To iIncrement - 1
                                Select Case gdSizeIncrements(iSize)
                                    Case 1.0, 1.25
                                        dCoor = 0.08
                                    Case 1.5, 2.0
                                        dCoor = 0.16
                                    Case 2.5, 3.0
                                        dCoor = 0.3
                                    Case 3.5, 4.0
                                        dCoor = 0.6
                                    Case Else
                                        dCoor = 0
                                End Select
                                dIncrement = dIncrement + dCoor
                            Next
                            ' Negating makes sizes above the base move the opposite way to those
                            ' below on X. With base 2 and a step of 2.5 at index 2, size 3 gets
                            ' 0.3, which becomes -0.3.
                            dIncrement = -dIncrement
                        End If
                        ' The sum is scaled by dUnits only after all steps are added, then rounded
                        ' to RoundUnits decimals with Math.Round, whose default sends a midpoint
                        ' to the even digit. The invariant culture keeps the decimal mark a
                        ' period, so the ", " separator is never confused with a locale's decimal
                        ' comma.
                        sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        ' The separator follows every value but the last. For example, five sizes
                        ' with base 2, steps 2.0, 2.0, 2.5, 2.5, dUnits 1 and RoundUnits 2 give
                        ' "0.32, 0.16, 0, -0.3, -0.6".
                        If iIncrement <> .SizeCount - 1 Then
                            sCoor += ", "
                        End If
                    Next iIncrement

                    ' Add record to table
                    ' ********************************************************************
                    AddNewCALRAFENRow(sDesc,
                                sSizes, iRule, "X", sCoor)

                    ' The Y row is added with an empty description and the unchanged iRule, so
                    ' only the X row of each rule carries the dart's name.
                    sDesc = ""
                    sCoor = ""

                    ' The Y values use the same per-step sums as X, but the sign moves: sizes
                    ' below the base come out negative and sizes above come out positive.
                    For iIncrement = 0 To .SizeCount - 1
                        If iIncrement < .iBaseSize Then
                            dIncrement = 0

                            For iSize = iIncrement To .iBaseSize - 1
                                Select Case gdSizeIncrements(iSize)
                                    Case 1.0, 1.25
                                        dCoor = 0.08
                                    Case 1.5, 2.0
                                        dCoor = 0.16
                                    Case 2.5, 3.0
                                        dCoor = 0.3
                                    Case 3.5, 4.0
                                        dCoor = 0.6
                                    Case Else
                                        dCoor = 0
                                End Select
                                dIncrement = dIncrement + dCoor
                            Next
                            dIncrement = -dIncrement
                        ElseIf iIncrement = .iBaseSize Then
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            For iSize = .iBaseSize To iIncrement - 1
                                Select Case gdSizeIncrements(iSize)
                                    Case 1.0, 1.25
                                        dCoor = 0.08
                                    Case 1.5, 2.0
                                        dCoor = 0.16
                                    Case 2.5, 3.0
                                        dCoor = 0.3
                                    Case 3.5, 4.0
                                        dCoor = 0.6
                                    Case Else
                                        dCoor = 0
                                End Select
                                dIncrement = dIncrement + dCoor
                            Next
                        End If
                        sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        If iIncrement <> .SizeCount - 1 Then
                            sCoor += ", "
                        End If
                    Next iIncrement

                    ' Add record to table
                    ' ********************************************************************
                    AddNewCALRAFENRow(sDesc,
                                sSizes, iRule, "Y", sCoor)

                    ' The right dart's X and Y loops match the left dart's step for step, so the
                    ' two rules carry identical columns under consecutive rule numbers.
                    iRule += 1
                    sDesc = "Front Neck Right Dart"
                    sCoor = ""

                    For iIncrement = 0 To .SizeCount - 1
                        If iIncrement < .iBaseSize Then
                            dIncrement = 0

                            For iSize = iIncrement To .iBaseSize - 1
                                Select Case gdSizeIncrements(iSize)
                                    Case 1.0, 1.25
                                        dCoor = 0.08
                                    Case 1.5, 2.0
                                        dCoor = 0.16
                                    Case 2.5, 3.0
                                        dCoor = 0.3
                                    Case 3.5, 4.0
                                        dCoor = 0.6
                                    Case Else
                                        dCoor = 0
                                End Select
                                dIncrement = dIncrement + dCoor
                            Next
                        ElseIf iIncrement = .iBaseSize Then
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            For iSize = .iBaseSize To iIncrement - 1
                                Select Case gdSizeIncrements(iSize)
                                    Case 1.0, 1.25
                                        dCoor = 0.08
                                    Case 1.5, 2.0
                                        dCoor = 0.16
                                    Case 2.5, 3.0
                                        dCoor = 0.3
                                    Case 3.5, 4.0
                                        dCoor = 0.6
                                    Case Else
                                        dCoor = 0
                                End Select
                                dIncrement = dIncrement + dCoor
                            Next
                            dIncrement = -dIncrement
                        End If
                        sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        If iIncrement <> .SizeCount - 1 Then
                            sCoor += ", "
                        End If
                    Next iIncrement

                    ' Add record to table
                    ' ********************************************************************
                    AddNewCALRAFENRow(sDesc,
                                sSizes, iRule, "X", sCoor)

                    sDesc = ""
                    sCoor = ""

                    ' Right dart Y row, with the same signs as the left dart's Y row: negative
                    ' below the base and positive above it.
                    For iIncrement = 0 To .SizeCount - 1
                        If iIncrement < .iBaseSize Then
                            dIncrement = 0

                            For iSize = iIncrement To .iBaseSize - 1
                                Select Case gdSizeIncrements(iSize)
                                    Case 1.0, 1.25
                                        dCoor = 0.08
                                    Case 1.5, 2.0
                                        dCoor = 0.16
                                    Case 2.5, 3.0
                                        dCoor = 0.3
                                    Case 3.5, 4.0
                                        dCoor = 0.6
                                    Case Else
                                        dCoor = 0
                                End Select
                                dIncrement = dIncrement + dCoor
                            Next
                            dIncrement = -dIncrement
                        ElseIf iIncrement = .iBaseSize Then
                            dIncrement = 0
                        Else
                            dIncrement = 0

                            For iSize = .iBaseSize To iIncrement - 1
                                Select Case gdSizeIncrements(iSize)
                                    Case 1.0, 1.25
                                        dCoor = 0.08
                                    Case 1.5, 2.0
                                        dCoor = 0.16
                                    Case 2.5, 3.0
                                        dCoor = 0.3
                                    Case 3.5, 4.0
                                        dCoor = 0.6
                                    Case Else
                                        dCoor = 0
                                End Select
                                dIncrement = dIncrement + dCoor
                            Next
                        End If
                        sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                        If iIncrement <> .SizeCount - 1 Then
                            sCoor += ", "
                        End If
                    Next iIncrement

                    ' Add record to table
                    ' ********************************************************************
                    AddNewCALRAFENRow(sDesc,
                                sSizes, iRule, "Y", sCoor)
                End If
            End With
        Catch e1 As Exception
            ' If an error occurs, then call the general error trap and state the function name
            Dim thisProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Any exception skips the rest of the method, so later rows for this call are not
            ' added. Because iRule is passed by reference, increments already made stay with the
            ' caller.
            GeneralError(thisProc, e1)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Adds three rules: back right waist dart, back left waist dart and back upper dart point,
    ''' each as an X row followed by a Y row under one rule number. No DartTypes flag is checked, so
    ''' every call advances iRule by three and writes six rows. All three rules use the same signs:
    ''' X is negative below the base and positive above it, and Y is positive below and negative
    ''' above. The rate table appears in twelve copies here, and each copy must be edited together.
    ''' </summary>
    Friend Sub BodiceBackWaistDartsCALRAFENTableCM(ByRef iRule As Integer)
        Dim iIncrement As Integer = 0
        Dim iSize As Integer = 0
        ' iRule and sDesc are set before the Try, so the first rule number is taken even if a
        ' later step fails.
        iRule += 1
        sDesc = "Back Right Waist Dart"
        sCoor = ""
        Try

            With udtRuleTable
                ' With a SizeCount of 0, this loop and the others are skipped, and all six rows
                ' are still added with empty coordinate lists.
                For iIncrement = 0 To .SizeCount - 1
                    If iIncrement < .iBaseSize Then
                        dIncrement = 0

                        For iSize = iIncrement To .iBaseSize - 1
                            ' Steps from this size up to the one before the base are summed. A
                            ' size just below the base reads only gdSizeIncrements(iBaseSize - 1).
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' With base 3, size 1 and steps of 1.5 and 2.0 before the base, this gives
                        ' -(0.16 + 0.16) = -0.32.
                        dIncrement = -dIncrement
                    ElseIf iIncrement = .iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0

                        ' Sizes above the base keep a positive X sum. With base 2 and steps of 2.5
                        ' and 3.0 at indexes 2 and 3, size 4 gets 0.3 + 0.3 = 0.6.
                        For iSize = .iBaseSize To iIncrement - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    End If
                    ' The scaling, rounding and invariant formatting match the neck rows, so every
                    ' value in this module shares one number format.
                    sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If iIncrement <> .SizeCount - 1 Then
                        sCoor += ", "
                    End If
                Next iIncrement

                ' Add record to table
                ' ********************************************************************
                AddNewCALRAFENRow(sDesc,
                             sSizes, iRule, "X", sCoor)

                sDesc = " "
                ' The Y row reuses the iRule of the X row above it, so the two rows form a single
                ' rule.
                sCoor = ""

                ' On Y the signs reverse against X: sizes below the base stay positive and sizes
                ' above are negated.
                For iIncrement = 0 To .SizeCount - 1
                    If iIncrement < .iBaseSize Then
                        dIncrement = 0

                        For iSize = iIncrement To .iBaseSize - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    ElseIf iIncrement = .iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0

                        For iSize = .iBaseSize To iIncrement - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' With base 2 and a step of 2.5 at index 2, size 3 gets -0.3 here while
                        ' its X value is 0.3.
                        dIncrement = -dIncrement
                    End If
                    sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If iIncrement <> .SizeCount - 1 Then
                        sCoor += ", "
                    End If
                Next iIncrement

                ' Add record to table
                ' ********************************************************************
                AddNewCALRAFENRow(sDesc,
                             sSizes, iRule, "Y", sCoor)

                ' The left waist dart gets the next rule number and is built with the same rates
                ' and signs as the right one, so its columns come out identical.
                iRule += 1
                sDesc = "Back Left Waist Dart"
                sCoor = ""

                ' Left dart X values: negative below the base, 0 at the base, positive above it.
                For iIncrement = 0 To .SizeCount - 1
                    If iIncrement < .iBaseSize Then
                        dIncrement = 0

                        For iSize = iIncrement To .iBaseSize - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        dIncrement = -dIncrement
                    ElseIf iIncrement = .iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0

                        For iSize = .iBaseSize To iIncrement - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    End If
                    sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If iIncrement <> .SizeCount - 1 Then
                        sCoor += ", "
                    End If
                Next iIncrement

                ' Add record to table
                ' ********************************************************************
                AddNewCALRAFENRow(sDesc,
                             sSizes, iRule, "X", sCoor)

                ' The shared fields are cleared again so the Y row starts with no description and
                ' an empty list.
                sDesc = ""
                sCoor = ""

                ' Left dart Y values: positive below the base and negated above it, matching the
                ' right dart's Y row.
                For iIncrement = 0 To .SizeCount - 1
                    If iIncrement < .iBaseSize Then
                        dIncrement = 0

                        For iSize = iIncrement To .iBaseSize - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    ElseIf iIncrement = .iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0

                        For iSize = .iBaseSize To iIncrement - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' Negating only above the base keeps the Y column symmetric to X around
                        ' the base size.
                        dIncrement = -dIncrement
                    End If
                    sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If iIncrement <> .SizeCount - 1 Then
                        sCoor += ", "
                    End If
                Next iIncrement

                ' Add record to table
                ' ********************************************************************
                AddNewCALRAFENRow(sDesc,
                             sSizes, iRule, "Y", sCoor)

                ' Third rule for the upper dart point. It uses the same rates and the same sign
                ' pattern as both waist darts, so a change to one rule's signs leaves it out of
                ' step with the others.
                iRule += 1
                sDesc = "Back Upper Dart Point"
                sCoor = ""

                For iIncrement = 0 To .SizeCount - 1
                    If iIncrement < .iBaseSize Then
                        dIncrement = 0

                        For iSize = iIncrement To .iBaseSize - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        dIncrement = -dIncrement
                    ElseIf iIncrement = .iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0

                        For iSize = .iBaseSize To iIncrement - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    End If
                    sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If iIncrement <> .SizeCount - 1 Then
                        sCoor += ", "
                    End If
                Next iIncrement

                ' Add record to table
                ' ********************************************************************
                AddNewCALRAFENRow(sDesc,
                             sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                ' Upper point Y values: the below-base sum stays positive, and the above-base sum
                ' is negated in the next branch.
                For iIncrement = 0 To .SizeCount - 1
                    If iIncrement < .iBaseSize Then
                        dIncrement = 0

                        For iSize = iIncrement To .iBaseSize - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    ElseIf iIncrement = .iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0

                        For iSize = .iBaseSize To iIncrement - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1.0, 1.25
                                        dCoor = 0.08
                                Case 1.5, 2.0
                                        dCoor = 0.16
                                Case 2.5, 3.0
                                        dCoor = 0.3
                                Case 3.5, 4.0
                                        dCoor = 0.6
                                Case Else
                                        dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' This negation gives sizes above the base negative Y offsets. For
                        ' example, two 1.0 steps past the base give -(0.08 + 0.08) = -0.16.
                        dIncrement = -dIncrement
                    End If
                    sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                    If iIncrement <> .SizeCount - 1 Then
                        sCoor += ", "
                    End If
                Next iIncrement

                ' Add record to table
                ' ********************************************************************
                AddNewCALRAFENRow(sDesc,
                             sSizes, iRule, "Y", sCoor)
            End With
        Catch e1 As Exception
            ' If an error occurs, then call the general error trap and state the function name
            Dim thisProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The method name comes from reflection, so GeneralError reports this method even if
            ' it is renamed. Rows added before the failing step were already passed to
            ' AddNewCALRAFENRow.
            GeneralError(thisProc, e1)
        Finally
        End Try
    End Sub
#End Region
End Module
