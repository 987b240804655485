Imports System.Data.SqlServerCe
Imports CameoGRD7.modStructures
Imports CameoGRD7.modGlobals
Imports CameoGRD7.modErrorCode

Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' Builds the jumpsuit front grade rules, one X row and one Y row per key point for every size.
    ''' It then adds the dart, back and sleeve rules.
    ''' </summary>
    Friend Sub JumpsuitCALRAFENTable()
        Dim A As Integer
        Dim B As Integer
        ' sSizes, sCoor, sDesc, iRule, iCoor and dIncrement are shared fields, not locals, so each
        ' is reset before it is rebuilt here.
        sSizes = ""
        sCoor = ""
        sDesc = ""

        Try

            ' Builds the size header once for all rows, e.g. sizes 8, 10 and 12 give "Size_8,
            ' Size_10, Size_12". With SizeCount 0 the header stays empty and every row gets empty
            ' coordinate strings.
            For A = 0 To udtRuleTable.SizeCount - 1
                sSizes = sSizes & "Size_" & udtRuleTable.Sizes(A).ToString
                If A <> udtRuleTable.SizeCount - 1 Then sSizes = sSizes & ", "
            Next

            ' A point's X and Y rows share one rule number. It is raised only after both rows are
            ' added.
            iRule = 1

            sDesc = "Center at Neck"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            ' The X row carries the point name. sDesc is then cleared, so the Y row under the same
            ' rule number has a blank description.
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                ' Sizes are handled by index. iBaseSize is the index of the base size, which
                ' always gets a shift of 0.
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        ' This maps the size increment to a fixed step fraction of GradeUnits: 1
                        ' or 1.25 gives 1/32, 1.5 or 2 gives 1/16, 2.5 or 3 gives 1/8, and 3.5 or
                        ' 4 gives 1/4. An increment outside these values gives 0.
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                ' In VB "/" always divides as floating point, so 1/32 is 0.03125
                                ' and not 0. Math.Round with one argument rounds halves to even:
                                ' with GradeUnits 1000, 1/16 gives 62.5, which rounds to 62.
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' Each increment's band is added, and the shift is the sum negated. Example:
                    ' steps of 62 and 62 with A two below the base give -(62 + 62) = -124.
                    dIncrement = -dIncrement
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If

                ' Step-table shifts are scaled by dUnits and then rounded to RoundUnits decimal
                ' places. Math.Round throws if RoundUnits is outside 0 to 15, and the Catch below
                ' reports that.
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Center at Waist
            sDesc = "Center at Waist"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Front Shoulder at Neck'
            sDesc = "Front Shoulder at Neck"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    ' For this X row, sizes below the base keep the positive sum and sizes above it
                    ' are negated, the reverse of the Y rows built the same way.
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Front Shoulder at Armscye'
            sDesc = "Front Shoulder at Armscye"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        ' gdSizeIncrements(B) is read as the step from size B to size B + 1, so
                        ' this loop adds up exactly the steps between A and the base.
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    ' The summed increment times GradeUnits is split by eight, and CInt rounds
                    ' halves to even. Example: steps 2 and 1.5 with GradeUnits 1000 give 3500 / 8
                    ' = 437.5, which becomes 438. CInt throws OverflowException above the Integer
                    ' range, and the Catch reports that.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    ' Summed shifts are written as whole grade units. dUnits and RoundUnits are
                    ' not applied to them, unlike the step-table rows.
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    ' Above the base the loop runs from the base up to A - 1. The size count comes
                    ' from the index gap, not from gdSizeIncrements.
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    ' Here CInt rounds the product before the division. The quotient is a Double
                    ' and is rounded again by CInt when it is appended. Example: sum 2 with
                    ' GradeUnits 1000 gives -(2000 / 8) = -250.
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Front Mid Armscye'
            sDesc = "Front Mid Armscye"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Front Sideseam at Armscye'
            sDesc = "Front Sideseam at Armscye"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    ' The side seam points move a quarter of the summed increment, twice the
                    ' armscye points' eighth. Example: sum 2 with GradeUnits 1000 gives 500.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Front Sideseam at Waist'
            sDesc = "Front Sideseam at Waist"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Front Sideseam at Hip'
            sDesc = "Front Sideseam at Hip"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If udtRuleTable.iBaseSize + 3 <> 0 Then
                    sCoor = sCoor & "0"
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Front Sideseam at Hem'
            sDesc = "Front Sideseam at Hem"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    ' The hem Y shift takes half the summed increment. Example: sum 2 with
                    ' GradeUnits 1000 gives 1000, four times the hem X shift of 250.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Front Inseam at Hem'
            sDesc = "Front Inseam at Hem"
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    ' Inseam X uses the opposite sign to the side seam points: sizes below the
                    ' base get a negative shift and sizes above it a positive one.
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    ' The division comes after CInt here, so a result such as 2000 / 8 = 250 stays
                    ' a Double until CInt at the append.
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits)) / 8
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 2)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            iRule = iRule + 1

            'Front Crotch Point'
            'Similar to Side Seam at Hem
            sDesc = "Front Crotch Point"
            sCoor = ""
            ' Crotch point X follows the same sign and eighth rule as the inseam at hem.
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = -CInt((dIncrement * udtRuleTable.GradeUnits) / 8)
                    sCoor = sCoor & CStr(CInt(dIncrement))
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    sCoor = sCoor & CStr(dIncrement)
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        dIncrement = dIncrement + gdSizeIncrements(B)
                    Next
                    dIncrement = CInt((dIncrement * udtRuleTable.GradeUnits)) / 8
                    sCoor = sCoor & CStr(CInt(dIncrement))
                End If
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            'The Individual Coordinates are Added to the sCoor String for each size
            sDesc = ""
            sCoor = ""
            For A = 0 To udtRuleTable.SizeCount - 1
                If A < udtRuleTable.iBaseSize Then
                    dIncrement = 0
                    For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                    dIncrement = -dIncrement
                ElseIf A = udtRuleTable.iBaseSize Then
                    dIncrement = 0
                Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                    dIncrement = 0
                    For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                        Select Case gdSizeIncrements(B)
                            Case 1, 1.25
                                iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                            Case 1.5, 2
                                iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                            Case 2.5, 3
                                iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                            Case 3.5, 4
                                iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                            Case Else
                                iCoor = 0
                        End Select
                        dIncrement = dIncrement + iCoor
                    Next
                End If
                sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
            Next A
            Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            'Front Darts
            If udtRuleTable.DartTypes(0) = True Then
                ' Dart rules are added only after every front point, in DartTypes index order 0 to
                ' 6. Each routine is handed the current rule number.
                Call ShoulderDartCALRAFENTable(iRule)
            End If

            If udtRuleTable.DartTypes(1) = True Then
                Call SideDartCALRAFENTable(iRule)
            End If

            If udtRuleTable.DartTypes(2) = True Then
                Call CenterDartCALRAFENTable(iRule)
            End If

            If udtRuleTable.DartTypes(3) = True Then
                Call NeckDartCALRAFENTable(iRule)
            End If

            If udtRuleTable.DartTypes(4) = True Then
                Call ArmscyeDartCALRAFENTable(iRule)
            End If

            ' Torso and waist darts share one routine, which runs when either flag 5 or flag 6 is
            ' set.
            If udtRuleTable.DartTypes(5) = True Or udtRuleTable.DartTypes(6) = True Then
                Call TorsoWaistDartsCALRAFENTable(iRule)
            End If

            ' This is the exact opposite of the condition above. The front dart point rows are
            ' added only when TorsoWaistDartsCALRAFENTable did not run, so both never run for the same
            ' pattern.
            If (udtRuleTable.DartTypes(5) = False And udtRuleTable.DartTypes(6) = False) Then
                ' The dart point takes the next rule number after whatever value iRule holds once
                ' the dart routines return.
                iRule = iRule + 1
                'Front Dart Point'
                sDesc = "Front Dart Point"
                sCoor = ""
                For A = 0 To udtRuleTable.SizeCount - 1
                    If A < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                            Select Case gdSizeIncrements(B)
                                Case 1, 1.25
                                    iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                    ElseIf A = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                        dIncrement = 0
                        For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                            Select Case gdSizeIncrements(B)
                                Case 1, 1.25
                                    iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        dIncrement = -dIncrement
                    End If
                    sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                    If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next A
                Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                'The Individual Coordinates are Added to the sCoor String for each size
                sDesc = ""
                sCoor = ""
                For A = 0 To udtRuleTable.SizeCount - 1
                    If A < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For B = A To udtRuleTable.iBaseSize - 1 'Cycle Thru from Base to Current size 
                            Select Case gdSizeIncrements(B)
                                Case 1, 1.25
                                    iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                    ElseIf A = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else 'For the sizes below go the opposite direction and do the multiplication to the current size.
                        dIncrement = 0
                        For B = udtRuleTable.iBaseSize To A - 1 'Cycle Thru from Base to Current size 
                            Select Case gdSizeIncrements(B)
                                Case 1, 1.25
                                    iCoor = Math.Round((1 / 32) * udtRuleTable.GradeUnits)
                                Case 1.5, 2
                                    iCoor = Math.Round((1 / 16) * udtRuleTable.GradeUnits)
                                Case 2.5, 3
                                    iCoor = Math.Round((1 / 8) * udtRuleTable.GradeUnits)
                                Case 3.5, 4
                                    iCoor = Math.Round((1 / 4) * udtRuleTable.GradeUnits)
                                Case Else
                                    iCoor = 0
                            End Select
                            dIncrement = dIncrement + iCoor
                        Next
                        dIncrement = -dIncrement
                    End If
                    sCoor = sCoor & CStr(Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits))
                    If A <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next A
                Call AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

            End If
        Catch Excep As Exception
            ' A failure anywhere in the front rules is reported here and not rethrown. Rows added
            ' before the failure stay in the table.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, Excep)
        End Try

        ' Back and sleeve rules sit outside the Try, so they are still added after a front-rule
        ' error. They continue from whatever rule number iRule had reached.
        Call JumpsuitBackCALRAFENTable(iRule)
        Call SleeveCALRAFENTable(iRule)


    End Sub


End Module
