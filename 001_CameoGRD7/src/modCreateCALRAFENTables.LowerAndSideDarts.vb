' Builds grading rule rows for the front waist darts, the front dart point and, when enabled, the
' front side dart, passing each finished row to AddNewCALRAFENRow. Each point gets an X row and
' then a Y row from the same size loop: each size's value is the cumulative step between that size
' and the base size at udtRuleTable.iBaseSize, zero at the base, with opposite signs on either
' side. Both subs share the module-level working values sDesc, sCoor, dIncrement and iCoor, and
' they read udtRuleTable, udtGlobal, gdSizeIncrements and sSizes without setting them. The
' caller's iRule counter is advanced ByRef, so calling LowerDartsCALRAFENTable and then
' SideDartCALRAFENTable numbers their rules one after another.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlServerCe
Imports CADEngineCameo.NET
Imports FocusedTextBox
Imports System.Data.SqlClient

Partial Module modCreateCALRAFENTables

    ''' <summary>
    ''' Writes the X and Y rows for the right waist dart, the left waist dart and the dart point,
    ''' which uses three rule numbers. Inside this sub, iRule is the ByRef parameter, so the
    ''' caller's counter ends three higher and the next table continues from it.
    ''' </summary>
    Friend Sub LowerDartsCALRAFENTable(ByRef iRule As Integer)
        ' Only the loop counters are local. sDesc, sCoor, dIncrement and iCoor are shared
        ' module-level values, so each block below resets them before it uses them.
        Dim i, j As Integer
        ' The first rule number is taken before any row is written. With iRule = 10 on entry, the
        ' right dart uses 11, the left dart 12 and the dart point 13.
        iRule += 1
        sDesc = "Front Right Waist Dart"
        ' sCoor is shared, so it must be cleared here. Otherwise text left over from an earlier
        ' call or block would end up at the front of this row.
        sCoor = ""
        Try
#Region "FRONT RIGHT WAIST DART"
            With udtRuleTable
                ' Loops over every size by index, with iBaseSize as the base size's index, which
                ' is expected to lie between 0 and SizeCount - 1. With SizeCount = 0 nothing is
                ' appended, and the row is still written with an empty value string.
                For i = 0 To .SizeCount - 1
                    ' For a size below the base, sums the steps from this size up to the base.
                    ' Take five sizes, base index 2, every step 2 and GradeUnits = 64: index 0
                    ' sums steps 0 and 1 to 8, and index 1 sums step 1 to 4.
                    If i < udtRuleTable.iBaseSize Then
                        ' The running total restarts for each size, because dIncrement would
                        ' otherwise still hold the previous size's value.
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            ' Maps a size step to a fixed share of GradeUnits: 1 or 1.25 gives
                            ' 1/32, 1.5 or 2 gives 1/16, 2.5 or 3 gives 1/8, and 3.5 or 4 gives
                            ' 1/4. With GradeUnits = 64 these are 2, 4, 8 and 16. A step that is
                            ' not listed gives 0.
                            Select Case gdSizeIncrements(j)
                                ' Select Case compares the step exactly, so a step such as 1.75 or
                                ' 5 matches no case and adds nothing to the total.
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
                            ' Each step adds its own share, so uneven steps mix bands. Steps of 2
                            ' then 3 at GradeUnits = 64 give 4 + 8 = 12.
                            dIncrement = dIncrement + iCoor
                        Next j
                    ElseIf i = udtRuleTable.iBaseSize Then
                        ' The base size grades by 0 on every row this sub writes.
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        ' For a size above the base, sums steps iBaseSize through i - 1. The
                        ' highest index read anywhere is SizeCount - 2, so gdSizeIncrements needs
                        ' at least SizeCount - 1 entries. A shorter array throws, and the method
                        ' ends in the Catch.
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
                        ' Negating only the sizes above the base gives this X row positive values
                        ' below the base and negative ones above. The five-size example becomes 8,
                        ' 4, 0, -4, -8 before unit conversion.
                        dIncrement = -dIncrement
                    End If
                    ' Converts grade units to output units and rounds to RoundUnits decimal
                    ' places. Math.Round rounds midpoints to even, so 2.5 becomes 2 at zero
                    ' places. A RoundUnits outside 0 to 15 throws and lands in the Catch.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    ' Writes one value per size in index order, separated by ", " with no trailing
                    ' separator. For example, SizeCount = 3 with the base at index 1 gives a row
                    ' like "8, 0, -8".
                    If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next i
            End With
            ' The X and Y rows of one dart share the same rule number. The X row goes first and
            ' carries the description.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            ' A blank description makes the Y row read as a continuation of the X row above it.
            sDesc = " "
            ' Without clearing sCoor here, the Y values would be appended after the X values
            ' already sent.
            sCoor = ""
            With udtRuleTable
                ' The Y pass recomputes the same step sums from scratch. Nothing from the X pass
                ' carries over except module-level values, which are reset here.
                For i = 0 To .SizeCount - 1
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
                        ' Uses the same magnitude as the X row with the opposite sign: negative
                        ' below the base, positive above it.
                        dIncrement = -dIncrement
                    ElseIf i = udtRuleTable.iBaseSize Then
                        ' The base stays 0 here as well, so the two rows of a rule meet at the
                        ' same base point.
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        ' Sizes above the base are not negated in this row, so the five-size
                        ' example gives -8, -4, 0, 4, 8.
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
                    End If
                    ' Uses the same dUnits scaling and RoundUnits rounding as the X row, so X and
                    ' Y values of one rule share units and precision.
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next i
            End With
            ' Written under the same rule number as the X row just added, since iRule is not
            ' incremented between the two calls.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
#End Region
            ' Each dart takes the next rule number before its rows are written.
            iRule += 1
            ' Only the description and rule number set this dart apart. The step sums and signs
            ' that follow match the right dart's X row.
            sDesc = "Front Left Waist Dart"
            ' Cleared again because sCoor still holds the right dart's Y values.
            sCoor = ""
            With udtRuleTable
                For i = 0 To .SizeCount - 1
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
                        ' Like the right dart, the left dart keeps the sum positive below the
                        ' base; its signs are not mirrored.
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
                        ' As for the right dart, only sizes above the base are negated in the X
                        ' row.
                        dIncrement = -dIncrement
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next i
            End With
            ' Uses the rule number taken just above, one higher than the right dart's.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            ' This Y row gets an empty description, whereas the right dart's Y row gets a single
            ' space. Each is passed to AddNewCALRAFENRow as given.
            sDesc = ""
            sCoor = ""
            With udtRuleTable
                For i = 0 To .SizeCount - 1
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
                        ' Negated below the base, giving the same Y signs as the right dart: -8,
                        ' -4, 0, 4, 8 in the five-size example.
                        dIncrement = -dIncrement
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
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next i
            End With

            ' Closes the left dart's pair. Both of its rows carry the second rule number of this
            ' sub.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

#Region "FRONT DART POINT"
            ' The dart point grades with the same X and Y rules as both waist darts.
            iRule += 1
            ' This is the third and last rule of the sub. With iRule = 10 on entry, this point
            ' uses 13, and the caller sees 13 on return.
            sDesc = "Front Dart Point"
            sCoor = ""
            With udtRuleTable
                For i = 0 To .SizeCount - 1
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
                        ' X signs match both waist darts: positive below the base, negative above.
                        dIncrement = -dIncrement
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next i
            End With
            ' The dart point's X row uses the same values as the waist dart X rows, under its own
            ' rule number.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
            sDesc = ""
            sCoor = ""
            With udtRuleTable
                For i = 0 To .SizeCount - 1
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
                        ' Y signs again match both waist darts: negative below the base, positive
                        ' above.
                        dIncrement = -dIncrement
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
                    End If
                    sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                Next i
            End With
            ' Last row of the sub. sDesc and sCoor keep this row's text until the next block or
            ' call clears them.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
#End Region
        Catch ex As Exception
            ' Errors go to GeneralError with this method's name. Rows already added stay, and
            ' iRule keeps any increments made so far, so a failure partway leaves a partial set of
            ' rules.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the side dart top and bottom rows, using two rule numbers, only when DartTypes(1) is
    ''' True. Otherwise it adds nothing and leaves iRule unchanged.
    ''' </summary>
    Friend Sub SideDartCALRAFENTable(ByRef iRule As Integer)
        ' As in the waist dart sub, only the loop counters are local, and the shared working
        ' values are reset block by block.
        Dim i, j As Integer

        Try
            ' Only element 1 of DartTypes is read here. Because the test compares it to True, a
            ' False flag skips both side dart rules.
            If udtRuleTable.DartTypes(1) = True Then
#Region "FRONT SIDE DART TOP"
                ' Rule numbers are taken inside the test. With iRule = 13 on entry and the flag
                ' set, the top uses 14, the bottom 15, and the caller gets 15 back.
                iRule += 1
                sDesc = "Front Side Top Dart"
                sCoor = ""
                With udtRuleTable
                    For i = 0 To .SizeCount - 1
                        If i < udtRuleTable.iBaseSize Then
                            dIncrement = 0
                            ' Runs from this size's index to the step just below the base, the
                            ' same index range the waist darts use.
                            For j = i To udtRuleTable.iBaseSize - 1
                                ' Unlike the waist darts, X sums the actual size steps between
                                ' this size and the base, so uneven steps add up: steps of 2 and
                                ' 2.5 give 4.5.
                                dIncrement = dIncrement + gdSizeIncrements(j)
                            Next j
                            ' Takes a quarter of the summed step in grade units and rounds it to a
                            ' whole number with CInt, which rounds halves to even. A sum of 4.5
                            ' with GradeUnits = 10 gives 45 / 4 = 11.25, stored as 11.
                            dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 4)
                            ' Side dart X values are written as whole grade units, without
                            ' udtGlobal.dUnits scaling or RoundUnits rounding.
                            sCoor = sCoor & CInt(dIncrement)
                        ElseIf i = udtRuleTable.iBaseSize Then
                            dIncrement = 0
                            ' The base writes a plain 0, matching the whole-number values around
                            ' it.
                            sCoor = sCoor & dIncrement
                        Else
                            ' The total restarts for each size above the base, as in the other
                            ' branches.
                            dIncrement = 0
                            ' Sums the steps from the base up to the step just before size i.
                            For j = udtRuleTable.iBaseSize To i - 1
                                ' Raw steps are added without the Select Case bands, so any step
                                ' value counts, including values the banded rows map to 0.
                                dIncrement = dIncrement + gdSizeIncrements(j)
                            Next j
                            ' Here CInt rounds before the divide by 4, and again when the value is
                            ' appended. A sum of 4.5 with GradeUnits = 10 gives -(45 / 4) =
                            ' -11.25, written as -11.
                            dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                            sCoor = sCoor & CInt(dIncrement)
                        End If
                        ' The separator is appended after all three branches, so the base's plain
                        ' 0 is separated like the other values.
                        If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                    Next i
                End With
                ' This X row carries whole grade units, while the Y row of the same rule is scaled
                ' by dUnits. The two rows under one rule number therefore differ in scaling.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
                sDesc = ""
                sCoor = ""
                With udtRuleTable
                    ' The Y row uses the same banded step rule and signs as the waist dart X rows,
                    ' scaled by dUnits and rounded to RoundUnits.
                    For i = 0 To .SizeCount - 1
                        ' Below the base the sum stays positive. In the five-size example this row
                        ' reads 8, 4, 0, -4, -8 before unit conversion.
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
                            ' The negation above the base is the only sign change in this row.
                            dIncrement = -dIncrement
                        End If
                        ' Same scaling and rounding as the waist dart rows, unlike the side dart X
                        ' row above.
                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                    Next i
                End With
                ' Closes the top point's pair under its single rule number.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
#End Region
#Region "FRONT SIDE DART BOTTOM"
                ' The bottom point grades with exactly the same X and Y rules as the top, so its
                ' rows differ only in description and rule number.
                iRule += 1
                ' With the flag set, this is the second side dart rule, one number above the
                ' top's.
                sDesc = "Front Side Bottom Dart"
                sCoor = ""
                With udtRuleTable
                    For i = 0 To .SizeCount - 1
                        If i < udtRuleTable.iBaseSize Then
                            dIncrement = 0
                            For j = i To udtRuleTable.iBaseSize - 1
                                dIncrement = dIncrement + gdSizeIncrements(j)
                            Next j
                            ' Same quarter-step rounding as the top point's X row. Steps of 2 and
                            ' 2 with GradeUnits = 8 give 4 × 8 / 4 = 8.
                            dIncrement = CInt(dIncrement * udtRuleTable.GradeUnits / 4)
                            sCoor = sCoor & CInt(dIncrement)
                        ElseIf i = udtRuleTable.iBaseSize Then
                            dIncrement = 0
                            ' The base writes dIncrement directly, giving 0 as in the top point's
                            ' row.
                            sCoor = sCoor & dIncrement
                        Else
                            dIncrement = 0
                            For j = udtRuleTable.iBaseSize To i - 1
                                dIncrement = dIncrement + gdSizeIncrements(j)
                            Next j
                            ' Matches the top point's negative branch, so the bottom X row repeats
                            ' the top X row value for value.
                            dIncrement = -(CInt(dIncrement * udtRuleTable.GradeUnits) / 4)
                            sCoor = sCoor & CInt(dIncrement)
                        End If
                        If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                    Next i
                End With
                ' Written under the bottom point's rule number, with the top's description already
                ' replaced.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)
                sDesc = ""
                sCoor = ""
                With udtRuleTable
                    For i = 0 To .SizeCount - 1
                        ' Y values follow the same banded sums and signs as the top point's Y row.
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
                            ' Sizes above the base become negative, matching the top point's Y
                            ' row.
                            dIncrement = -dIncrement
                        End If
                        ' Scaled by dUnits and rounded to RoundUnits, like every banded row in
                        ' this module.
                        sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        If i <> udtRuleTable.SizeCount - 1 Then sCoor = sCoor & ", "
                    Next i
                End With
                ' Final row of the side dart. iRule now holds the bottom point's rule number for
                ' the caller.
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
#End Region
            End If
        Catch ex As Exception
            ' As above, rows already added and any rule numbers taken before the error stay in
            ' place.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

End Module
