' Builds the grading rules for three back-skirt points (sideseam at waist, hip and hem), each as
' an X row and then a Y row passed to AddNewCALRAFENRow, and appends the lower back dart rules
' when that dart type is on. For each point, a size's offset comes from summing gdSizeIncrements
' between that size and the base size, so the base size sits at 0 and smaller sizes take the
' opposite sign from larger ones. Each row's values are joined into one comma-separated string in
' the shared sCoor, with the description in the shared sDesc. iRule is advanced by reference, so
' numbering continues across calls.
Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' iRule is the last rule number used; it is raised once per point before that point's rows are
    ''' written, and the caller sees the final number, including any added by the dart rules.
    ''' </summary>
    Friend Sub SkirtBackCALRAFENTable(ByRef iRule As Integer)
        Dim iSize As Integer = 0
        Dim i As Integer = 0

        iRule = iRule + 1
        sDesc = "Back Sideseam at Waist"
        sCoor = ""

        Try
            ' Sizes before the base sum the increments from their own index up to base-1, and
            ' sizes after the base sum from the base up to their index-1. Example with increments
            ' {2, 2, 2}, base 2 and GradeUnits 100: size 0 sums 4, giving -CInt(400/4) = -100;
            ' size 3 sums 2, giving CInt(200)/4 = 50.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For i = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(i)
                    Next
                    dIncrement = 0 - CInt(dIncrement * udtRuleTable.GradeUnits / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0
                    For i = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(i)
                    Next
                    ' Larger sizes round the product first and then divide by 4, and CInt on the
                    ' next line rounds the quotient again, with half values going to the even
                    ' integer.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If

                ' The separator goes after every value except the last, so the string follows size
                ' order with no trailing comma; an empty size table leaves the string empty.
                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next iSize

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The Y row repeats the rule number with an empty description, so it reads as the
            ' second coordinate of the same point.
            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For i = iSize To udtRuleTable.iBaseSize - 1
                        ' Each increment adds its bracket to dIncrement. An increment outside
                        ' these cases adds 0.
                        Select Case gdSizeIncrements(i)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Brackets are summed step by step rather than looked up on the total; for
                    ' example, steps of 2 and 3 give (0.0625 + 0.125) * GradeUnits, which is then
                    ' negated for a smaller size.
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For i = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(i)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If
                ' Unlike the X rows, which hold whole numbers, the waist Y offset is scaled by
                ' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimal places.
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next iSize

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1
            sDesc = "Back Sideseam at Hip"
            sCoor = ""

            ' Hip X uses the same quarter-of-total rule as the waist X row.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For i = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(i)
                    Next
                    dIncrement = 0 - CInt(dIncrement * udtRuleTable.GradeUnits / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0
                    For i = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(i)
                    Next
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next iSize

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                If udtRuleTable.iBaseSize + 3 Then
                    sCoor = sCoor & "0"
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next iSize

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1
            sDesc = "Back Sideseam at Hem"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For i = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(i)
                    Next
                    dIncrement = 0 - CInt(dIncrement * udtRuleTable.GradeUnits / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0
                    For i = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(i)
                    Next
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next iSize

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' At the hem the Y offset is half the summed increments, with its sign flipped
            ' relative to X: smaller sizes get positive values and larger sizes negative ones.
            ' With the example above, size 0 gives CInt(400/2) = 200 and size 3 gives -(200/2) =
            ' -100.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For i = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(i)
                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else
                    dIncrement = 0
                    For i = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(i)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next iSize

            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Index 6 of DartTypes switches on the lower back dart rules, which take iRule by
            ' reference and continue the numbering after the hem.
            If udtRuleTable.DartTypes(6) = True Then
                Call LowerBackDartsCALRAFENTable(iRule)
            End If

        Catch myException As Exception
            ' Any exception ends the method after it is reported through GeneralError with this
            ' method's name; rows already added are not removed here, and iRule keeps the value it
            ' had reached.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, myException)
        End Try

    End Sub

End Module
