' Builds the grading rules for three back sideseam points of a skirt (waist, hip and hem), each as
' an X row and a Y row of per-size offsets sent to AddNewCALRAFENRow. Offsets are measured from
' the base size, which gets 0. A size below the base gets a negative sum of the size steps between
' it and the base, and a size above gets a positive sum. The work runs on module-level state
' shared with the rest of the module: udtRuleTable, gdSizeIncrements, sSizes and the scratch
' variables sDesc, sCoor, dIncrement and dCoor, which are reset before each row. iRule is passed
' by reference, so the caller continues numbering from where this method stops.
Imports System.Globalization

Partial Module modCreateCALRAFENTablesCM

#Region "Skirt Back"

    ''' <summary>
    ''' Adds one to iRule for each point before writing its rows, so the X and Y rows of a point
    ''' share one rule number.
    ''' </summary>
    Friend Sub SkirtBackCALRAFENTableCM(ByRef iRule As Integer)

        Dim iLoop As Integer
        Dim iLoop2 As Integer

        iRule += 1
        sDesc = "Back Sideseam at Waist"
        sCoor = ""

        Try
            'CIRCLE
            'Back Sideseam Point at Waist

            For iLoop = 0 To udtRuleTable.SizeCount - 1 'Create "X" Points
                ' gdSizeIncrements(k) acts as the step between size k and size k+1. A size below
                ' the base sums the steps from itself up to the base, and a size above the base
                ' sums the steps from the base up to itself.
                If iLoop < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iLoop2 = iLoop To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iLoop2)
                    Next
                    ' The X shift is a quarter of the summed step. For example, with base 2,
                    ' increments 2 and 2 at indices 0 and 1, and GradeUnits 1, size 0 gets -(4 * 1
                    ' / 4) = -1 and size 1 gets -0.5.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                    sCoor += dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iLoop = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' The base value is appended with & rather than invariant formatting, and a
                    ' zero prints as "0" either way.
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iLoop2 = udtRuleTable.iBaseSize To iLoop - 1
                        dIncrement += gdSizeIncrements(iLoop2)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor += dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                ' A separator follows every value but the last, giving one comma-separated entry
                ' per size.
                If iLoop <> udtRuleTable.SizeCount - 1 Then sCoor += ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The description is cleared so that only the X row of a point carries it.
            sDesc = ""
            sCoor = ""
            For iLoop = 0 To udtRuleTable.SizeCount - 1 'Create "Y" Points
                If iLoop < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iLoop2 = iLoop To udtRuleTable.iBaseSize - 1
                        ' The step size picks a fixed Y offset per step. An increment outside the
                        ' listed values gives 0.
                        Select Case gdSizeIncrements(iLoop2)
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
                    ' The offsets of the steps are summed. For example, with base 2, size 0 and
                    ' increments 1.5 and 2, the result is -(0.16 + 0.16) = -0.32.
                    dIncrement = -dIncrement
                ElseIf iLoop = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Sizes above the base use the same step table with a positive sign.
                    For iLoop2 = udtRuleTable.iBaseSize To iLoop - 1
                        Select Case gdSizeIncrements(iLoop2)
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
                ' Unlike the X rows, the Y offset is scaled by udtGlobal.dUnits and rounded to
                ' udtGlobal.RoundUnits decimals. For example, -0.32 with dUnits 1 and one decimal
                ' gives -0.3.
                sCoor += Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If iLoop <> udtRuleTable.SizeCount - 1 Then
                    sCoor += ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


            ' The hip X row uses the same quarter-step rule as the waist.
            iRule += 1
            'CIRCLE
            sDesc = "Back Sideseam at Hip"
            sCoor = ""
            For iLoop = 0 To udtRuleTable.SizeCount - 1 'Create "X" Points 
                If iLoop < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iLoop2 = iLoop To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iLoop2)
                    Next
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                    sCoor += dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iLoop = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iLoop2 = udtRuleTable.iBaseSize To iLoop - 1
                        dIncrement += gdSizeIncrements(iLoop2)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor += dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If iLoop <> udtRuleTable.SizeCount - 1 Then
                    sCoor += ", "
                End If
            Next iLoop
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            For iLoop = 0 To udtRuleTable.SizeCount - 1 'Create "Y" Points 
                ' The check does not depend on the size, so when it holds, the row is "0" for
                ' every size and the hip point keeps its base height.
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor += "0"
                End If

                If iLoop <> udtRuleTable.SizeCount - 1 Then
                    sCoor += ", "
                End If
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            'CIRCLE
            'Back Sideseam Point at Hem

            sDesc = "Back Sideseam at Hem"
            sCoor = ""
            For iLoop = 0 To udtRuleTable.SizeCount - 1 'Create "X" Points 
                If iLoop < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iLoop2 = iLoop To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iLoop2)
                    Next
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                    sCoor += dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iLoop = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iLoop2 = udtRuleTable.iBaseSize To iLoop - 1
                        dIncrement += gdSizeIncrements(iLoop2)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor += dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If iLoop <> udtRuleTable.SizeCount - 1 Then
                    sCoor += ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The hem Y row moves by half the summed step, with signs reversed from the X rows: a
            ' smaller size gets a positive value and a larger size a negative value. For example,
            ' with base 2, steps 2 and 3 above it and GradeUnits 1, size 4 gets -(5 * 1 / 2) =
            ' -2.5.
            For iLoop = 0 To udtRuleTable.SizeCount - 1 'Create "Y" Points 
                If iLoop < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iLoop2 = iLoop To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iLoop2)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2
                    sCoor += dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf iLoop = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= dIncrement
                Else
                    dIncrement = 0
                    For iLoop2 = udtRuleTable.iBaseSize To iLoop - 1
                        dIncrement += gdSizeIncrements(iLoop2)
                    Next
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)
                    sCoor += dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If iLoop <> udtRuleTable.SizeCount - 1 Then
                    sCoor += ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' When this dart type is set, the lower back dart rules follow the hem rule and are
            ' given the current iRule.
            If udtRuleTable.DartTypes(6) Then
                'Lower Back Horizontal Darts
                LowerBackDartsCALRAFENTableCM(iRule)
            End If
        Catch Ex As Exception
            ' Any exception skips the remaining rows, and rows already added are not removed here.
            ' The error is reported under this method's name.
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, Ex)
        End Try
    End Sub

#End Region

End Module
