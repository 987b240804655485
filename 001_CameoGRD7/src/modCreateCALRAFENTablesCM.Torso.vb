' Builds the front torso grading rules for a dressform as rows of a rule table: one X row and one
' Y row per point, each holding one comma-separated coordinate per size in the order of
' udtRuleTable.Sizes. Each coordinate is how far that size moves from the base size
' (udtRuleTable.iBaseSize). It comes from gdSizeIncrements in one of two ways: a fixed stepped
' value per increment, scaled by udtGlobal.dUnits, or the raw increments multiplied by a fraction
' of udtRuleTable.GradeUnits. Rows go out through AddNewCALRAFENRow. The module-level sSizes,
' sCoor, sDesc and iRule are shared with the dart, back and sleeve routines called at the end,
' each of which receives the current rule number, so front rules are numbered first.
Imports System.Globalization

Partial Module modCreateCALRAFENTablesCM

#Region "Dressforms CALRAFEN Tables (DXF/CM)"

    ''' <summary>
    ''' Emits rules in a fixed order: three center points, the shoulder and armscye points, four
    ''' sideseam points, then darts, back and sleeve. iRule is set to 1 for the first rule and
    ''' raised by one for each later rule. For each rule the X row carries the description, while
    ''' the Y row is written under the same rule number with an empty description.
    ''' </summary>
    Friend Sub TorsoCALRAFENTableCM()

        ' a walks the size columns. b walks the gdSizeIncrements entries between column a and the
        ' base column, so entry b is summed for the step from size b to size b + 1.
        Dim a As Integer = 0
        Dim b As Integer = 0

        'Initialize Module Level Variables
        sSizes = ""
        ' sCoor and sDesc are module-level, so they are cleared before any row is built; otherwise
        ' they may still hold text from an earlier call.
        sCoor = ""
        sDesc = ""

        Try
            ' Header shared by every row: one "Size_" label per size, joined with ", " and with no
            ' trailing separator. Sizes 8, 10 and 12 give "Size_8, Size_10, Size_12". With a
            ' SizeCount of 0 the loop does not run and the header stays empty.
            For a = 0 To udtRuleTable.SizeCount - 1
                sSizes &= "Size_" & udtRuleTable.Sizes(a).ToString
                If a <> udtRuleTable.SizeCount - 1 Then sSizes &= ", "
            Next

            'Center Front
            iRule = 1

            ' Rule 1 X keeps every size at the base position, so each column holds 0.
            sDesc = "Center at Neck"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                ' The Integer sum is converted to Boolean, which is True for any non-zero value. A
                ' "0" is therefore appended for each size unless iBaseSize is -3.
                If (udtRuleTable.iBaseSize + 3) Then
                    sCoor &= "0"
                End If
                ' The separator goes after every column but the last, so the commas line up with
                ' the labels in sSizes.
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            ' The X row carries the rule description; the Y row that follows for the same iRule is
            ' written with sDesc cleared.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Stepped rule: each size below base moves by the sum of the steps, taken from the table
            ' below, for each increment between it and the base. An increment not listed in the
            ' Select Case adds 0.
            For a = 0 To udtRuleTable.SizeCount - 1
                ' Sizes before the base column sum entries from a up to the entry just before the
                ' base, so the farther a size is from the base, the more steps it collects.
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        ' Matching is by exact Double equality, so an increment such as 1.1 or
                        ' 1.75 fits none of the listed cases.
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        ' dIncrement is shared module state that accumulates across the inner
                        ' loop; it is reset to 0 at the start of every size column so one size's
                        ' total never leaks into the next.
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Example: iBaseSize = 3, a = 1, increments 2.0 and 2.0. Each step is 0.160,
                    ' and the 2 steps give -(0.16 + 0.16) = -0.32 before scaling by dUnits.
                    dIncrement = -dIncrement
                ElseIf a = udtRuleTable.iBaseSize Then
                    ' The base column always has offset 0, which rounds and prints as "0".
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' Sizes after the base sum entries from the base up to a - 1 and keep a
                    ' positive sign, mirroring the negated sum for smaller sizes. With increments
                    ' 2.0 and 3.0 above the base, the second size past it gets 0.16 + 0.30 = 0.46
                    ' before scaling.
                    For b = udtRuleTable.iBaseSize To a - 1
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                ' The offset is multiplied by udtGlobal.dUnits and rounded to RoundUnits decimal
                ' places, using Math.Round's default to-even rule for midpoints. It is written
                ' with the invariant culture, so the decimal separator is a period whatever the
                ' machine locale. For example, 0.46 with dUnits 10 and RoundUnits 1 gives "4.6".
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            ' Y row of rule 1, under the same rule number as the X row written above it.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Center at Waist keeps every size at the base position on both axes.
            iRule += 1
            sDesc = "Center at Waist"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If (udtRuleTable.iBaseSize + 3) Then
                    sCoor &= "0"
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The waist Y row is built the same way as its X row, so both rows are all zeros.
            sDesc = ""
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If (udtRuleTable.iBaseSize + 3) Then
                    sCoor &= "0"
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Center at Hem X is zero for every size; only its Y row moves.
            sDesc = "Center at Hem"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If (udtRuleTable.iBaseSize + 3) Then
                    sCoor &= "0"
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            ' Center at Hem Y uses the raw increments instead of the stepped table. The sum over
            ' the steps between a size and the base is multiplied by GradeUnits / 2, positive
            ' below the base and negative above, the reverse of the Center at Neck Y signs. These
            ' values are neither scaled by dUnits nor rounded.
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    ' Example: iBaseSize = 2, a = 0, increments 2.0 and 2.0 and GradeUnits = 1
                    ' give 4 * 1 / 2 = 2. The / operator always yields a Double, so an odd total
                    ' such as 3 keeps its half and gives 1.5.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' The base column appends the Double 0 through default string conversion,
                    ' which prints as "0" in any culture.
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    ' Negation comes before the multiplication, so each above-base value is the
                    ' negative of the below-base formula for the same total.
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 2
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            'Shoulder Forewards
            iRule += 1
            ' Front Shoulder at Neck X uses the stepped table with sizes below the base positive
            ' and sizes above negated, the opposite of the Center at Neck Y convention.
            sDesc = "Front Shoulder at Neck"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                End If
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The Y row of the same point negates the below-base sums instead, so a smaller size
            ' moves negative in Y while it moves positive in X.
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Front Shoulder at Armscye X grades by an eighth of the raw increment sum times
            ' GradeUnits. With increments 2.0 and 2.0 below the base and GradeUnits 1, size 0 gets
            ' 4 / 8 = 0.5. A size two 2.0 steps above the base gets -0.5.
            sDesc = "Front Shoulder at Armscye"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 8
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Its Y row uses the stepped table with the same signs as Center at Neck Y: negative
            ' below the base, positive above, scaled by dUnits and rounded.
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Front Mid Armscye repeats the Front Shoulder at Armscye formulas on both axes, so
            ' the two points move by the same amounts in every size.
            sDesc = "Front Mid Armscye"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 8
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        Select Case gdSizeIncrements(b)
                            Case 1.0, 1.25
                                dCoor = 0.080
                            Case 1.5, 2.0
                                dCoor = 0.160
                            Case 2.5, 3.0
                                dCoor = 0.300
                            Case 3.5, 4.0
                                dCoor = 0.600
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' The sideseam X rules use a quarter of the raw increment sum times GradeUnits. With a
            ' single 2.0 increment below the base and GradeUnits 1, that size gets 0.5, and the
            ' size one 2.0 step above the base gets -0.5.
            sDesc = "Front Sideseam at Armscye"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                ' Y stays 0 for the sideseam at Armscye, Waist and Hip, so those points move only
                ' in X.
                If (udtRuleTable.iBaseSize + 3) Then
                    sCoor &= "0"
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Same quarter-sum X grading as the sideseam at Armscye.
            sDesc = "Front Sideseam at Waist"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If (udtRuleTable.iBaseSize + 3) Then
                    sCoor &= "0"
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


            iRule += 1
            ' The hip point repeats the quarter-sum X rule with a zero Y row.
            sDesc = "Front Sideseam at Hip"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If (udtRuleTable.iBaseSize + 3) Then
                    sCoor &= "0"
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Front Sideseam at Hem is the one sideseam point that also moves in Y.
            sDesc = "Front Sideseam at Hem"
            sCoor = ""
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 4
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' Y uses half the increment sum, the same formula and signs as the Center at Hem Y
            ' row, so the hem's center and sideseam points get equal Y values in every size.
            For a = 0 To udtRuleTable.SizeCount - 1
                If a < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For b = a To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                ElseIf a = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For b = udtRuleTable.iBaseSize To a - 1
                        dIncrement = dIncrement + gdSizeIncrements(b)
                    Next
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 2
                    sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                End If
                If a <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            'Add Front Dart Information to CALRAFEN Table
            'Create Dart Rules in CALRAFEN Tables
            If udtRuleTable.DartTypes(DartTypesCM.Shoulder) Then
                ShoulderDartCALRAFENTableCM(iRule)
            End If
            If udtRuleTable.DartTypes(DartTypesCM.Side) Then
                SideDartCALRAFENTableCM(iRule)
            End If
            If udtRuleTable.DartTypes(DartTypesCM.Center) Then
                CenterDartCALRAFENTableCM(iRule)
            End If
            If udtRuleTable.DartTypes(DartTypesCM.Neck) Then
                NeckDartCALRAFENTableCM(iRule)
            End If
            If udtRuleTable.DartTypes(DartTypesCM.Armscye) Then
                ArmscyeDartCALRAFENTableCM(iRule)
            End If
            ' Waist and hem darts share one routine, which runs once even when both flags are set.
            If (udtRuleTable.DartTypes(DartTypesCM.Waist)) Or (udtRuleTable.DartTypes(DartTypesCM.Hem)) Then
                TorsoWaistDartsCALRAFENTableCM(iRule)
            End If

            'Add New Front Dart Points Row in CALRAFEN Table if no Front Darts
            If Not (udtRuleTable.DartTypes(DartTypesCM.Waist)) And Not (udtRuleTable.DartTypes(DartTypesCM.Hem)) Then
                iRule += 1

                ' The dart point uses the stepped table on both axes, positive below the base and
                ' negated above, the same signs as the Front Shoulder at Neck X row.
                sDesc = "Front Dart Point"
                sCoor = ""
                For a = 0 To udtRuleTable.SizeCount - 1
                    If a < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For b = a To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(b)
                                Case 1.0, 1.25
                                    dCoor = 0.080
                                Case 1.5, 2.0
                                    dCoor = 0.160
                                Case 2.5, 3.0
                                    dCoor = 0.300
                                Case 3.5, 4.0
                                    dCoor = 0.600
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    ElseIf a = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For b = udtRuleTable.iBaseSize To a - 1
                            Select Case gdSizeIncrements(b)
                                Case 1.0, 1.25
                                    dCoor = 0.080
                                Case 1.5, 2.0
                                    dCoor = 0.160
                                Case 2.5, 3.0
                                    dCoor = 0.300
                                Case 3.5, 4.0
                                    dCoor = 0.600
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        dIncrement = -dIncrement
                    End If
                    sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                    If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
                Next
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""
                ' The Y row repeats the X calculation exactly, so the dart point moves by equal
                ' amounts on both axes.
                For a = 0 To udtRuleTable.SizeCount - 1
                    If a < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For b = a To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(b)
                                Case 1.0, 1.25
                                    dCoor = 0.080
                                Case 1.5, 2.0
                                    dCoor = 0.160
                                Case 2.5, 3.0
                                    dCoor = 0.300
                                Case 3.5, 4.0
                                    dCoor = 0.600
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                    ElseIf a = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For b = udtRuleTable.iBaseSize To a - 1
                            Select Case gdSizeIncrements(b)
                                Case 1.0, 1.25
                                    dCoor = 0.080
                                Case 1.5, 2.0
                                    dCoor = 0.160
                                Case 2.5, 3.0
                                    dCoor = 0.300
                                Case 3.5, 4.0
                                    dCoor = 0.600
                                Case Else
                                    dCoor = 0
                            End Select
                            dIncrement = dIncrement + dCoor
                        Next
                        dIncrement = -dIncrement
                    End If
                    sCoor &= Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                    If a <> udtRuleTable.SizeCount - 1 Then sCoor &= ", "
                Next
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            End If

            'Add Back Piece information to CALRAFEN Tables
            TorsoBackCALRAFENTableCM(iRule)


            'Add Sleeve Piece information to CALRAFEN Tables
            SleeveCALRAFENTableCM(iRule)

        Catch ex As Exception
            ' Any exception ends the table at the row where it happened. Rows already passed to
            ' AddNewCALRAFENRow are not withdrawn, and neither the back nor the sleeve rows are added.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' GeneralError receives the exception together with this method's name, read by
            ' reflection at run time.
            GeneralError(sProcName, ex)
        End Try

    End Sub

#End Region

End Module
