' Builds the back torso rules of a CALRAFEN table: each rule takes a number from iRule and gets
' two rows through AddNewCALRAFENRow, one labelled X and one labelled Y, each holding one
' comma-separated offset per size. Offsets are measured from the base size, which gets 0, by
' summing the gdSizeIncrements entries that lie between a size and the base and negating the sum
' on one side. Some rows map each step to a fixed band value, then scale by udtGlobal.dUnits and
' round; others take a fraction of the raw sum times udtRuleTable.GradeUnits. After seven fixed
' rules, dart routines are called according to udtRuleTable.DartTypes, and a back dart point rule
' is added only when neither fitting dart type is set. The working values sDesc, sCoor, dIncrement
' and dCoor are shared module state, so each row resets sCoor, builds it, then adds it, in that
' order.
Partial Module modCreateCALRAFENTablesCM
''' <summary>
''' iRule is passed by reference, so the caller sees the rule count after every rule added here, and
''' each dart routine below receives the number current at its call.
''' </summary>
Friend Sub TorsoBackCALRAFENTableCM(ByRef iRule As Integer)
    'Creates the calrafen table for rules to generate the torso back block
    Dim intSizes As Integer             'used to loop through the sizes
    Dim intColorwaySizes As Integer     'used to loop through the sizes within a colorway

    ' The counter is raised once per rule, not per row, so the X and Y rows of a rule carry the
    ' same number.
    iRule += 1
    sDesc = "Back Shoulder at Neck"
    ' sCoor is built by appending, so it must start empty or the previous rule's values would lead
    ' the new row.
    sCoor = ""

    Try
        'dY coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            ' A size below the base sums the steps from itself up to the step just before the
            ' base, so with base index 3, size 1 adds entries 1 and 2 of gdSizeIncrements.
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    ' Each size step falls into a band that sets dCoor, and the dCoor of every
                    ' step is added up. For example, band values of 0.16 for a size two steps
                    ' above base give 0.16 + 0.16 = 0.32 before unit scaling.
                    Select Case gdSizeIncrements(intColorwaySizes)
                        ' Select Case compares the Double for exact equality, so only the eight
                        ' listed increments pick a band; a step such as 1.75 falls to Case Else
                        ' and adds nothing.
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
                Next intColorwaySizes
                ' Smaller sizes move the opposite way from larger ones, so their summed band value
                ' is negated; bands 0.08 and 0.16 below the base give -0.24.
                dIncrement = -dIncrement
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                ' A size above the base sums entries from the base index up to one less than its
                ' own index, so entry k holds the step from size k to size k+1 and only indices 0
                ' to SizeCount - 2 are read.
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    Select Case gdSizeIncrements(intColorwaySizes)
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
                Next intColorwaySizes
            End If
            ' The band sum is scaled by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits
            ' places; InvariantCulture keeps a point as the decimal mark so a decimal comma cannot
            ' mix with the ", " separator.
            sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
            ' The separator goes after every size except the last, so three sizes give a string
            ' like "-0.16, 0, 0.16"; with SizeCount 0 the loop does not run and an empty string is
            ' added.
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        ' The values built under the dY heading are written as the X row; sSizes is not set
        ' anywhere in this method, so every row uses whatever it holds on entry.
        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

        ' Clearing sDesc makes the second row of the pair carry an empty description while keeping
        ' the same rule number as the first.
        sDesc = ""
        sCoor = ""

        'dX coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    Select Case gdSizeIncrements(intColorwaySizes)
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
                Next intColorwaySizes
                dIncrement = -dIncrement
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    Select Case gdSizeIncrements(intColorwaySizes)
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
                Next intColorwaySizes
            End If
            sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        ' The values built under the dX heading are written as the Y row of the same rule.
        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

        'Next Rule BACK SHOULDER AT ARMSCYE
        iRule += 1
        ' This rule and the next use a proportional formula for their X row instead of the band
        ' table.
        sDesc = "Back Shoulder at Armscye"
        sCoor = ""

        'dY coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    ' Raw increments are summed here with no band lookup, so any step value,
                    ' including ones the band table ignores, contributes.
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                ' The sum is taken as one eighth of its product with GradeUnits and negated; steps
                ' of 2 and 2 with GradeUnits 1 give -(4 * 1 / 8) = -0.5, written unrounded and
                ' without dUnits scaling.
                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
                ' The base size is appended through an implicit conversion rather than
                ' InvariantCulture; for the value 0 both give "0".
                sCoor = sCoor & dIncrement
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                ' Larger sizes use the same one-eighth proportion without the negation, so a
                ' single step of 2 with GradeUnits 1 gives 0.25.
                dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

        sDesc = ""
        sCoor = ""

        'dX coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    ' The Y row of this rule repeats the band table used for the neck rule, so
                    ' both rules grade vertically by the same amounts.
                    Select Case gdSizeIncrements(intColorwaySizes)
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
                Next intColorwaySizes
                dIncrement = -dIncrement
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    Select Case gdSizeIncrements(intColorwaySizes)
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
                Next intColorwaySizes
            End If
            ' Scaling and rounding apply only to band-based rows; the proportional X rows above
            ' are written as computed.
            sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

        'Next Rule BACK MID ARMSCYE
        iRule += 1
        ' Uses the same one-eighth X formula and band-table Y formula as the previous rule, so
        ' both rows come out equal to it for the same inputs.
        sDesc = "Back Mid Armscye"
        sCoor = ""

        'dY coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

        sDesc = ""
        sCoor = ""

        'dX coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    Select Case gdSizeIncrements(intColorwaySizes)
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
                Next intColorwaySizes
                dIncrement = -dIncrement
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    Select Case gdSizeIncrements(intColorwaySizes)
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
                Next intColorwaySizes
            End If
            sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

        'Next Rule BACK SIDESEAM AT ARMSCYE
        iRule += 1
        ' The sideseam rules take one quarter of the scaled sum instead of one eighth, so they
        ' move twice as far per step as the armscye rules above.
        sDesc = "Back Sideseam at Armscye"
        sCoor = ""

        'dY coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                ' With steps of 2 and 2 and GradeUnits 1, a size two below the base gives -(4 * 1
                ' / 4) = -1.
                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        ' Like the other rules, the proportional row built here is written as the X row.
        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

        sDesc = ""
        sCoor = ""

        'dX coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If udtRuleTable.iBaseSize + 3 <> 0 Then      'temporary
                sCoor = sCoor & "0"
            End If
            ' The separator is still added for every size but the last, so this row keeps one
            ' comma-separated slot per size like the others.
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

        'Next Rule BACK SIDESEAM AT WAIST
        iRule += 1
        ' Waist, hip and hem use the same one-quarter X formula as the sideseam at armscye, so
        ' their X rows match for the same inputs.
        sDesc = "Back Sideseam at Waist"
        sCoor = ""

        'dY coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        ' Only the X row of the waist rule carries grading; its Y row below is built the same way
        ' as the sideseam at armscye.
        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

        sDesc = ""
        sCoor = ""

        'dX coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If udtRuleTable.iBaseSize + 3 <> 0 Then      'temporary
                sCoor = sCoor & "0"
            End If
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

        'Next Rule BACK SIDESEAM AT HIP
        iRule += 1
        ' Same one-quarter X formula and zero-filled Y row as the waist rule.
        sDesc = "Back Sideseam at Hip"
        sCoor = ""

        'dY coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

        sDesc = ""
        sCoor = ""

        'dX coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If udtRuleTable.iBaseSize + 3 <> 0 Then      'temporary
                sCoor = sCoor & "0"
            End If
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

        'Next Rule BACK SIDESEAM AT HEM
        iRule += 1
        ' The hem is the only sideseam rule whose Y row is graded, using half the scaled sum.
        sDesc = "Back Sideseam at Hem"
        sCoor = ""

        'dY coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

        sDesc = ""
        sCoor = ""

        'dX coor
        For intSizes = 0 To udtRuleTable.SizeCount - 1
            If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                dIncrement = 0
                For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                ' The hem Y row keeps smaller sizes positive, the reverse of the X rows; one step
                ' of 2 below base with GradeUnits 1 gives 2 * 1 / 2 = 1.
                dIncrement = (dIncrement * udtRuleTable.GradeUnits / 2)
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                dIncrement = 0
                sCoor = sCoor & dIncrement
            Else                                                'determine increments for the larger sizes
                dIncrement = 0
                For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                    dIncrement = dIncrement + gdSizeIncrements(intColorwaySizes)
                Next intColorwaySizes
                ' Larger sizes are negated here, so the same single step above base gives -1.
                dIncrement = -(dIncrement * udtRuleTable.GradeUnits) / 2
                sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
            End If
            If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
        Next intSizes

        ' Dart routines run only after all fixed rules are written, so their rule numbers follow
        ' the hem rule.
        AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

        'DARTS CGRTABLE
        'Shoulder
        If udtRuleTable.DartTypes(0) Then Call ShoulderBackDartCALRAFENTableCM(iRule)

        'SideSeam
        If udtRuleTable.DartTypes(1) Then Call SideBackDartCALRAFENTableCM(iRule)

        'CenterBack
        If udtRuleTable.DartTypes(2) Then Call CenterBackDartCALRAFENTableCM(iRule)

        'Neck
        If udtRuleTable.DartTypes(3) Then Call NeckBackDartCALRAFENTableCM(iRule)

        'Armscye
        If udtRuleTable.DartTypes(4) Then Call ArmscyeBackDartCALRAFENTableCM(iRule)

        'Fitting
        If udtRuleTable.DartTypes(5) Or udtRuleTable.DartTypes(6) Then
            ' The fitting dart routine runs once even when both type 5 and type 6 are set.
            Call TorsoBackWaistDartsCALRAFENTableCM(iRule)
        End If

        'BACK DART POINT
        If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then
            ' This block is the exact complement of the fitting condition above, so a table gets
            ' either the fitting darts or a back dart point rule, never both; its number continues
            ' from whatever iRule holds after the dart calls.
            iRule += 1
            ' sDesc and sCoor were left holding the last row's values, so both are set again
            ' before building.
            sDesc = "Back Dart Point"
            sCoor = ""

            'dY coor
            For intSizes = 0 To udtRuleTable.SizeCount - 1
                If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                    dIncrement = 0
                    For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(intColorwaySizes)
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
                    Next intColorwaySizes
                    ' As in the other band rows, smaller sizes are negated on the X row of the
                    ' dart point.
                    dIncrement = -dIncrement
                ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                    dIncrement = 0
                Else                                                'determine increments for the larger sizes
                    dIncrement = 0
                    For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                        Select Case gdSizeIncrements(intColorwaySizes)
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
                    Next intColorwaySizes
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next intSizes

            ' The dart point X row is scaled by dUnits and rounded like the other band rows.
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            ' The Y row again carries an empty description under the same rule number.
            sDesc = ""
            sCoor = ""

            'dX coor
            For intSizes = 0 To udtRuleTable.SizeCount - 1
                ' Same band table and step ranges as the X row; only the sign placement differs.
                If intSizes < udtRuleTable.iBaseSize Then           'determine increments for the smaller sizes
                    dIncrement = 0
                    For intColorwaySizes = intSizes To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(intColorwaySizes)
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
                    Next intColorwaySizes
                    ' The Y row of the dart point reverses the usual sign, so smaller sizes keep the
                    ' positive sum and larger sizes are negated. For example, a band value of 0.16
                    ' one size below base gives +0.16 here and -0.16 on the X row.
                ElseIf intSizes = udtRuleTable.iBaseSize Then        'determine increments for the base size
                    dIncrement = 0
                Else                                                'determine increments for the larger sizes
                    dIncrement = 0
                    For intColorwaySizes = udtRuleTable.iBaseSize To intSizes - 1
                        Select Case gdSizeIncrements(intColorwaySizes)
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
                    Next intColorwaySizes
                    dIncrement = -dIncrement
                End If
                ' Rounding and InvariantCulture formatting match the X row, so both rows use the
                ' same number of places.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                If intSizes <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next intSizes

            ' This is the last row the method adds when no fitting dart type is set.
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)
        End If

    Catch ex As Exception
        ' Any exception is reported through GeneralError with this method's name and not rethrown;
        ' rows already added before the failure are not withdrawn here, and iRule keeps the value
        ' it had reached.
        Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
    End Try

End Sub
End Module
