' Builds the grading rules for a skirt shell by turning per-size step values into comma-separated
' coordinate strings, one entry per size, and passing each string to AddNewCALRAFENRow with a rule
' number and an X or Y axis. Every movement is measured from the base size: sizes below it sum
' gdSizeIncrements from their own index up to the base, sizes above it sum from the base up to
' their own index, and the base itself gets 0. Some rows scale that sum by GradeUnits and divide
' by 2 or 4. Other rows map each step through a fixed table of fractions and then scale by
' udtGlobal.dUnits. The running values sSizes, sCoor, sDesc, iRule, dIncrement and iCoor are not
' declared in this method, and iRule is handed to the dart and back-piece routines before the
' waistband rules are numbered.
Imports CameoGRD7.modErrorCode

Partial Module modCreateCALRAFENTables

#Region "SKIRT , DRESS , SHORTS , PANTS SHELL CALRAFEN TABLE AND RULES"
    ''' <summary>
    ''' Adds the skirt grading rules to the CALRAFEN table: each point gets an X row and then a Y row
    ''' under the same rule number. Lower darts and the back piece are added before the waistband
    ''' ends.
    ''' </summary>
    Friend Sub SkirtCALRAFENTable()

        ' Index into the size list, from 0 to SizeCount - 1, and the position of the base size is
        ' udtRuleTable.iBaseSize.
        Dim iSize As Integer
        Dim iCount As Integer

        ' The shared strings are cleared so that nothing left from an earlier table leaks into the
        ' first row.
        sSizes = ""
        sCoor = ""
        sDesc = ""

        Try

            ' SET SIZES
            For iSize = 0 To udtRuleTable.SizeCount - 1

                ' The size header is built once and reused for every row, so each row has one
                ' coordinate per size. For sizes 8, 10 and 12 it reads "Size_8, Size_10, Size_12",
                ' with no separator after the last entry.
                sSizes = (sSizes & "Size_" _
                & udtRuleTable.Sizes(iSize).ToString)
                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sSizes = sSizes & ", "
                End If

            Next iSize

            ' Rule numbers start at 1 here. Each point's X row and Y row share the number that is
            ' current when they are added.
            iRule = 1
            sDesc = "Center at Waist"
            sCoor = ""

            ' SET COORD
            For iSize = 0 To udtRuleTable.SizeCount - 1

                ' The integer condition passes whenever iBaseSize + 3 is nonzero, and then each
                ' size gets "0", so this point does not move in X.
                If udtRuleTable.iBaseSize + 3 Then
                    sCoor = sCoor & "0"
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            ' The X row carries the point's description, and the matching Y row below is written
            ' with an empty description.
            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' For the Y row of the waist centre, each size step is turned into a fixed fraction of
            ' GradeUnits rather than being used directly.
            For iSize = 0 To udtRuleTable.SizeCount - 1

                If iSize < udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    ' Size i sums the steps at indexes i through iBaseSize - 1. With a base of 2,
                    ' size 0 walks steps 0 and 1, and size 1 walks only step 1.
                    For iCount = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iCount)
                            Case 1, 1.25
                                ' iCoor is an Integer, so the product is rounded on assignment.
                                ' With GradeUnits 1000 and a step of 2, 62.5 becomes 62 under
                                ' banker's rounding. Each step in the range adds its own amount.
                                iCoor = 0.03125 * udtRuleTable.GradeUnits
                            Case 1.5, 2
                                iCoor = 0.0625 * udtRuleTable.GradeUnits
                            Case 2.5, 3
                                iCoor = 0.125 * udtRuleTable.GradeUnits
                            Case 3.5, 4
                                iCoor = 0.25 * udtRuleTable.GradeUnits
                            ' A step value that is not listed, such as 1.75 or 0.5, adds nothing
                            ' to the total.
                            Case Else
                                iCoor = 0
                        End Select

                        dIncrement = dIncrement + iCoor
                    Next iCount

                    ' Sizes below the base move negative by the summed steps. Two steps of 62
                    ' give -124.
                    dIncrement = -dIncrement

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else

                    dIncrement = 0
                    ' Above the base, size i sums the steps at indexes iBaseSize through i - 1, so
                    ' the step entry at index iBaseSize is the one that leads to the first larger
                    ' size.
                    For iCount = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iCount)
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
                    Next iCount

                End If

                ' The summed units are multiplied by udtGlobal.dUnits and rounded to RoundUnits
                ' decimal places. This row therefore follows a different unit path from the rows
                ' that write CInt values.
                sCoor = sCoor & Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "Y", sCoor)

            ' The rule number moves on only before a new point, never between a point's X and Y
            ' rows.
            iRule = iRule + 1
            sDesc = "Center at Hem"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                If udtRuleTable.iBaseSize + 3 Then
                    sCoor = sCoor & "0"
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' On the hem centre Y row, sizes below the base get positive values and sizes above it
            ' get negative values. This is the opposite sign from the waist centre row.
            For iSize = 0 To udtRuleTable.SizeCount - 1

                If iSize < udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    For iCount = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    ' Here the sum is scaled and halved before rounding. With steps summing to 2.5
                    ' and GradeUnits 1000, the result is CInt(2500 / 2) = 1250.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & CInt(dIncrement)

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For iCount = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    ' On this side the product is rounded before it is halved. With steps summing
                    ' to 1.25 and GradeUnits 100, CInt(125) / 2 gives 62.5, and the negative value
                    ' then becomes -62 under CInt's banker's rounding, the same magnitude as the
                    ' other side.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & CInt(dIncrement)

                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "Y", sCoor)

            iRule = iRule + 1
            ' The side seam rows use a quarter of the scaled sum instead of a half. With a step
            ' sum of 2 and GradeUnits 1000, a smaller size moves +500 and a larger size moves
            ' -500.
            sDesc = "Front Sideseam at Waist"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                If iSize < udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    For iCount = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)

                    sCoor = sCoor & CInt(dIncrement)

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else

                    dIncrement = 0
                    For iCount = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)

                    sCoor = sCoor & CInt(dIncrement)

                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' The Y row for the waist side seam repeats the fraction table used for the waist
            ' centre Y row. A change to one of the tables is not picked up by the other.
            For iSize = 0 To udtRuleTable.SizeCount - 1

                If iSize < udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    For iCount = iSize To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(iCount)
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
                    Next iCount

                    dIncrement = -dIncrement

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else

                    dIncrement = 0
                    For iCount = udtRuleTable.iBaseSize To iSize - 1
                        Select Case gdSizeIncrements(iCount)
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
                    Next iCount

                End If

                sCoor = sCoor & Math.Round((dIncrement * udtGlobal.dUnits), udtGlobal.RoundUnits)

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "Y", sCoor)

            iRule = iRule + 1
            ' The hip point uses the same quarter X movement as the waist side seam. Its Y row is
            ' the zero pattern, so the hip stays at the same height across sizes.
            sDesc = "Front Sideseam at Hip"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                If iSize < udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    For iCount = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)

                    sCoor = sCoor & CInt(dIncrement)

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else

                    dIncrement = 0
                    For iCount = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)

                    sCoor = sCoor & CInt(dIncrement)

                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "X", sCoor)


            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                ' This uses the same nonzero test as the other zero rows, so the hip Y entries are
                ' "0" when iBaseSize + 3 is nonzero.
                If udtRuleTable.iBaseSize + 3 Then
                    sCoor = sCoor & "0"
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "Y", sCoor)

            iRule = iRule + 1
            ' The hem side seam moves by a quarter in X but by a half in Y. The Y values match the
            ' hem centre Y row, so both hem points drop together.
            sDesc = "Front Sideseam at Hem"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                If iSize < udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    For iCount = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)

                    sCoor = sCoor & CInt(dIncrement)

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else

                    dIncrement = 0
                    For iCount = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)

                    sCoor = sCoor & CInt(dIncrement)

                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                If iSize < udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    For iCount = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    ' These Y values are computed exactly like the hem centre Y row: positive
                    ' below the base and negative above it.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & CInt(dIncrement)

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For iCount = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & CInt(dIncrement)

                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "Y", sCoor)

            ' The dart rules are added only when DartTypes(6) is set. They receive the current
            ' rule number, which at this point is still the hem side seam's number.
            If udtRuleTable.DartTypes(6) Then
                LowerDartsCALRAFENTable(iRule)
            End If

            ' The back piece rules are always added before the waistband. The waistband numbering
            ' then continues from whatever iRule holds after these calls return.
            SkirtBackCALRAFENTable(iRule)

            ' The waistband ends are numbered after the dart and back-piece rules, so their rule
            ' numbers depend on how many rules those routines produced.
            iRule = iRule + 1
            sDesc = "Waistband Right End"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                If iSize < udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    For iCount = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    ' The right end reverses the sign used elsewhere: sizes below the base move
                    ' negative in X and sizes above move positive. With a step sum of 2 and
                    ' GradeUnits 1000, the smaller size gets -1000.
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & CInt(dIncrement)

                ElseIf iSize = udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    sCoor = sCoor & dIncrement

                Else
                    dIncrement = 0
                    For iCount = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    ' Above the base the product is rounded first and then halved, with no
                    ' negation. A step sum of 1.25 with GradeUnits 100 gives 62.5, which CInt
                    ' writes as 62.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 2

                    sCoor = sCoor & CInt(dIncrement)

                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""

            ' The waistband right end keeps a zero Y movement whenever the nonzero test passes,
            ' like the other zero rows.
            For iSize = 0 To udtRuleTable.SizeCount - 1

                If udtRuleTable.iBaseSize + 3 Then
                    sCoor = sCoor & "0"
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "Y", sCoor)

            iRule = iRule + 1
            ' The left end uses the usual sign, positive below the base and negative above it. It
            ' mirrors the right end, so each end moves half the summed grade in opposite
            ' directions.
            sDesc = "Waistband Left End"
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                If iSize < udtRuleTable.iBaseSize Then

                    dIncrement = 0
                    For iCount = iSize To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    ' This is the same half scaling as the right end with the sign flipped. With a
                    ' step sum of 2 and GradeUnits 1000, a smaller size gets +1000 where the right
                    ' end gets -1000.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & CInt(dIncrement)

                ElseIf iSize = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For iCount = udtRuleTable.iBaseSize To iSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(iCount)
                    Next iCount

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & CInt(dIncrement)

                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "X", sCoor)

            sDesc = ""
            sCoor = ""

            For iSize = 0 To udtRuleTable.SizeCount - 1

                ' This is the last Y row the method writes. The left end stays level like the
                ' right end when the nonzero test passes.
                If udtRuleTable.iBaseSize + 3 Then
                    sCoor = sCoor & "0"
                End If

                If iSize <> udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iSize

            AddNewCALRAFENRow(sDesc, sSizes,
            iRule.ToString, "Y", sCoor)

        Catch ex As Exception
            ' Any failure is reported through GeneralError under this method's name. Rows already
            ' added by AddNewCALRAFENRow are not removed.
            Dim strRoutine As String
            ' The method's own name is looked up at run time, so the error report names this
            ' routine without a hard-coded string.
            strRoutine = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strRoutine, ex)
        End Try
    End Sub
#End Region
End Module
