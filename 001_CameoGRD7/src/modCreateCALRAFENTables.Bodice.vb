Imports System.Data.SqlServerCe
Imports CameoGRD7.modGlobals
Imports CameoGRD7.modStructures
Imports DevExpress.Utils
Partial Module modCreateCALRAFENTables
#Region "CALRAFEN Table Section"
    ''' <summary>
    ''' Builds the bodice front grade rules. Each rule point gets an X row and a Y row under one
    ''' rule number, and only the X row carries a description. Offsets are per size and relative to
    ''' the base size, which is always 0. The sSizes, sCoor, sDesc, iRule, iCoor and dIncrement
    ''' written here are not declared in this method, so other code reading them sees the values
    ''' left here.
    ''' </summary>
    Friend Sub BodiceCALRAFENTable()

        'Made for the Bodice Front Pattern Rules

        Dim iCnt As Integer = 0
        Dim q As Integer = 0

        ' These strings are not local, so they are cleared first. Otherwise sSizes would be
        ' appended to text left from an earlier call.
        sSizes = ""
        sCoor = ""
        sDesc = ""

        Try

            'Create Size List
            For iCnt = 0 To udtRuleTable.SizeCount - 1
                ' Header list: sizes 8, 10 and 12 give "Size_8, Size_10, Size_12". Every row
                ' reuses it, so each coordinate list must have exactly SizeCount entries in the
                ' same order.
                sSizes = sSizes & "Size_" & udtRuleTable.Sizes(iCnt).ToString
                ' No separator follows the last entry, and each coordinate loop below keeps the
                ' same rule. A SizeCount of 0 leaves sSizes empty.
                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sSizes = sSizes & ", "
                End If
            Next iCnt

            ' There is one rule number per point, shared by its X and Y rows and raised after the
            ' Y row.
            iRule = 1

            'Create Rules
            'Rule 1: Center at Neck (X Coordinate)
            sDesc = "Center at Neck"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                ' When iBaseSize + 3 is nonzero, each size gets "0", keeping the point fixed on
                ' this axis for all sizes.
                Select Case udtRuleTable.iBaseSize + 3
                    Case 0
                    Case Else
                        sCoor = sCoor & "0"
                End Select

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 2: Center at Neck (Y Coordinate)
            sDesc = ""
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                ' Sizes below the base take the opposite sign to sizes above it. In this row,
                ' smaller sizes are negative in Y.
                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right

                    dIncrement = 0

                    ' The loop covers the steps between this size and the base.
                    For q = iCnt To udtRuleTable.iBaseSize - 1

                        ' Tier table: a step of 1 or 1.25 gives 1/32 of GradeUnits, 1.5 or 2 gives
                        ' 1/16, 2.5 or 3 gives 1/8, and 3.5 or 4 gives 1/4. A step matching none
                        ' of these gives 0. Each step's tier is added to dIncrement.
                        Select Case gdSizeIncrements(q)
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
                    Next q

                    ' The offset is the sum of the steps' tiers, negated. Example: iBaseSize 2,
                    ' iCnt 0, GradeUnits 100 and steps of 2 and 2 give iCoor 6 (6.25 rounded to
                    ' Integer) each and dIncrement -12.
                    dIncrement = -dIncrement

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    ' The base size is the reference, so its offset is zero in every rule.
                    dIncrement = 0 'Set the jog to a point on the center back line

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                End If

                ' Tier-based offsets are scaled by udtGlobal.dUnits and rounded to RoundUnits
                ' decimals. Math.Round on a Double rounds halves to even, so -12.5 at 0 decimals
                ' is written as -12, and 6.25 at 1 decimal as 6.2.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)


                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            ' iRule is 2 from here on, for Center at Waist.
            iRule += 1

            'Rule 3/4: Center at Waist
            sDesc = "Center at Waist"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                Select Case udtRuleTable.iBaseSize + 3
                    Case 0
                    Case Else
                        sCoor = sCoor & "0"
                End Select

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 4
            sDesc = ""
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right

                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                    ' The sum is kept positive, the opposite sign to the neck Y row: smaller sizes
                    ' get positive Y and larger sizes negative Y.

                ElseIf iCnt = udtRuleTable.iBaseSize Then
                    dIncrement = 0 'Set the jog to a point on the center back line
                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                    dIncrement = -dIncrement

                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)


                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            ' iRule is 3 here, for Center at Hem.
            iRule += 1

            'Rule 5/6: Center at Hem
            sDesc = "Center at Hem"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                Select Case udtRuleTable.iBaseSize + 3
                    Case 0
                    Case Else
                        sCoor = sCoor & "0"
                End Select

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 6
            sDesc = ""
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right

                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1
                        ' gdSizeIncrements(q) is the step from size q to size q + 1, so this sums
                        ' every step between this size and the base.
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    ' Sum-based rules write whole numbers in grade units, with no dUnits scaling.
                    ' Example: steps 2 and 2 with GradeUnits 100 give 4 * 100 / 2 = 200. CInt
                    ' rounds halves to even, so 6.5 becomes 6.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & CStr(CInt(dIncrement))

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line
                    sCoor = sCoor & CStr(dIncrement)

                Else
                    dIncrement = 0
                    ' Above the base the steps run from the base up to iCnt - 1, mirroring the
                    ' loop below the base.
                    For q = udtRuleTable.iBaseSize To iCnt - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    ' Here CInt is applied before the halving and again when writing. Below the
                    ' base it is applied after dividing. Example: a sum times GradeUnits of 13
                    ' gives -6.5 here, written as -6. Below the base, 13 / 2 = 6.5 is written as
                    ' 6.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)

                    sCoor = sCoor & CStr(CInt(dIncrement))

                End If


                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            ' iRule is 4 here, for Front Shoulder at Neck.
            iRule += 1

            'Rule 7: Front Shoulder at Neck (X Coordinate)
            sDesc = "Front Shoulder at Neck"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right

                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                    ' The sum is kept positive: smaller sizes move positive in X here and negative
                    ' in Y in the next row.

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                    dIncrement = -dIncrement

                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 7: Front Shoulder at Neck (Y Coordinate)

            'In these cases the smaller sizes are to the right
            sDesc = ""
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right

                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                    ' Smaller sizes are negative in Y, the reverse of the X row above.
                    dIncrement = -dIncrement

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)


                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule += 1

            'Rule 8: Front Shoulder at Armscye (X Coordinate)
            sDesc = "Front Shoulder at Armscye"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right

                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    ' One eighth of the summed steps. Example: steps 2 and 2 with GradeUnits 100
                    ' give 4 * 100 / 8 = 50.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line
                    sCoor = sCoor & CStr(dIncrement)

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                End If


                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 8: Front Shoulder at Armscye (Y Coordinate)
            'In these cases the smaller sizes are to the right
            sDesc = ""
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right
                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                    ' The armscye shoulder Y row uses the tier table with smaller sizes negative,
                    ' like the neck shoulder Y row.
                    dIncrement = -dIncrement

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line

                Else
                    dIncrement = 0

                    For q = udtRuleTable.iBaseSize To iCnt - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)


                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule += 1

            'Rule 9: Front Mid Armscye (X Coordinate)
            sDesc = "Front Mid Armscye"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right

                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    ' Mid armscye X uses the same eighth as the shoulder at armscye, so both
                    ' points get the same X offsets.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line
                    sCoor = sCoor & CStr(dIncrement)

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                End If


                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 9: Front Mid Armscye (Y Coordinate)
            'In these cases the smaller sizes are to the right
            sDesc = ""
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right
                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                    dIncrement = -dIncrement

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line

                Else
                    dIncrement = 0

                    For q = udtRuleTable.iBaseSize To iCnt - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)


                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule += 1

            'Rule 10: Front Sideseam at Armscye (X Coordinate)
            sDesc = "Front Sideseam at Armscye"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right
                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    ' One quarter of the summed steps. Example: steps 2 and 2 with GradeUnits 100
                    ' give 100. The same quarter is used for the side seam at waist, hip and hem.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line
                    sCoor = sCoor & CStr(dIncrement)

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                End If

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 10: Front Sideseam at Armscye (Y Coordinate)
            sDesc = ""
            ' As in the center X rows, the side seam at armscye keeps Y fixed.
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                Select Case udtRuleTable.iBaseSize + 3
                    Case 0
                    Case Else
                        sCoor = sCoor & "0"
                End Select

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule += 1

            'Rule 11: Front Sideseam at waist(X Coordinate Only)
            sDesc = "Front Sideseam at Waist"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right
                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line
                    sCoor = sCoor & CStr(dIncrement)

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                End If

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 11: Front Sideseam at waist(Y Coordinate Only)
            'In these cases the smaller sizes are to the right
            sDesc = ""
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right
                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                    ' The sum is kept positive: smaller sizes are positive in Y here, the same sign
                    ' as this point's X row.

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line

                Else
                    dIncrement = 0

                    For q = udtRuleTable.iBaseSize To iCnt - 1

                        Select Case gdSizeIncrements(q)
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
                    Next q

                    dIncrement = -dIncrement

                End If

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)


                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule += 1

            'Rule 12: Front Sideseam at hip(X Coordinate Only)
            sDesc = "Front Sideseam at Hip"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right
                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line
                    sCoor = sCoor & CStr(dIncrement)

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                End If

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 12: Front Sideseam at Hip(Y Coordinate Only)
            sDesc = ""
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                ' The side seam at hip keeps Y fixed, like the armscye point.
                Select Case udtRuleTable.iBaseSize + 3
                    Case 0
                    Case Else
                        sCoor = sCoor & "0"
                End Select

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            iRule += 1

            'Rule 13: Front Sideseam at Hem(X Coordinate Only)
            sDesc = "Front Sideseam at Hem"
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right
                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line
                    sCoor = sCoor & CStr(dIncrement)

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                End If

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

            'Rule 13: Front Sideseam at Hem(Y Coordinate Only)
            sDesc = ""
            sCoor = ""

            For iCnt = 0 To udtRuleTable.SizeCount - 1

                If iCnt < udtRuleTable.iBaseSize Then
                    'In these cases the smaller sizes are to the right
                    dIncrement = 0

                    For q = iCnt To udtRuleTable.iBaseSize - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    ' The hem side seam Y uses half the summed steps, the same as Center at Hem Y,
                    ' so both hem points get equal Y offsets.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                ElseIf iCnt = udtRuleTable.iBaseSize Then

                    dIncrement = 0 'Set the jog to a point on the center back line
                    sCoor = sCoor & CStr(dIncrement)

                Else
                    dIncrement = 0
                    For q = udtRuleTable.iBaseSize To iCnt - 1
                        dIncrement = dIncrement + gdSizeIncrements(q)
                    Next q

                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))

                End If

                If Not iCnt = udtRuleTable.SizeCount - 1 Then
                    sCoor = sCoor & ", "
                End If

            Next iCnt

            'Add New Row
            AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            'Create Dart CGRs
            If udtRuleTable.DartTypes(0) Then

                ' The dart routines run in this fixed order. Each one that is switched on receives
                ' the current iRule, and several can be on at once.
                ShoulderDartCALRAFENTable(iRule)

            End If


            If udtRuleTable.DartTypes(1) Then

                SideDartCALRAFENTable(iRule)

            End If

            If udtRuleTable.DartTypes(2) Then

                CenterDartCALRAFENTable(iRule)

            End If

            If udtRuleTable.DartTypes(3) Then

                NeckDartCALRAFENTable(iRule)

            End If

            If udtRuleTable.DartTypes(4) Then

                ArmscyeDartCALRAFENTable(iRule)

            End If

            If udtRuleTable.DartTypes(5) Then

                BodiceWaistDartsCALRAFENTable(iRule)

            End If

            ' The front dart point rows are added only when neither DartTypes(5) nor DartTypes(6)
            ' is set. DartTypes(6) is tested nowhere else in this method. The point takes the next
            ' rule number.
            If Not udtRuleTable.DartTypes(5) And Not udtRuleTable.DartTypes(6) Then
                'Finish center front

                iRule += 1

                'Front Dart Point(X Coordinate Only)
                sDesc = "Front Dart Point"
                sCoor = ""

                For iCnt = 0 To udtRuleTable.SizeCount - 1

                    If iCnt < udtRuleTable.iBaseSize Then

                        dIncrement = 0

                        For q = iCnt To udtRuleTable.iBaseSize - 1

                            Select Case gdSizeIncrements(q)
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
                        Next q

                        ' Both axes of the front dart point use the same sign: the sum is kept
                        ' positive, so smaller sizes are positive in X and in Y.

                    ElseIf iCnt = udtRuleTable.iBaseSize Then

                        dIncrement = 0 'Set the jog to a point on the center back line

                    Else
                        dIncrement = 0

                        For q = udtRuleTable.iBaseSize To iCnt - 1

                            Select Case gdSizeIncrements(q)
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
                        Next q

                        dIncrement = -dIncrement

                    End If

                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)


                    If Not iCnt = udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If

                Next iCnt

                'Add New Row
                AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "X", sCoor)

                'Front Dart Point(Y Coordinate Only)
                'In these cases the smaller sizes are to the right
                sDesc = ""
                sCoor = ""

                For iCnt = 0 To udtRuleTable.SizeCount - 1

                    If iCnt < udtRuleTable.iBaseSize Then
                        'In these cases the smaller sizes are to the right
                        dIncrement = 0

                        For q = iCnt To udtRuleTable.iBaseSize - 1

                            Select Case gdSizeIncrements(q)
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
                        Next q

                        ' The same sum as the X row above, so X and Y offsets are equal for each
                        ' size.

                    ElseIf iCnt = udtRuleTable.iBaseSize Then

                        dIncrement = 0 'Set the jog to a point on the center back line

                    Else
                        dIncrement = 0

                        For q = udtRuleTable.iBaseSize To iCnt - 1

                            Select Case gdSizeIncrements(q)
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
                        Next q

                        dIncrement = -dIncrement

                    End If

                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)


                    If Not iCnt = udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If

                Next iCnt

                'Add New Row
                AddNewCALRAFENRow(sDesc, sSizes, CStr(iRule), "Y", sCoor)

            End If

        Catch ex As Exception

            ' Errors are logged under this method's name and not rethrown. Rows added before the
            ' failure stay in the table, and execution goes on to the back and sleeve rows below.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)

        End Try

        'Create Back of Bodice and Sleeve
        BodiceBackCALRAFENTable(iRule)

        ' These calls sit after the Try block, so the back and sleeve rows are added even when the
        ' front rules stopped part way. The back comes before the sleeve, and both start from
        ' whatever iRule the front left.
        SleeveCALRAFENTable(iRule)

    End Sub

#End Region

End Module
