Partial Module modCreateCALRAFENTables
#Region "Torso"

    ''' <summary>
    ''' Builds the X and Y grade rules for each point on the back torso, then the dart rules for
    ''' whichever darts are chosen. Each point raises iRule by one, and its X and Y rows share that
    ''' number. Because iRule is passed ByRef, the dart routines carry on numbering from the last
    ''' point written here. The routine relies on the module-level sDesc, sCoor, dIncrement, iCoor
    ''' and sSizes, and overwrites them as it goes.
    ''' </summary>
    Friend Sub TorsoBackCALRAFENTable(ByRef iRule As Integer)
        '  - Populate the Back Pattern Pieces Sketch Sheet "CALRAFEN Table"
        '       - this includes:
        '       - Sketch Name: Back
        '       - Back Pattern Pieces Sketch Layer (calrafen table & sketch table) (general rules)
        '           - BACK SHOULDER AT NECK calrafen coord x(shoulder x)
        '           - BACK SHOULDER AT NECK calrafen coord y(shoulder y)
        '       - Back Armscye Sketch Layer (calrafen table & sketch table) Part 1
        '           - BACK SHOULDER AT ARMSCYE calrafen coord x(shoulder x)
        '           - BACK SHOULDER AT ARMSCYE calrafen coord y(shoulder y)
        '           - BACK MID ARMSCYE calrafen coord x (midpoint x)
        '           - BACK MID ARMSCYE calrafen coord y (midpoint y)
        '       - Back Sideseam Sketch Layer (calrafen table & sketch table)
        '           - BACK SIDESEAM AT ARMSCYE calrafen coord x (side seam x)
        '           - BACK SIDESEAM AT ARMSCYE calrafen coord y (side seam y)
        '           - BACK SIDESEAM AT WAIST calrafen coord x (side seam x)
        '           - BACK SIDESEAM AT WAIST calrafen coord y (side seam y)
        '           - BACK SIDESEAM AT HIP calrafen coord x (side seam x)
        '           - BACK SIDESEAM AT HIP calrafen coord y (side seam y)
        '           - BACK SIDESEAM AT HEM calrafen coord x (side seam x)
        '           - BACK SIDESEAM AT HEM calrafen coord y (side seam y)
        '       - Back Waist Darts Sketch Layer
        '       - Back Bottom Sketch Layer
        Dim k As Integer = 0
        Dim j As Integer = 0

        '*********************************
        ' Sketch Name 1: Back Pattern Pieces
        ' Sketch Layer Name: Back Pattern Pieces (calrafen table & sketch table) (general rules)
        ' General Rules: Shoulder CALRAFEN
        ' Sketch Rule Name: BACK SHOULDER AT NECK 
        '*********************************

        '   Back Shoulder X Rule
        iRule += 1
        ' The description is set only on the X row and cleared before the Y row, so each point's
        ' name appears once.
        sDesc = "Back Shoulder at Neck"
        ' Every row starts from an empty string. The separator is added after every value except
        ' the last, so the row holds exactly SizeCount values in size order.
        sCoor = "" 'Xbase value

        Try
            'sDesc set statically above 
            'Same back shoulder rule for X and Y
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                'Find the base size position in the control table row
                'Base Size, all other sizes are subtracted <negative sign> from Base Size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add Incrementing parameters for the next size
                        Select Case gdSizeIncrements(j)
                            ' Each step adds its own per-step amount to the row value. For example,
                            ' with steps of 2 and 2 and GradeUnits = 1000, iCoor is 62 (62.5 rounded
                            ' to Integer) per step, and a size two below base gets -124. An
                            ' increment outside the listed cases adds 0.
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
                    Next
                    'Reverse sign for
                    dIncrement = -dIncrement
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits 'Base denominator unit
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
                    Next
                End If 'Base Size comparison

                ' Rows built from the Select table are scaled by dUnits and rounded to RoundUnits
                ' decimals. Rows built from summed increments are written as whole grade units
                ' with no dUnits scaling.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            'Populate one row calrafen table for all sizes for x
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' Both shoulder at neck rows use the same table, so X and Y move by equal amounts for
            ' each size.
            sDesc = ""
            sCoor = "" 'Ybase value
            'Same back shoulder rule for X and Y
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                'Find the base size position in the control table row
                'Base Size, all other sizes are subtracted <negative sign> from Base Size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add Incrementing parameters for the next size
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
                    Next
                    'Reverse sign for
                    dIncrement = -dIncrement
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits 'Base denominator unit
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
                    Next
                End If 'Base Size comparison

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            'Populate one row calrafen table for all sizes for y
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            sDesc = "Back Shoulder at Armscye"
            sCoor = "" 'base value
            '   Back Shoulder at Armscye X Rule
            ' '1/8 back base shoulder width. This is 1/8 of 1/2 the base shoulder width 
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                ' Smaller sizes add every increment between this size and the base, so uneven
                ' steps accumulate. gdSizeIncrements(j) is the step from size j to size j + 1.
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add negative Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    'Reverse sign for smaller sizes
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)

                    sCoor = sCoor & CInt(dIncrement)
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                    ' Concatenating 0.0 writes "0", so the base size keeps the same text form as
                    ' the other entries.
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    ' Larger sizes sum from the base size up to k - 1, which is the same step
                    ' indexing as the smaller sizes, read upward.
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' Here the product is rounded before dividing by 8, and CInt rounds again when
                    ' it is written. Smaller sizes round only once, after dividing. A size one
                    ' step above the base with increment 1.25 and GradeUnits 1000 gives 1250 / 8 =
                    ' 156.25, written as 156.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & CInt(dIncrement)
                End If 'Base Size comparison

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for x
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The Y row reuses the iRule of the X row just written, and its description is left
            ' empty.
            sDesc = ""
            sCoor = "" 'base value
            '   Back Shoulder at Armscye Y Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                'Find the base size position in the control table row
                'Base Size, then the size areas before the base size are subtracted <negative sign> from Base Size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add Incrementing parameters for the next size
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
                    Next
                    'Reverse sign for
                    dIncrement = -dIncrement
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits 'Base denominator unit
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
                    Next
                End If 'Base Size comparison

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for y
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' Mid armscye uses the same one-eighth rule and the same rounding as the shoulder at
            ' armscye, so the two points grade together in X.
            sDesc = "Back Mid Armscye"
            sCoor = "" 'base value
            '   Back Mid Armscye X Rule
            ' '1/8 back base shoulder width. This is 1/8 of 1/2 the base shoulder width 
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add negative Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    'Reverse sign for smaller sizes
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 8)

                    sCoor = sCoor & CInt(dIncrement)
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 8
                    sCoor = sCoor & CInt(dIncrement)
                End If 'Base Size comparison

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for x
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = "" 'base value
            '   Back Mid Armscye Y Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                'Find the base size position in the control table row
                'Base Size, then the size areas before the base size are subtracted <negative sign> from Base Size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add Incrementing parameters for the next size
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
                    Next
                    'Reverse sign for
                    dIncrement = -dIncrement
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        Select Case gdSizeIncrements(j)
                            Case 1, 1.25
                                iCoor = 0.03125 * udtRuleTable.GradeUnits 'Base denominator unit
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
                    Next
                End If 'Base Size comparison

                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for y
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            ' All four side seam points share the quarter rule in X, so the side seam shifts as
            ' one line between sizes.
            sDesc = "Back Sideseam at Armscye"
            sCoor = "" 'base value
            '   Back Sideseam at Armscye X Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add negative Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    'Reverse sign for smaller sizes
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 4)

                    sCoor = sCoor & CInt(dIncrement)
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' This uses the same quarter rule as the smaller sizes, but rounds the product
                    ' before dividing. CInt rounds again when the value is written.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & CInt(dIncrement)
                End If 'Base Size comparison

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for x
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = "" 'base value
            '   Back Sideseam at Armscye Y Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                ' For any base size index of zero or more this writes "0" for every size, so the
                ' side seam at armscye does not move vertically.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                'Find the base size position in the control table row
                'Base Size, all other sizes that are the same as Base Size are zero

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for y
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            sDesc = "Back Sideseam at Waist"
            sCoor = "" 'base value
            '   Back Sideseam at Waist X Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add negative Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    'Reverse sign for smaller sizes
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 4)

                    sCoor = sCoor & CInt(dIncrement)
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & CInt(dIncrement)
                End If 'Base Size comparison

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for x
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = "" 'base value
            '   Back Sideseam at Waist Y Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                ' As at the armscye, every size gets "0", so the waist point does not move
                ' vertically.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                'Find the base size position in the control table row
                'Base Size, all other sizes that are the same as Base Size are zero

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for y
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            sDesc = "Back Sideseam at Hip"
            sCoor = "" 'base value
            '   Back Sideseam at Hip X Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add negative Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    'Reverse sign for smaller sizes
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 4)

                    sCoor = sCoor & CInt(dIncrement)
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & CInt(dIncrement)
                End If 'Base Size comparison

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for x
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = "" 'base value
            '   Back Sideseam at Hip Y Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                ' As at the armscye, every size gets "0", so the hip point does not move
                ' vertically.
                If udtRuleTable.iBaseSize + 3 <> 0 Then sCoor = sCoor & "0"
                'Find the base size position in the control table row
                'Base Size, all other sizes that are the same as Base Size are zero

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for y
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule += 1
            sDesc = "Back Sideseam at Hem"
            sCoor = "" 'base value
            '   Back Sideseam at Hem X Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add negative Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    'Reverse sign for smaller sizes
                    dIncrement = -CInt(dIncrement * udtRuleTable.GradeUnits / 4)

                    sCoor = sCoor & CInt(dIncrement)
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits) / 4
                    sCoor = sCoor & CInt(dIncrement)
                End If 'Base Size comparison

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for x
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            sDesc = ""
            sCoor = "" 'base value
            '   Back Sideseam at Hem Y Rule
            For k = 0 To udtRuleTable.SizeCount - 1 'step through each string array for each size
                'Find the base size position in the control table row
                'Base Size, all other sizes are subtracted <negative sign> from Base Size
                If k < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For j = k To udtRuleTable.iBaseSize - 1
                        'Add Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' The hem moves half the summed increments, and the sign is the reverse of the
                    ' X rules: smaller sizes are positive here. For example, increments 2 + 2 with
                    ' GradeUnits 1000 give 2000.
                    dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 2)

                    sCoor = sCoor & CInt(dIncrement)
                ElseIf k = udtRuleTable.iBaseSize Then
                    'Do not add to the base size string because it is the beginning point for all of the sizes
                    dIncrement = 0.0
                    sCoor = sCoor & dIncrement
                Else
                    dIncrement = 0
                    For j = udtRuleTable.iBaseSize To k - 1
                        'Add Incrementing parameters for the next size
                        dIncrement = dIncrement + gdSizeIncrements(j)
                    Next
                    ' Larger sizes are negative for the hem Y rule, which is the mirror of the
                    ' smaller sizes above.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CInt(dIncrement)
                End If 'Base Size comparison

                'Add comma and space after every string value
                If Not k = udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next

            'Populate one row calrafen table for all sizes for y
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            ' Add the dart points
            If udtRuleTable.DartTypes(0) Then ShoulderBackDartCALRAFENTable(iRule)
            ' The dart routines run in a fixed order, after all base point rows are written, so
            ' their rule numbers follow the hem rule in this order. Changing the order renumbers
            ' the dart rules.
            If udtRuleTable.DartTypes(1) Then SideBackDartCALRAFENTable(iRule)
            If udtRuleTable.DartTypes(2) Then CenterBackDartCALRAFENTable(iRule)
            If udtRuleTable.DartTypes(3) Then NeckBackDartCALRAFENTable(iRule)
            If udtRuleTable.DartTypes(4) Then ArmscyeBackDartCALRAFENTable(iRule)
            ' Both waist dart choices share one routine, which is called once even when both are
            ' set.
            If udtRuleTable.DartTypes(5) Or udtRuleTable.DartTypes(6) Then TorsoBackWaistDartsCALRAFENTable(iRule)

            'Add the Dart Point if the waist darts are not created
            If udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False Then
                iRule += 1
                sDesc = "Back Dart Point"
                sCoor = "" 'base value

                'Back Dart Point X Rule
                With udtRuleTable
                    ' The X rule uses the same per-step table as the shoulder at neck: smaller
                    ' sizes are negative and larger sizes are positive.
                    For k = 0 To .SizeCount - 1 'step through each string array for each size
                        'Find the base size position in the control table row
                        If k < .iBaseSize Then
                            dIncrement = 0.0
                            For j = k To .iBaseSize - 1
                                'Add Incrementing parameters for the increments for the next larger size
                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        ' As above, each step adds its own iCoor, and unlisted
                                        ' increments add 0.
                                        iCoor = 0.03125 * .GradeUnits
                                    Case 1.5, 2
                                        iCoor = 0.0625 * .GradeUnits
                                    Case 2.5, 3
                                        iCoor = 0.125 * .GradeUnits
                                    Case 3.5, 4
                                        iCoor = 0.25 * .GradeUnits
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next
                            'Reverse sign for
                            dIncrement = -dIncrement
                        ElseIf k = .iBaseSize Then
                            'Do not add to the base size string because it is the beginning point for all of the sizes
                            dIncrement = 0.0
                        Else
                            dIncrement = 0.0
                            For j = .iBaseSize To k - 1
                                'Add Incrementing parameters for the next size
                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = 0.03125 * .GradeUnits
                                    Case 1.5, 2
                                        iCoor = 0.0625 * .GradeUnits
                                    Case 2.5, 3
                                        iCoor = 0.125 * .GradeUnits
                                    Case 3.5, 4
                                        iCoor = 0.25 * .GradeUnits
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next
                        End If 'Base Size comparison

                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        'Add comma and space after every string value
                        If Not k = .SizeCount - 1 Then sCoor = sCoor & ", "
                    Next
                End With
                'Populate one row calrafen table for all sizes for x
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)


                'Back Dart Point Y Rule
                sDesc = ""
                sCoor = "" 'base value

                ' The Y rule uses the same magnitudes as the X rule with the sign reversed.
                ' Smaller sizes come out positive and larger sizes negative.
                With udtRuleTable
                    For k = 0 To .SizeCount - 1 'step through each string array for each size
                        'Find the base size position in the control table row
                        If k < .iBaseSize Then
                            dIncrement = 0
                            For j = k To .iBaseSize - 1
                                'Add Incrementing parameters for the increments for the next larger size
                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = 0.03125 * .GradeUnits
                                    Case 1.5, 2
                                        iCoor = 0.0625 * .GradeUnits
                                    Case 2.5, 3
                                        iCoor = 0.125 * .GradeUnits
                                    Case 3.5, 4
                                        iCoor = 0.25 * .GradeUnits
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next
                            'Keep the sum positive for smaller sizes than the base size
                        ElseIf k = .iBaseSize Then
                            'Do not add to the base size string because it is the beginning point for all of the sizes
                            dIncrement = 0.0
                        Else
                            dIncrement = 0.0
                            For j = .iBaseSize To k - 1
                                'Add Incrementing parameters for the next size
                                Select Case gdSizeIncrements(j)
                                    Case 1, 1.25
                                        iCoor = 0.03125 * .GradeUnits
                                    Case 1.5, 2
                                        iCoor = 0.0625 * .GradeUnits
                                    Case 2.5, 3
                                        iCoor = 0.125 * .GradeUnits
                                    Case 3.5, 4
                                        iCoor = 0.25 * .GradeUnits
                                    Case Else
                                        iCoor = 0
                                End Select
                                dIncrement = dIncrement + iCoor
                            Next
                            dIncrement = -dIncrement
                        End If 'Base Size comparison

                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        'Add comma and space after every string value
                        If Not k = .SizeCount - 1 Then sCoor = sCoor & ", "
                    Next
                End With

                'Populate one row calrafen table for all sizes for y
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            End If 'False Back Waist dart checks
        Catch exp As System.Exception
            ' The current method name is passed so the error report names this routine. Any
            ' exception skips every row not yet added, including the dart rules.
            Dim sProcName As String = (System.Reflection.MethodInfo.GetCurrentMethod.Name)
            GeneralError(sProcName, exp)
        End Try

    End Sub
#End Region
End Module
