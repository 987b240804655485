' Builds the grading rules for the back pattern of a leotard. Each grade point gets an X row and
' then a Y row of per-size offsets from the base size, sent through AddNewCALRAFENRow. Both rows
' share one rule number, and the description appears only on the X row. Offsets come from one of
' two methods. The first looks up a fixed step for each size increment and scales the sum by
' dUnits. The second takes a fraction of the summed increments, times GradeUnits, as whole
' numbers. The method reads shared state (udtRuleTable, gdSizeIncrements, udtGlobal, sSizes) and
' reuses the module-level buffers sDesc, sCoor, dIncrement and iCoor, so these must be set up
' before the call. After the body points it passes iRule on to the dart routines chosen by
' DartTypes, or writes a back dart point itself.
Imports CameoGRD7.modGlobals
Imports CameoGRD7.modStructures

Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' iRule is the caller's running rule counter. It is taken ByRef, so every increment made here,
    ''' and anything the dart routines called at the end do with it, is seen by the caller. The
    ''' first rule written here is numbered one above the value passed in.
    ''' </summary>
    Friend Sub LeotardBackCALRAFENTable(ByRef iRule As Integer)

        ' iSide indexes the size whose offset is being written, from 0 to SizeCount - 1. iSize
        ' walks the steps between that size and the base. gdSizeIncrements(i) is read as the step
        ' between size i and size i + 1.
        Dim iSide As Integer = 0
        Dim iSize As Integer = 0

        ' The counter is advanced once per grade point, not once per row, so the X and Y rows that
        ' follow share this number.
        iRule += 1
        ' sDesc and sCoor are module-level buffers shared with AddNewCALRAFENRow and the other
        ' table builders. Each point must reset sCoor before its loop, or the previous point's
        ' list would be carried into this row.
        sDesc = "Back Shoulder at Neck"
        sCoor = ""
        Try

            ' This is the fixed-step method. The lookup-table steps between a size and base are
            ' summed, then scaled by dUnits and rounded to RoundUnits places.
            For iSide = 0 To udtRuleTable.SizeCount - 1
                '**** Back Pattern - X COOR -> Neck at Shoulder Seam - Back Width
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    ' Each pass adds its step. Case matching is exact on Double values, so an
                    ' increment such as 1.75 matches nothing and adds 0.
                    For iSize = iSide To udtRuleTable.iBaseSize - 1
                        ' Steps outside the listed values, such as 0.5 or 5, fall to Case Else.
                        ' They add nothing to the offset.
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                ' Each step's contribution is a fixed fraction times GradeUnits.
                                ' For example, with GradeUnits 32 an increment of 1 gives 1 and an
                                ' increment of 3 gives 4.
                                iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                            Case Else
                                iCoor = 0
                        End Select
                        ' The contributions are summed over every step between iSide and the base,
                        ' so a size two steps from base moves by both steps together.
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    ' Worked example: with base 4, iSide 1, increments of 2 at indexes 1 to 3 and
                    ' GradeUnits 100, iCoor is 6 (6.25 rounded into the Integer) and the offset is
                    ' -(6 + 6 + 6) = -18 before dUnits and rounding.
                    dIncrement = -dIncrement
                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                Else
                    'Larger than Base
                    dIncrement = 0
                    ' Sizes above the base sum the steps from the base up to iSide - 1 and keep a
                    ' positive sign. For example, with base 2, iSide 4, increments 1 and 3 at
                    ' indexes 2 and 3, and GradeUnits 32, the sum is 1 + 4 = 5.
                    For iSize = udtRuleTable.iBaseSize To iSide - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                End If

                ' The summed offset is converted by dUnits and rounded to RoundUnits decimals
                ' before it is appended. For example, 5 with dUnits 0.1 and RoundUnits 2 appends
                ' "0.5". Math.Round throws for a digit count outside 0 to 15, and the Catch below
                ' would then stop the table.
                sCoor &= Math.Round(CDbl(dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)

                ' The separator is skipped after the last size, so the list reads "a, b, c" with
                ' no trailing comma.
                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            ' The X row goes out first. sDesc is then cleared, so the Y row of the same rule
            ' carries no description.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""

            '************************************************
            '**** Back Pattern - Y COOR -> Neck at Shoulder Seam - CB Waist Length
            For iSide = 0 To udtRuleTable.SizeCount - 1
                ' The Y offset of the neck point uses the same fixed steps and the same signs as
                ' its X offset: negative below the base and positive above it.
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    ' The loop bounds match the X pass exactly, so an X entry and a Y entry at the
                    ' same position always describe the same size.
                    For iSize = iSide To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    ' The negation makes every size below the base move in the negative direction.
                    dIncrement = -dIncrement
                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                Else
                    'Larger than Base
                    dIncrement = 0
                    ' With base equal to SizeCount - 1 this branch never runs. With base 0 the
                    ' first branch never runs and every size except the first grows from it.
                    For iSize = udtRuleTable.iBaseSize To iSide - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                End If

                ' The Y values pass through the same dUnits scaling and rounding as the X row, so
                ' both rows of this rule are in the same units.
                sCoor &= Math.Round(CDbl(dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            ' iRule is not advanced between the X and Y calls, so AddNewCALRAFENRow receives the
            ' same rule number with axis "Y".
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' A new grade point begins, so the counter is advanced and the description is set for
            ' the X row.
            sDesc = "Back Shoulder at Armscye"
            sCoor = ""

            '************************************************
            '**** Back Pattern - X COOR -> Armscye at Shoulder Seam - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                ' The armscye X offset uses the proportional method. Raw increments are summed,
                ' multiplied by GradeUnits and divided by 8. The result stays in whole grade units
                ' and is not scaled by dUnits.
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1
                        ' Here each increment is used as it stands, whatever its value. Unlike the
                        ' lookup method, no value is dropped to zero.
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    ' Below the base the quotient is rounded by CInt and then negated. For
                    ' example, increments 2 and 2 with GradeUnits 100 give 400 / 8 = 50, stored as
                    ' -50. CInt rounds halves to even, so 12.5 becomes 12.
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    ' CStr of the CInt value appends a whole number with no decimals.
                    sCoor &= CStr(CInt(dIncrement))
                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    ' The base size always contributes "0".
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1
                        dIncrement += gdSizeIncrements(iSize)
                    Next iSize
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 8
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""

            '************************************************
            '**** Back Pattern - Y COOR -> Armscye at Shoulder Seam - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                ' The Y offset at the shoulder armscye returns to the fixed-step lookup with
                ' dUnits scaling. So the X and Y rows of this rule use different methods and
                ' different units.
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    ' Smaller sizes again get negative Y offsets, as they do at the neck.
                    dIncrement = -dIncrement
                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                End If

                ' The rounding and scaling match the neck rows, so this row's values are decimals
                ' in dUnits, not whole grade units.
                sCoor &= Math.Round(CDbl(dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The mid-armscye point repeats the armscye X method with the same divisor of 8. It
            ' therefore moves as much horizontally as the shoulder at the armscye.
            sDesc = "Back Mid Armscye"
            sCoor = ""

            '************************************************
            '**** Back Pattern - X COOR -> Mid Armscye at 1/2 Armscye Depth - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize

                    ' For example, base 2, iSide 0, increments 1 and 1 and GradeUnits 100 give 200
                    ' / 8 = 25, stored as -25.
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor &= CStr(CInt(dIncrement))

                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    ' Above the base the divided value can have a fraction, such as 1.875. The
                    ' CInt on the next line decides the whole number written.
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 8
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""

            '************************************************
            '**** Back Pattern - Y COOR -> Mid Armscye at 1/2 Armscye Depth - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                ' The Y offsets for mid armscye are the same fixed-step sums as the
                ' shoulder-armscye Y row. For the same increments both rows hold identical lists.
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                    dIncrement = -dIncrement
                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1
                        Select Case gdSizeIncrements(iSize)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next iSize
                End If

                sCoor &= Math.Round(CDbl(dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The side seam points use a divisor of 4, so they move twice as far horizontally per
            ' increment as the armscye points, which use 8.
            sDesc = "Back Sideseam at Armscye"
            sCoor = ""

            '************************************************
            '**** Back Pattern - X COOR -> Sideseam at Armscye - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize

                    ' For example, a sum of 3 with GradeUnits 10 gives 30 / 4 = 7.5, which CInt
                    ' rounds to 8 and negates to -8. A sum of 1 gives 2.5, which rounds to even as
                    ' 2.
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor &= CStr(CInt(dIncrement))

                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    ' For the same sum, the larger side rounds the product first and then the
                    ' quotient. A sum of 1 with GradeUnits 10 becomes 10 / 4 = 2.5 and then 2.
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 4
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""

            '************************************************
            '**** Back Pattern - Y COOR -> Sideseam at Armscye - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                'All Sizes Equal
                If udtRuleTable.iBaseSize + 3 Then
                    ' The literal "0" is appended with no scaling, so the Y row of this point
                    ' holds no vertical movement for the sizes it covers.
                    sCoor &= "0"
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            ' The Y row is still written under the same rule number even though it carries only
            ' zeros, so every point keeps its X and Y pair.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The waist point is graded horizontally the same way as the side seam at the armscye,
            ' using a quarter of the summed increments.
            sDesc = "Back Sideseam at Waist"
            sCoor = ""

            '**** Back Pattern - X COOR -> Sideseam at Waist - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize

                    ' For example, base 3, iSide 1, increments 2 and 2 and GradeUnits 50 give 200
                    ' / 4 = 50, stored as -50.
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor &= CStr(CInt(dIncrement))
                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 4
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""

            '************************************************
            '**** Back Pattern - Y COOR -> Sideseam at Waist - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                'All Sizes Equal
                If udtRuleTable.iBaseSize + 3 Then
                    ' Like the armscye side seam, this row carries a literal zero for each size
                    ' and no computed vertical offset.
                    sCoor &= "0"
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The hip point is the first body point whose Y offset is not zero or a fixed-step
            ' sum. It is a quarter of the summed increments with reversed signs.
            sDesc = "Back Sideseam at Hip"
            sCoor = ""

            '************************************************
            '**** Back Pattern - X COOR -> Sideseam at Hip - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize

                    ' The hip X offset follows the waist and armscye side seam rule: a quarter of
                    ' the summed increments, negative below the base.
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor &= CStr(CInt(dIncrement))

                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 4
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""

            '************************************************
            '**** Back Pattern - Y COOR -> Sideseam at Hip - Back Width
            For iSide = 0 To udtRuleTable.SizeCount - 1
                ' The signs here are the reverse of the X row: sizes below the base get positive Y
                ' values and sizes above get negative ones.
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize

                    ' For example, base 2, iSide 0, increments 2 and 2 and GradeUnits 10 give 40 /
                    ' 4 = 10, stored as +10.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor &= CStr(CInt(dIncrement))

                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    ' The negation is applied to the quotient before the CInt on the next line
                    ' rounds it. For example, a sum of 1 with GradeUnits 10 gives -(10 / 4) =
                    ' -2.5, written as -2.
                    dIncrement = -((CInt(dIncrement * udtRuleTable.GradeUnits)) / 4)
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The leg opening points use half the summed increments for Y. These are the largest
            ' per-increment movements in this method.
            sDesc = "Mid Leg Opening"
            sCoor = ""

            '**** Back Pattern - X COOR -> Mid Leg Opening - CB Length
            For iSide = 0 To udtRuleTable.SizeCount - 1
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize

                    ' The mid leg X offset is a quarter of the summed increments, the same rule as
                    ' the side seam points above.
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor &= CStr(CInt(dIncrement))
                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 4
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""

            '************************************************
            '**** Back Pattern - Y COOR -> Mid Leg Opening - CB Length
            For iSide = 0 To udtRuleTable.SizeCount - 1
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize

                    ' For example, a sum of 3 with GradeUnits 5 gives 15 / 2 = 7.5, which CInt
                    ' rounds to 8. Smaller sizes keep the positive sign on this axis.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor &= CStr(CInt(dIncrement))

                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    dIncrement = -((CInt(dIncrement * udtRuleTable.GradeUnits)) / 2)
                    ' For the same sum on the larger side, -(15 / 2) = -7.5 becomes -8, because
                    ' CInt rounds halves to the even neighbour.
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The inseam point takes an eighth of the summed increments for X and half for Y. Its
            ' Y signs are reversed in the same way as the mid leg point.
            sDesc = "Inseam at Leg Opening"
            sCoor = ""

            '****************************************************
            '**** Back Pattern - X COOR -> Inseam at Leg Opening   
            For iSide = 0 To udtRuleTable.SizeCount - 1
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    ' For example, increments 1 and 1 with GradeUnits 100 give 200 / 8 = 25,
                    ' stored as -25. The horizontal movement is half that of the mid leg opening
                    ' for the same input.
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 8)

                    sCoor &= CStr(CInt(dIncrement))
                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    ' Above the base the product is rounded before the division by 8 and the
                    ' quotient again on the next line. A sum of 1 with GradeUnits 100 gives 12.5,
                    ' written as 12.
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 8
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""

            '****************************************************
            '**** Back Pattern - Y COOR -> Inseam at Leg Opening 
            For iSide = 0 To udtRuleTable.SizeCount - 1
                If iSide < udtRuleTable.iBaseSize Then
                    'Smaller than Base Size
                    dIncrement = 0
                    For iSize = iSide To udtRuleTable.iBaseSize - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize

                    ' This formula matches the mid leg Y row, so for the same increments the two
                    ' points carry identical Y lists.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor &= CStr(CInt(dIncrement))

                ElseIf iSide = udtRuleTable.iBaseSize Then
                    'Base
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    'Larger than Base
                    dIncrement = 0
                    For iSize = udtRuleTable.iBaseSize To iSide - 1

                        dIncrement += gdSizeIncrements(iSize)

                    Next iSize
                    ' For example, a sum of 2 with GradeUnits 5 gives -(10 / 2) = -5.
                    dIncrement = -((CInt(dIncrement * udtRuleTable.GradeUnits)) / 2)
                    sCoor &= CStr(CInt(dIncrement))
                End If

                If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next

            ' This is the last body row. From here the rule counter is handed to the dart
            ' builders.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Each DartTypes flag from 0 to 4 is tested on its own, so several dart routines can
            ' run in turn. All of them receive the same ByRef counter.
            If udtRuleTable.DartTypes(0) = True Then Call ShoulderBackDartCALRAFENTable(iRule)
            If udtRuleTable.DartTypes(1) = True Then Call SideBackDartCALRAFENTable(iRule)
            If udtRuleTable.DartTypes(2) = True Then Call CenterBackDartCALRAFENTable(iRule)
            If udtRuleTable.DartTypes(3) = True Then Call NeckBackDartCALRAFENTable(iRule)
            If udtRuleTable.DartTypes(4) = True Then Call ArmscyeBackDartCALRAFENTable(iRule)
            ' Flags 5 and 6 share one waist dart routine, which runs once even when both are set.
            If udtRuleTable.DartTypes(5) = True Or udtRuleTable.DartTypes(6) = True Then
                Call TorsoBackWaistDartsCALRAFENTable(iRule)
            End If
            ' This condition is the exact complement of the one above. So the back dart point rows
            ' are written only when neither waist dart flag is set, and never alongside
            ' TorsoBackWaistDartsCALRAFENTable.
            If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then
                iRule += 1
                sDesc = "Back Dart Point"
                sCoor = ""

                '************************************************
                '***********************************************
                '**** Back Pattern - X COOR -> Back Dart Point
                For iSide = 0 To udtRuleTable.SizeCount - 1
                    ' The dart point X offset uses the fixed-step lookup and dUnits scaling, with
                    ' negative values below the base.
                    If iSide < udtRuleTable.iBaseSize Then
                        'Smaller than Base Size
                        dIncrement = 0
                        For iSize = iSide To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                                Case 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                                Case 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                                Case 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iSize
                        dIncrement = -dIncrement
                    ElseIf iSide = udtRuleTable.iBaseSize Then
                        'Base
                        dIncrement = 0
                    Else
                        'Larger than Base
                        dIncrement = 0
                        For iSize = udtRuleTable.iBaseSize To iSide - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                                Case 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                                Case 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                                Case 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iSize
                    End If

                    ' As with the neck rows, the offset is scaled and rounded to a decimal, not
                    ' written as a whole grade unit.
                    sCoor &= Math.Round(CDbl(dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)

                    If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
                Next

                ' The X row keeps the "Back Dart Point" description. The next two assignments
                ' blank it for the Y row, which shares the same rule number.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""
                ' The Y loop covers the same sizes in the same order as the X loop, so the two
                ' lists line up entry for entry.
                For iSide = 0 To udtRuleTable.SizeCount - 1
                    If iSide < udtRuleTable.iBaseSize Then
                        'Smaller than Base Size
                        dIncrement = 0
                        For iSize = iSide To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                                Case 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                                Case 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                                Case 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iSize
                        ' The sum is kept positive: the Y offset of the dart point has the
                        ' opposite sign to its X offset, so smaller sizes get a positive value and
                        ' larger sizes a negative one.
                    ElseIf iSide = udtRuleTable.iBaseSize Then
                        'Base
                        dIncrement = 0
                    Else
                        'Larger than Base
                        dIncrement = 0
                        For iSize = udtRuleTable.iBaseSize To iSide - 1
                            Select Case gdSizeIncrements(iSize)
                                Case 1, 1.25
                                    iCoor = 0.03125 * udtRuleTable.GradeUnits    '1/32"
                                Case 1.5, 2
                                    iCoor = 0.0625 * udtRuleTable.GradeUnits     '1/16"
                                Case 2.5, 3
                                    iCoor = 0.125 * udtRuleTable.GradeUnits      '1/8"
                                Case 3.5, 4
                                    iCoor = 0.25 * udtRuleTable.GradeUnits       '1/4"
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next iSize
                        ' Larger sizes get the negative sign on this axis. For example, base 2,
                        ' iSide 3, increment 2 at index 2 and GradeUnits 32 gives 0.0625 × 32 = 2,
                        ' stored as -2 before scaling.
                        dIncrement = -dIncrement
                    End If

                    sCoor &= Math.Round(CDbl(dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)

                    If iSide <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
                Next

                ' This is the final row of the table when no waist darts are selected.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            End If

        Catch ex As Exception
            ' The method name is passed to GeneralError so the failure can be reported against
            ' this table. Rows already added and any rule increments already made stay in place,
            ' and the remaining rows are not written.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
