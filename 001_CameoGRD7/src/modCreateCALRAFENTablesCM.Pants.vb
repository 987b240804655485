' Builds the front half of a pants grading rule table as one X row and one Y row per rule point,
' each handed to AddNewCALRAFENRow as a comma-separated list of per-size offsets. The size header
' in sSizes is built once and reused for every row, while sDesc, sCoor, iRule, dIncrement and
' dCoor are module-level working values reset between rows. Offsets come either from a running sum
' of gdSizeIncrements between a size and the base size, scaled by a fraction of
' udtRuleTable.GradeUnits, or from fixed banded amounts scaled by udtGlobal.dUnits and rounded.
' After the front rules it optionally adds dart rules and then calls PantsBackCALRAFENTableCM to
' continue the table.
Partial Module modCreateCALRAFENTablesCM


    ''' <summary>
    ''' Expects udtRuleTable (SizeCount, Sizes, iBaseSize, GradeUnits, DartTypes), gdSizeIncrements
    ''' and udtGlobal to be filled before the call. gdSizeIncrements(x) is read as the step between
    ''' size x and size x + 1, so it needs at least SizeCount - 1 entries. With SizeCount 0 every
    ''' loop is skipped and each row is added with empty strings.
    ''' </summary>
    Friend Sub PantsCALRAFENTableCM()

        Dim iCnt As Integer = 0
        ' x is shared by every inner For x loop below; each loop reassigns it from its start
        ' value, so nothing carries over between rules.
        Dim x As Integer = 0

        ' These strings are module-level, so they are cleared here to keep text from an earlier
        ' table out of this one.
        sSizes = ""
        sCoor = ""

        sDesc = ""

        Try

            ' Builds the header once, e.g. Sizes 8, 10, 12 gives "Size_8, Size_10, Size_12". The
            ' same string goes with every row, so each coordinate list must keep the same count
            ' and order of entries.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                sSizes = sSizes & "Size_" & udtRuleTable.Sizes(i).ToString

                ' The separator is skipped after the last size so the list has no trailing comma;
                ' every coordinate loop below follows the same rule.
                If i <> udtRuleTable.SizeCount - 1 Then sSizes = sSizes & ", "

            Next

            ' Rule numbers start at 1; an X row and its Y row share one number, and iRule advances
            ' only after the Y row.
            iRule = 1
            sDesc = "Center at Waist"

            sCoor = ""

            ' Center at Waist does not move horizontally: for any base index other than -3 the
            ' test is true, so each size gets "0".
            For i As Integer = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            ' Only the X row of a rule carries the description; sDesc is blanked before the Y row
            ' so the text appears once per rule.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' Vertical waist movement uses the fixed banded amounts rather than GradeUnits, so
            ' each step adds an amount chosen by which band its increment falls in.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                ' Three cases per size: below the base index the steps from i up to the base are
                ' summed, at the base the offset is 0, and above it the steps from the base up to
                ' i - 1 are summed.
                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    ' Each step in range adds its table value, here and in the upper branch.
                    ' Example: base index 2, i = 0, increments 1 and 2 give -(0.08 + 0.16) =
                    ' -0.24 before scaling.
                    For x = i To udtRuleTable.iBaseSize - 1

                        ' Select Case compares the Double exactly, so only the listed values 1,
                        ' 1.25, 1.5, 2, 2.5, 3, 3.5 and 4 map to an amount; an increment such as
                        ' 1.1 or 5 adds 0.
                        Select Case gdSizeIncrements(x)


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

                    ' In this banded pattern sizes smaller than the base get a negative vertical
                    ' offset and larger sizes a positive one.
                    dIncrement = -dIncrement


                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                Else

                    dIncrement = 0

                    ' Upper range example: base index 2 and i = 4 with increments 1.5 and 3 sum
                    ' 0.16 + 0.3 = 0.46.
                    For x = udtRuleTable.iBaseSize To i - 1

                        Select Case gdSizeIncrements(x)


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

                ' The banded sum is multiplied by udtGlobal.dUnits and rounded to
                ' udtGlobal.RoundUnits decimals; e.g. 0.46 with dUnits 10 and RoundUnits 1 writes
                ' "4.6". Invariant culture keeps a "." decimal point so it cannot be confused with
                ' the ", " separators.
                sCoor = sCoor & Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(Globalization.CultureInfo.InvariantCulture)

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            ' Moves to the next rule number only after both axes of the current point are written.
            iRule = iRule + 1

            sDesc = "Center at Crotch"

            sCoor = ""

            For i As Integer = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' Crotch vertical movement sums the increments themselves and scales them by half of
            ' GradeUnits, positive below the base and negative above it.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    ' Example: base index 2, i = 0, increments 1 and 2, GradeUnits 1 gives (1 + 2)
                    ' * 1 / 2 = 1.5. No rounding is applied in this pattern, so the string shows
                    ' the full Double.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    ' CStr uses the current culture, but the value here is always 0, so the text
                    ' is "0" either way.
                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    ' Above the base the scaled sum is negated, e.g. base index 2, i = 3,
                    ' increment 2, GradeUnits 1 gives -(2 * 1 / 2) = -1.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            iRule = iRule + 1

            sDesc = "Front Sideseam at Waist"

            sCoor = ""

            ' Side seam X uses a quarter of GradeUnits per summed increment: positive below the
            ' base, negative above.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    ' Example: a summed increment of 3 with GradeUnits 1 gives 0.75.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' Same banded amounts, sign rule and rounding as the Center at Waist Y row.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1

                        Select Case gdSizeIncrements(x)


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

                    dIncrement = -dIncrement


                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1

                        Select Case gdSizeIncrements(x)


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

                sCoor = sCoor & Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(Globalization.CultureInfo.InvariantCulture)

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            iRule = iRule + 1

            sDesc = "Front Sideseam at Hip"


            sCoor = ""

            ' Hip X uses the same quarter share as the waist side seam, so both points shift by
            ' the same horizontal amount for each size.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4)

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' The hip point has no vertical movement; each size gets "0" under the same test as
            ' the other zero rows.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            iRule = iRule + 1

            sDesc = "Front Sideseam at Hem"


            sCoor = ""

            ' Hem X uses one eighth of GradeUnits per increment, e.g. a sum of 3 with GradeUnits 1
            ' gives 0.375 below the base.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 8

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' Hem Y scales by half of GradeUnits, giving the same values as the Center at Crotch Y
            ' row for the same sizes.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            sDesc = "Front Inseam at Hem"

            sCoor = ""

            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    ' Inseam X reverses the side seam sign rule: sizes below the base get a
                    ' negative offset, still at one eighth of GradeUnits.
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 8

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    ' Above the base the eighth share stays positive, e.g. increment 2 with
                    ' GradeUnits 1 gives 0.25.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 8


                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    ' Inseam hem Y uses half of GradeUnits, matching the side seam hem Y row.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            sDesc = "Front Crotch Point"

            sCoor = ""

            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    ' Crotch point X uses the same signs and eighth share as the inseam hem X row:
                    ' negative below the base, positive above.
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 8

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 8


                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' Crotch point Y uses the banded amounts, scaled and rounded as in the Center at Waist
            ' Y row.
            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1

                        Select Case gdSizeIncrements(x)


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

                    dIncrement = -dIncrement


                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1

                        Select Case gdSizeIncrements(x)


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

                sCoor = sCoor & Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString(Globalization.CultureInfo.InvariantCulture)

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            sDesc = "Waistband Right End"


            sCoor = ""

            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    ' The right waistband end moves by half of GradeUnits, negative below the base
                    ' and positive above. The left end below uses the opposite signs, so for any
                    ' size the two ends move equal amounts in opposite directions.
                    dIncrement = -dIncrement * udtRuleTable.GradeUnits / 2

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2


                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' Neither waistband end moves vertically; each size gets "0".
            For i As Integer = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            sDesc = "Waistband Left End"


            sCoor = ""

            For i As Integer = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then

                    dIncrement = 0

                    For x = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    ' Mirrors the right end: positive below the base, negative above, at the same
                    ' half share of GradeUnits.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2

                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0

                    sCoor = sCoor & CStr(dIncrement)

                Else

                    dIncrement = 0

                    For x = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(x)
                    Next

                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2)


                    sCoor = sCoor & dIncrement.ToString(Globalization.CultureInfo.InvariantCulture)

                End If

                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "

            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""

            For i As Integer = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' iRule is not advanced after this last pair, so LowerDartsCALRAFENTableCM receives the
            ' Waistband Left End rule number.
            If udtRuleTable.DartTypes(6) = True Then LowerDartsCALRAFENTableCM(iRule)

            ' Runs inside the Try after all front rules, so an exception in any earlier row skips
            ' it and goes straight to the handler.
            PantsBackCALRAFENTableCM()

        Catch ex As Exception
            ' Exceptions are reported through GeneralError with this method's name and are not
            ' rethrown, so the caller sees a normal return; rows already passed to
            ' AddNewCALRAFENRow are not removed here.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name

            GeneralError(st, ex)

        End Try

    End Sub


End Module
