' Writes grading rules for three front bodice dart points into a CALRAFEN rule table, with one X
' row and one Y row per point. For each size, the offset from the base size is the sum of one band
' value per size step between that size and the base: positive for smaller sizes, negated for
' larger ones, and zero at the base. The values are scaled by the global unit factor, rounded, and
' joined into a comma-separated string in the shared module field sCoor. That string is then
' passed to AddNewCALRAFENRow together with the shared sDesc, sSizes and the current rule number.
' All six loops use the same arithmetic, so every row gets the same offset list.
Imports System.Globalization

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Module modCreateCALRAFENTablesCM
#Region "Waist Darts"
    ''' <summary>
    ''' Advances the caller's rule counter by three, once per dart point, so on return iRule holds
    ''' the number of the last rule written. It reads udtRuleTable, gdSizeIncrements, udtGlobal and
    ''' sSizes, which must already be set up before the call.
    ''' </summary>
    Friend Sub BodiceWaistDartsCALRAFENTableCM(ByRef iRule As Integer)
        ' d indexes sizes from 0 to SizeCount - 1, and z indexes the steps in gdSizeIncrements;
        ' step z lies between size z and size z + 1.
        Dim d As Integer = 0
        Dim z As Integer = 0

        ' The counter is advanced before the first row is written, so the front right dart gets
        ' the caller's value plus one.
        iRule += 1
        sDesc = "Front Right Waist Dart"
        ' sCoor is shared module state that each loop appends to, so it must be emptied before
        ' each row is built.
        sCoor = ""

        ' Any exception, such as gdSizeIncrements holding fewer entries than the loops index,
        ' jumps to the handler; rows already added stay in the table and the remaining rows are
        ' not written.
        Try
            For d = 0 To udtRuleTable.SizeCount - 1
                ' A size below the base sums every step from its own index up to the base, so the
                ' size furthest from the base gets the largest positive offset.
                If d < udtRuleTable.iBaseSize Then                      'Sizes smaller than Basic
                    dIncrement = 0
                    ' Each step adds its own dCoor. gdSizeIncrements must hold at least iBaseSize
                    ' entries.
                    For z = d To (udtRuleTable.iBaseSize - 1)           'modGlobals.gdSizeIncrements() : Collection of size incrememtns
                        ' Select Case on a Double matches only these exact values. Any other step
                        ' sets dCoor to 0.
                        Select Case gdSizeIncrements(z)
                            ' The four Case lines sort step sizes into four bands, and each band
                            ' adds a fixed amount: 1 or 1.25 adds 0.08, and 3.5 or 4 adds 0.6.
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
                        ' dIncrement keeps a running total over the steps; it was zeroed at the
                        ' start of the branch so that no value carries over from the previous
                        ' size.
                        dIncrement = dIncrement + dCoor
                    Next z
                    ' Example: iBaseSize 3, d 1, and the steps at index 1 and 2 are 1.5 and 2, so
                    ' the offset is 0.16 + 0.16 = 0.32 before unit scaling.
                ElseIf d = udtRuleTable.iBaseSize Then
                    ' The base size itself always gets an offset of 0, which anchors the other
                    ' sizes.
                    dIncrement = 0 : End If
                ' This is a separate If rather than another ElseIf, but its condition excludes
                ' both earlier branches, so exactly one of the three cases sets dIncrement for
                ' each size.
                If d > udtRuleTable.iBaseSize Then                      'Bigger than Basic
                    dIncrement = 0

                    ' Takes the steps from the base index up to d - 1; for example, with iBaseSize
                    ' 2 and d 4, steps 2 and 3 are summed.
                    For z = udtRuleTable.iBaseSize To d - 1
                        Select Case gdSizeIncrements(z)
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
                    Next z
                    ' Bigger sizes get the negated sum, so two steps above base with dCoor 0.16
                    ' each give -0.32.
                    dIncrement = -dIncrement
                End If
                ' The offset is multiplied by dUnits and rounded to RoundUnits decimals using
                ' Math.Round's default to-even midpoint rule. For example, 0.32 with dUnits 10 and
                ' RoundUnits 1 gives "3.2". The invariant culture keeps "." as the decimal mark,
                ' so a decimal comma can never be mistaken for the list separator.
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                ' A separator goes after every entry except the last, so three sizes give "a, b,
                ' c"; if SizeCount is 0 the string stays empty.
                If d <> (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
            Next d
            ' Adds the X row for the front right dart under the current rule number.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The Y row keeps the same iRule as the X row above it and carries a blank description
            ' (a single space here, an empty string for the later points).
            sDesc = " " : sCoor = ""
            ' This loop repeats the X computation unchanged, so the Y values equal the X values
            ' just written.
            For d = 0 To udtRuleTable.SizeCount - 1
                If d < udtRuleTable.iBaseSize Then                      'Sizes smaller than Basic
                    dIncrement = 0
                    For z = d To (udtRuleTable.iBaseSize - 1)           'modGlobals.gdSizeIncrements() : Collection of size incrememtns
                        Select Case gdSizeIncrements(z)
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
                    Next z
                ElseIf d = udtRuleTable.iBaseSize Then
                    dIncrement = 0 : End If
                If d > udtRuleTable.iBaseSize Then                      'Bigger than Basic
                    dIncrement = 0
                    For z = udtRuleTable.iBaseSize To (d - 1)
                        Select Case gdSizeIncrements(z)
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
                    Next z
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If d <> (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
            Next d
            ' Adds the Y row under the same rule number as the preceding X row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


            ' The front left dart gets the next rule number, and the shared strings are reset for
            ' its X row.
            iRule += 1 : sDesc = "Front Left Waist Dart" : sCoor = ""
            For d = 0 To udtRuleTable.SizeCount - 1
                If d < udtRuleTable.iBaseSize Then                      'Sizes smaller than Basic
                    dIncrement = 0
                    For z = d To (udtRuleTable.iBaseSize - 1)           'modGlobals.gdSizeIncrements() : Collection of size incrememtns
                        Select Case gdSizeIncrements(z)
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
                    Next z
                ElseIf d = udtRuleTable.iBaseSize Then
                    dIncrement = 0 : End If
                If d > udtRuleTable.iBaseSize Then                      'Bigger than Basic
                    dIncrement = 0

                    For z = udtRuleTable.iBaseSize To d - 1
                        Select Case gdSizeIncrements(z)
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
                    Next z
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If d <> (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
            Next d
            ' Adds the X row for the front left dart.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' Resets the shared strings for the left dart's Y row; the rule number is not
            ' advanced, so this row pairs with the X row above it.
            sDesc = "" : sCoor = ""
            For d = 0 To udtRuleTable.SizeCount - 1
                If d < udtRuleTable.iBaseSize Then                      'Sizes smaller than Basic
                    dIncrement = 0
                    For z = d To (udtRuleTable.iBaseSize - 1)
                        Select Case gdSizeIncrements(z)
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
                    Next z
                ElseIf d = udtRuleTable.iBaseSize Then
                    dIncrement = 0 : End If
                If d > udtRuleTable.iBaseSize Then                      'Bigger than Basic
                    dIncrement = 0
                    For z = udtRuleTable.iBaseSize To (d - 1)
                        Select Case gdSizeIncrements(z)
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
                    Next z
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If d <> (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
            Next d
            ' Adds the Y row for the front left dart under the same rule number as its X row.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)


            ' The third point, the upper dart point, takes the last of the three rule numbers this
            ' method uses.
            iRule += 1
            sDesc = "Front Upper Dart Point" : sCoor = ""
            For d = 0 To udtRuleTable.SizeCount - 1
                If d < udtRuleTable.iBaseSize Then                      'Sizes smaller than Basic
                    dIncrement = 0
                    For z = d To (udtRuleTable.iBaseSize - 1)           'modGlobals.gdSizeIncrements() : Collection of size incrememtns
                        Select Case gdSizeIncrements(z)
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
                    Next z
                ElseIf d = udtRuleTable.iBaseSize Then
                    dIncrement = 0 : End If
                If d > udtRuleTable.iBaseSize Then                      'Bigger than Basic
                    dIncrement = 0
                    For z = udtRuleTable.iBaseSize To d - 1
                        Select Case gdSizeIncrements(z)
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
                    Next z
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If d <> (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
            Next d
            ' Adds the X row for the upper dart point.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

            ' The Y row again shares the rule number and gets an empty description.
            sDesc = "" : sCoor = ""
            For d = 0 To udtRuleTable.SizeCount - 1
                If d < udtRuleTable.iBaseSize Then                      'Sizes smaller than Basic
                    dIncrement = 0
                    For z = d To (udtRuleTable.iBaseSize - 1)           'modGlobals.gdSizeIncrements() : Collection of size incrememtns
                        Select Case gdSizeIncrements(z)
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
                    Next z
                ElseIf d = udtRuleTable.iBaseSize Then
                    dIncrement = 0 : End If
                If d > udtRuleTable.iBaseSize Then                      'Bigger than Basic
                    dIncrement = 0
                    For z = udtRuleTable.iBaseSize To (d - 1)
                        Select Case gdSizeIncrements(z)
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
                    Next z
                    dIncrement = -dIncrement
                End If
                sCoor = sCoor & Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString(CultureInfo.InvariantCulture)
                If d <> (udtRuleTable.SizeCount - 1) Then sCoor = sCoor & ", "
            Next d
            ' Adds the final row; after this, iRule stands three higher than it was on entry.
            AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)

        Catch ex As Exception
            ' Reports the error under this method's own name and does not rethrow, so the caller
            ' carries on with iRule already advanced by however many points were started.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub   'FRONT WAIST DARTS
#End Region   'Waist Darts

End Module
