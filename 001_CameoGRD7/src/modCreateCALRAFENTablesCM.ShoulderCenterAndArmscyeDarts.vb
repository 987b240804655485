Imports System.Globalization

Partial Module modCreateCALRAFENTablesCM

#Region "Shoulder Dart"
    ''' <summary>
    ''' International New Size Firt Format
    '''   Generate Rules Shoulder Darts
    ''' </summary>
    ''' <param name="iRule"> Integer </param>
    ''' <history>
    ''' 226/04/2022 created
    ''' </history>
    ''' <remarks></remarks> 
    Friend Sub ShoulderDartCALRAFENTableCM(ByRef iRule As Integer)

        Dim i As Integer = 0
        Dim j As Integer = 0
        Try
            'category
            If udtRuleTable.DartTypes(0) = True Then
                ' The counter moves once per dart, before its X row is added. The Y row that
                ' follows reuses the same number.
                iRule += 1

                'American
                sDesc = "Front Right Shoulder Dart"
                sCoor = ""
                'Create the X coordinates
                ' Depth
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            Select Case gdSizeIncrements(j)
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
                        ' The depth is the sum of the per-size steps below base. For example, with
                        ' base 3, size 1 and steps of 1.5 and 2, dCoor is 0.16 for each and the
                        ' offset is 0.16 + 0.16 = 0.32, which is then scaled by dUnits.
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            Select Case gdSizeIncrements(j)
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
                    End If


                    ' InvariantCulture keeps the decimal point as "." on every locale. Under a
                    ' comma-decimal culture, 0.32 would print as "0,32" and split into two entries
                    ' of the ", " separated list.
                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString(CultureInfo.InvariantCulture)

                    ' Entries are joined with ", " and no separator follows the last one. The row
                    ' therefore holds exactly SizeCount values in size order, with index iBaseSize
                    ' at 0.
                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = " "
                sCoor = ""
                ' Depth
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            Select Case gdSizeIncrements(j)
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
                        ' In the Y row, smaller sizes are negative and larger sizes positive, the
                        ' opposite of the X row above. Both rows share one rule number.
                        dIncrement = -dIncrement
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            Select Case gdSizeIncrements(j)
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


                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString(CultureInfo.InvariantCulture)

                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
                ' The left shoulder dart takes the next rule number. Its rows are built with the
                ' same formulas and signs as the right one.
                iRule += 1

                'American
                sDesc = "Front Left Shoulder Dart"
                sCoor = ""
                'Create the X coordinates
                ' Depth
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            Select Case gdSizeIncrements(j)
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
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            Select Case gdSizeIncrements(j)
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
                    End If


                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString(CultureInfo.InvariantCulture)

                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""
                ' Depth
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            Select Case gdSizeIncrements(j)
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
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            Select Case gdSizeIncrements(j)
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


                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString(CultureInfo.InvariantCulture)

                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            End If

        Catch ex As Exception
            'error updating
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            ' Any exception ends the whole method. Rows already added stay in the table, and iRule
            ' keeps its advanced value. The error is reported under this method's name.
            Call GeneralError(ErrorString, ex)
        End Try
    End Sub ' ShoulderDartCALRAFENTableCM
#End Region

#Region "Center Dart"
    ''' <summary>
    ''' USA Size First Format 7.0
    '''   Generate Rules:
    ''' </summary>
    ''' <param name="iRule"> Integer </param>
    ''' <history>
    ''' 229/04/2022 created:based on CAM7 >> API
    ''' </history>
    ''' <remarks></remarks> 
    Friend Sub CenterDartCALRAFENTableCM(ByRef iRule As Integer)

        Dim i As Integer = 0
        Dim j As Integer = 0
        Try
            'American
            If udtRuleTable.DartTypes(2) = True Then
                ' The top centre dart takes the next rule number. Both its rows share it.
                iRule += 1
                sDesc = "Front Center Top Dart"
                sCoor = ""
                'Create the X coordinates
                'the verticle dart lines are all one position on the X axis
                ' Depth 
                'The vertical darts must always move sew the same distance from the armhole 
                'as the center front is split in Size 10 to 11 it will be different for the larger sizes.
                'Increase one size at the point the armhole curve meets the side seam.
                'Increase the same distance as the neck curve in the bust area

                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If udtRuleTable.iBaseSize + 3 Then
                        sCoor = sCoor & "0"
                    End If
                    ' The same ", " join applies here, so the X row has one entry per size, like
                    ' the Y row that follows.
                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            Select Case gdSizeIncrements(j)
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
                        ' Unlike the shoulder Y rows, the centre Y rows keep the sum positive for
                        ' smaller sizes and negate it for larger sizes.
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            Select Case gdSizeIncrements(j)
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
                    End If


                    ' The depth is scaled by dUnits, rounded to RoundUnits places, and then
                    ' written with a "." decimal point.
                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString(CultureInfo.InvariantCulture)

                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
                ' The bottom centre dart takes the next rule number and uses the same X and Y
                ' construction as the top one.
                iRule += 1

                'American
                sDesc = "Front Center Bottom Dart"
                sCoor = ""
                'Create the X coordinates
                'the verticle dart lines are all one position on the X axis
                ' Depth 
                'The vertical darts must always move sew the same distance from the armhole 
                'as the center front is split in Size 10 to 11 it will be different for the larger sizes.
                'Increase one size at the point the armhole curve meets the side seam.
                'Increase the same distance as the neck curve in the bust area

                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If udtRuleTable.iBaseSize + 3 Then
                        sCoor = sCoor & "0"
                    End If
                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            Select Case gdSizeIncrements(j)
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
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            Select Case gdSizeIncrements(j)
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
                    End If


                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString(CultureInfo.InvariantCulture)

                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            End If

        Catch ex As Exception
            'error updating
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            ' Any exception stops the rule building. Rows written before it remain, and iRule is
            ' not rolled back.
            Call GeneralError(ErrorString, ex)
        End Try
    End Sub ' CenterDartCALRAFENTableCM
