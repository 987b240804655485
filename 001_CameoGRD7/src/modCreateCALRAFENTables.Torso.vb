' Builds the front torso grade rule table one reference point at a time. For each point it turns
' the size list and the per-step size increments into comma-separated coordinate strings, one
' entry per size, and hands the X string and the Y string to AddNewCALRAFENRow under a shared rule
' number. All the working state is module-level and is reused across points: sSizes, sCoor, sDesc,
' iRule, dIncrement and iCoor are written here, while udtRuleTable, gdSizeIncrements and udtGlobal
' supply the sizes, the base index, the grade units and the output scaling. Every coordinate is an
' offset from the base size, which gets 0; other sizes add up the steps that lie between them and
' the base. After the front points it adds dart rows according to the dart flags, then the back
' torso table, then the sleeve table, passing iRule to each.
Partial Module modCreateCALRAFENTables
    ''' <summary>
    ''' Expects iBaseSize to be a zero-based index into the SizeCount sizes. Entry j of
    ''' gdSizeIncrements is read as the step between size j and size j + 1, so indexes 0 to
    ''' SizeCount - 2 must exist. If SizeCount is 0 no loop runs, and each row is still added with
    ''' an empty coordinate string and an empty size list.
    ''' </summary>
    Friend Sub TorsoCALRAFENTable()

        ' i indexes the sizes in list order. j walks the steps between size i and the base size,
        ' so a size three places from the base sums three steps.
        Dim i As Integer = 0
        Dim j As Integer


        ' These are shared module fields, not locals, so they are cleared first. sSizes is built
        ' by appending and would otherwise still hold the previous table's list, which every row
        ' of this table reuses unchanged.
        sSizes = ""
        sCoor = ""
        sDesc = ""

        ' An exception stops all remaining rows, the dart tables, the back table and the sleeve
        ' table. Rows already passed to AddNewCALRAFENRow are not removed here.
        Try

            'SIZE RANGE
            For i = 0 To udtRuleTable.SizeCount - 1
                ' Sizes 8, 10 and 12 give "Size_8, Size_10, Size_12". The separator is skipped
                ' after the last index, so the list has no trailing comma and matches the entry
                ' count of every coordinate string below.
                sSizes = sSizes & "Size_" & udtRuleTable.Sizes(i).ToString
                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sSizes = sSizes & ", "
                End If
            Next

            ' Rule numbers start at 1. Each reference point takes one number, shared by its X row
            ' and its Y row, and iRule is raised by one before each later point so no two points
            ' share a number.
            iRule = 1

            'REF PT X AT BASE SIZE
            sDesc = "Center at Neck"
            ' sCoor is cleared before every row because each loop only appends to it.
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                ' The sum iBaseSize + 3 is used as a Boolean, which is true whenever it is
                ' nonzero. So for any base index of 0 or more, each size gets "0", and this X row
                ' holds the point still across all sizes.
                If udtRuleTable.iBaseSize + 3 Then
                    'set the rest of the x values to zero.
                    sCoor = sCoor & "0"
                Else
                End If
                ' Each loop in this method uses this test: the ", " separator goes after every
                ' entry except the last. This keeps the count of entries equal to SizeCount and in
                ' the same order as sSizes.
                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            ' A point's Y row is given an empty description; the point's name goes only on its X
            ' row.
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1

                ' For a size below the base, the loop sums the brackets of each step from size i
                ' up to the base. With base index 2, size 0 sums steps 0 and 1, and size 1 sums
                ' step 1 only.
                If i < udtRuleTable.iBaseSize Then
                    ' dIncrement is a shared field that every loop reuses, so it is reset for each
                    ' size before the steps are added.
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        ' Each size step maps to a fixed fraction of GradeUnits. Steps of 1 or
                        ' 1.25 give 1/32, 1.5 or 2 give 1/16, 2.5 or 3 give 1/8, and 3.5 or 4 give
                        ' 1/4. CInt rounds half to even, so with GradeUnits = 100 the 1/8 bracket
                        ' gives CInt(12.5) = 12, not 13. A step not in these lists gives 0.
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        ' The integer brackets are added step by step, so rounding happens once
                        ' per step rather than once on the total. Three steps of 2.5 with
                        ' GradeUnits = 100 give 12 + 12 + 12 = 36, not a rounded 37.5.
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Each step's bracket is added and the sum negated. With GradeUnits = 100, base
                    ' index 2 and steps of 2: iCoor = CInt(6.25) = 6 per step, so size 0 gets
                    ' -(6 + 6) = -12 before scaling.
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    ' The base size is the reference, so its offset is 0 whatever the increments
                    ' are.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' For a size above the base, the loop sums the steps from the base up to size
                    ' i - 1. With base index 2, size 4 sums steps 2 and 3. The sum stays positive
                    ' here, so in this row larger sizes move in the opposite direction to smaller
                    ' ones.
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If

                ' The bracket sum is in grade units. It is multiplied by udtGlobal.dUnits and
                ' rounded by Math.Round to RoundUnits decimals, which rounds halves to even by
                ' default. For example, with dUnits = 0.01, RoundUnits = 2 and dIncrement = -12,
                ' the entry is -0.12.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' A new point starts here. iRule must go up before its X row is added, or the waist
            ' rows would share the neck's rule number.
            iRule = iRule + 1

            'REF PT X AT BASE SIZE
            sDesc = "Center at Waist"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                ' As in the neck X row, any base index of 0 or more makes this condition true, so
                ' each size gets "0".
                If udtRuleTable.iBaseSize + 3 Then
                    'set the rest of the x values to zero.
                    sCoor = sCoor & "0"
                Else
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1

                ' The waist Y row is also all zeros when this condition holds, so the waist point
                ' stays fixed in both axes.
                If udtRuleTable.iBaseSize + 3 Then
                    'set the rest of the y values to zero.
                    sCoor = sCoor & "0"
                Else
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' The hem point takes the next rule number.
            iRule = iRule + 1

            'REF PT X AT BASE SIZE
            sDesc = "Center at Hem"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                ' The hem X row gives a 0 for each size under the same nonzero test, like the neck
                ' and waist rows.
                If udtRuleTable.iBaseSize + 3 Then
                    'set the rest of the x values to zero.
                    sCoor = sCoor & "0"
                Else
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1

                ' Hem Y uses the raw size steps rather than the brackets: it takes half of the
                ' summed steps times GradeUnits. With GradeUnits = 100 and two steps of 2 below
                ' the base, size 0 gets CInt(400 / 2) = 200. Sizes below the base are positive
                ' here and sizes above it are negative.
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    ' Below the base, the value is rounded once after dividing. The entry is
                    ' written as an integer with no dUnits scaling and no Math.Round, unlike the
                    ' bracket rows.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CInt(dIncrement)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' At the base, the value appended is the Double 0, which prints as "0".
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    ' Above the base, the product is rounded first, then divided and negated, and
                    ' CInt rounds it again at the append. Two steps of 2 with GradeUnits = 100
                    ' give -(400 / 2) = -200. Because the rounding order differs from the
                    ' below-base branch, a product of 1.4 gives 1 on one side and 0 on the other.
                    dIncrement = -((CInt((dIncrement) * udtRuleTable.GradeUnits)) / 2)
                    sCoor = sCoor & CInt(dIncrement)

                End If

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE ALL NECESSARY RULES FOR THE TORSO PARTS
            'Torso Front
            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Each front torso point that follows takes the next rule number in turn.
            iRule = iRule + 1

            'REF PT X AT BASE SIZE
            sDesc = "Front Shoulder at Neck"
            sCoor = ""
            ' This row uses the same brackets as the neck Y row, but with the signs reversed:
            ' smaller sizes keep the positive sum and larger sizes are negated. With GradeUnits =
            ' 100 and steps of 2, a size two steps below the base gets 12 and a size two steps
            ' above gets -12, both before scaling.
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                End If

                ' The sum is scaled and rounded the same way as the neck Y row, so both rows use
                ' the same units.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            sCoor = ""
            ' The magnitudes match the X row of this point, but the signs follow the neck Y row:
            ' negative below the base and positive above it.
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If

                ' Entries are scaled by dUnits and rounded to RoundUnits decimals before they are
                ' appended.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'REF PT X AT BASE SIZE
            sDesc = "Front Shoulder at Armscye"
            sCoor = ""
            ' This row takes one eighth of the summed steps in grade units. With GradeUnits = 100
            ' and two steps of 2 below the base, the entry is CInt(400 / 8) = 50. The mirror size
            ' above the base gets -50.
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CInt(dIncrement)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    ' As in the hem Y row, the product is rounded before dividing here and the
                    ' result is rounded again at the append. Entries are plain integers with no
                    ' dUnits scaling.
                    dIncrement = -((CInt((dIncrement) * udtRuleTable.GradeUnits)) / 8)
                    sCoor = sCoor & CInt(dIncrement)

                End If

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            sCoor = ""
            ' The Y row uses the brackets with the neck Y signs: negative below the base and
            ' positive above it.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' The mid armscye point takes the next rule number.
            iRule = iRule + 1

            'REF PT X AT BASE SIZE
            sDesc = "Front Mid Armscye"
            sCoor = ""
            ' This row builds the same string as the shoulder-at-armscye X row: one eighth of the
            ' summed steps, positive below the base and negative above it.
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CInt(dIncrement)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = -((CInt((dIncrement) * udtRuleTable.GradeUnits)) / 8)
                    sCoor = sCoor & CInt(dIncrement)

                End If

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            sCoor = ""
            ' For the same inputs, this row builds the same bracket string as the
            ' shoulder-at-armscye Y row.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'REF PT X AT BASE SIZE
            sDesc = "Front Sideseam at Armscye"
            sCoor = ""
            ' The sideseam X rows take one quarter of the summed steps in grade units. With
            ' GradeUnits = 100 and two steps of 2 below the base, the entry is CInt(400 / 4) =
            ' 100, and the mirror size above the base gets -100.
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CInt(dIncrement)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    ' Because this branch rounds before dividing, it can differ from the branch
                    ' below the base. A product of 5.5 gives CInt(1.375) = 1 below the base, but
                    ' CInt(-6 / 4) = CInt(-1.5) = -2 above it.
                    dIncrement = -((CInt((dIncrement) * udtRuleTable.GradeUnits)) / 4)
                    sCoor = sCoor & CInt(dIncrement)

                End If

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1

                ' Under the same nonzero test as the neck row, each size gets "0". The sideseam
                ' armscye point therefore only moves in X.
                If udtRuleTable.iBaseSize + 3 Then
                    'set the rest of the y values to zero.
                    sCoor = sCoor & "0"
                Else
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Each sideseam point takes its own rule number, in the order armscye, waist, hip and
            ' hem.
            iRule = iRule + 1

            'REF PT X AT BASE SIZE
            sDesc = "Front Sideseam at Waist"
            sCoor = ""
            ' The waist sideseam uses the same quarter rule as the armscye sideseam, so for the
            ' same increments their X strings are equal.
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CInt(dIncrement)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = -((CInt((dIncrement) * udtRuleTable.GradeUnits)) / 4)
                    sCoor = sCoor & CInt(dIncrement)

                End If

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1

                ' The sideseam waist Y row is all zeros under the same nonzero test.
                If udtRuleTable.iBaseSize + 3 Then
                    'set the rest of the y values to zero.
                    sCoor = sCoor & "0"
                Else
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'REF PT X AT BASE SIZE
            sDesc = "Front Sideseam at Hip"
            sCoor = ""
            ' The hip sideseam X row repeats the quarter rule used at the armscye and the waist.
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CInt(dIncrement)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = -((CInt((dIncrement) * udtRuleTable.GradeUnits)) / 4)
                    sCoor = sCoor & CInt(dIncrement)

                End If

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            sCoor = ""

            For i = 0 To udtRuleTable.SizeCount - 1

                ' The sideseam hip Y row is all zeros, like the other sideseam points above the
                ' hem.
                If udtRuleTable.iBaseSize + 3 Then
                    'set the rest of the y values to zero.
                    sCoor = sCoor & "0"
                Else
                End If
                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'REF PT X AT BASE SIZE
            sDesc = "Front Sideseam at Hem"
            sCoor = ""
            ' The hem sideseam X row also uses one quarter of the summed steps.
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CInt(dIncrement)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = -((CInt((dIncrement) * udtRuleTable.GradeUnits)) / 4)
                    sCoor = sCoor & CInt(dIncrement)

                End If

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'REF PT Y AT BASE SIZE
            sDesc = ""
            sCoor = ""
            ' This row builds the same string as the center hem Y row, half of the summed steps,
            ' so both hem points move together vertically.
            For i = 0 To udtRuleTable.SizeCount - 1

                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CInt(dIncrement)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(j)

                    Next
                    dIncrement = -((CInt((dIncrement) * udtRuleTable.GradeUnits)) / 2)
                    sCoor = sCoor & CInt(dIncrement)

                End If

                If i = udtRuleTable.SizeCount - 1 Then
                Else              'comma delimited for all sizes
                    sCoor = sCoor & ", "
                End If
            Next

            'CREATE CALRAFEN
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            'FINALLY - WITH ALL THE DARTS AVAILABLE

            If udtRuleTable.DartTypes(eDart.cgshoulder) Then
                ' Each enabled dart type adds its own rows, in this fixed order, and each dart
                ' method receives the current iRule.
                ShoulderDartCALRAFENTable(iRule)
            End If
            If udtRuleTable.DartTypes(eDart.cgside) Then
                SideDartCALRAFENTable(iRule)
            End If
            If udtRuleTable.DartTypes(eDart.cgdisc) Then
                CenterDartCALRAFENTable(iRule)
            End If
            If udtRuleTable.DartTypes(eDart.cgneck) Then
                NeckDartCALRAFENTable(iRule)
            End If
            If udtRuleTable.DartTypes(eDart.cgarmscye) Then
                ArmscyeDartCALRAFENTable(iRule)
            End If
            ' If either waist flag is set, the combined waist dart table is run once.
            If udtRuleTable.DartTypes(eDart.cgwaist) Or udtRuleTable.DartTypes(eDart.cgwaistprinc) Then
                TorsoWaistDartsCALRAFENTable(iRule)
            End If
            ' This test is the exact complement of the one above. So exactly one of these runs:
            ' the waist dart table or the front dart point rows, never both and never neither.
            If (Not udtRuleTable.DartTypes(eDart.cgwaist) And Not udtRuleTable.DartTypes(eDart.cgwaistprinc)) Then
                'NO WAIST DART OR PRINC DART, THEN PUT IN A FRONT DART POINT CALRAFEN
                iRule = iRule + 1

                'REF PT X AT BASE SIZE
                sDesc = "Front Dart Point"
                sCoor = ""
                ' Below the base, the sum stays positive; above it, the sum is negated. For the
                ' same inputs, the whole row equals the shoulder-at-neck X string.
                For i = 0 To udtRuleTable.SizeCount - 1

                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(j)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        ' In the dart point X row, sizes below the base keep the positive sum, the
                        ' same sign as the shoulder-at-neck X row.

                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            Select Case gdSizeIncrements(j)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        dIncrement = -dIncrement
                    End If

                    ' Scaled by dUnits and rounded to RoundUnits decimals, the same as the other
                    ' bracket rows.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    If i = udtRuleTable.SizeCount - 1 Then
                    Else              'comma delimited for all sizes
                        sCoor = sCoor & ", "
                    End If
                Next

                'CREATE CALRAFEN
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                'REF PT Y AT BASE SIZE
                sDesc = ""
                sCoor = ""
                ' The same bracket sums are used again, and above the base they are negated as
                ' well. So this Y string equals the dart point X string.
                For i = 0 To udtRuleTable.SizeCount - 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            Select Case gdSizeIncrements(j)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        ' In the dart point Y row, sizes below the base also keep the positive sum.
                        ' This is the opposite of the neck Y row, which has the same magnitude.

                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            Select Case gdSizeIncrements(j)
                                Case 1, 1.25
                                    iCoor = CInt(0.03125 * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = CInt(0.0625 * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = CInt(0.125 * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = CInt(0.25 * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        dIncrement = -dIncrement
                    End If

                    ' Each entry is scaled and rounded in the same way as the X row, so the two
                    ' strings match entry for entry.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                    If i = udtRuleTable.SizeCount - 1 Then
                    Else              'comma delimited for all sizes
                        sCoor = sCoor & ", "
                    End If
                Next

                'CREATE CALRAFEN
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            End If

            'NOW CREATE THE BACK TORSO CGRs
            TorsoBackCALRAFENTable(iRule)

            'NOW CREATE THE SLEEVE CALRAFEN
            SleeveCALRAFENTable(iRule)

        Catch ex As Exception
            ' The reflected method name tags the error passed to GeneralError. The exception is
            ' not rethrown, so the caller cannot tell from this method that the table is
            ' incomplete.
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProc, ex)
        End Try

    End Sub


End Module
