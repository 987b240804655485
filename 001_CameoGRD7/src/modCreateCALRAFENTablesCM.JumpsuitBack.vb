' Builds the grading rules for the back piece of a jumpsuit and appends them to a table through
' AddNewCALRAFENRow, as one X row and one Y row per point. Each row is a comma-separated list with
' one offset per size, and the base size's offset is zero. The offsets come from one of two
' methods. The first sums the raw step sizes in gdSizeIncrements and scales them by GradeUnits
' over 2, 4 or 8. The second looks each step up in a fixed table, sums the results, scales them by
' udtGlobal.dUnits and rounds. The method reads udtRuleTable, udtGlobal, gdSizeIncrements and
' sSizes and writes sDesc, sCoor, dIncrement and dCoor, none of which are declared here. The rule
' counter flows in and out by reference, and the dart routines chosen by udtRuleTable.DartTypes
' run last and continue its numbering.
Imports System.Globalization

Partial Module modCreateCALRAFENTablesCM
    ''' <summary>
    ''' Adds the back-piece rules of the jumpsuit to the grading table. Each key point gets one rule
    ''' number, with an X row followed by a Y row. iRule is passed ByRef and raised by one before
    ''' each point, so afterwards it holds the last number used. The dart routines called at the end
    ''' go on numbering from there.
    ''' </summary>
    Friend Sub JumpsuitBackCALRAFENTableCM(ByRef iRule As Integer)

        ' i walks the sizes and ii walks the steps between one size and the base. Every loop below
        ' reuses both, and each For resets them, so no counter value carries from one row to the
        ' next.
        Dim i As Integer = 0
        Dim ii As Integer = 0

        ' The number is raised before the first row, so this point takes the caller's value plus
        ' one.
        iRule += 1
        ' sDesc is read by AddNewCALRAFENRow as the row's description. The text set here stays
        ' until it is cleared before the Y row of the same point.
        sDesc = "Back Shoulder at Neck"
        ' sCoor must be cleared before each row because the loops only append to it. Without the
        ' reset, the next row's list would start with the whole previous list.
        sCoor = ""

        ' Every point and every dart call sits inside this one Try, so the first exception ends
        ' the method and skips all points not yet built.
        Try
            ' Sizes run from index 0 to SizeCount - 1, and iBaseSize is the index of the base
            ' size, whose entry is 0. Each row holds one value per size, in size order, separated
            ' by ", ", with no separator after the last.
            For i = 0 To udtRuleTable.SizeCount - 1
                ' For sizes below the base, each step from i up to the base takes its dCoor from the
                ' table of step sizes (0 if it matches no case), and the sum is negated. Example:
                ' base 3, i 1, steps 1.5 and 2 give -(0.16 + 0.16) = -0.32 before scaling.
                If i < udtRuleTable.iBaseSize Then
                    ' dIncrement is cleared for each size before the inner loop adds to it.
                    ' Skipping this would fold the previous size's sum into this one.
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        ' Select Case compares the step with exact Double values, so only the
                        ' eight listed steps map to a nonzero dCoor. A step of 1.75 or 5, for
                        ' example, falls to Case Else and adds 0, so that step gives no movement
                        ' in this row.
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6

                            Case Else
                                dCoor = 0
                        End Select
                        ' Each step between this size and the base adds its table value once. For
                        ' example, with three steps of 2.5 below the base, the smallest size sums
                        ' to 0.9 before the sign is flipped to -0.9.
                        dIncrement = dIncrement + dCoor
                    Next ii
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    ' The base size is the reference point, so its offset is 0 and no step is read
                    ' for it.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Above the base, the loop reads steps iBaseSize through i - 1, so the highest
                    ' index read is SizeCount - 2. gdSizeIncrements needs an entry for every step
                    ' up to that index.
                    For ii = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6

                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next ii
                End If
                ' Only the table-based rows are multiplied by dUnits and rounded to RoundUnits
                ' places. The invariant culture keeps the decimal point as "." in every locale,
                ' because a comma in a value would read as an entry separator.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                ' The last size gets no trailing separator, so four sizes give four entries joined
                ' by three separators. With SizeCount 0 the loop body never runs, and the row is
                ' still added with an empty coordinate string.
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            ' AddNewCALRAFENRow receives the description, sSizes, the rule number as text, the
            ' axis letter and the finished list. sSizes is not changed anywhere in this method, so
            ' every row added here carries the same sizes value.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' The description goes only on the X row. The Y row is left blank and tied to the
            ' point by the same rule number.
            sDesc = ""
            sCoor = ""
            ' The Y row of this point repeats the table method of the X row, so both axes get the
            ' same offsets. For example, with one step of 1.5 above the base, the next size gets
            ' 0.16 times dUnits on both axes.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next ii
                    ' The sign is applied after the sum, so sizes below the base move negative on
                    ' this axis and sizes above it move positive.
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6

                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next ii
                End If
                ' Math.Round without a MidpointRounding argument rounds halves to even. A product
                ' of 0.25 with RoundUnits 1 is therefore written as 0.2, not 0.3.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            ' The Y row uses the same rule number as the X row. iRule is raised only on the next
            ' line, which keeps the pair linked.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' From here on, each point raises iRule first, so Back Shoulder at Armscye takes the
            ' caller's value plus two.
            iRule += 1
            sDesc = "Back Shoulder at Armscye"
            sCoor = ""
            ' Rows built from sums grade by adding the step sizes between this size and the base.
            ' gdSizeIncrements(ii) is taken as the step between sizes ii and ii + 1. Below the
            ' base the sum runs from i to iBaseSize - 1, and above it from iBaseSize to i - 1, so
            ' each step counts once. Example: steps 2, 2, 2, base 1 and GradeUnits 1 over 8 give
            ' -0.25, 0, 0.25, 0.5.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    ' VB's / operator always divides as floating point, so odd step sizes keep
                    ' their fraction. For example, a single step of 1.25 with GradeUnits 1 gives
                    ' -0.15625 here, and that value is written out in full.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)

                    ' These sums are neither scaled by dUnits nor rounded. The size unit comes in
                    ' through GradeUnits alone.
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' A zero formats as "0" in every culture, so leaving out the invariant culture
                    ' here does not change the text.
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    ' Here the division sits outside the parentheses, while on the negative branch
                    ' the whole product is negated. Both forms multiply first and divide by 8
                    ' afterwards, so the two sides of the base get the same magnitude for the same
                    ' steps.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' This point's X list comes from raw steps, but its Y list comes from the lookup
            ' table. The two axes of one point can therefore change at different rates for the
            ' same step, e.g. a step of 2 with GradeUnits 1 gives X 0.25 and Y 0.16 times dUnits.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next ii
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6

                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next ii
                End If
                ' Only this Y row goes through dUnits and RoundUnits. The X list just added for
                ' the same point keeps its unrounded values.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            iRule += 1
            ' Back Mid Armscye grades exactly like Back Shoulder at Armscye: an eighth of the
            ' summed step in X and table values in Y. A change meant for both points has to be
            ' made in both places.
            sDesc = "Back Mid Armscye"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    ' The sum is negated after dividing, so smaller sizes move toward negative X,
                    ' as they do at the shoulder armscye point.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next ii
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6

                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next ii
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            iRule += 1
            ' The side seam carries a quarter of the summed step in X, twice the eighth used at
            ' the shoulder and mid armscye. Example: steps 2, 2, 2, base 1 and GradeUnits 1 give
            ' -0.5, 0, 0.5, 1.
            sDesc = "Back Sideseam at Armscye"
            sCoor = ""
            ' The summed step is multiplied by GradeUnits before the division by 4. For example,
            ' GradeUnits 2 with steps 2, 2, 2 and base 1 gives -1, 0, 1, 2.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' The side seam Y rows at armscye, waist and hip write the literal "0" for each size
            ' rather than a computed value.
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                ' The test looks only at iBaseSize and not at i, so it gives the same result for
                ' every size. For any base index of zero or more it passes, and every size gets
                ' "0".
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If

                ' The separator is written outside the If, so the list keeps SizeCount positions
                ' whatever the test gives.
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            ' The side seam at armscye therefore moves only along X, and its Y offset matches the
            ' base for all sizes.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            iRule += 1
            ' Waist uses the same quarter factor as the armscye side seam point. For a given
            ' table, the two points get the same X list.
            sDesc = "Back Sideseam at Waist"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The waist Y row uses the same size-independent zero test as the armscye point above.
            For i = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If

                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            iRule += 1
            ' Back Sideseam at Hip repeats the waist rows exactly: one X list from a quarter of
            ' the summed step and one Y list of zeros.
            sDesc = "Back Sideseam at Hip"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If

                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            iRule += 1
            ' At the hem the X move is an eighth of the summed step, less than the quarter used
            ' higher up the side seam.
            sDesc = "Back Sideseam at Hem"
            sCoor = ""
            ' For example, with steps 2, 2, 2, base 1 and GradeUnits 1, this X row gives -0.25, 0,
            ' 0.25, 0.5. That is half of what the waist gives for the same sizes.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            ' For hem points the Y sign is the reverse of X: smaller sizes get positive values and
            ' larger sizes negative ones. The factor is half the summed step. Example: steps 2, 2,
            ' 2, base 1 and GradeUnits 1 give 1, 0, -1, -2.
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    ' This Y list grades four times as fast as the X list of the same point. For
                    ' example, a step of 2 with GradeUnits 1 moves X by 0.25 and Y by 1.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 2

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    ' Above the base, the half-sum is negated. For example, with GradeUnits 2 and
                    ' one step of 3, the next size above the base gets -3.
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            iRule += 1
            ' The inseam and crotch X rows carry the reverse sign of the side seam X rows. Smaller
            ' sizes move positive, larger sizes negative, by an eighth of the summed step.
            sDesc = "Back Inseam at Hem"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    ' For example, with steps 2, 2, 2, base 1 and GradeUnits 1, this list is 0.25,
                    ' 0, -0.25, -0.5. That is the side seam hem X list with every sign reversed.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The inseam hem Y row is built exactly like the side seam hem Y row, so both hem
            ' points get the same Y list for every size.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 2

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            iRule += 1
            ' The crotch point mixes two methods: a summed-step X row with reversed sign and a
            ' table-based Y row scaled by dUnits.
            sDesc = "Back Crotch Point"
            sCoor = ""
            ' The crotch X list is built the same way as the inseam hem X list, so the two points
            ' share the same X offset for every size.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement.ToString
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(ii)
                    Next ii
                    dIncrement = -((dIncrement * udtRuleTable.GradeUnits) / 8)

                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                End If
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' This Y row uses the lookup table and dUnits, not the halved raw sums used at the
            ' hem. Crotch Y therefore changes only by table steps and is rounded to RoundUnits
            ' places.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For ii = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next ii
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For ii = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(ii)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4
                                dCoor = 0.6

                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next ii
                End If
                ' The base entry also goes through Math.Round and the invariant culture here. This
                ' differs from the summed-step rows, which format their zero without a culture.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next i

            ' This is the last row built for every table. Everything after it depends on the flags
            ' in udtRuleTable.DartTypes.
            AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)

            ' The dart routines run in index order of DartTypes, and each adds its own rules after
            ' the last number used here. Changing the order renumbers every rule that follows.
            If udtRuleTable.DartTypes(0) = True Then
                ' The tests below read DartTypes at indices 0 through 6, so the array needs at
                ' least seven entries.
                ShoulderBackDartCALRAFENTableCM(iRule)
            End If

            If udtRuleTable.DartTypes(1) = True Then
                SideBackDartCALRAFENTableCM(iRule)
            End If

            If udtRuleTable.DartTypes(2) = True Then
                CenterBackDartCALRAFENTableCM(iRule)
            End If

            If udtRuleTable.DartTypes(3) = True Then
                NeckBackDartCALRAFENTableCM(iRule)
            End If

            If udtRuleTable.DartTypes(4) = True Then
                ArmscyeBackDartCALRAFENTableCM(iRule)
            End If

            ' Flags 5 and 6 share one routine, which is called once even when both are set.
            If udtRuleTable.DartTypes(5) = True Or udtRuleTable.DartTypes(6) = True Then
                ' With flag 5 or 6 set, this is the last routine that adds rules in this method,
                ' because the block below is skipped in that case.
                TorsoBackWaistDartsCALRAFENTableCM(iRule)
            End If

            ' The standalone Back Dart Point rule is added only when neither flag 5 nor flag 6 is
            ' set, so it never appears together with the waist darts. It takes the next number
            ' after any earlier darts.
            If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then
                ' This block runs after the dart routines, so this rule's number depends on how
                ' many rules they added. With no dart flags set, it is one past the Back Crotch
                ' Point rule.
                iRule += 1
                sDesc = "Back Dart Point"
                sCoor = ""
                ' The X list follows the usual table pattern: negative below the base and positive
                ' above it, each entry rounded after scaling by dUnits.
                For i = 0 To udtRuleTable.SizeCount - 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For ii = i To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(ii)
                                Case 1.0, 1.25
                                    dCoor = 0.08
                                Case 1.5, 2
                                    dCoor = 0.16
                                Case 2.5, 3.0
                                    dCoor = 0.3
                                Case 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next ii
                        dIncrement = -dIncrement
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For ii = udtRuleTable.iBaseSize To i - 1
                            Select Case gdSizeIncrements(ii)
                                Case 1.0, 1.25
                                    dCoor = 0.08
                                Case 1.5, 2
                                    dCoor = 0.16
                                Case 2.5, 3.0
                                    dCoor = 0.3
                                Case 3.5, 4
                                    dCoor = 0.6

                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next ii
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next i
                AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "X", sCoor)

                sDesc = ""
                sCoor = ""
                For i = 0 To udtRuleTable.SizeCount - 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For ii = i To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(ii)
                                Case 1.0, 1.25
                                    dCoor = 0.08
                                Case 1.5, 2
                                    dCoor = 0.16
                                Case 2.5, 3.0
                                    dCoor = 0.3
                                Case 3.5, 4
                                    dCoor = 0.6
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next ii
                        ' Unlike the X row just above, the Y row here keeps the positive sum for
                        ' sizes below the base, so the dart point moves in opposite directions on
                        ' the two axes.
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For ii = udtRuleTable.iBaseSize To i - 1
                            Select Case gdSizeIncrements(ii)
                                Case 1.0, 1.25
                                    dCoor = 0.08
                                Case 1.5, 2
                                    dCoor = 0.16
                                Case 2.5, 3.0
                                    dCoor = 0.3
                                Case 3.5, 4
                                    dCoor = 0.6

                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next ii
                        ' The minus sign is applied only above the base. For example, with one
                        ' step of 2 on each side of the base, the Y list reads 0.16, 0, -0.16
                        ' before scaling, while the X list reads -0.16, 0, 0.16.
                        dIncrement = -dIncrement
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next i
                AddNewCALRAFENRow(sDesc, sSizes, iRule.ToString, "Y", sCoor)
            End If

        Catch ex As Exception
            ' GeneralError receives the name of this method. Rows added before the failure stay in
            ' the table, and iRule keeps the increments already made, so the caller's numbering
            ' moves on even after an error.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The method name is taken by reflection at run time, so renaming this method changes
            ' what GeneralError receives without any edit on this line.
            GeneralError(st, ex)
        End Try

    End Sub

End Module