#End Region

#Region "Armscye Dart"
    ''' <summary>
    ''' International New Size First Format
    '''   Generate Rules Armscye Darts:
    '''   Dart is mainly located on the Armscye 
    '''   the front dart location corresponds to the elbow position on the sleeve bodice Armscye  
    '''   2 up 2 down
    ''' </summary>
    ''' <param name="iRule"> Integer </param>
    ''' <history>
    ''' 26/04/2022 refence from CAM7
    ''' </history>
    ''' <remarks></remarks> 
    Friend Sub ArmscyeDartCALRAFENTableCM(ByRef iRule As Integer)

        Dim i As Integer = 0
        Dim j As Integer = 0
        Try
            'category
            If udtRuleTable.DartTypes(4) = True Then
                ' The top armscye dart takes the next rule number. Its X and Y rows share it.
                iRule += 1

                'American
                sDesc = "Front Armscye Top Dart"
                sCoor = ""
                'Create the X coordinates
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            dIncrement += gdSizeIncrements(j)
                        Next
                        ' The X offset sums every size step between this size and the base size,
                        ' then scales by GradeUnits / 8. For example, with steps 2 and 1.5 between
                        ' size 1 and base size 3 and GradeUnits 1, the offset is 3.5 * 1 / 8 =
                        ' 0.4375. Unlike the Y rows, this value is neither multiplied by dUnits
                        ' nor rounded.
                        dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        ' At the base size the offset is always zero, so the text written here is
                        ' "0" on any culture.
                        sCoor = sCoor & dIncrement
                    Else
                        dIncrement = 0
                        ' For larger sizes, the sum runs from the base size up to the step just
                        ' below size i. gdSizeIncrements(j) is therefore treated as the step from
                        ' size j to size j + 1. The result is negated, so larger sizes move the
                        ' opposite way to smaller ones.
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            dIncrement += gdSizeIncrements(j)
                        Next
                        dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                    End If

                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""
                sCoor = ""
                ' Depth
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            Select Case gdSizeIncrements(j)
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
                        ' The Y depth uses the same step table and scaling as the shoulder and
                        ' centre darts, keeping the sum positive for smaller sizes.
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            Select Case gdSizeIncrements(j)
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
                    End If


                    ' Rounding here uses RoundUnits. The X values of this dart are written at full
                    ' precision.
                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString(CultureInfo.InvariantCulture)

                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
                ' The bottom armscye dart takes the next rule number and repeats the top dart's X
                ' and Y construction.
                iRule += 1

                'American
                sDesc = "Front Armscye Bottom Dart"
                sCoor = ""
                'Create the X coordinates
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            dIncrement += gdSizeIncrements(j)
                        Next
                        ' As in the top dart, the sum of steps is scaled by GradeUnits / 8. For
                        ' example, a single step of 2 with GradeUnits 1 gives 0.25.
                        dIncrement = dIncrement * udtRuleTable.GradeUnits / 8
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)

                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        sCoor = sCoor & dIncrement
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            dIncrement += gdSizeIncrements(j)
                        Next
                        ' Larger sizes are negated, so the X row runs positive below the base size
                        ' and negative above it.
                        dIncrement = -(dIncrement * udtRuleTable.GradeUnits / 8)
                        sCoor = sCoor & dIncrement.ToString(CultureInfo.InvariantCulture)
                    End If

                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "X", sCoor)

                sDesc = ""

                sCoor = ""
                ' Depth
                For i = 0 To udtRuleTable.SizeCount - 1 Step 1
                    If i < udtRuleTable.iBaseSize Then
                        dIncrement = 0
                        For j = i To udtRuleTable.iBaseSize - 1
                            'Decrease from the design size to the smallest size
                            Select Case gdSizeIncrements(j)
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
                    ElseIf i = udtRuleTable.iBaseSize Then
                        dIncrement = 0
                    Else
                        dIncrement = 0
                        For j = udtRuleTable.iBaseSize To i - 1
                            'Increase from the design size to the largest size
                            Select Case gdSizeIncrements(j)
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
                    End If


                    sCoor = sCoor & (Math.Round(dIncrement * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString(CultureInfo.InvariantCulture)

                    If i <> udtRuleTable.SizeCount - 1 Then
                        sCoor = sCoor & ", "
                    End If
                Next
                'API
                AddNewCALRAFENRow(sDesc, sSizes, iRule, "Y", sCoor)
            End If

        Catch ex As Exception
            'error updating
            Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            ' An exception here leaves any rows already added in the table and iRule advanced. The
            ' method name is passed so the report shows where it failed.
            Call GeneralError(ErrorString, ex)
        End Try
    End Sub ' ArmscyeDartCALRAFENTable
#End Region


End Module
