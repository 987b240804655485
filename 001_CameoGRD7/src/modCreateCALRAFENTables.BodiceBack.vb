' Builds the back-bodice rows of a grading table: for each point it works out, for every size
' column, an offset from the base size, and passes the comma-joined offsets to AddNewCALRAFENRow
' as an X row and then a Y row under one rule number. Offsets come from the per-step values in
' gdSizeIncrements, summed over the steps between a size and udtRuleTable.iBaseSize. Each step or
' sum becomes grade units in one of two ways: a fixed table of fractions of GradeUnits, or the raw
' sum times GradeUnits divided by 8, 4 or 2. The method keeps its working values in shared
' variables rather than locals: sDesc, sCoor, dIncrement and iCoor are overwritten for each row,
' and udtRuleTable, udtGlobal, gdSizeIncrements and sSizes must be filled before the call. The
' rule counter is passed by reference and raised once per point, then handed to the back dart
' table methods chosen by udtRuleTable.DartTypes.
Partial Module modCreateCALRAFENTables
	''' <summary>
	''' Writes, in this order, the points Back Shoulder at Neck, Back Shoulder at Armscye, Back Mid
	''' Armscye, and Back Sideseam at Armscye, Waist, Hip and Hem. It then adds the dart rows
	''' selected by DartTypes and, when neither waistline flag is set, Back Dart Point. Every point
	''' is an X row that carries the description, then a Y row with a blank description and the same
	''' rule number. On return, iRule holds the number of the last point written, here or in the
	''' dart methods.
	''' </summary>
	Friend Sub BodiceBackCALRAFENTable(ByRef iRule As Integer)

        Dim X As Integer
        Dim Index As Integer
        ' Holds one step value read from gdSizeIncrements for the lookup table. It is a separate
        ' variable from udtGlobal.dUnits, which scales the finished sum further down.
        Dim dUnits As Double

        ' Raised before the first row, so the caller passes the last number already used and the
        ' first point here gets the next one.
        iRule += 1

        ' sDesc and sCoor are shared, not local, so each row sets both before building;
        ' AddNewCALRAFENRow reads the values they hold at the moment of the call.
        sDesc = "Back Shoulder at Neck"
        ' Every entry is appended with &=, so any text left from an earlier row would end up at
        ' the front of this row's list.
        sCoor = ""

        Try

            ' One entry per size column, from index 0 to SizeCount - 1. A column below iBaseSize
            ' gets a negative sum, the base column gets 0, and a column above it gets a positive
            ' sum.
            For X = 0 To udtRuleTable.SizeCount - 1
                ' For a smaller size, the steps run from this column up to the one before the
                ' base. With base 3 and X = 1, gdSizeIncrements(1) and gdSizeIncrements(2) are
                ' added.
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' gdSizeIncrements(i) is used as the step between column i and column i + 1,
                    ' so the table needs at least SizeCount - 1 entries. An index past its end
                    ' throws, and the Catch below stops the method.
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dUnits = gdSizeIncrements(Index)
                        ' Maps one step value to a fraction of GradeUnits. These are exact Double
                        ' comparisons, so only these eight values match. Any other step, such as
                        ' 0.5 or 5, gives 0.
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            ' Example: with GradeUnits 1600, a step of 1.25 gives 0.03125 * 1600 =
                            ' 50.
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            ' An unmatched step adds nothing, so the point stays still across that
                            ' step instead of raising an error.
                            iCoor = 0
                        End If
                        ' The converted steps are added one by one, so a mixed run such as 1 then
                        ' 3 with GradeUnits 1600 gives 50 + 200 = 250.
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Each step's iCoor is summed and the sum negated. With GradeUnits 1600, steps
                    ' of 2 and 2 give 100 + 100, so a size two below base writes -200.
                    dIncrement = -dIncrement
                ElseIf X = udtRuleTable.iBaseSize Then
                    ' The base column is the reference, so its offset is zero for every point.
                    dIncrement = 0
                Else
                    ' dIncrement is shared and still holds the previous column's value, so each
                    ' branch resets it before summing.
                    dIncrement = 0
                    ' For a larger size, the steps run from the base up to the one before this
                    ' column. X = base + 1 uses only gdSizeIncrements(iBaseSize).
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dUnits = gdSizeIncrements(Index)
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            iCoor = 0
                        End If
                        dIncrement = dIncrement + iCoor
                    Next
                End If
                ' The sum in grade units is multiplied by udtGlobal.dUnits and rounded to
                ' RoundUnits decimals with Math.Round's default to-even rule. For example, -200
                ' with dUnits 0.5 and RoundUnits 1 is written as -100. A RoundUnits outside 0 to
                ' 15 makes Math.Round throw.
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)
                ' Adds the separator only between entries, so the list has no trailing comma. With
                ' SizeCount 0 the loop does nothing, and the row is still added with an empty
                ' coordinate string.
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' The X row carries the point's description. The rule number is passed as text and the
            ' axis as the literal "X".
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            ' The Y row of the same point gets a blank description and reuses the same rule
            ' number, so the pair reads as one point.
            sDesc = ""
            sCoor = ""
            ' Y is built exactly like the X row above, with the same lookup and the same sign, so
            ' for this point both axes move by equal amounts.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' Same step range as in the X loop: from column X up to the one before the
                    ' base.
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dUnits = gdSizeIncrements(Index)
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            iCoor = 0
                        End If
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Steps from the base up to the one before column X, as in the X loop.
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dUnits = gdSizeIncrements(Index)
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            iCoor = 0
                        End If
                        dIncrement = dIncrement + iCoor
                    Next
                End If
                ' The same scaling by udtGlobal.dUnits and rounding by RoundUnits as the X row.
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' Completes the neck point. iRule is not raised between the X and Y rows, because both
            ' belong to one rule.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            ' Each new point takes the next rule number before its X row is written.
            iRule = iRule + 1
            ' The armscye point's X row does not use the lookup table. It scales the raw sum of
            ' steps, and that is why the loop below has no dUnits test.
            sDesc = "Back Shoulder at Armscye"
            sCoor = ""
            ' Here each entry is a whole number built with CInt and is not multiplied by
            ' udtGlobal.dUnits, unlike the lookup rows.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        ' Raw step values are added as they are, so any step size counts, not only
                        ' the eight values the lookup knows.
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    ' Below base, the sum times GradeUnits is divided by 8, rounded by CInt
                    ' (halves go to the even integer) and negated. Example: two steps of 2 with
                    ' GradeUnits 1600 give 4 * 1600 / 8 = 800, written as -800.
                    dIncrement = -(CInt((dIncrement * udtRuleTable.GradeUnits) / 8))
                    ' dIncrement is already whole here, so this CInt only changes the type for the
                    ' text. A value beyond the Integer range would throw and end the method in the
                    ' Catch.
                    sCoor &= CInt(dIncrement)
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' The base column is written as "0" through CStr of the zero Double.
                    sCoor &= CStr(dIncrement)
                Else
                    dIncrement = 0
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    ' Above base, the steps are rounded in a different order: the product is
                    ' rounded by CInt first, then divided by 8, and the CInt in the next line
                    ' rounds the quotient. One step of 2 with GradeUnits 1600 gives 3200 / 8 =
                    ' 400.
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 8
                    ' Rounds the quotient from the line above, which can be fractional, to a whole
                    ' number for the list.
                    sCoor &= CInt(dIncrement)
                End If
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' Armscye X row: with equal steps it moves twice as far per step as the neck row when
            ' a step of 2 is used, for example 400 against 100 for 2 with GradeUnits 1600.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            ' Blank description so this Y row groups with the armscye X row above under the same
            ' rule number.
            sDesc = ""
            sCoor = ""
            ' Armscye Y goes back to the per-step lookup and the dUnits scaling, with the same
            ' signs as the shoulder-at-neck rows.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dUnits = gdSizeIncrements(Index)
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            iCoor = 0
                        End If
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dUnits = gdSizeIncrements(Index)
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            iCoor = 0
                        End If
                        dIncrement = dIncrement + iCoor
                    Next
                End If
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' Y row for the shoulder-at-armscye point.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule = iRule + 1
            ' Mid armscye is built the same way as the shoulder at armscye: X from the raw sum
            ' divided by 8, Y from the lookup table.
            sDesc = "Back Mid Armscye"
            sCoor = ""
            ' Same three-way split on the base column as the armscye X row.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    ' Same order as the armscye X row: divide by 8, then round, then negate.
                    dIncrement = -(CInt((dIncrement * udtRuleTable.GradeUnits) / 8))
                    sCoor &= CInt(dIncrement)
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    dIncrement = 0
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    ' As above, the product is rounded before dividing by 8, and the append rounds
                    ' again.
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 8
                    sCoor &= CInt(dIncrement)
                End If
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' X row for the mid armscye point.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Mid armscye Y uses the lookup table with negative values below base, like the two
            ' rows before it.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dUnits = gdSizeIncrements(Index)
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            iCoor = 0
                        End If
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dUnits = gdSizeIncrements(Index)
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            iCoor = 0
                        End If
                        dIncrement = dIncrement + iCoor
                    Next
                End If
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' Y row for the mid armscye point.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule = iRule + 1
            ' The sideseam points divide the raw sum by 4 instead of 8, so for the same steps they
            ' move twice as far across. Two steps of 2 with GradeUnits 1600 give 4 * 1600 / 4 =
            ' 1600.
            sDesc = "Back Sideseam at Armscye"
            sCoor = ""
            ' Same base-relative split. Only the divisor differs from the armscye X rows.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    ' Below base: divide by 4, round with CInt, then negate.
                    dIncrement = -(CInt((dIncrement * udtRuleTable.GradeUnits) / 4))
                    sCoor &= CInt(dIncrement)
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    dIncrement = 0
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    ' Above base: round the product, divide by 4, and the CInt in the append
                    ' rounds the quotient.
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 4
                    sCoor &= CInt(dIncrement)
                End If
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' X row for the sideseam at armscye.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            ' This point's Y row lists no movement in any size.
            sDesc = ""
            sCoor = ""
            ' The test inside the loop does not involve X, so every column gets the same outcome.
            ' When it holds, each entry is "0".
            For X = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 Then
                    ' Writes a literal "0" with no lookup and no dUnits scaling.
                    sCoor &= "0"
                End If
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' Y row for the sideseam at armscye, made of zero entries joined by ", ".
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule = iRule + 1
            ' The waist point uses the same divide-by-4 X rule as the other sideseam points, so
            ' the sideseam moves across by one amount down the side.
            sDesc = "Back Sideseam at Waist"
            sCoor = ""
            ' Same form as the sideseam-at-armscye X loop.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    dIncrement = -(CInt((dIncrement * udtRuleTable.GradeUnits) / 4))
                    sCoor &= CInt(dIncrement)
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    dIncrement = 0
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 4
                    sCoor &= CInt(dIncrement)
                End If
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' X row for the waist point.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Waist Y uses the lookup table, but with signs flipped: the existing comment at the
            ' below-base branch describes the flip.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        ' The same eight-value lookup as the shoulder rows. Any other step adds 0.
                        dUnits = gdSizeIncrements(Index)
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            iCoor = 0
                        End If
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Waist Y is signed the other way from the shoulder and armscye Y rows: sizes
                    ' below base keep the positive sum, sizes above base are negated.
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Steps from the base up to the one before column X. Their sum is negated
                    ' after the loop.
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dUnits = gdSizeIncrements(Index)
                        If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                            iCoor = 0.03125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                            iCoor = 0.0625 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                            iCoor = 0.125 * udtRuleTable.GradeUnits
                        ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                            iCoor = 0.25 * udtRuleTable.GradeUnits
                        Else
                            iCoor = 0
                        End If
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                End If
                ' Scaled by udtGlobal.dUnits and rounded like the other lookup rows. Only the sign
                ' differs.
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' Y row for the waist point.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule = iRule + 1
            ' The hip point moves across by the same divide-by-4 rule as the armscye and waist
            ' sideseam points.
            sDesc = "Back Sideseam at Hip"
            sCoor = ""
            ' Same form as the other sideseam X loops.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    dIncrement = -(CInt((dIncrement * udtRuleTable.GradeUnits) / 4))
                    sCoor &= CInt(dIncrement)
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    dIncrement = 0
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 4
                    sCoor &= CInt(dIncrement)
                End If
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' X row for the hip point.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            ' As at the armscye sideseam, the hip Y row holds only zero entries.
            sDesc = ""
            sCoor = ""
            ' The test does not depend on X, so every column gets the same result.
            For X = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 Then
                    sCoor &= "0"
                End If
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' Y row for the hip point.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule = iRule + 1
            ' The hem X row again divides the raw sum by 4, matching the other sideseam points.
            sDesc = "Back Sideseam at Hem"
            sCoor = ""
            ' Same three-way split as the other sideseam X loops.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    dIncrement = -(CInt((dIncrement * udtRuleTable.GradeUnits) / 4))
                    sCoor &= CInt(dIncrement)
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    dIncrement = 0
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    dIncrement = (CInt(dIncrement * udtRuleTable.GradeUnits)) / 4
                    sCoor &= CInt(dIncrement)
                End If
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' X row for the hem point.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            ' Hem Y is the only Y row here that scales the raw sum. It divides by 2 and is signed
            ' the other way from the shoulder rows.
            sDesc = ""
            sCoor = ""
            ' Below base the value is positive, and above base it is negative. It is not scaled by
            ' udtGlobal.dUnits.
            For X = 0 To udtRuleTable.SizeCount - 1
                If X < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For Index = X To udtRuleTable.iBaseSize - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    ' Example: one step of 2 below base with GradeUnits 1600 gives 2 * 1600 / 2 =
                    ' 1600, written as 1600.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor &= CInt(dIncrement)
                ElseIf X = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor &= CStr(dIncrement)
                Else
                    dIncrement = 0
                    For Index = udtRuleTable.iBaseSize To X - 1
                        dIncrement += gdSizeIncrements(Index)
                    Next
                    ' Above base the product is rounded and negated, then halved. The CInt on the
                    ' next line rounds any half that remains.
                    dIncrement = -(CInt((dIncrement * udtRuleTable.GradeUnits)) / 2)
                    ' Turns the possibly fractional quotient into a whole number for the list.
                    sCoor &= CInt(dIncrement)
                End If
                If X <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next X
            ' Y row for the hem, the last fixed point of this method.
            Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            ' Dart rows follow the sideseam points in a fixed order: shoulder, side, centre back,
            ' neck, armscye, then waistline. Each call receives iRule as it stands after the
            ' previous one, so their rules continue the same numbering.
            If udtRuleTable.DartTypes(EnumDartTypes.eShoulder) Then
                ' Called only when the shoulder flag is set in udtRuleTable.DartTypes.
                ShoulderBackDartCALRAFENTable(iRule)
            End If
            ' Side dart rows come after any shoulder dart rows.
            If udtRuleTable.DartTypes(EnumDartTypes.eSideseam) Then
                SideBackDartCALRAFENTable(iRule)
            End If
            ' Centre back dart rows come next when their flag is set.
            If udtRuleTable.DartTypes(EnumDartTypes.eCenterBack) Then
                CenterBackDartCALRAFENTable(iRule)
            End If
            ' Neckline dart rows come next when their flag is set.
            If udtRuleTable.DartTypes(EnumDartTypes.eNeckline) Then
                NeckBackDartCALRAFENTable(iRule)
            End If
            ' Armscye dart rows come next when their flag is set.
            If udtRuleTable.DartTypes(EnumDartTypes.eArmscye) Then
                ArmscyeBackDartCALRAFENTable(iRule)
            End If
            ' This call checks only eWaistLine, while the dart point test below checks both
            ' eWaistLine and eWaistLine2.
            If udtRuleTable.DartTypes(EnumDartTypes.eWaistLine) Then
                BodiceBackWaistDartsCALRAFENTable(iRule)
            End If

            ' The generic dart point is written only when neither waistline flag is set. With
            ' either flag on, this block adds nothing.
            If udtRuleTable.DartTypes(EnumDartTypes.eWaistLine) = False And udtRuleTable.DartTypes(EnumDartTypes.eWaistLine2) = False Then
                ' Takes the next number after whatever the dart calls above left in iRule.
                iRule = iRule + 1
                ' Both axes of the dart point use the lookup table and the dUnits scaling, as the
                ' shoulder-at-neck point does.
                sDesc = "Back Dart Point"
                sCoor = ""
                ' The X entries are negative below base and positive above, like the other lookup
                ' X rows.
                For X = 0 To udtRuleTable.SizeCount - 1
                    If X < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Index = X To udtRuleTable.iBaseSize - 1
                            dUnits = gdSizeIncrements(Index)
                            If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                                iCoor = 0.03125 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                                iCoor = 0.0625 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                                iCoor = 0.125 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                                iCoor = 0.25 * udtRuleTable.GradeUnits
                            Else
                                iCoor = 0
                            End If
                            dIncrement = dIncrement + iCoor
                        Next
                        dIncrement = -dIncrement
                    ElseIf X = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To X - 1
                            dUnits = gdSizeIncrements(Index)
                            If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                                iCoor = 0.03125 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                                iCoor = 0.0625 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                                iCoor = 0.125 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                                iCoor = 0.25 * udtRuleTable.GradeUnits
                            Else
                                iCoor = 0
                            End If
                            dIncrement = dIncrement + iCoor
                        Next
                    End If
                    ' Scaling and rounding as for the other lookup rows. A RoundUnits outside 0 to
                    ' 15 throws into the Catch.
                    sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    If X <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next X
                ' X row for the dart point, added only inside this flag check.
                Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

                ' Blank description so the following Y row pairs with the dart point X row.
                sDesc = ""
                sCoor = ""
                ' The Y entries use the waist-style signs given in the existing comment below.
                For X = 0 To udtRuleTable.SizeCount - 1
                    If X < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For Index = X To udtRuleTable.iBaseSize - 1
                            dUnits = gdSizeIncrements(Index)
                            If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                                iCoor = 0.03125 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                                iCoor = 0.0625 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                                iCoor = 0.125 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                                iCoor = 0.25 * udtRuleTable.GradeUnits
                            Else
                                iCoor = 0
                            End If
                            dIncrement = dIncrement + iCoor
                        Next
                        ' Dart point Y is signed like the waist Y: the sum stays positive below base
                        ' and is negated above.
                    ElseIf X = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For Index = udtRuleTable.iBaseSize To X - 1
                            dUnits = gdSizeIncrements(Index)
                            If dUnits = 1 Or dUnits = 1.25 Then                                 '1/32
                                iCoor = 0.03125 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 1.5 Or dUnits = 2 Then                              '1/16
                                iCoor = 0.0625 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 2.5 Or dUnits = 3 Then                              '1/8
                                iCoor = 0.125 * udtRuleTable.GradeUnits
                            ElseIf dUnits = 3.5 Or dUnits = 4 Then                              '1/4
                                iCoor = 0.25 * udtRuleTable.GradeUnits
                            Else
                                iCoor = 0
                            End If
                            dIncrement = dIncrement + iCoor
                        Next
                        dIncrement = -dIncrement
                    End If
                    sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    If X <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next X
                ' The last row this method writes directly. The rule number is left in iRule for
                ' the caller.
                Call AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)
            End If

        Catch ex As Exception
            ' After an exception this method adds no further rows. Rows already passed to
            ' AddNewCALRAFENRow stay added, and iRule keeps the value it had reached.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub
End Module
