' Builds the back-piece grade rules for a leotard: each point gets one rule number and two rows
' passed to AddNewCALRAFENRow, first X and then Y. Each row is a comma-separated list with one
' offset per size. The offset is zero at udtRuleTable.iBaseSize and builds up from the steps in
' gdSizeIncrements, counted outward from the base. Some rows map each step through a fixed table
' and then scale and round with udtGlobal; others take a fraction of the summed steps times
' udtRuleTable.GradeUnits and are left unrounded. Dart routines chosen by udtRuleTable.DartTypes
' run after the fixed points, and sDesc, sCoor, dIncrement and dCoor are not local, so every block
' resets them before use.
Option Explicit On
Imports DevExpress.Office.Utils
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraSplashScreen
Partial Module modCreateCALRAFENTablesCM
    '2022/11/15 created
    Friend Sub LeotardBackCALRAFENTableCM(ByRef iRule As Integer)
        ' iSize walks every size index and iSegment walks the steps between neighbouring sizes,
        ' where step k joins size k to size k + 1. So, for a base inside the size range,
        ' gdSizeIncrements is read at indexes 0 to SizeCount - 2 at most.
        Dim iSize As Integer = 0
        Dim iSegment As Integer = 0

        ' iRule arrives holding the last rule number used and is advanced once at the start of
        ' each point, so both rows of a point share one number. Because it is ByRef, the caller
        ' sees whatever value this sub and the dart routines leave in it.
        iRule += 1

        ' Only the X row of each point carries this description; sDesc is cleared before the Y row
        ' is built, so that row goes out with an empty one.
        sDesc = "Back Shoulder at Neck"
        sCoor = ""
        Try

            ' When SizeCount is 0 the loop body never runs, yet the empty coordinate string is
            ' still added as a row.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Sizes below the base sum the steps from this size up to the base and end
                ' negative. The base is 0. Sizes above sum the steps from the base up to this size
                ' and stay positive. If iBaseSize is 0, no size takes this first branch.
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' Each pass adds the dCoor of its step, below and above the base. A step value
                    ' not listed in the cases adds 0.
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        ' Each case lists two step values that share one offset, so a step of 1
                        ' and a step of 1.25 both move the point by 0.08. The comparison is exact
                        ' equality on the stored value.
                        Select Case gdSizeIncrements(iSegment)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        ' dCoor is overwritten on every pass, so only the running total in
                        ' dIncrement carries between steps.
                        dIncrement = dIncrement + dCoor
                    Next
                    ' With base 2, size 0 and steps 1 then 2, the sum is 0.08 + 0.16, giving -0.24
                    ' before unit scaling.
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    ' At the base size the offset is 0, so every row has a zero at position
                    ' iBaseSize when that index is in range.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Above the base the loop starts at the base's own step. With base 2, size 3
                    ' and a step of 1.5 at index 2, the offset is +0.16.
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iSegment)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                ' Only the table-driven rows pass through dUnits and Math.Round. With dUnits 1 and
                ' RoundUnits 1, -0.24 is written as -0.2. Math.Round with no mode rounds exact
                ' halves to even, and InvariantCulture keeps the decimal mark a period, so it
                ' cannot be confused with the comma separator.
                sCoor = String.Concat(sCoor, Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(Globalization.CultureInfo.InvariantCulture))
                ' The separator is skipped after the last size, so three sizes give three values
                ' and two separators, with none trailing.
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            ' sSizes is passed through unchanged; this sub never assigns it.
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""


            ' The Y row of the shoulder at neck repeats the X calculation exactly, so both axes
            ' get the same signed, scaled and rounded offset for each size.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iSegment)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iSegment)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor = String.Concat(sCoor, Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(Globalization.CultureInfo.InvariantCulture))
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            ' This row uses the same rule number as the X row above, because iRule is not advanced
            ' between the two calls.
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "Y", sCoor)

            ' A new point begins here, so the rule number advances once more.
            iRule += 1

            sDesc = "Back Shoulder at Armscye"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    ' This X row is proportional instead of table-driven: the summed steps times
                    ' GradeUnits are divided by 8 and negated below the base. With GradeUnits 1,
                    ' base 2, size 0 and steps 2 and 2, the offset is -(4 × 1) / 8 = -0.5.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 8
                    ' These values are neither scaled by dUnits nor rounded, so a single step of
                    ' 1.25 with GradeUnits 1 is written in full as 0.15625.
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' CStr of the zero gives "0", matching the base entry that the table-driven
                    ' rows produce.
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    ' Above the base the same eighth is kept positive, so with GradeUnits 1 a size
                    ' two steps of 2 above the base gets +0.5.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' For the shoulder at armscye, X grows with the steps while Y uses the fixed table, so
            ' the two axes of one point are derived differently.
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iSegment)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iSegment)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor = String.Concat(sCoor, Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(Globalization.CultureInfo.InvariantCulture))
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "Y", sCoor)

            iRule += 1

            ' The mid armscye follows the same pattern as the shoulder at armscye: X is one eighth
            ' of the summed steps times GradeUnits, and Y uses the fixed table.
            sDesc = "Back Mid Armscye"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    ' With GradeUnits 1, base 1, size 0 and a single step of 1.5, this gives -(1.5
                    ' × 1) / 8 = -0.1875.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 8
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iSegment)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iSegment)
                            Case 1, 1.25 : dCoor = 0.08
                            Case 1.5, 2 : dCoor = 0.16
                            Case 2.5, 3 : dCoor = 0.3
                            Case 3.5, 4 : dCoor = 0.6
                            Case Else : dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor = String.Concat(sCoor, Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(Globalization.CultureInfo.InvariantCulture))
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            ' This Y row uses the table, so it is scaled by dUnits and rounded, unlike the
            ' unrounded X row of the same point.
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "Y", sCoor)

            iRule += 1

            ' The sideseam points use a quarter of the grade instead of an eighth. The same base
            ' 2, size 0, steps 2 and 2 and GradeUnits 1 give -(4 × 1) / 4 = -1.
            sDesc = "Back Sideseam at Armscye"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Y is written as a literal "0" for each size and no increment is computed. The
                ' test depends only on iBaseSize, so it gives the same result for every size in
                ' the loop.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = String.Concat(sCoor, "0")
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "Y", sCoor)

            iRule += 1

            ' The waist sideseam repeats the armscye sideseam: a quarter of the grade in X and a
            ' row of zeros in Y.
            sDesc = "Back Sideseam at Waist"
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                ' Same zero-only Y row as the armscye sideseam, again decided once by iBaseSize
                ' and not by iSize.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = String.Concat(sCoor, "0")
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "Y", sCoor)

            iRule += 1

            ' The hip sideseam keeps the quarter grade in X but, unlike the other sideseam points,
            ' also moves in Y.
            sDesc = "Back Sideseam at Hip"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    ' The hip Y row reverses the usual sign: sizes below the base get a positive
                    ' quarter and sizes above get a negative one. With base 2, size 0, steps 2 and
                    ' 2 and GradeUnits 1, the entry is +1.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    ' Above the base the quarter is negated, so a size two steps of 2 above the
                    ' base gets -1 with GradeUnits 1.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "Y", sCoor)

            iRule += 1

            sDesc = "Mid Leg Opening"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    ' The mid leg opening uses a quarter of the grade in X, with the usual sign:
                    ' negative below the base and positive above.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    ' Y at the leg opening uses half the grade with the reversed sign. Base 2,
                    ' size 0, steps 2 and 2 and GradeUnits 1 give +(4 × 1) / 2 = +2, and a size
                    ' two steps of 2 above the base gets -2.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 2
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 2
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "Y", sCoor)

            iRule += 1

            sDesc = "Inseam at Leg Opening"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    ' The inseam point goes back to one eighth in X, so it moves half as far
                    ' across as the mid leg opening for the same steps.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 8
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""
            For iSize = 0 To udtRuleTable.SizeCount - 1
                If iSize < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For iSegment = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    ' The inseam Y row copies the mid leg opening Y row exactly: half the grade,
                    ' positive below the base and negative above.
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits) / 2
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = String.Concat(sCoor, CStr(dIncrement))
                Else
                    dIncrement = 0
                    For iSegment = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement += gdSizeIncrements(iSegment)
                    Next
                    dIncrement = (dIncrement * udtRuleTable.GradeUnits * -1) / 2
                    sCoor = String.Concat(sCoor, dIncrement.ToString(Globalization.CultureInfo.InvariantCulture))
                End If
                If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
            Next
            ' This is the last fixed point; everything after it depends on udtRuleTable.DartTypes.
            AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "Y", sCoor)

            ' The same iRule variable is handed to each dart routine, and each routine runs only
            ' when its flag is set. They run in flag order 0 to 4, after all of the fixed points
            ' above.
            If udtRuleTable.DartTypes(0) Then ShoulderBackDartCALRAFENTableCM(iRule)
            If udtRuleTable.DartTypes(1) Then SideBackDartCALRAFENTableCM(iRule)
            If udtRuleTable.DartTypes(2) Then CenterBackDartCALRAFENTableCM(iRule)
            If udtRuleTable.DartTypes(3) Then NeckBackDartCALRAFENTableCM(iRule)
            If udtRuleTable.DartTypes(4) Then ArmscyeBackDartCALRAFENTableCM(iRule)
            'Hip & Waist Darts are created with the following function
            If udtRuleTable.DartTypes(5) Or udtRuleTable.DartTypes(6) Then TorsoBackWaistDartsCALRAFENTableCM(iRule)
            ' This test is the exact negation of the one above, so the standalone dart point is
            ' written only when TorsoBackWaistDartsCALRAFENTableCM was not called, and never
            ' alongside it.
            If Not udtRuleTable.DartTypes(5) And Not udtRuleTable.DartTypes(6) Then
                ' The dart point takes its own rule number after any numbers the earlier dart
                ' routines used through iRule.
                iRule += 1

                ' In X, the dart point uses the same fixed dCoor table as the shoulder at neck.
                sDesc = "Back Dart Point"
                sCoor = ""
                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        'L back waist dart point moves down/toward the shoulder when increasing and up/toward the waist when decreasing
                        For iSegment = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iSegment)
                                Case 1, 1.25 : dCoor = 0.08
                                Case 1.5, 2 : dCoor = 0.16
                                Case 2.5, 3 : dCoor = 0.3
                                Case 3.5, 4 : dCoor = 0.6
                                Case Else : dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' Below the base the X sum is negated, as for the shoulder at neck, so the
                        ' dart point's X row equals that point's X row for the same steps.
                        dIncrement = -dIncrement
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        'L back waist dart point moves down/toward the shoulder when increasing and up/toward the waist when decreasing
                        For iSegment = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(iSegment)
                                Case 1, 1.25 : dCoor = 0.08
                                Case 1.5, 2 : dCoor = 0.16
                                Case 2.5, 3 : dCoor = 0.3
                                Case 3.5, 4 : dCoor = 0.6
                                Case Else : dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    End If
                    ' Like every table-driven row, the dart point is scaled by dUnits and rounded
                    ' to RoundUnits digits before it is appended.
                    sCoor = String.Concat(sCoor, Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(Globalization.CultureInfo.InvariantCulture))
                    If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
                Next
                AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "X", sCoor)

                sDesc = ""
                sCoor = ""

                For iSize = 0 To udtRuleTable.SizeCount - 1
                    If iSize < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        'L back waist dart point moves down/toward the shoulder when increasing and up/toward the waist when decreasing
                        For iSegment = iSize To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(iSegment)
                                Case 1, 1.25 : dCoor = 0.08
                                Case 1.5, 2 : dCoor = 0.16
                                Case 2.5, 3 : dCoor = 0.3
                                Case 3.5, 4 : dCoor = 0.6
                                Case Else : dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' The Y row reverses the X sign: the sum is kept positive below the base and
                        ' negated above it.
                    ElseIf iSize = udtRuleTable.iBaseSize Then
                        ' The base entry is still 0; only the signs of the sizes on either side
                        ' are swapped relative to the X row.
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        'L back waist dart point moves down/toward the shoulder when increasing and up/toward the waist when decreasing
                        For iSegment = udtRuleTable.iBaseSize To iSize - 1
                            Select Case gdSizeIncrements(iSegment)
                                Case 1, 1.25 : dCoor = 0.08
                                Case 1.5, 2 : dCoor = 0.16
                                Case 2.5, 3 : dCoor = 0.3
                                Case 3.5, 4 : dCoor = 0.6
                                Case Else : dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        ' With base 2, size 4 and steps 1 then 1.25, the sum is 0.08 + 0.08, giving
                        ' -0.16 before unit scaling.
                        dIncrement = -dIncrement
                    End If
                    ' Because the sign is applied only above the base, the Y row mirrors the X row
                    ' entry by entry: each size's Y value is the negative of its X value.
                    sCoor = String.Concat(sCoor, Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(Globalization.CultureInfo.InvariantCulture))
                    If Not iSize = udtRuleTable.SizeCount - 1 Then sCoor = String.Concat(sCoor, ", ")
                Next
                ' This is the last row the sub can add, and it shares its rule number with the X
                ' row of the dart point above.
                AddNewCALRAFENRow(sDesc, sSizes, CInt(iRule), "Y", sCoor)
            End If

        Catch expn As Exception
            ' Any failure stops the remaining points and darts. Rows already passed to
            ' AddNewCALRAFENRow are not removed.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, expn)
        End Try

    End Sub
End Module
