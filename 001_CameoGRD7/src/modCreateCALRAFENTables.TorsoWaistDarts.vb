' Builds the grading rules for four front waist-dart points: the right and left waist darts and
' the upper and lower dart points. Each rule goes to AddNewCALRAFENRow as an X row followed by a Y
' row under one rule number. For each size the code adds up fixed fractions of
' udtRuleTable.GradeUnits, chosen by the size steps in gdSizeIncrements that lie between that size
' and the base size, then scales and rounds the sum with udtGlobal settings. The work runs through
' module-level state: sDesc and sCoor hold the row being built, dIncrement and iCoor hold the
' running sum, and sSizes is passed through unchanged. The waist darts grade only along X, while
' both dart points grade by the same amounts along X and Y.
Partial Module modCreateCALRAFENTables

#Region "Torso and Waist Darts   TAB=4"

    ''********************************************************************************************************
    ''*                              SUBROUTINE TorsoWaistDartsCALRAFENTable
    ''
    ''  Purpose:    Adjust waist darts by the amount necessary to keep the darts
    ''              a standard. The standard dart length is 4" for all blocks.
    ''
    ''********************************************************************************************************


    '04-21-2010  1) eliminated coordinate arguments
    Friend Sub TorsoWaistDartsCALRAFENTable(ByRef iRule As Integer)
        Dim j As Integer
        Dim i As Integer

        ' iRule is raised before each rule so that the rule's X and Y rows share one new number;
        ' this first rule takes the caller's value plus one.
        iRule = iRule + 1
        sDesc = "Front Right Waist Dart"
        ' sCoor gathers one value per size, in size order, separated by ", " with nothing after
        ' the last, so four sizes yield a list shaped like "a, b, c, d".
        sCoor = ""

        ' Any exception ends the whole table and goes to GeneralError. Rows already passed to
        ' AddNewCALRAFENRow are not taken back, and iRule keeps every increment made before the
        ' failure.
        Try
            'RULES
            For i = 0 To udtRuleTable.SizeCount - 1
                ' iBaseSize is used as the zero-based index of the base size. Sizes below it sum
                ' steps i through iBaseSize - 1, and sizes above it sum steps iBaseSize through i
                ' - 1, so step j lies between size j and size j + 1. For example, with five sizes
                ' and a base of 2, size 0 sums steps 0 and 1, size 1 sums step 1, size 3 sums step
                ' 2 and size 4 sums steps 2 and 3.
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    ' When i is iBaseSize - 1 this loop runs once and takes only the single step
                    ' just below the base.
                    For j = i To udtRuleTable.iBaseSize - 1
                        ' Select Case matches only these exact increments: 1 or 1.25 gives 1/32 of
                        ' GradeUnits, 1.5 or 2 gives 1/16, 2.5 or 3 gives 1/8, and 3.5 or 4 gives
                        ' 1/4. Any other increment gives 0.
                        Select Case gdSizeIncrements(j)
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
                    Next j
                    ' The offset is the sum of the per-step amounts. For example, with a base of
                    ' 3, i = 1, GradeUnits = 1000 and steps of 3.5 and 4, iCoor is 250 for each
                    ' and the offset is 250 + 250 = 500.
                ElseIf i = udtRuleTable.iBaseSize Then
                    ' The base size is never shifted, so its entry is 0 whatever the step values
                    ' are.
                    dIncrement = 0
                Else
                    dIncrement = 0
                    ' One size above the base the loop covers only step iBaseSize, and each size
                    ' further up adds one more step.
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                    ' Above the base the offset has the same size per step but the opposite sign.
                    ' For example, with a base of 3, i = 5 and iCoor = 250 on both steps, the
                    ' offset is -500.
                    dIncrement = -dIncrement
                End If
                ' The offset is multiplied by udtGlobal.dUnits and rounded by System.Math.Round to
                ' udtGlobal.RoundUnits decimal places, which by default rounds an exact midpoint
                ' to the even digit. For example, dUnits of 0.001 and RoundUnits of 2 turn an
                ' offset of -500 into -0.5. CStr then formats the number with the current culture.
                sCoor = sCoor & CStr(System.Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                ' The separator is left off after the last size, so the list has exactly SizeCount
                ' entries; with SizeCount 0 the loop never runs and an empty list is passed on.
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next i

            ' The X row for the rule carries the description, the size list in sSizes, the rule
            ' number and the comma-separated offsets.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The Y row keeps the same iRule so it belongs to the rule just written, and the name
            ' is passed only with the X row.
            sDesc = " "
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                ' For any iBaseSize other than -3 this test passes, so every size gets 0 and the
                ' right waist dart has no Y offset at any size.
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Second rule number; the left waist dart gets exactly the same X offsets as the right
            ' dart, since both use the same steps and the same sign.
            iRule = iRule + 1
            sDesc = "Front Left Waist Dart"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & CStr(System.Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The Y row again shares iRule and gets a 0 for each size under the same iBaseSize + 3
            ' test used for the right dart.
            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Third rule number; unlike the waist darts, the upper dart point's X and Y rows run
            ' the same calculation, so both axes get identical offsets at each size.
            iRule = iRule + 1
            sDesc = "Front Upper Dart Point"
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & CStr(System.Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            ' The Y offsets repeat the X calculation step for step. With a base of 3, GradeUnits
            ' of 1000 and steps of 3.5 and 4 below the base, size 1 gets 500 in X and 500 in Y
            ' before scaling.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & CStr(System.Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Fourth and last rule number, which leaves iRule four above its value on entry.
            iRule = iRule + 1
            sDesc = "Front Lower Dart Point"
            sCoor = ""
            ' The lower dart point uses the same offsets as the upper dart point in both axes, so
            ' the two points shift together and their X and Y spacing stays the same across sizes.
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & CStr(System.Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next i
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = ""
            For i = 0 To udtRuleTable.SizeCount - 1
                If i < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = i To udtRuleTable.iBaseSize - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                ElseIf i = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To i - 1
                        Select Case gdSizeIncrements(j)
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
                    Next j
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & CStr(System.Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next i

            ' This Y row completes the last rule; nothing after it changes iRule, so the caller
            ' continues numbering from the value left here.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
        Catch ex As Exception
            ' The procedure name handed to GeneralError is read by reflection at run time, so it
            ' always names this sub.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

#End Region

End Module
