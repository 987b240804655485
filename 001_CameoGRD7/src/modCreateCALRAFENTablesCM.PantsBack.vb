' Builds the grading rule rows for five back pants points: the sideseam at waist, hip and hem, the
' inseam at hem, and the crotch point. Each point gets one rule number with an X row and a Y row.
' Each row is a comma-separated string holding one value per size, passed with sSizes to
' AddNewCALRAFENRow. Values come from the increments in gdSizeIncrements, summed outward from the
' base size iBaseSize, so the base size is always 0. The counter iRule and the work variables are
' module-level state shared with the rest of the module, so rule numbers continue from earlier
' tables. When dart type 6 is set, the lower back dart rules are added after these.
Partial Module modCreateCALRAFENTablesCM
    '****************************************************************************************************
    'Module Level variables
    '****************************************************************************************************
    '****************************************************************************************************
    'Pants::Back::Sideseam at Waist Point
    '****************************************************************************************************
    Friend Sub PantsBackCALRAFENTableCM()
        ' i walks the size columns and iX walks the increments between the base size and size i;
        ' both are reused by every loop below.
        Dim i, iX As Integer
        'Init variables
        i = 0 : iX = 0
        'BEGIN /* X value for Back Sideseam point at Waist Seam */
        iRule = iRule + 1
        ' One rule number covers both the X row and the Y row of a point, so iRule is raised once
        ' per point, before its X row.
        sDesc = "Back Sideseam at Waist"
        ' sCoor must start empty because every loop only appends to it.
        sCoor = ""
        Try
            ' There is one entry per size, from index 0 to SizeCount - 1. With SizeCount 0 no
            ' entry is written and the row is still added with an empty coordinate string.
            For i = 0 To udtRuleTable.SizeCount - 1
                ' A size below the base sums the increments from index i up to iBaseSize - 1, so
                ' gdSizeIncrements(k) acts as the step between size k and size k + 1. If iBaseSize
                ' is at or past SizeCount, every size takes this branch.
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For iX = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' Sizes below the base move by a quarter of the summed steps, negated.
                    ' Example: SizeCount 5, base 2, all increments 2.0, GradeUnits 1: size 0 sums
                    ' 2 + 2 = 4 and gives -1, and size 1 gives -0.5.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4.0)
                    ' InvariantCulture keeps the decimal separator a period, so it cannot be
                    ' confused with the ", " placed between entries.
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    ' This zero goes through the default string conversion instead of
                    ' InvariantCulture, but zero is written as "0" in any culture.
                    sCoor = sCoor & dIncrement

                Else
                    dIncrement = 0.0
                    ' A size above the base sums from iBaseSize to i - 1. For the last size this
                    ' reads index SizeCount - 2, so the increment array must reach that far.
                    For iX = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' This mirrors the smaller-size branch with a positive sign. With the example
                    ' above, sizes 3 and 4 give 0.5 and 1, so the row reads "-1, -0.5, 0, 0.5, 1".
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4.0
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    ' The separator is skipped after the last size, so the list has no trailing
                    ' comma.
                    sCoor = sCoor & ", "
                End If
            Next
            ' sSizes is not set in this method and is passed unchanged to every row it adds.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            ' Clearing sDesc means the Y row goes out with an empty description under the same
            ' rule number.
            sDesc = ""
            sCoor = ""
            '********************************************************
            'Y coordinate for Back Sideseam point at Waist Seam
            '********************************************************============================================================================== 
            For i = 0 To udtRuleTable.SizeCount - 1
                'If this is a size smaller then the base size
                If i < udtRuleTable.iBaseSize Then
                    ' The vertical shift does not scale with the increment. Each step adds a fixed
                    ' amount chosen from the increment's band.
                    dIncrement = 0.0
                    For iX = i To udtRuleTable.iBaseSize - 1
                        ' The step comes from the increment's band, not its exact value: 0.08 for
                        ' 1.0 and 1.25, 0.16 for 1.5 and 2.0, 0.3 for 2.5 and 3.0, 0.6 for 3.5 and
                        ' 4.0. An increment outside these values gives 0.
                        Select Case gdSizeIncrements(iX)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2.0
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4.0
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        ' dCoor is reset by every branch of the Select, including Case Else, so no
                        ' value carries over from the previous step.
                        dIncrement = dIncrement + dCoor
                    Next
                    ' The steps of all increments visited are summed. Example: base 3, size 1,
                    ' increments 1.5 and 2.0 at indexes 1 and 2 give a shift of -(0.16 + 0.16) =
                    ' -0.32.
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    ' The base size stays at 0 in every row, and that fixes the point the other
                    ' sizes are graded from.
                    dIncrement = 0.0
                Else
                    'If this is not the base size
                    dIncrement = 0.0
                    ' Larger sizes use the same band lookup as the smaller ones but keep the sum
                    ' positive. Example: base 2 with increments 2.5 at index 2 and 3.0 at index 3
                    ' gives 0.3 for size 3 and 0.6 for size 4.
                    For iX = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(iX)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2.0
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4.0
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                ' Only the band-based Y values are scaled by udtGlobal.dUnits and rounded to
                ' udtGlobal.RoundUnits digits; the X rows are written unrounded. Math.Round
                ' without a mode rounds an exact half to the even digit. Example: -0.32 with
                ' dUnits 1 and RoundUnits 2 is written as "-0.32".
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            ' This Y row reuses the rule number of the waist X row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            'END /* Y value for Back Sideseam point at Waist Seam */
            '****************************************************************************************************
            'Pants::Back::Sideseam at Hip Point
            '****************************************************************************************************============================================================================== 
            'BEGIN /* X value for Back Sideseam point at Hip Line */
            iRule = iRule + 1
            ' The hip point is a new rule, and its X values follow the same rule as the waist.
            sDesc = "Back Sideseam at Hip"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For iX = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' The quarter split is the same as at the waist, so for every size the hip X
                    ' moves by the same amount as the waist X.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 4.0)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement

                Else
                    dIncrement = 0.0
                    For iX = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 4.0
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            ' As with the waist, sDesc is cleared after the X row, so the hip Y row has no
            ' description.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            '********************************************************
            'Y coordinate for Back Sideseam point at Hip Line
            '********************************************************============================================================================== 
            For i = 0 To udtRuleTable.SizeCount - 1
                ' Every size gets "0" while iBaseSize + 3 is nonzero, so the hip point has no
                ' vertical grade. The loop still writes one entry per size, which keeps this row
                ' the same length as the others.
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            ' Like the waist, the hip Y row shares its rule number with the hip X row and has an
            ' empty description.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            'END /* Y value for Back Sideseam point at Hip Line */
            '****************************************************************************************************
            'Pants::Back::Sideseam at Hem Point
            '****************************************************************************************************============================================================================== 
            'BEGIN /* X value for Back Sideseam point at Hem Line */
            iRule = iRule + 1
            ' The hem rule moves the sideseam by half as much horizontally as the waist and hip
            ' do.
            sDesc = "Back Sideseam at Hem"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For iX = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' This uses one eighth of the summed steps. With base 2, increments 2.0 and
                    ' GradeUnits 1, size 0 gets -(4 / 8) = -0.5.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8.0)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement

                Else
                    dIncrement = 0.0
                    For iX = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 8.0
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next

            ' The sideseam hem X row uses the same signs as the waist and hip rows: negative below
            ' the base and positive above it.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            '********************************************************
            'Y coordinate for Back Sideseam point at Hem Line
            '********************************************************============================================================================== 
            For i = 0 To udtRuleTable.SizeCount - 1
                'If this is a size smaller then the base size
                If i < udtRuleTable.iBaseSize Then
                    ' The vertical hem shift reverses the sign pattern: sizes below the base move
                    ' positive and sizes above move negative.
                    dIncrement = 0.0
                    For iX = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' This uses half of the summed steps. With base 2, increments 2.0 and
                    ' GradeUnits 1, size 0 gets 4 / 2 = 2 and size 4 gets -2.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2.0
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement

                Else
                    dIncrement = 0.0
                    For iX = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' This is the negative mirror for larger sizes. Together with the branch above
                    ' it, the hem line moves the opposite way from the waist and hip X rows.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2.0)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            'END /* Y value for Back Sideseam point at Hem Line */
            '****************************************************************************************************
            'Pants::Back::Inseam at Hem Point
            '****************************************************************************************************============================================================================== 
            'BEGIN /* X value for Back Inseam point at Hem Line */
            iRule = iRule + 1
            ' The inseam hem rule follows the sideseam hem rule and uses the same eighth and half
            ' splits.
            sDesc = "Back Inseam at Hem"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For iX = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' The inseam X has the opposite sign to the sideseam hem X. Smaller sizes move
                    ' positive, so with the earlier example size 0 gets +0.5 where the sideseam
                    ' got -0.5.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 8.0
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement

                Else
                    dIncrement = 0.0
                    For iX = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' Larger sizes move negative, so the inseam and sideseam hem points move in
                    ' opposite X directions for each size.
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8.0)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            '********************************************************
            'Y coordinate for Back Inseam point at Hem Line
            '********************************************************============================================================================== 
            For i = 0 To udtRuleTable.SizeCount - 1
                'If this is a size smaller then the base size
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For iX = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' The vertical values repeat the sideseam hem Y exactly, so both hem points
                    ' stay on the same line in every size.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 2.0
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement

                Else
                    dIncrement = 0.0
                    For iX = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 2.0)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            'END /* Y value for Back Inseam point at Hem Line */
            '****************************************************************************************************
            'Pants::Back::Crotch Point
            '****************************************************************************************************============================================================================== 
            'BEGIN /* X value for Back Crotch point */
            iRule = iRule + 1
            ' The crotch point is the last fixed rule of the back piece.
            sDesc = "Back Crotch Point"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For iX = i To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    ' The crotch X uses the same eighth and the same signs as the inseam hem X, so
                    ' both points shift together horizontally.
                    dIncrement = dIncrement * udtRuleTable.GradeUnits / 8.0
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)

                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement

                Else
                    dIncrement = 0.0
                    For iX = udtRuleTable.iBaseSize To i - 1
                        dIncrement = dIncrement + gdSizeIncrements(iX)
                    Next
                    dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8.0)
                    sCoor = sCoor & dIncrement.ToString(System.Globalization.CultureInfo.InvariantCulture)
                End If
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            '********************************************************
            'BEGIN /* Y value for Back Crotch point */
            '********************************************************============================================================================== 
            For i = 0 To udtRuleTable.SizeCount - 1
                'If this is a size smaller then the base size
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                    For iX = i To udtRuleTable.iBaseSize - 1
                        ' The bands are the same as for the waist Y. The crotch Y list therefore
                        ' matches the waist Y list entry for entry.
                        Select Case gdSizeIncrements(iX)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2.0
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4.0
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                    ' Smaller sizes are negated here just as at the waist, so sizes below the base
                    ' move the opposite way from those above it.
                    dIncrement = -dIncrement
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0.0
                Else
                    'If this is not the base size
                    dIncrement = 0.0
                    For iX = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(iX)
                            Case 1.0, 1.25
                                dCoor = 0.08
                            Case 1.5, 2.0
                                dCoor = 0.16
                            Case 2.5, 3.0
                                dCoor = 0.3
                            Case 3.5, 4.0
                                dCoor = 0.6
                            Case Else
                                dCoor = 0
                        End Select
                        dIncrement = dIncrement + dCoor
                    Next
                End If
                ' The crotch Y is scaled and rounded the same way as the waist Y, while the crotch
                ' X row is left unrounded.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(System.Globalization.CultureInfo.InvariantCulture)
                'If this is not the last item
                If i <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If
            Next
            ' After this row, the lower back dart rules are added only when DartTypes(6) is True.
            ' They receive the current iRule, which is still the crotch rule number.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            'END /* Y value for Back Crotch point*/          
            '****************************************************************************************************
            'Text Rule
            '**************************************************************************************************** 
            If udtRuleTable.DartTypes(6) = True Then
                'Lower Back Darts
                LowerBackDartsCALRAFENTableCM(iRule)

            End If

        Catch ex As Exception
            ' Any exception raised above ends the method here, so later rows and the dart rules
            ' are skipped. This handler does not remove rows that were already added.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod.Name  'Gets the current procedure name
            ' GeneralError receives the procedure name from reflection rather than a hard-coded
            ' string.
            Call GeneralError(sProcName, ex)

        End Try

    End Sub
End Module
