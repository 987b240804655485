''' <summary>
''' Fills the pattern-setting drop-down lists with their choices and current values, switching
''' between an imperial and a metric range on udtGlobal.iUnits. LoadHistoricComboBoxes goes through
''' the controls one after another. For each it clears the list, adds values at a fixed step between
''' bounds that are constants or come from udtMeas, udtSetting and globals such as gdSideseam, and
''' then sets the text, multiplying by udtGlobal.dUnits in metric mode. It also writes back some
''' settings, such as godet size, finished length and every udtAccess field, so code that reads them
''' later sees the adjusted values. LoadStretchCombo separately builds the fabric stretch list from
''' the global garment type.
''' </summary>
Module modCollectionComboBoxes
    ''' <summary>
    ''' Upper bound, in stored units, of the bodice length list and then of the skirt length list.
    ''' LoadHistoricComboBoxes overwrites it between the two, so afterwards it holds only the skirt
    ''' bound.
    ''' </summary>
    Private dUBoundLength As Double = 0
    ''' <summary>
    ''' Lower bound matching dUBoundLength. It is set first for the bodice list and then replaced
    ''' for the skirt list, so only the last value survives the call.
    ''' </summary>
    Private dLBoundLength As Double = 0
    ''' <summary>
    ''' Rebuilds every list from scratch on each call, so running it again after a change of units
    ''' or measurements replaces items instead of appending them. It must run after udtSetting,
    ''' udtMeas, udtGlobal and the side seam, wrist and shoulder-to-wrist globals hold their values,
    ''' because every bound and text is read from them. If an exception is raised, control jumps to
    ''' the Catch, and the controls after the failing one keep their old items and text.
    ''' </summary>
    Friend Sub LoadHistoricComboBoxes()
        ' One Double loop variable serves every For loop below. Steps such as 0.125 and 0.625 need
        ' a floating type, and each loop reassigns it from its own start value.
        Dim sglComboValue As Double = 0
        Try
            ' Both godet values are reset only when no style is being loaded. They are then set
            ' to half the side seam and to 3 before the lists show them, and a loaded style keeps
            ' its saved godet height and width.
            ' Example: a side seam of 40 gives a height of 20.
            If gbLoadStyle = False Then
                udtSetting.GodetHeight = gdSideseam / 2
                udtSetting.GodetWidth = 3
            End If

            ' Imperial mode gives 40 choices from 0.125 to 5 in eighths. An iUnits value other
            ' than 0 or 1 leaves this list cleared and its text unchanged, and the same holds for
            ' every unit switch below.
            With cmbButton
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        For sglComboValue = 0.125 To 5 Step 0.125
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.ButtonWidth.ToString
                    Case 1 'Metric 
                        Call .Properties.Items.Clear()
                        ' The metric bounds are the imperial 0.125 and 5 multiplied by dUnits and
                        ' rounded to RoundUnits places, but the step stays 0.125. That gives a
                        ' denser list than the imperial one, and each item is rounded to one
                        ' decimal.
                        Dim LBound As Double = Math.Round(0.125 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        Dim UBound As Double = Math.Round(5 * udtGlobal.dUnits, udtGlobal.RoundUnits)

                        For sglComboValue = LBound To UBound Step 0.125
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        ' The stored width is kept in the base unit and only the shown text is
                        ' multiplied by dUnits. Every metric text assignment below follows the
                        ' same pattern.
                        .Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' Both waist depth lists are cleared here because the single loop below adds the same
            ' value to each. Imperial gives 17 quarter steps from 1 to 5, and metric gives 31
            ' quarter steps from 2.5 to 10.
            With cmbCfWaistDepth
                Call .Properties.Items.Clear()
            End With
            With cmbCbWaistDepth
                Call .Properties.Items.Clear()
            End With

            Select Case udtGlobal.iUnits
                Case 0 'Imperial 
                    For sglComboValue = 1 To 5 Step 0.25
                        Call cmbCfWaistDepth.Properties.Items.Add(sglComboValue)
                        Call cmbCbWaistDepth.Properties.Items.Add(sglComboValue)
                    Next sglComboValue
                    cmbCfWaistDepth.Text = udtSetting.CfWaistDepth.ToString
                    cmbCbWaistDepth.Text = udtSetting.CbWaistDepth.ToString
                Case 1 'Metric 
                    For sglComboValue = 2.5 To 10 Step 0.25
                        Call cmbCfWaistDepth.Properties.Items.Add(sglComboValue)
                        Call cmbCbWaistDepth.Properties.Items.Add(sglComboValue)
                    Next sglComboValue
                    cmbCfWaistDepth.Text = Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbCbWaistDepth.Text = Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            ' Runs only for a new style and before the Text assignment below reads BustCupAdj, so
            ' whatever value it leaves in that field is the one the list shows. A loaded style
            ' keeps its saved adjustment.
            If gbLoadStyle = False Then DefaultBustCupAdjustment(udtSetting.BustCupAdj)
            With cmbBustCupAdj
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial allows 13 values from -0.5 to 1 in eighths. Negative entries
                        ' are valid choices here, as in several lists below.
                        For sglComboValue = -0.5 To 1 Step 0.125
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.BustCupAdj.ToString
                    Case 1 'Metric 
                        ' A step of 0.05 has no exact binary form, so each item is rounded to
                        ' RoundUnits places to keep accumulated drift out of the shown values.
                        For sglComboValue = -0.2 To 2.5 Step 0.05
                            Call .Properties.Items.Add(Math.Round(sglComboValue, udtGlobal.RoundUnits))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbRaiseWaistline
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Half-inch steps give 9 choices from 0 to 4, and the metric list from 0
                        ' to 10 in 1.25 steps also has 9. Both modes therefore offer the same
                        ' number of positions.
                        For sglComboValue = 0 To 4 Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.RaiseWaist.ToString
                    Case 1 'Metric 
                        For sglComboValue = 0 To 10 Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbDartPtVert
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' The vertical dart point list is seeded from the BustDepth measurement in
                        ' udtMeas, not from a setting, so its text follows the body measurement.
                        ' Imperial gives 37 quarter steps from 6 to 15.
                        For sglComboValue = 6 To 15 Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtMeas.BustDepth.ToString
                    Case 1 'Metric 
                        For sglComboValue = 15 To 38
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        ' Metric items are whole numbers from 15 to 38, so the converted depth is
                        ' turned into an integer with CInt to match that form. For example, a
                        ' converted depth of 25.4 shows as 25.
                        .Text = CInt(Math.Round(udtMeas.BustDepth * udtGlobal.dUnits)).ToString
                End Select
            End With

            With cmbDartPtHorz
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial gives 25 quarter steps from 2 to 8. The metric list holds the
                        ' 16 whole numbers from 5 to 20, and its text is also made an integer.
                        For sglComboValue = 2 To 8 Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.DartPtHorz.ToString
                    Case 1 'Metric 
                        For sglComboValue = 5 To 20
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = CInt(Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits)).ToString
                End Select
            End With

            With cmbShoulderHeight
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial gives 17 eighth steps from -1 to 1. Metric gives 9 steps of
                        ' 0.625 from -2.5 to 2.5, each rounded to one decimal, so -0.625 shows as
                        ' -0.6.
                        For sglComboValue = -1 To 1 Step 0.125
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.ShoulderHeight.ToString
                    Case 1 'Metric 
                        For sglComboValue = -2.5 To 2.5 Step 0.625
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbShoulderLength
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial gives 33 eighth steps from -2 to 2. The metric list has 17
                        ' steps of 0.625 from -5 to 5.
                        For sglComboValue = -2 To 2 Step 0.125
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.ShoulderLength.ToString
                    Case 1 'Metric
                        ' Unlike most metric loops, these items are added unrounded. A step of
                        ' 0.625 is exact in binary, so values such as -4.375 appear with three
                        ' decimals.
                        For sglComboValue = -5 To 5 Step 0.625
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbShoulderPoint
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial gives 33 eighth steps from -2 to 2, and metric gives 21 half
                        ' steps from -5 to 5.
                        For sglComboValue = -2 To 2 Step 0.125
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.ShoulderPoint.ToString
                    Case 1 'Metric 
                        For sglComboValue = -5 To 5 Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' The neck and armhole spin edits take their text straight from udtDefault. No dUnits
            ' conversion is applied in either mode, and the gbLoadStyle flag is not checked here.
            seFNeckUpDown.Text = udtDefault.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtDefault.FNeckWidth.ToString
            seBNeckUpDown.Text = udtDefault.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtDefault.BNeckWidth.ToString
            seFArmUpDown.Text = udtDefault.FChestLevel.ToString
            seBArmUpDown.Text = udtDefault.BChestLevel.ToString
            seFArmLeftRight.Text = udtDefault.FChestWidth.ToString
            seBArmLeftRight.Text = udtDefault.BChestWidth.ToString

            Select Case udtGlobal.iUnits
                Case 0 'Imperial 
                    ' The imperial list runs from 3 up to the full side seam in half steps, so a
                    ' side seam of 40 gives 75 items, including the default height of 20. A side
                    ' seam below 3 leaves the list empty.
                    With cmbGodetHeight
                        Call .Properties.Items.Clear()
                        Dim UBound As Double = gdSideseam
                        For sglComboValue = 3 To UBound Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.GodetHeight.ToString
                    End With
                Case 1 'Metric 
                    With cmbGodetHeight
                        Call .Properties.Items.Clear()
                        ' The metric upper bound is the converted side seam rounded to RoundUnits
                        ' places. The list starts at 7.5 and moves in steps of 1.25, and neither
                        ' of those is scaled by dUnits.
                        Dim UBound As Double = Math.Round(gdSideseam * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        For sglComboValue = 7.5 To UBound Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End With
            End Select

            Select Case udtGlobal.iUnits
                Case 0 'Imperial 
                    With cmbGodetWidth
                        Call .Properties.Items.Clear()
                        ' Imperial gives 25 half steps from 3 to 15, so the default width of 3 set
                        ' at the top is the first item. Metric gives 25 steps of 1.25 from 7.5 to
                        ' 37.5.
                        For sglComboValue = 3 To 15 Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.GodetWidth.ToString
                    End With
                Case 1 'Metric 
                    With cmbGodetWidth
                        Call .Properties.Items.Clear()
                        For sglComboValue = 7.5 To 37.5 Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End With
            End Select

            With cmbRuffleGathers
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial ruffle gathers run from 1.5 to 5 in halves, giving 8 items. The
                        ' metric list, from 3.75 to 12.5 in 1.25 steps, also has 8.
                        For sglComboValue = 1.5 To 5 Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.RuffleGathers.ToString
                    Case 1 'Metric 
                        For sglComboValue = 3.75 To 12.5 Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbRuffleWidth
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial ruffle width runs from 1.5 to 15 in halves, giving 28 items.
                        ' Metric runs from 3.75 to 37.5 in 1.25 steps, also 28 items.
                        For sglComboValue = 1.5 To 15 Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.RuffleWidth.ToString
                    Case 1 'Metric 
                        For sglComboValue = 3.75 To 37.5 Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbDartOverride
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Uses the same ranges as the shoulder height list: 17 eighths from -1 to
                        ' 1, or 9 steps of 0.625 in metric.
                        For sglComboValue = -1 To 1 Step 0.125
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.DartOverride.ToString
                    Case 1 'Metric 
                        For sglComboValue = -2.5 To 2.5 Step 0.625
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSideArmPoint
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial gives 17 quarter steps from -2 to 2, and metric gives 17 steps
                        ' of 0.625 from -5 to 5.
                        For sglComboValue = -2 To 2 Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SideArmPoint.ToString
                    Case 1 'Metric 
                        For sglComboValue = -5 To 5 Step 0.625
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSideWaistPoint
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' The side waist point allows 9 quarter steps from -1 to 1, or 9 steps of
                        ' 0.625 from -2.5 to 2.5 in metric.
                        For sglComboValue = -1 To 1 Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SideWaistPoint.ToString
                    Case 1 'Metric 
                        For sglComboValue = -2.5 To 2.5 Step 0.625
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSideHipPoint
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' The side hip point uses exactly the same ranges as the side waist point
                        ' above.
                        For sglComboValue = -1 To 1 Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SideHipPoint.ToString
                    Case 1 'Metric 
                        For sglComboValue = -2.5 To 2.5 Step 0.625
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' Front and back neck depth lists are cleared first because one shared loop below
            ' fills both with identical items.
            With cmbFNeckDepth
                Call .Properties.Items.Clear()
            End With
            With cmbBNeckDepth
                Call .Properties.Items.Clear()
            End With

            Select Case udtGlobal.iUnits
                Case 0 'Imperial 
                    ' Imperial gives 21 eighth steps from -0.5 to 2.
                    For sglComboValue = -0.5 To 2 Step 0.125
                        Call cmbFNeckDepth.Properties.Items.Add(sglComboValue)
                        Call cmbBNeckDepth.Properties.Items.Add(sglComboValue)
                    Next sglComboValue
                    cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                    cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
                Case 1 'Metric 
                    ' The metric bounds are -0.5 and 2 multiplied by dUnits and rounded, but the
                    ' step stays 0.125. Each item is rounded to RoundUnits places.
                    Dim LBound As Double = Math.Round(-0.5 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Dim UBound As Double = Math.Round(udtGlobal.dUnits * 2, udtGlobal.RoundUnits)
                    For sglComboValue = LBound To UBound Step 0.125
                        Call cmbFNeckDepth.Properties.Items.Add(Math.Round(sglComboValue, udtGlobal.RoundUnits))
                        Call cmbBNeckDepth.Properties.Items.Add(Math.Round(sglComboValue, udtGlobal.RoundUnits))
                    Next sglComboValue
                    cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            With cmbNeckWidth
                Call .Properties.Items.Clear()
            End With

            Select Case udtGlobal.iUnits
                Case 0 'Imperial 
                    ' The upper bound is half an inch short of the shoulder length measurement.
                    ' For example, a ShLth of 5 gives -0.75 to 4.5 in eighths, which is 43 items.
                    ' A ShLth below -0.25 would leave the list empty.
                    Dim UBound As Double = udtMeas.ShLth - 0.5
                    For sglComboValue = -0.75 To UBound Step 0.125
                        Call cmbNeckWidth.Properties.Items.Add(sglComboValue)
                    Next sglComboValue
                    cmbNeckWidth.Text = udtSetting.NeckWidth.ToString
                Case 1 'Metric 
                    Dim LBound As Double = Math.Round(-0.75 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    ' Metric scales both bounds by dUnits and uses a 0.625 step, rounding every
                    ' item to RoundUnits places.
                    Dim UBound As Double = Math.Round((udtMeas.ShLth - 0.5) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    For sglComboValue = LBound To UBound Step 0.625
                        Call cmbNeckWidth.Properties.Items.Add(Math.Round(sglComboValue, udtGlobal.RoundUnits))
                    Next sglComboValue
                    cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            Select Case udtGlobal.iUnits
                Case 0 'Imperial 
                    With cmbFlare
                        Call .Properties.Items.Clear()
                        ' Imperial hem flare offers the 10 whole numbers from 1 to 10.
                        For sglComboValue = 1 To 10
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.HemFlare.ToString
                    End With
                Case 1 'Metric 
                    With cmbFlare
                        Call .Properties.Items.Clear()
                        ' Metric bounds are 1 and 10 multiplied by dUnits and rounded to integers,
                        ' and the list steps by 2 from the lower bound. The text is the converted
                        ' HemFlare rounded to a whole number.
                        Dim LBound As Double = CInt(Math.Round(1 * udtGlobal.dUnits))
                        Dim UBound As Double = CInt(Math.Round(10 * udtGlobal.dUnits))
                        For sglComboValue = LBound To UBound Step 2
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = CInt(Math.Round(udtSetting.HemFlare * udtGlobal.dUnits)).ToString
                    End With
            End Select

            With cmbArmhole
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial armhole drop gives 25 quarter steps from -2 to 4. Metric gives
                        ' 25 steps of 0.625 from -5 to 10.
                        For sglComboValue = -2 To 4 Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.ArmDropSetting.ToString
                    Case 1 'Metric 
                        Call .Properties.Items.Clear()
                        For sglComboValue = -5 To 10 Step 0.625
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With
            ' Four dart lists are cleared together. The lower pair and the upper pair are each
            ' filled by one shared loop below.
            With cmbFLDartLength
                Call .Properties.Items.Clear()
            End With
            With cmbBLDartLength
                Call .Properties.Items.Clear()
            End With
            With cmbFUDartLength
                Call .Properties.Items.Clear()
            End With
            With cmbBUDartLength
                Call .Properties.Items.Clear()
            End With

            Select Case udtGlobal.iUnits
                Case 0 'Imperial 
                    ' The lower dart lengths reach from 2 up to the hip depth setting in quarters.
                    ' For example, a HipDepth of 8 gives 25 items, while a HipDepth under 2 gives
                    ' none.
                    Dim UBound As Double = udtSetting.HipDepth
                    For sglComboValue = 2 To UBound Step 0.25
                        Call cmbFLDartLength.Properties.Items.Add(sglComboValue)
                        Call cmbBLDartLength.Properties.Items.Add(sglComboValue)
                    Next sglComboValue
                    cmbFLDartLength.Text = udtSetting.LFDartLength.ToString
                    cmbBLDartLength.Text = udtSetting.LBDartLength.ToString
                    ' Upper dart lengths are fixed at 17 quarter steps from 0 to 4, whatever the
                    ' measurements.
                    For sglComboValue = 0 To 4 Step 0.25
                        Call cmbFUDartLength.Properties.Items.Add(sglComboValue)
                        Call cmbBUDartLength.Properties.Items.Add(sglComboValue)
                    Next sglComboValue
                    cmbFUDartLength.Text = udtSetting.UFDartLength.ToString
                    cmbBUDartLength.Text = udtSetting.UBDartLength.ToString
                Case 1 'Metric
                    ' The metric lower list starts at 5 and steps by 0.625 up to the converted hip
                    ' depth. The upper list gives 17 steps from 0 to 10.
                    Dim UBound As Double = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    For sglComboValue = 5 To UBound Step 0.625
                        Call cmbFLDartLength.Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Call cmbBLDartLength.Properties.Items.Add(Math.Round(sglComboValue, 1))
                    Next sglComboValue
                    cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    For sglComboValue = 0 To 10 Step 0.625
                        Call cmbFUDartLength.Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Call cmbBUDartLength.Properties.Items.Add(Math.Round(sglComboValue, 1))
                    Next sglComboValue
                    cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End Select

            With cmbTorsoCir
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' The list spans 10 either side of the waist measurement in quarters. For
                        ' example, a WaistCir of 28 gives 18 to 38, which is 81 items.
                        Dim LBound As Double = udtMeas.WaistCir - 10
                        Dim UBound As Double = udtMeas.WaistCir + 10
                        For sglComboValue = LBound To UBound Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.TorsoCir.ToString
                    Case 1 'Metric 
                        ' The metric bounds are converted but not rounded, and the step is 1, so
                        ' items sit at the lower bound plus whole units, each rounded to one
                        ' decimal. The text also uses one decimal rather than RoundUnits.
                        Dim LBound As Double = CDbl((udtMeas.WaistCir - 10) * udtGlobal.dUnits)
                        Dim UBound As Double = CDbl((udtMeas.WaistCir + 10) * udtGlobal.dUnits)
                        For sglComboValue = LBound To UBound
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.TorsoCir * udtGlobal.dUnits, 1).ToString
                End Select
            End With

            With cmbBodiceGathers
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial gives 19 half steps from 1 to 10, and metric gives 19 steps of
                        ' 1.25 from 2.5 to 25.
                        For sglComboValue = 1 To 10 Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.BodiceGathers.ToString
                    Case 1 'Metric 
                        For sglComboValue = 2.5 To 25 Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.BodiceGathers * udtGlobal.dUnits, 1).ToString
                End Select
            End With

            With cmbSkirtGathers
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial gives 8 half steps from 1.5 to 5.
                        For sglComboValue = 1.5 To 5 Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SkirtGathers.ToString
                    Case 1 'Metric 
                        ' The metric list starts at 3, so its items are 3, 4.25 and so on up to
                        ' 11.75; 12.5 itself is not reached on that grid.
                        For sglComboValue = 3 To 12.5 Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.SkirtGathers * udtGlobal.dUnits, 1).ToString
                End Select
            End With

            With cmbCrotchEase
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Crotch ease gives 9 quarter steps from 0 to 2, or 9 steps of 0.625 from
                        ' 0 to 5 in metric.
                        For sglComboValue = 0 To 2 Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.CrotchEase.ToString
                    Case 1 'Metric 
                        For sglComboValue = 0 To 5 Step 0.625
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbCollar
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial collar width gives 45 eighth steps from 0.5 to 6. Metric gives
                        ' 23 steps of 0.625 from 1.25 to 15.
                        For sglComboValue = 0.5 To 6 Step 0.125
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.CollarWidth.ToString
                    Case 1 'Metric 
                        For sglComboValue = 1.25 To 15 Step 0.625
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSleeveElbowCir
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' The list runs from half the bicep, rounded to a whole number, up to the
                        ' bicep plus 3 in half steps. A Bicep of 11 gives 6 to 14, which is 17
                        ' items. Math.Round sends halves to the even number, so a Bicep of 13 also
                        ' starts at 6.
                        Dim LBound As Double = CInt(Math.Round(udtMeas.Bicep / 2))
                        Dim UBound As Double = udtMeas.Bicep + 3
                        For sglComboValue = LBound To UBound Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SleeveElbowCir.ToString
                    Case 1 'Metric 
                        ' Metric bounds are converted and rounded, the step is 1, and every item
                        ' as well as the text passes through RoundQtr.
                        Dim LBound As Double = Math.Round(udtMeas.Bicep / 2 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        Dim UBound As Double = Math.Round((udtMeas.Bicep + 3) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        For sglComboValue = LBound To UBound
                            Call .Properties.Items.Add(RoundQtr(sglComboValue))
                        Next sglComboValue
                        .Text = RoundQtr(udtSetting.SleeveElbowCir * udtGlobal.dUnits).ToString
                End Select
            End With

            With cmbSleeveFlare
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial sleeve flare offers the 10 whole numbers from 1 to 10.
                        For sglComboValue = 1 To 10
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SleeveFlare.ToString
                    Case 1 'Metric 
                        ' Metric items run from 2.5 to 25 in halves through RoundQtr, but the text
                        ' is the converted flare rounded to a whole number with CInt.
                        For sglComboValue = 2.5 To 25 Step 0.5
                            Call .Properties.Items.Add(RoundQtr(sglComboValue))
                        Next sglComboValue
                        .Text = CInt(Math.Round(udtSetting.SleeveFlare * udtGlobal.dUnits)).ToString
                End Select
            End With

            With cmbSleeveElbowDepth
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' The imperial upper bound is the shoulder-to-wrist length less 10,
                        ' rounded to an integer, and the list counts up from 3 in whole numbers. A
                        ' gdShWrist of 23 gives 3 to 13, which is 11 items.
                        Dim UBound As Double = CInt(Math.Round(gdShWrist - 10))
                        For sglComboValue = 3 To UBound
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SleeveElbowDepth.ToString
                    Case 1 'Metric 
                        ' Metric subtracts 8 instead of 10, rounds to an integer and then converts
                        ' that. The list starts at 7 and each whole step goes through RoundQtr.
                        Dim UBound As Double = Math.Round(CInt(Math.Round(gdShWrist - 8)) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        For sglComboValue = 7 To UBound
                            Call .Properties.Items.Add(RoundQtr(sglComboValue))
                        Next sglComboValue
                        .Text = CInt(Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits)).ToString
                End Select
            End With

            With cmbSleeveCapHeight
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Sleeve cap height gives 19 quarter steps from -3 to 1.5, or 19 steps of
                        ' 0.625 from -7.5 to 3.75 in metric.
                        For sglComboValue = -3 To 1.5 Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SleeveCapHeight.ToString
                    Case 1 'Metric 
                        For sglComboValue = -7.5 To 3.75 Step 0.625
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSleeveCuffWidth
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial gives 10 half steps from 0.5 to 5, and metric gives 10 steps of
                        ' 1.25 from 1.25 to 12.5.
                        For sglComboValue = 0.5 To 5 Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SleeveCuffWidth.ToString
                    Case 1 'Metric 
                        For sglComboValue = 1.25 To 12.5 Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSleeveCuffLength
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' The cuff length runs from the wrist circumference up to the bicep plus 3
                        ' in halves. For example, a wrist of 6 and a Bicep of 11 give 6 to 14,
                        ' which is 17 items.
                        Dim LBound As Double = gdWristCir
                        Dim UBound As Double = udtMeas.Bicep + 3
                        For sglComboValue = LBound To UBound Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SleeveCuffLength.ToString
                    Case 1 'Metric 
                        Dim LBound As Double = Math.Round(gdWristCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        Dim UBound As Double = Math.Round((udtMeas.Bicep + 3) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                        For sglComboValue = LBound To UBound Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            With cmbSleeveGathers
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial gives 7 half steps from 2 to 5, and metric gives 7 steps of
                        ' 1.25 from 5 to 12.5.
                        For sglComboValue = 2 To 5 Step 0.5
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.SleeveGathers.ToString
                    Case 1 'Metric 
                        For sglComboValue = 5 To 12.5 Step 1.25
                            Call .Properties.Items.Add(Math.Round(sglComboValue, 1))
                        Next sglComboValue
                        .Text = Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                End Select
            End With

            ' Bodice length bounds are measured from the centre back. The lower bound is Cb plus a
            ' third of the hip depth, and the upper bound is Cb plus the side seam plus 20. For
            ' example, a Cb of 16, a HipDepth of 9 and a side seam of 40 give 19 to 76.
            dLBoundLength = CInt(Math.Round(udtMeas.Cb + (udtSetting.HipDepth / 3)))
            dUBoundLength = CInt(Math.Round(udtMeas.Cb + CInt(Math.Round(gdSideseam + 20))))
            With cmbBodiceLength
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        Dim LBound As Double = dLBoundLength
                        Dim UBound As Double = dUBoundLength
                        For sglComboValue = LBound To UBound
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        ' A finished length beyond the side seam plus 4 is pulled back to the
                        ' rounded side seam. With a Cb of 16 and a side seam of 40, a FinLength of
                        ' 45 gives 61, which is over 60, so it becomes 40 and the text shows 56.
                        ' The change stays in udtSetting.
                        If CInt(Math.Round(udtMeas.Cb + udtSetting.FinLength)) > CInt(Math.Round(udtMeas.Cb + (gdSideseam + 4))) Then
                            udtSetting.FinLength = CInt(Math.Round(gdSideseam))
                        End If
                        .Text = CInt(Math.Round(udtMeas.Cb + udtSetting.FinLength)).ToString
                    Case 1 'Metric 
                        ' The metric bounds are the imperial ones converted and rounded to
                        ' integers, with a step of 3 units.
                        Dim LBound As Double = CInt(Math.Round(dLBoundLength * udtGlobal.dUnits))
                        Dim UBound As Double = CInt(Math.Round(dUBoundLength * udtGlobal.dUnits))
                        For sglComboValue = LBound To UBound Step 3
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        ' The same clamp is tested in stored units before the text converts Cb
                        ' plus FinLength for display.
                        If CInt(Math.Round(udtMeas.Cb + udtSetting.FinLength)) > (CInt(Math.Round(udtMeas.Cb + CInt(Math.Round(gdSideseam + 4))))) Then
                            udtSetting.FinLength = CInt(Math.Round(gdSideseam))
                        End If
                        .Text = CInt(Math.Round((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits)).ToString
                End Select
            End With

            ' Skirt bounds reuse the module fields. The lower bound is the knee depth, which CInt
            ' rounds to the nearest integer rather than truncating, and the upper bound is the
            ' side seam plus 20. A KneeDepth of 22 with a side seam of 40 gives 39 items from 22
            ' to 60.
            dLBoundLength = CInt(udtSetting.KneeDepth)
            dUBoundLength = CInt(Math.Round(gdSideseam + 20))
            With cmbSkirtLength
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        Dim LBound As Double = dLBoundLength
                        Dim UBound As Double = dUBoundLength
                        For sglComboValue = LBound To UBound
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        ' This skirt clamp reads FinLength after the bodice clamp above may
                        ' already have changed it. Unlike the bodice text, the skirt text is the
                        ' finished length alone, without Cb.
                        If udtSetting.FinLength > CInt((gdSideseam + 4)) Then
                            udtSetting.FinLength = CInt(Math.Round(gdSideseam))
                        End If
                        .Text = CInt(Math.Round(udtSetting.FinLength)).ToString
                    Case 1 'Metric
                        Dim LBound As Double = CInt(Math.Round(dLBoundLength * udtGlobal.dUnits))
                        Dim UBound As Double = CInt(Math.Round(dUBoundLength * udtGlobal.dUnits))
                        For sglComboValue = LBound To UBound Step 3
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        If udtSetting.FinLength > CInt(Math.Round(gdSideseam + 4)) Then
                            udtSetting.FinLength = CInt(Math.Round(gdSideseam))
                        End If
                        .Text = CInt(Math.Round(udtSetting.FinLength * udtGlobal.dUnits)).ToString
                End Select
            End With

            With cmbCfLength
                Call .Properties.Items.Clear()
                Select Case udtGlobal.iUnits
                    Case 0 'Imperial 
                        ' Imperial centre front length gives 25 eighth steps from -1 to 2. The
                        ' metric list gives 31 quarter steps from -2.5 to 5, but its text is
                        ' rounded to a whole number.
                        For sglComboValue = -1 To 2 Step 0.125
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = udtSetting.CfLength.ToString
                    Case 1 'Metric 
                        For sglComboValue = -2.5 To 5 Step 0.25
                            Call .Properties.Items.Add(sglComboValue)
                        Next sglComboValue
                        .Text = CInt(Math.Round(udtSetting.CfLength * udtGlobal.dUnits)).ToString
                End Select
            End With

            sglComboValue = 0
            ' The accessory lists have no unit switch. In both modes the bounds are multiplied by
            ' dUnits and rounded to integers, and the items step by 1.
            With cmbADepth
                Call .Properties.Items.Clear()
                Dim LBound As Double = CInt(Math.Round(1 * udtGlobal.dUnits))
                Dim UBound As Double = CInt(Math.Round(25 * udtGlobal.dUnits))
                For sglComboValue = LBound To UBound
                    Call .Properties.Items.Add(sglComboValue)
                Next sglComboValue
                ' Depth is reset to 4 on every call, even while a style is loading, and the same
                ' holds for the other udtAccess fields below.
                udtAccess.Depth = 4
                .Text = CInt(Math.Round(udtAccess.Depth * udtGlobal.dUnits)).ToString
            End With

            sglComboValue = 0
            With cmbAHeight
                Call .Properties.Items.Clear()
                Dim LBound As Double = CInt(Math.Round(1 * udtGlobal.dUnits))
                Dim UBound As Double = CInt(Math.Round(40 * udtGlobal.dUnits))
                For sglComboValue = LBound To UBound
                    Call .Properties.Items.Add(sglComboValue)
                Next sglComboValue
                udtAccess.Height = 4
                .Text = CInt(Math.Round(udtAccess.Height * udtGlobal.dUnits)).ToString
            End With

            'circumference
            sglComboValue = 0
            With cmbACircum
                Call .Properties.Items.Clear()
                Dim LBound As Double = CInt(Math.Round(3 * udtGlobal.dUnits))
                Dim UBound As Double = CInt(Math.Round(40 * udtGlobal.dUnits))
                For sglComboValue = LBound To UBound
                    Call .Properties.Items.Add(sglComboValue)
                Next sglComboValue
                ' The circumference default is three quarters of the hip measurement, so a HipCir
                ' of 40 gives 30.
                udtAccess.Circum = udtMeas.HipCir * 0.75
                .Text = CInt(Math.Round(udtAccess.Circum * udtGlobal.dUnits)).ToString
            End With

            sglComboValue = 0
            With cmbAWidth
                Call .Properties.Items.Clear()
                Dim LBound As Double = CInt(Math.Round(1 * udtGlobal.dUnits))
                Dim UBound As Double = CInt(Math.Round(80 * udtGlobal.dUnits))
                For sglComboValue = LBound To UBound
                    Call .Properties.Items.Add(sglComboValue)
                Next sglComboValue
                ' Width gets the same fixed default of 4 as depth and height, on a list that
                ' reaches up to 80 times dUnits.
                udtAccess.Width = 4
                .Text = CInt(Math.Round(udtAccess.Width * udtGlobal.dUnits)).ToString
            End With

            sglComboValue = 0
            With cmbALength
                Call .Properties.Items.Clear()
                Dim LBound As Double = CInt(Math.Round(5 * udtGlobal.dUnits))
                Dim UBound As Double = CInt(Math.Round(40 * udtGlobal.dUnits))
                For sglComboValue = LBound To UBound
                    Call .Properties.Items.Add(sglComboValue)
                Next sglComboValue
                ' The length default is the centre front measurement less 5, so a Cf of 15 gives
                ' 10.
                udtAccess.Length = udtMeas.Cf - 5
                .Text = CInt(Math.Round(udtAccess.Length * udtGlobal.dUnits)).ToString
            End With

        Catch ex As Exception
            ' The failing method's name is read through reflection and passed to GeneralError with
            ' the exception.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the fabric stretch choices from the global garment type and always leaves "No
    ''' Stretch" selected, which is the first item in both variants.
    ''' </summary>
    Private Sub LoadStretchCombo()
        cmbStretch.Properties.Items.Clear()

        Select Case giGarmentType
            ' Garment types 16 and 18 get only the first four choices, and every other type gets
            ' all seven in the same order.
            Case 16, 18
                'no stretch fabric available
                Call cmbStretch.Properties.Items.Add("No Stretch")
                Call cmbStretch.Properties.Items.Add("Stretch Woven")
                Call cmbStretch.Properties.Items.Add("Stable")
                Call cmbStretch.Properties.Items.Add("Moderate")
            Case Else
                Call cmbStretch.Properties.Items.Add("No Stretch")
                Call cmbStretch.Properties.Items.Add("Stretch Woven")
                Call cmbStretch.Properties.Items.Add("Stable")
                Call cmbStretch.Properties.Items.Add("Moderate")
                Call cmbStretch.Properties.Items.Add("Stretch")
                Call cmbStretch.Properties.Items.Add("Super Stretch")
                Call cmbStretch.Properties.Items.Add("Two-Way Stretch")
        End Select

        cmbStretch.Text = "No Stretch"
    End Sub

End Module
