' Builds grading rows for back waist darts and back side darts: one X row and one Y row per point,
' each row a comma-separated list with one offset per size, measured from the base size. Both Subs
' read the rule settings in udtRuleTable, the per-step values in gdSizeIncrements and the scaling
' in udtGlobal. They work through the shared variables sDesc, sCoor, dIncrement and iCoor, which
' are not local to these Subs, and hand each finished list to AddNewCALRAFENRow. The caller passes
' a running rule number by reference, and each point raises it once, so a point's X and Y rows
' share one number and the next table continues from the updated count.
Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' Adds three points, each with an X row and a Y row: right waist dart, left waist dart and
    ''' dart point. Every list puts 0 at the base size, the negated running sum of step bands below
    ''' it and the positive running sum above it. For example, with GradeUnits = 32, steps {1, 2, 3,
    ''' 4}, base index 2 and five sizes, the list is -3, -2, 0, 4, 12 before the dUnits scaling.
    ''' </summary>
    Friend Sub LowerBackDartsCALRAFENTable(ByRef iRule As Integer)

        Dim iCtr As Integer = 0
        Dim intRowCtr As Integer = 0

        Try

            ' The rule number is raised before each point's rows, so the X and Y rows of a point
            ' go out under the same value. Because iRule is ByRef, the caller sees all three
            ' increments.
            iRule += 1
            ' These shared variables are overwritten by the next point, so each list must be fully
            ' built and passed on before the next one starts.
            sDesc = "Back Right Waist Dart"
            ' sCoor is built by appending, so it must be cleared before each new list or the
            ' previous values would run into this one.
            sCoor = ""

            ' There is one entry per size, indexed 0 to SizeCount - 1. If SizeCount is 0 the loop
            ' is skipped and an empty list is still passed on below.
            For iCtr = 0 To udtRuleTable.SizeCount - 1
                ' iBaseSize is the index of the base size. If it is at or past SizeCount, every
                ' entry takes this below-base branch and no 0 entry appears.
                If iCtr < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' gdSizeIncrements(i) works as the step between size i and size i + 1, so a
                    ' size below the base sums the steps from its own index up to the one just
                    ' before the base.
                    For intRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                        ' iCoor is an Integer, so each product is rounded to a whole number when
                        ' assigned, with ties going to even. With GradeUnits = 100 the four bands
                        ' give 3.125 -> 3, 6.25 -> 6, 12.5 -> 12 and 25 -> 25. A step value
                        ' outside the listed cases adds 0.
                        Select Case gdSizeIncrements(intRowCtr)
                            Case 1, 1.25
                                ' With GradeUnits = 32 this band is exactly 1, and the three bands
                                ' below give 2, 4 and 8.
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
                        ' The bands are summed as magnitudes, and the sign is applied once after
                        ' the loop.
                        dIncrement = dIncrement + iCoor

                    Next
                    ' Each step adds its own band. For example, with base 3 and size 1, the
                    ' bands of the steps at indexes 1 and 2 are summed, and the sum is negated.
                    dIncrement = -dIncrement
                ElseIf iCtr = udtRuleTable.iBaseSize Then
                    ' The base size gets no offset.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' For a size above the base, this covers the steps from the base up to the
                    ' step just below this size. Each step adds its own band.
                    For intRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                    ' Sizes above the base keep the positive sum; sizes below get it negated.
                End If
                ' The offset in grade units is scaled by dUnits and rounded to RoundUnits decimals
                ' before it is appended as text. For example, -12 with a dUnits of 0.1 and a
                ' RoundUnits of 1 would append -1.2.
                sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                ' A separator follows every entry except the last, giving a list such as "-3, -2,
                ' 0, 4, 12".
                If iCtr <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' The X row carries the point's description, the size list sSizes, the current rule
            ' number and the axis letter.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The Y row takes a blank description, so only the X row names the point. This one
            ' uses a single space, while the later Y rows use an empty string.
            sDesc = " "
            sCoor = ""

            ' The Y list is computed by the same steps as the X list above, so for this point both
            ' rows hold the same offsets.
            For iCtr = 0 To udtRuleTable.SizeCount - 1
                If iCtr < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For intRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                    dIncrement = -dIncrement
                ElseIf iCtr = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For intRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCtr <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' This row uses the same rule number as the X row, since iRule is not raised between
            ' them.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' The left waist dart gets the next rule number.
            iRule += 1

            ' The left dart uses the same bands and signs as the right dart. Nothing here mirrors
            ' the X values between the two sides.
            sDesc = "Back Left Waist Dart"
            sCoor = ""

            For iCtr = 0 To udtRuleTable.SizeCount - 1
                If iCtr < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For intRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                    dIncrement = -dIncrement
                ElseIf iCtr = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For intRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCtr <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' This is the Y row for the left dart, with a blank description as for the right
            ' dart's Y row.
            sDesc = ""
            sCoor = ""

            For iCtr = 0 To udtRuleTable.SizeCount - 1
                If iCtr < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For intRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                    dIncrement = -dIncrement
                ElseIf iCtr = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For intRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCtr <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The dart point uses the same band sums as the two waist dart points, so all six
            ' lists in this Sub come out identical for a given rule table.
            sDesc = "Back Dart Point"
            sCoor = ""

            For iCtr = 0 To udtRuleTable.SizeCount - 1
                If iCtr < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For intRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                    dIncrement = -dIncrement
                ElseIf iCtr = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For intRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCtr <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' This is the Y row for the dart point, computed the same way as its X row.
            sDesc = ""
            sCoor = ""

            For iCtr = 0 To udtRuleTable.SizeCount - 1
                If iCtr < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For intRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                    dIncrement = -dIncrement
                ElseIf iCtr = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For intRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                        Select Case gdSizeIncrements(intRowCtr)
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
                sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If iCtr <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' After this row, iRule has been raised three times in total by this Sub.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

        Catch exc As Exception
            ' Any exception, such as an index past the end of gdSizeIncrements, is reported with
            ' this Sub's name. Rows added before it stay, and iRule keeps whatever increments were
            ' already made.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, exc)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the top and bottom side back dart points, each with an X and a Y row, but only when
    ''' DartTypes(1) is True; otherwise it adds nothing and leaves iRule unchanged. X offsets come
    ''' from the raw step values times GradeUnits divided by 4. Y offsets use the same bands as the
    ''' waist darts, with the signs reversed.
    ''' </summary>
    Friend Sub SideBackDartCALRAFENTable(ByRef iRule As Integer)
        Dim iCtr As Integer = 0
        Dim iRowCtr As Integer = 0

        Try

            If udtRuleTable.DartTypes(1) = True Then
                iRule += 1
                sDesc = "Back Side Top Dart"
                sCoor = ""

                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    If iCtr < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                            ' This adds up the raw step values rather than their bands.
                            dIncrement = dIncrement + gdSizeIncrements(iRowCtr)
                        Next
                        ' Below the base, the quarter is taken before rounding, and the result is
                        ' then negated. With GradeUnits = 32 and steps {1, 2} summed to 3, this
                        ' gives -(96 / 4) = -24.
                        dIncrement = (-CInt((dIncrement * udtRuleTable.GradeUnits) / 4))
                        ' dIncrement already holds a whole number here. This X list is not scaled
                        ' by dUnits or rounded with RoundUnits, unlike the Y lists.
                        sCoor = sCoor & CInt(dIncrement)
                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        ' The base entry appends the 0 directly, with no scaling.
                        sCoor = sCoor & dIncrement
                    Else
                        dIncrement = 0
                        For iRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                            dIncrement = dIncrement + gdSizeIncrements(iRowCtr)
                        Next
                        ' Above the base, the product is rounded first, then divided by 4, and the
                        ' append below rounds again. CInt rounds halves to even, so a product of
                        ' 150 gives 37.5 here and 38 in the list, while 130 gives 32.5 and then
                        ' 32.
                        dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                        sCoor = sCoor & CInt(dIncrement)
                    End If
                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                ' This is the X row for the top side dart, under the newly raised rule number.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                ' The Y list sums bands, not raw steps, so its magnitudes differ from the X list
                ' built just above.
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    If iCtr < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iRowCtr)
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
                        ' The Y sign is reversed compared with the waist darts. Sizes below the
                        ' base keep the positive sum and sizes above get it negated.
                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                            Select Case gdSizeIncrements(iRowCtr)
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
                        ' The magnitude is the sum of the step bands. Only the sign is reversed.
                        dIncrement = -dIncrement
                    End If
                    ' As with the waist darts, the Y offset is scaled by dUnits and rounded to
                    ' RoundUnits decimals.
                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

                ' The bottom dart gets its own rule number. Its X and Y lists repeat the top
                ' dart's calculations exactly.
                iRule += 1

                sDesc = "Back Side Bottom Dart"
                sCoor = ""

                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    If iCtr < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                            dIncrement = dIncrement + gdSizeIncrements(iRowCtr)
                        Next
                        ' This follows the same order as the top dart's X list: divide by 4,
                        ' round, then negate.
                        dIncrement = (-CInt((dIncrement * udtRuleTable.GradeUnits) / 4))
                        sCoor = sCoor & CInt(dIncrement)
                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        sCoor = sCoor & dIncrement
                    Else
                        dIncrement = 0
                        For iRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                            dIncrement = dIncrement + gdSizeIncrements(iRowCtr)
                        Next
                        ' As for the top dart, the product is rounded before the division by 4
                        ' above the base.
                        dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                        sCoor = sCoor & CInt(dIncrement)
                    End If
                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                ' This X row is identical to the top dart's X row, apart from its description and
                ' rule number.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""

                ' Sizes below the base keep the positive band sum here, matching the top dart's Y
                ' list.
                For iCtr = 0 To udtRuleTable.SizeCount - 1
                    If iCtr < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For iRowCtr = iCtr To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iRowCtr)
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
                    ElseIf iCtr = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For iRowCtr = udtRuleTable.iBaseSize To iCtr - 1
                            Select Case gdSizeIncrements(iRowCtr)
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
                        ' Only the above-base branch negates in this list.
                        dIncrement = -dIncrement
                    End If
                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                    If iCtr <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next

                ' This is the last row of the Sub. When the gate is open, iRule ends two higher
                ' than it came in.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            End If

        Catch exc As Exception
            ' Errors are reported the same way as in the waist dart Sub. If one occurs after the
            ' top dart's rows are added, the caller's iRule still holds that increment.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, exc)
        End Try
    End Sub

End Module
