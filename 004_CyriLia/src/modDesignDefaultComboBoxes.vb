' Fills the DevExpress combo boxes and option buttons of the design-defaults screens with stepped
' numeric choices, and shows the current default in each one. All stored defaults in udtDefault
' are in inches. When udtGlobal.iUnits is Centimeters, each list is rebuilt with centimeter limits
' and steps, and the shown value is the inch value times udtGlobal.dUnits, rounded. Many ranges
' come from body measurements in udtMeas, udtSetting and the gd/gi globals, so those must be
' loaded before these routines run, and the routines must run again after units or measurements
' change. Each routine clears a combo before refilling it; on any exception it passes its own name
' to GeneralError and fills nothing further.
Imports DevExpress.XtraEditors

Module modDesignDefaultComboBoxes

    ' PURPOSE: This sub routine will load the Design Default Ease combo boxes.
    ' CREATED: 4/6/09
    Friend Sub LoadDesignDefaultEaseComboBoxes()
        ' Loads the seam-allowance combo, reached through modControlArrays, and the hem-width
        ' combo. In inches the items and the shown text are the stored values themselves. In
        ' centimeters the seam list is a fixed set of metric sizes chosen by table lookup, while
        ' hem width is converted by multiplication. If udtGlobal.iUnits matches neither branch,
        ' both combos are left cleared and their text is not assigned.
        Try
            Dim x As Double

            'load combo box with knit and woven seam choices
            modControlArrays.cmbSeams.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values

                    ' The loop counter is a Double, but 1/8 is exact in binary, so the loop lands
                    ' on 1.25 exactly and gives eleven items from 0 to 1.25 in eighths. A step
                    ' that is not a power-of-two fraction could drift and miss the last value.
                    For x = 0 To 1.25 Step 1 / 8
                        modControlArrays.cmbSeams.Properties.Items.Add(x)
                    Next x

                    ' The stored inch value is shown as is. A SeamAll of 0.375 shows as 0.375,
                    ' which is the fourth item in the list.
                    modControlArrays.cmbSeams.Text = udtDefault.SeamAll.ToString

                Case enumUnits.Centimeters      ' load with cm.

                    ' The centimeter list is fixed rather than computed from udtGlobal.dUnits.
                    ' Each entry is a rounded counterpart of an eighth-inch step: 1/8 inch is
                    ' about 0.32 cm and is listed as 0.3, 5/8 inch is about 1.59 cm and is listed
                    ' as 1.6.
                    modControlArrays.cmbSeams.Properties.Items.Add(0)
                    modControlArrays.cmbSeams.Properties.Items.Add(0.3)
                    modControlArrays.cmbSeams.Properties.Items.Add(0.6)
                    modControlArrays.cmbSeams.Properties.Items.Add(1)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.3)
                    modControlArrays.cmbSeams.Properties.Items.Add(1.6)
                    modControlArrays.cmbSeams.Properties.Items.Add(2)
                    modControlArrays.cmbSeams.Properties.Items.Add(2.5)
                    modControlArrays.cmbSeams.Properties.Items.Add(3)

                    'find out value to show on screen
                    Select Case udtDefault.SeamAll
                        ' Each case is an exact equality test against the stored inch value. The
                        ' eighths compare exactly because they are binary fractions, and 0.64 is
                        ' accepted beside 0.625 so that either one shows as 1.6. Any other stored
                        ' value, such as 0.2, matches no case and leaves cmbSeams.Text unassigned.
                        Case 0
                            modControlArrays.cmbSeams.Text = 0.ToString
                        Case 1 / 8
                            modControlArrays.cmbSeams.Text = 0.3.ToString
                        Case 1 / 4
                            modControlArrays.cmbSeams.Text = 0.6.ToString
                        Case 3 / 8
                            modControlArrays.cmbSeams.Text = 1.ToString
                        Case 1 / 2
                            modControlArrays.cmbSeams.Text = 1.3.ToString
                        Case 0.64, 0.625
                            modControlArrays.cmbSeams.Text = 1.6.ToString
                        Case 3 / 4
                            modControlArrays.cmbSeams.Text = 2.ToString
                        Case 7 / 8
                            modControlArrays.cmbSeams.Text = 2.5.ToString
                        Case 1
                            modControlArrays.cmbSeams.Text = 3.ToString
                    End Select

            End Select

            'load combo box with hem width choices
            modControlArrays.cmbHemWidth.Properties.Items.Clear()
            ' A zero hem width is treated as unset and is replaced in udtDefault itself, so the
            ' 2-inch value stays in the shared defaults, not only on screen.
            If udtDefault.HemWidth = 0 Then udtDefault.HemWidth = 2        ' set to 2".
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    ' Six inch items, from 0.5 to 3 in half-inch steps; the half step is exact, so
                    ' 3 is included.
                    For x = 0.5 To 3 Step 1 / 2
                        modControlArrays.cmbHemWidth.Properties.Items.Add(x)
                    Next x

                    modControlArrays.cmbHemWidth.Text = udtDefault.HemWidth.ToString

                Case enumUnits.Centimeters
                    ' Twenty-six centimeter items, from 1.25 to 7.5 in quarter steps. The quarter
                    ' step is exact, so the loop reaches 7.5 without drift.
                    For x = 1 + 1 / 4 To 7.5 Step 1 / 4
                        modControlArrays.cmbHemWidth.Properties.Items.Add(x)
                    Next x

                    ' CInt rounds the converted value to a whole number first, with halves going
                    ' to the even neighbour, so the one-decimal Math.Round around it has nothing
                    ' left to change. With a factor of 2.54, a 2-inch hem gives CInt(5.08) = 5 and
                    ' shows as 5, which is one of the quarter-step items.
                    modControlArrays.cmbHemWidth.Text = (Math.Round(CInt(udtDefault.HemWidth * udtGlobal.dUnits), 1)).ToString
            End Select

            Exit Sub

        Catch ex As Exception

            ' unexpected error
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            ' The method name comes from reflection, so GeneralError reports this routine. Any
            ' combo after the failing step stays as it was left, cleared or partly filled.
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ' PURPOSE: This sub routine will load the Design Defaults specific to the pants and skirt
    '          sections. Entries are set up for both the inch and cm drawing layout.
    ' NOTE: As a user may switch units on a design by design basis, it is necessary for
    '        the combo to take the correct units into the refresh display into consideration.
    '        All design default values are stored in inch units in the database.
    ' CREATED: 4/5/09
    Friend Sub LoadDesignDefaultComboBoxes()
        ' Sets the option buttons for waist fit and for the skirt, sheath, pant and sleeve length
        ' choices, then fills the bodice, bra, knee, flare, pocket and sleeve combos. Each block
        ' clears its combo, adds items from a start to an end with a fixed step, then sets Text to
        ' the stored default, converted when centimeters are active. Several ends depend on
        ' measurements such as udtMeas.BustRadius, udtMeas.HipCir, udtMeas.Bicep,
        ' udtSetting.HipDepth, gdSideseam and gdShWrist, so a zero or small measurement can put
        ' the start above the end and leave that combo empty.
        Try
            Dim dTemp As Double

            ' PANTS & SKIRTS Section
            ' Defaults from frmDefault

            'set to inch values if there are none
            If udtDefault.PantLengthOption = 0 Then udtDefault.PantLengthOption = 5
            ' Zero means not set. Each option is given a default in udtDefault before it is used
            ' below as an array index, since index 0 would select a different slot. PantCrotchCut
            ' is defaulted here, but no control in this routine reads it.
            If udtDefault.PantCrotchCut = 0 Then udtDefault.PantCrotchCut = 1
            If udtDefault.SleeveLengthOption = 0 Then udtDefault.SleeveLengthOption = 4
            If udtDefault.SkirtLenOption = 0 Then udtDefault.SkirtLenOption = 2
            If udtDefault.SheathLenOption = 0 Then udtDefault.SheathLenOption = 3
            If udtDefault.WaistFit = 0 Then udtDefault.WaistFit = 1

            'check the option button corresponding to the setting
            If WaistFitBtns(udtDefault.WaistFit) IsNot Nothing Then
                ' The Nothing test skips slots that hold no button. An index outside the array
                ' bounds still throws, which sends control to the Catch block before any combo
                ' below is loaded.
                WaistFitBtns(udtDefault.WaistFit).Checked = True
            End If

            If DSkirtLengthBtns(udtDefault.SkirtLenOption) IsNot Nothing Then
                DSkirtLengthBtns(udtDefault.SkirtLenOption).Checked = True
            End If

            If DSheathLengthBtns(udtDefault.SheathLenOption) IsNot Nothing Then
                DSheathLengthBtns(udtDefault.SheathLenOption).Checked = True
            End If

            If DPantLengthBtns(udtDefault.PantLengthOption) IsNot Nothing Then
                DPantLengthBtns(udtDefault.PantLengthOption).Checked = True
            End If

            If DSleeveLengthBtns(udtDefault.SleeveLengthOption) IsNot Nothing Then
                DSleeveLengthBtns(udtDefault.SleeveLengthOption).Checked = True
            End If

            ' LOAD A/L TO U/C DISTANCES
            '*************************************************

            'store as inch & convert to cm if necessary
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    ' The inch crotch-width list runs from 1 to 4 in eighths, 25 items, and the
                    ' shown value is the stored CrotchWidth unchanged.
                    cmbCrotchWidth.Properties.Items.Clear()
                    dTemp = 1
                    Do While dTemp <= 4
                        cmbCrotchWidth.Properties.Items.Add(dTemp)
                        dTemp += 1 / 8
                    Loop

                    cmbCrotchWidth.Text = udtDefault.CrotchWidth.ToString
                Case enumUnits.Centimeters
                    cmbCrotchWidth.Properties.Items.Clear()
                    ' The 0.625 cm step is exact, but each item is rounded to one decimal with
                    ' Math.Round's default round-half-to-even. So 3.125 lists as 3.1 and 3.75 as
                    ' 3.8, giving thirteen items from 2.5 to 10.
                    dTemp = 2.5
                    Do While dTemp <= 10
                        cmbCrotchWidth.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 5 / 8
                    Loop

                    ' The shown crotch width is rounded to udtGlobal.RoundUnits decimals, while
                    ' most other centimeter displays in this routine round to one decimal.
                    cmbCrotchWidth.Text = (Math.Round((udtDefault.CrotchWidth * udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString
            End Select

            ' LOAD BRA UNDERARM HEIGHT
            '*************************************************
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    cmbUnderarmHeight.Properties.Items.Clear()
                    ' Nine inch items, from 0 to 2 in quarter inches.
                    dTemp = 0
                    Do While dTemp <= 2
                        cmbUnderarmHeight.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbUnderarmHeight.Text = udtDefault.BraUnderarmHeight.ToString
                Case enumUnits.Centimeters
                    Dim dEnd As Double
                    cmbUnderarmHeight.Properties.Items.Clear()
                    ' The end is 2 inches converted and rounded to one decimal. Items start at 0
                    ' and are not rounded, but quarter steps stay exact, so every item is a
                    ' multiple of 0.25 up to that end; an end of 5.1 stops the list at 5.
                    dEnd = Math.Round(2 * udtGlobal.dUnits, 1)
                    dTemp = 0
                    Do While dTemp <= dEnd
                        cmbUnderarmHeight.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbUnderarmHeight.Text = (Math.Round((udtDefault.BraUnderarmHeight * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA CF HEIGHT
            '*************************************************
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    cmbCfHeight.Properties.Items.Clear()
                    ' Thirteen inch items, from half an inch to 2 inches in eighths.
                    dTemp = 1 / 2
                    Do While dTemp <= 2
                        cmbCfHeight.Properties.Items.Add(dTemp)
                        dTemp += 1 / 8
                    Loop

                    cmbCfHeight.Text = udtDefault.BraCfHeight.ToString
                Case enumUnits.Centimeters
                    Dim dEnd As Double
                    cmbCfHeight.Properties.Items.Clear()
                    dEnd = Math.Round(2 * udtGlobal.dUnits, 1)
                    ' Starts at 1.25 cm and ends at the same converted 2-inch limit used for the
                    ' underarm height, in exact quarter steps.
                    dTemp = 1 + 1 / 4
                    Do While dTemp <= dEnd
                        cmbCfHeight.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbCfHeight.Text = (Math.Round((udtDefault.BraCfHeight * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA CB HEIGHT
            '*************************************************
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    cmbCbHeight.Properties.Items.Clear()
                    Dim dEnd As Double
                    ' The upper limit follows the body: half an inch less than udtMeas.BustRadius.
                    ' A BustRadius of 4.5 gives 1 to 4 in eighths, 25 items. A BustRadius of 1.5
                    ' or less makes the end smaller than the start and leaves the combo empty.
                    dEnd = udtMeas.BustRadius - 1 / 2
                    dTemp = 1
                    Do While dTemp <= dEnd
                        cmbCbHeight.Properties.Items.Add(dTemp)
                        dTemp += 1 / 8
                    Loop

                    cmbCbHeight.Text = udtDefault.BraCbHeight.ToString
                Case enumUnits.Centimeters
                    cmbCbHeight.Properties.Items.Clear()
                    Dim dEnd As Double
                    ' The same body-based limit is converted and rounded to one decimal. Items
                    ' start at 2.5 cm and rise in quarter steps while they stay within it.
                    dEnd = Math.Round((udtMeas.BustRadius - 1 / 2) * udtGlobal.dUnits, 1)
                    dTemp = 2.5
                    Do While dTemp <= dEnd
                        cmbCbHeight.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbCbHeight.Text = (Math.Round((udtDefault.BraCbHeight * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA CF WIDTH
            '*************************************************
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    cmbCfWidth.Properties.Items.Clear()
                    ' Same range as the CF height: thirteen items from half an inch to 2 inches in
                    ' eighths.
                    dTemp = 1 / 2
                    Do While dTemp <= 2
                        cmbCfWidth.Properties.Items.Add(dTemp)
                        dTemp += 1 / 8
                    Loop

                    cmbCfWidth.Text = udtDefault.BraCfWidth.ToString
                Case enumUnits.Centimeters
                    Dim dEnd As Double
                    cmbCfWidth.Properties.Items.Clear()
                    dEnd = Math.Round(2 * udtGlobal.dUnits, 1)
                    dTemp = 1 + 1 / 4
                    Do While dTemp <= dEnd
                        cmbCfWidth.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbCfWidth.Text = (Math.Round((udtDefault.BraCfWidth * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA F STRAP OFFSET
            '*************************************************
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    cmbFStrapOffset.Properties.Items.Clear()
                    ' Offsets may be negative. The range -2 to 2 inches in eighths gives 33 items,
                    ' with 0 as the seventeenth.
                    dTemp = -2
                    Do While dTemp <= 2
                        cmbFStrapOffset.Properties.Items.Add(dTemp)
                        dTemp += 1 / 8
                    Loop

                    cmbFStrapOffset.Text = udtDefault.FStrapOffset.ToString
                Case enumUnits.Centimeters
                    cmbFStrapOffset.Properties.Items.Clear()
                    ' The centimeter range -5 to 5 in quarters gives 41 items. It is a fixed
                    ' range, not the inch range converted through udtGlobal.dUnits, though the
                    ' shown value is converted.
                    dTemp = -5
                    Do While dTemp <= 5
                        cmbFStrapOffset.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbFStrapOffset.Text = (Math.Round((udtDefault.FStrapOffset * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA B STRAP OFFSET
            '*************************************************
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    cmbBStrapOffset.Properties.Items.Clear()
                    ' Seventeen inch items, from -1 to 1 in eighths.
                    dTemp = -1
                    Do While dTemp <= 1
                        cmbBStrapOffset.Properties.Items.Add(dTemp)
                        dTemp += 1 / 8
                    Loop

                    cmbBStrapOffset.Text = udtDefault.BStrapOffset.ToString
                Case enumUnits.Centimeters
                    cmbBStrapOffset.Properties.Items.Clear()
                    ' Twenty-one centimeter items, from -2.5 to 2.5 in quarters.
                    dTemp = -2.5
                    Do While dTemp <= 2.5
                        cmbBStrapOffset.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbBStrapOffset.Text = (Math.Round((udtDefault.BStrapOffset * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA BAND
            '*************************************************
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    cmbBraBand.Properties.Items.Clear()
                    ' Thirteen inch items, from half an inch to 2 inches in eighths.
                    dTemp = 1 / 2
                    Do While dTemp <= 2
                        cmbBraBand.Properties.Items.Add(dTemp)
                        dTemp += 1 / 8
                    Loop

                    cmbBraBand.Text = udtDefault.BraBand.ToString
                Case enumUnits.Centimeters
                    cmbBraBand.Properties.Items.Clear()
                    ' The centimeter band list starts at the same number, 0.5, as the inch list
                    ' and runs to 5 in quarters, giving 19 items.
                    dTemp = 1 / 2
                    Do While dTemp <= 5
                        cmbBraBand.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbBraBand.Text = (Math.Round((udtDefault.BraBand * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA STRAP WIDTH
            '*************************************************
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    cmbStrapWidth.Properties.Items.Clear()
                    ' Eleven inch items, from a quarter inch to 1.5 inches in eighths.
                    dTemp = 1 / 4
                    Do While dTemp <= 1.5
                        cmbStrapWidth.Properties.Items.Add(dTemp)
                        dTemp += 1 / 8
                    Loop

                    cmbStrapWidth.Text = udtDefault.StrapWidth.ToString
                Case enumUnits.Centimeters
                    Dim dEnd As Double
                    cmbStrapWidth.Properties.Items.Clear()
                    ' The end is 1.5 inches converted and rounded to one decimal. Items start at
                    ' 0.25 and rise in exact quarter steps.
                    dEnd = Math.Round(1.5 * udtGlobal.dUnits, 1)
                    dTemp = 1 / 4
                    Do While dTemp <= dEnd
                        cmbStrapWidth.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbStrapWidth.Text = (Math.Round((udtDefault.StrapWidth * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA HEIGHT
            '*************************************************
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    cmbBraHeight.Properties.Items.Clear()
                    ' Twenty-one inch items, from 1 to 6 in quarter inches.
                    dTemp = 1
                    Do While dTemp <= 6
                        cmbBraHeight.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbBraHeight.Text = udtDefault.BraHeight.ToString
                Case enumUnits.Centimeters

                    cmbBraHeight.Properties.Items.Clear()
                    ' The centimeter list starts at 3 inches converted, while the inch list starts
                    ' at 1. The start is rounded to udtGlobal.RoundUnits and items are never
                    ' rounded after that, so any fraction in dStart carries into every item. The
                    ' end is rounded to one decimal.
                    Dim dStart As Double = Math.Round(3 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Dim dEnd As Double = Math.Round(6 * udtGlobal.dUnits, 1)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        cmbBraHeight.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbBraHeight.Text = (Math.Round((udtDefault.BraHeight * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA CF Extension
            '*************************************************
            cmbCfExtension.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    ' Seven inch items, from 0 to 3 in half inches; the combo was cleared once
                    ' above the unit switch, so both branches start from an empty list.
                    dTemp = 0
                    Do While dTemp <= 3
                        cmbCfExtension.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    cmbCfExtension.Text = udtDefault.CfExtension.ToString
                Case enumUnits.Centimeters

                    ' Worked through the one-decimal round-half-to-even, the seven items are 0,
                    ' 1.2, 2.5, 3.8, 5, 6.2 and 7.5; 1.25 and 6.25 round down to the even digit,
                    ' 3.75 rounds up.
                    dTemp = 0
                    Do While dTemp <= 7.5
                        cmbCfExtension.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1.25
                    Loop

                    cmbCfExtension.Text = (Math.Round((udtDefault.CfExtension * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BRA Cb Extension
            '*************************************************
            cmbCbExtension.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    ' Same seven inch items as the CF extension, 0 to 3 in half inches.
                    dTemp = 0
                    Do While dTemp <= 3
                        cmbCbExtension.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    cmbCbExtension.Text = udtDefault.CbExtension.ToString
                Case enumUnits.Centimeters

                    ' Same centimeter list as the CF extension, so 1.25 lists as 1.2 and 6.25 as
                    ' 6.2.
                    dTemp = 0
                    Do While dTemp <= 7.5
                        cmbCbExtension.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1.25
                    Loop

                    cmbCbExtension.Text = (Math.Round((udtDefault.CbExtension * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD BODICE BACK COLLAR WIDTH
            '*************************************************
            cmbCollar.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches       ' load with inch values
                    ' Twelve inch items, from half an inch to 6 inches in half-inch steps.
                    dTemp = 1 / 2
                    Do While dTemp <= 6
                        cmbCollar.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    cmbCollar.Text = udtDefault.CollarWidth.ToString
                Case enumUnits.Centimeters

                    ' Twelve centimeter items, from 1.25 to 15 in steps of 1.25; 1.25 × 12 is
                    ' exactly 15, so the last step is included. Each item is rounded to one
                    ' decimal, so 3.75 lists as 3.8 and 6.25 as 6.2.
                    dTemp = 1 + 1 / 4
                    Do While dTemp <= 15
                        cmbCollar.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + 1 / 4
                    Loop

                    cmbCollar.Text = (Math.Round((udtDefault.CollarWidth * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD KNEE LINE DEPTH
            '*************************************************
            cmbKneeDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The range is a third to two thirds of gdSideseam, with each bound rounded to
                    ' whole inches. A side seam of 40 gives 13 (from 13.33) to 27 (from 26.67) in
                    ' half inches, 29 items.
                    Dim dStart As Double = CInt(gdSideseam / 3)
                    Dim dEnd As Double = CInt(gdSideseam / 1.5)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        cmbKneeDepth.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    cmbKneeDepth.Text = udtDefault.PantKneeDepth.ToString
                Case enumUnits.Centimeters

                    ' Both bounds are converted before CInt, and the list moves in whole
                    ' centimeters. The shown value is rounded to udtGlobal.RoundUnits rather than
                    ' to a whole number.
                    Dim dStart As Double = CInt(gdSideseam / 3 * udtGlobal.dUnits)
                    Dim dEnd As Double = CInt(gdSideseam / 1.5 * udtGlobal.dUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        cmbKneeDepth.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    cmbKneeDepth.Text = (Math.Round((udtDefault.PantKneeDepth * udtGlobal.dUnits), udtGlobal.RoundUnits)).ToString
            End Select

            'LOAD KNEE WIDTH DEFAULT
            '************************************************
            cmbKneeWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Twenty-one inch items, from 0 to 5 in quarter inches.
                    dTemp = 0
                    Do While dTemp <= 5
                        cmbKneeWidth.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbKneeWidth.Text = udtDefault.PantKneeWidth.ToString                   'default knee width amount
                Case enumUnits.Centimeters

                    ' The step 1/2 + 1/8 is 0.625, so 0 to 12.5 gives 21 items. Each is rounded to
                    ' one decimal: 0.625 lists as 0.6 and 1.875 as 1.9.
                    dTemp = 0
                    Do While dTemp <= 12.5
                        cmbKneeWidth.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 / 2 + 1 / 8
                    Loop

                    cmbKneeWidth.Text = (Math.Round((udtDefault.PantKneeWidth * udtGlobal.dUnits), 1)).ToString
            End Select

            ' LOAD PANT FLARE 
            '*************************************************
            cmbPantFlare.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Eight whole-inch items, from 3 to 10.
                    dTemp = 3
                    Do While dTemp <= 10
                        cmbPantFlare.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    cmbPantFlare.Text = udtDefault.PantFlare.ToString
                Case enumUnits.Centimeters

                    ' Both bounds are converted and rounded to whole numbers, and the step is 2
                    ' cm. With a factor of 2.54 the start is CInt(7.62) = 8 and the end CInt(25.4)
                    ' = 25, so the list is 8, 10, … 24.
                    Dim dStart As Double = CInt(3 * udtGlobal.dUnits)
                    Dim dEnd As Double = CInt(10 * udtGlobal.dUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        cmbPantFlare.Properties.Items.Add(dTemp)
                        dTemp += 2
                    Loop

                    ' The shown flare is also a whole number; with a factor of 2.54, a stored 5
                    ' inches shows as CInt(12.7) = 13.
                    cmbPantFlare.Text = (CInt((udtDefault.PantFlare * udtGlobal.dUnits))).ToString
            End Select

            ' LOAD POCKET DEFAULTS
            '*************************************************

            cmbPktOpen.Properties.Items.Clear()
            ' All three pocket combos are cleared before the unit switch, so each branch fills all
            ' three from an empty list.
            cmbPktDepth.Properties.Items.Clear()
            cmbPktBag.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The opening's upper bound is an eighth of hip plus ease, less 1. HipCir 38
                    ' and HipEase 2 give 40 / 8 − 1 = 4, so the list runs 1 to 4 in half inches, 7
                    ' items. Rounding to two decimals leaves half-inch values unchanged.
                    Dim dEnd As Double = ((udtMeas.HipCir + udtDefault.HipEase) / 8) - 1
                    dTemp = 1
                    Do While dTemp <= dEnd
                        cmbPktOpen.Properties.Items.Add(Math.Round(dTemp, 2))
                        dTemp += 1 / 2
                    Loop

                    ' With a HipDepth of 8, the depth list runs from CInt(8) / 4 = 2 to 7.5 in
                    ' quarter inches, 23 items.
                    dTemp = CInt(udtSetting.HipDepth) / 4                               'pocket depth from waist-1/2" for now
                    dEnd = CInt(udtSetting.HipDepth) - 1 / 2
                    Do While dTemp <= dEnd
                        cmbPktDepth.Properties.Items.Add(Math.Round(dTemp, 2))
                        dTemp += 1 / 4
                    Loop

                    ' The bag's upper bound is whatever is left of 14 inches after the hip depth,
                    ' as a whole number. HipDepth 8 gives 1 to 6 in quarters, 21 items. A hip
                    ' depth of 13.5 or more leaves the list empty, since CInt(0.5) is 0.
                    dEnd = CInt(14 - udtSetting.HipDepth)
                    dTemp = 1
                    Do While dTemp <= dEnd
                        cmbPktBag.Properties.Items.Add(Math.Round(dTemp, 2))
                        dTemp += 1 / 4
                    Loop

                    ' The shown pocket values are the stored inch defaults, assigned only after
                    ' all three lists are filled.
                    cmbPktOpen.Text = udtDefault.PktOpen.ToString
                    cmbPktDepth.Text = udtDefault.PktDepth.ToString
                    cmbPktBag.Text = udtDefault.BagDepth.ToString

                Case enumUnits.Centimeters
                    ' The centimeter opening list is fixed at 2.5 to 7.5 in 1.25 steps, five
                    ' items. One-decimal rounding turns 3.75 into 3.8 and 6.25 into 6.2.
                    dTemp = 2 + 1 / 2
                    Do While dTemp <= 7.5
                        cmbPktOpen.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + 1 / 4
                    Loop

                    'set pocket min & max depth based on number entered by user in settings
                    Dim dStart As Double = Math.Round((udtSetting.HipDepth / 3 * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    ' The centimeter depth bounds differ from the inch ones: a third of the hip
                    ' depth up to one inch short of it, converted and rounded to
                    ' udtGlobal.RoundUnits. Items rise in whole centimeters from that start, so
                    ' any fraction in the start carries through every item.
                    Dim dEnd As Double = Math.Round(((udtSetting.HipDepth - 1) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        cmbPktDepth.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1
                    Loop

                    ' The bag limit is 14 inches less the hip depth, converted and then rounded to
                    ' a whole number. Items start at 2 cm and rise in half centimeters.
                    dEnd = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                    dTemp = 2
                    Do While dTemp <= dEnd
                        cmbPktBag.Properties.Items.Add(Math.Round(dTemp, 2))
                        dTemp += 1 / 2
                    Loop

                    ' The shown pocket values are the stored inch defaults converted and rounded
                    ' to one decimal.
                    cmbPktOpen.Text = (Math.Round((udtDefault.PktOpen * udtGlobal.dUnits), 1)).ToString
                    cmbPktDepth.Text = (Math.Round((udtDefault.PktDepth * udtGlobal.dUnits), 1)).ToString
                    cmbPktBag.Text = (Math.Round((udtDefault.BagDepth * udtGlobal.dUnits), 1)).ToString

            End Select

            '*************************************************
            ' LOAD SLEEVE ELBOW CIRCUMFERENCE DEFAULT
            cmbSleeveElbowCirc.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' In this block dEnd holds the lower bound and dStart the upper bound. The
                    ' list runs from half the bicep, rounded to whole inches, up to the bicep plus
                    ' 3, in half inches; a 12-inch bicep gives 6 to 15, 19 items.
                    Dim dEnd As Double = CInt(udtMeas.Bicep / 2)
                    Dim dStart As Double = udtMeas.Bicep + 3
                    dTemp = dEnd
                    Do While dTemp <= dStart
                        cmbSleeveElbowCirc.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    cmbSleeveElbowCirc.Text = udtDefault.SleeveElbowCir.ToString
                Case enumUnits.Centimeters

                    ' The same bounds are converted and rounded to udtGlobal.RoundUnits. Each item
                    ' and the shown value both pass through RoundQtr, so the list and the text use
                    ' the same rounding.
                    Dim dEnd As Double = Math.Round((udtMeas.Bicep / 2 * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    Dim dStart As Double = Math.Round(((udtMeas.Bicep + 3) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = dEnd
                    Do While dTemp <= dStart
                        cmbSleeveElbowCirc.Properties.Items.Add(RoundQtr(dTemp))
                        dTemp += 1 / 2
                    Loop

                    cmbSleeveElbowCirc.Text = RoundQtr(udtDefault.SleeveElbowCir * udtGlobal.dUnits).ToString
            End Select

            'LOAD SLEEVE ELBOW DEPTH DEFAULT
            '************************************************
            cmbSleeveElbowDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The upper bound is gdShWrist less 10, rounded to whole inches. A value of 23
                    ' gives 3 to 13, 11 items. A value of 12.5 or less gives an end below 3 and an
                    ' empty list.
                    Dim dEnd As Double = CInt(gdShWrist - 10)
                    dTemp = 3
                    Do While dTemp <= dEnd
                        cmbSleeveElbowDepth.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    cmbSleeveElbowDepth.Text = (udtDefault.SleeveElbowDepth).ToString
                Case enumUnits.Centimeters

                    ' The inch bound is rounded to whole inches before conversion. The centimeter
                    ' list starts at 7 and moves in whole centimeters, and the shown value is
                    ' converted and rounded to a whole number with CInt.
                    Dim dEnd As Double = Math.Round((CInt(gdShWrist - 10) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = 7
                    Do While dTemp <= dEnd
                        cmbSleeveElbowDepth.Properties.Items.Add(RoundQtr(dTemp))
                        dTemp += 1
                    Loop

                    cmbSleeveElbowDepth.Text = (CInt(udtDefault.SleeveElbowDepth * udtGlobal.dUnits)).ToString
            End Select

            'LOAD SLEEVE'S HEM WIDTH DEFAULT
            '***************************************************
            cmbSleeveHemWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Six inch items, from half an inch to 3 inches in half-inch steps.
                    dTemp = 1 / 2
                    Do While dTemp <= 3
                        cmbSleeveHemWidth.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    cmbSleeveHemWidth.Text = (udtDefault.SleeveHemWidth).ToString
                Case enumUnits.Centimeters

                    ' The start is half an inch and the end 3 inches, both converted and rounded
                    ' to udtGlobal.RoundUnits. The list moves in whole centimeters, and each item
                    ' is then rounded to one decimal.
                    Dim dStart As Double = Math.Round(1 / 2 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Dim dEnd As Double = Math.Round((3 * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        cmbSleeveHemWidth.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1
                    Loop

                    cmbSleeveHemWidth.Text = (Math.Round(udtDefault.SleeveHemWidth * udtGlobal.dUnits, 1)).ToString
            End Select

            'LOAD SLEEVE's CAP HEIGHT & INITIALIZE UDTDEFAULT VALUE
            '*******************************************************
            cmbSleeveCapHeight.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Cap height may be negative: -3 to 1.5 in quarter inches gives 19 items.
                    dTemp = -3
                    Do While dTemp <= 1 + 1 / 2
                        cmbSleeveCapHeight.Properties.Items.Add(dTemp)
                        dTemp += 1 / 4
                    Loop

                    cmbSleeveCapHeight.Text = (udtDefault.SleeveCapHeight).ToString
                Case enumUnits.Centimeters

                    ' From -7.5 to 3.75 in 0.625 steps gives 19 items, the same count as the inch
                    ' list. One-decimal rounding shows -6.875 as -6.9 and 0.625 as 0.6.
                    dTemp = -7.5
                    Do While dTemp <= 3.75
                        cmbSleeveCapHeight.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 5 / 8

                    Loop

                    cmbSleeveCapHeight.Text = (Math.Round(udtDefault.SleeveCapHeight * udtGlobal.dUnits, 1)).ToString
            End Select

            'LOAD SLEEVE CUFF WIDTH DEFAULT
            '**************************************
            cmbSleeveCuffWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Ten inch items, from half an inch to 5 inches in half-inch steps.
                    dTemp = 1 / 2
                    Do While dTemp <= 5
                        cmbSleeveCuffWidth.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    cmbSleeveCuffWidth.Text = (udtDefault.SleeveCuffWidth).ToString
                Case enumUnits.Centimeters

                    ' Ten centimeter items, from 1.25 to 12.5 in steps of 1.25. Midpoints such as
                    ' 3.75 and 6.25 are rounded to the even digit, giving 3.8 and 6.2.
                    dTemp = 1 + 1 / 4
                    Do While dTemp <= 12.5
                        cmbSleeveCuffWidth.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + 1 / 4
                    Loop

                    cmbSleeveCuffWidth.Text = (Math.Round(udtDefault.SleeveCuffWidth * udtGlobal.dUnits, 1)).ToString
            End Select

            'LOAD SLEEVE's CUFF LENGTH DEFAULT
            '*************************************************
            cmbSleeveCuffLength.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case enumUnits.Inches

                    ' Here dEnd is the lower bound, the wrist circumference, and dStart the upper
                    ' bound, the bicep plus 3. Because the start is not rounded, every half-inch
                    ' item keeps its fraction; a wrist of 6.3 lists 6.3, 6.8, 7.3 and so on.
                    Dim dEnd As Double = gdWristCir
                    Dim dStart As Double = (udtMeas.Bicep + 3)
                    dTemp = dEnd
                    Do While dTemp <= dStart
                        cmbSleeveCuffLength.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    cmbSleeveCuffLength.Text = (udtDefault.SleeveCuffLength).ToString

                Case enumUnits.Centimeters

                    ' The same two bounds are converted and rounded to udtGlobal.RoundUnits. Items
                    ' rise in steps of 1.25 cm and are each rounded to one decimal.
                    Dim dEnd As Double = Math.Round(gdWristCir * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Dim dStart As Double = Math.Round((udtMeas.Bicep + 3) * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    dTemp = dEnd
                    Do While dTemp <= dStart
                        cmbSleeveCuffLength.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + 1 / 4
                    Loop

                    cmbSleeveCuffLength.Text = (Math.Round(udtDefault.SleeveCuffLength * udtGlobal.dUnits, 1)).ToString
            End Select

            Exit Sub

        Catch ex As Exception

            ' unexpected error
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            ' GeneralError gets this routine's name. Combos after the failing block keep whatever
            ' they held before this call.
            GeneralError(strProcName, ex)
        End Try
    End Sub
    Friend Sub LoadDefaultSleevePantSettings()
        ' Fills the frmDefaults length and hem combos for five pant lengths and four sleeve
        ' lengths. All pant-length lists share one range, from a hip-based minimum up to the
        ' inseam plus 4. All pant-hem lists share another, from a fixed start up to the thigh
        ' circumference plus 3. The sleeve lists use ranges built from gdShWrist and
        ' udtMeas.Bicep. Centimeter pant lists move in 3 cm or 2 cm steps, and centimeter sleeve
        ' lists in 1.25 cm steps.
        Try

            'default is 1/4 of half-hip (using 1/4 hip as 1/8 would be too small
            Dim dDefault As Double = (((udtMeas.HipCir + udtDefault.HipEase) / 4) * 0.25)
            ' dDefault is a quarter of a quarter of hip plus ease. HipCir 38 and HipEase 2 give 40
            ' / 4 × 0.25 = 2.5, which CInt turns into a lower bound of 2 because halves round to
            ' the even neighbour.
            Dim dTemp As Double

            ' LOAD Pants Ankle Length
            '************************************************
            frmDefaults.cmbPantAnkle.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The list runs from that bound up to the inseam plus 4, rounded, in whole
                    ' inches. An inseam of 30 gives 2 to 34, 33 items.
                    Dim dStart As Double = CInt(dDefault), dEnd As Double = CInt(giInseam + 4)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantAnkle.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    frmDefaults.cmbPantAnkle.Text = udtDefault.PantAnkleLen.ToString
                Case enumUnits.Centimeters
                    ' Both bounds are converted and then rounded to whole numbers, and the list
                    ' moves in 3 cm steps. The shown ankle length is also converted and rounded
                    ' with CInt.
                    Dim dStart As Double = CInt(dDefault * udtGlobal.dUnits), dEnd As Double = CInt((giInseam + 4) * udtGlobal.dUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantAnkle.Properties.Items.Add(dTemp)
                        dTemp += 3
                    Loop

                    frmDefaults.cmbPantAnkle.Text = (CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Pants Ankle Hem
            '************************************************
            frmDefaults.cmbPantAnkleHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The hem list starts at a fixed 10 inches and ends at the thigh circumference
                    ' plus 3, rounded. A thigh of 22 gives 10 to 25, 16 items.
                    Dim dEnd As Double = CInt(gdThighCir + 3)
                    dTemp = 10
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantAnkleHem.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    ' The shown hem is rounded to a whole inch even in inch mode. With
                    ' round-half-to-even, a stored 12.5 shows as 12 and 13.5 as 14.
                    frmDefaults.cmbPantAnkleHem.Text = CInt(udtDefault.PantAnkleHem).ToString
                Case enumUnits.Centimeters
                    Dim dEnd As Double = CInt((gdThighCir + 3) * udtGlobal.dUnits)
                    ' The centimeter hem list starts at a fixed 24 and moves in 2 cm steps up to
                    ' the converted, rounded thigh limit.
                    dTemp = 24
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantAnkleHem.Properties.Items.Add(dTemp)
                        dTemp += 2
                    Loop

                    frmDefaults.cmbPantAnkleHem.Text = (CInt(udtDefault.PantAnkleHem * udtGlobal.dUnits)).ToString
            End Select


            ' LOAD Pants Bermuda Length
            '************************************************
            frmDefaults.cmbPantBermuda.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The Bermuda list uses the same bounds as the ankle list, so the two combos
                    ' offer identical choices.
                    Dim dStart As Double = CInt(dDefault), dEnd As Double = CInt(giInseam + 4)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantBermuda.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    frmDefaults.cmbPantBermuda.Text = udtDefault.PantBermudaLen.ToString
                Case enumUnits.Centimeters
                    ' Same converted bounds and 3 cm step as the ankle list.
                    Dim dStart As Double = CInt(dDefault * udtGlobal.dUnits), dEnd As Double = CInt((giInseam + 4) * udtGlobal.dUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantBermuda.Properties.Items.Add(dTemp)
                        dTemp += 3
                    Loop

                    frmDefaults.cmbPantBermuda.Text = (CInt(udtDefault.PantBermudaLen * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Pants Bermuda Hem
            '************************************************
            frmDefaults.cmbPantBermudaHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Same hem range as the ankle hem: 10 up to the thigh circumference plus 3,
                    ' rounded.
                    Dim dEnd As Double = CInt(gdThighCir + 3)
                    dTemp = 10
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantBermudaHem.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    ' The shown Bermuda hem is rounded to a whole inch, as with the ankle hem.
                    frmDefaults.cmbPantBermudaHem.Text = CInt(udtDefault.PantBermudaHem).ToString
                Case enumUnits.Centimeters
                    Dim dEnd As Double = CInt((gdThighCir + 3) * udtGlobal.dUnits)
                    dTemp = 24
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantBermudaHem.Properties.Items.Add(dTemp)
                        dTemp += 2
                    Loop

                    frmDefaults.cmbPantBermudaHem.Text = (CInt(udtDefault.PantBermudaHem * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Pants Capri Length
            '************************************************
            frmDefaults.cmbPantCapri.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The capri list uses the same hip-based start and inseam-based end as the
                    ' other pant lengths.
                    Dim dStart As Double = CInt(dDefault), dEnd As Double = CInt(giInseam + 4)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantCapri.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    frmDefaults.cmbPantCapri.Text = udtDefault.PantCapriLen.ToString
                Case enumUnits.Centimeters
                    ' Converted bounds, whole numbers, 3 cm steps.
                    Dim dStart As Double = CInt(dDefault * udtGlobal.dUnits), dEnd As Double = CInt((giInseam + 4) * udtGlobal.dUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantCapri.Properties.Items.Add(dTemp)
                        dTemp += 3
                    Loop

                    frmDefaults.cmbPantCapri.Text = (CInt(udtDefault.PantCapriLen * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Pants Capri Hem
            '************************************************
            frmDefaults.cmbPantCapriHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The capri hem list uses the same range as the other pant hems.
                    Dim dEnd As Double = CInt(gdThighCir + 3)
                    dTemp = 10
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantCapriHem.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    ' The shown capri hem is rounded to a whole inch.
                    frmDefaults.cmbPantCapriHem.Text = CInt(udtDefault.PantCapriHem).ToString
                Case enumUnits.Centimeters
                    Dim dEnd As Double = CInt((gdThighCir + 3) * udtGlobal.dUnits)
                    dTemp = 24
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantCapriHem.Properties.Items.Add(dTemp)
                        dTemp += 2
                    Loop

                    frmDefaults.cmbPantCapriHem.Text = (CInt(udtDefault.PantCapriHem * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Pants Knee Length
            '************************************************
            frmDefaults.cmbPantKnee.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The knee-length list repeats the shared pant-length range.
                    Dim dStart As Double = CInt(dDefault), dEnd As Double = CInt(giInseam + 4)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantKnee.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    frmDefaults.cmbPantKnee.Text = udtDefault.PantKneeLen.ToString
                Case enumUnits.Centimeters
                    ' Converted bounds, whole numbers, 3 cm steps.
                    Dim dStart As Double = CInt(dDefault * udtGlobal.dUnits), dEnd As Double = CInt((giInseam + 4) * udtGlobal.dUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantKnee.Properties.Items.Add(dTemp)
                        dTemp += 3
                    Loop

                    frmDefaults.cmbPantKnee.Text = (CInt(udtDefault.PantKneeLen * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Pants Knee Hem
            '************************************************
            frmDefaults.cmbPantKneeHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The knee hem list repeats the shared pant-hem range.
                    Dim dEnd As Double = CInt(gdThighCir + 3)
                    dTemp = 10
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantKneeHem.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    ' The shown knee hem is rounded to a whole inch.
                    frmDefaults.cmbPantKneeHem.Text = CInt(udtDefault.PantKneeHem).ToString
                Case enumUnits.Centimeters
                    Dim dEnd As Double = CInt((gdThighCir + 3) * udtGlobal.dUnits)
                    dTemp = 24
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantKneeHem.Properties.Items.Add(dTemp)
                        dTemp += 2
                    Loop

                    frmDefaults.cmbPantKneeHem.Text = (CInt(udtDefault.PantKneeHem * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Pants Shorts Length
            '************************************************
            frmDefaults.cmbPantShorts.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The shorts list repeats the shared pant-length range, so even the shortest
                    ' pant style can be set as long as the inseam plus 4.
                    Dim dStart As Double = CInt(dDefault), dEnd As Double = CInt(giInseam + 4)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantShorts.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    frmDefaults.cmbPantShorts.Text = udtDefault.PantShortsLen.ToString
                Case enumUnits.Centimeters
                    ' Converted bounds, whole numbers, 3 cm steps.
                    Dim dStart As Double = CInt(dDefault * udtGlobal.dUnits), dEnd As Double = CInt((giInseam + 4) * udtGlobal.dUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantShorts.Properties.Items.Add(dTemp)
                        dTemp += 3
                    Loop

                    frmDefaults.cmbPantShorts.Text = (CInt(udtDefault.PantShortsLen * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Pants Shorts Hem
            '************************************************
            frmDefaults.cmbPantShortsHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The shorts hem list repeats the shared pant-hem range.
                    Dim dEnd As Double = CInt(gdThighCir + 3)
                    dTemp = 10
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantShortsHem.Properties.Items.Add(dTemp)
                        dTemp += 1
                    Loop

                    ' The shown shorts hem is rounded to a whole inch.
                    frmDefaults.cmbPantShortsHem.Text = CInt(udtDefault.PantShortsHem).ToString
                Case enumUnits.Centimeters
                    Dim dEnd As Double = CInt((gdThighCir + 3) * udtGlobal.dUnits)
                    dTemp = 24
                    Do While dTemp <= dEnd
                        frmDefaults.cmbPantShortsHem.Properties.Items.Add(dTemp)
                        dTemp += 2
                    Loop

                    frmDefaults.cmbPantShortsHem.Text = (CInt(udtDefault.PantShortsHem * udtGlobal.dUnits)).ToString
            End Select


            ' LOAD Short Sleeve Length
            '************************************************
            frmDefaults.cmbSleeveShortLen.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The short-sleeve list runs from 2 up to gdShWrist plus 2, in half inches.
                    ' The end is not rounded, so a gdShWrist of 23.3 stops the list at 25, the
                    ' last half step not over 25.3.
                    Dim dEnd As Double = gdShWrist + 2
                    dTemp = 2
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveShortLen.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    frmDefaults.cmbSleeveShortLen.Text = udtDefault.SleeveShortLen.ToString
                Case enumUnits.Centimeters
                    ' The end is gdShWrist plus 2, converted and rounded to udtGlobal.RoundUnits,
                    ' and the list starts at a fixed 5 cm.
                    Dim dEnd As Double = Math.Round(((gdShWrist + 2) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = 5
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveShortLen.Properties.Items.Add(Math.Round(dTemp, 1))
                        ' The step 1 + +1 / 4 is one plus a unary-plus quarter, that is 1.25 cm,
                        ' so the items are 5, 6.25, 7.5 and so on, each rounded to one decimal
                        ' (6.25 shows as 6.2).
                        dTemp += 1 + +1 / 4
                    Loop

                    frmDefaults.cmbSleeveShortLen.Text = (Math.Round(udtDefault.SleeveShortLen * udtGlobal.dUnits, 1)).ToString
            End Select

            ' LOAD Short Sleeve Hem Width
            '************************************************
            frmDefaults.cmbSleeveShortHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The hem list runs from 4 inches up to the bicep plus 5, rounded to
                    ' udtGlobal.RoundUnits, in half inches. A 12-inch bicep gives 4 to 17, 27
                    ' items.
                    Dim dEnd As Double = Math.Round(udtMeas.Bicep + 5, udtGlobal.RoundUnits)
                    dTemp = 4
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveShortHem.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    frmDefaults.cmbSleeveShortHem.Text = udtDefault.SleeveShortHem.ToString
                Case enumUnits.Centimeters

                    ' The start is 4 inches converted, so the centimeter list begins near the same
                    ' width as the inch one.
                    Dim dStart As Double = Math.Round(4 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Dim dEnd As Double = Math.Round(((udtMeas.Bicep + 5) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveShortHem.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + +1 / 4
                    Loop

                    frmDefaults.cmbSleeveShortHem.Text = (Math.Round(udtDefault.SleeveShortHem * udtGlobal.dUnits, 1)).ToString
            End Select

            ' LOAD 3/4 Sleeve Length
            '************************************************
            frmDefaults.cmbSleeveElbowLen.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The elbow-length list uses the same 2 to gdShWrist + 2 range as the short
                    ' sleeve.
                    Dim dEnd As Double = gdShWrist + 2
                    dTemp = 2
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveElbowLen.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    frmDefaults.cmbSleeveElbowLen.Text = udtDefault.SleeveElbowLen.ToString
                Case enumUnits.Centimeters
                    ' Same converted end and 5 cm start as the short-sleeve list.
                    Dim dEnd As Double = Math.Round(((gdShWrist + 2) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = 5
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveElbowLen.Properties.Items.Add(Math.Round(dTemp, 1))
                        ' The step is 1.25 cm, as in the short-sleeve list.
                        dTemp += 1 + +1 / 4
                    Loop

                    frmDefaults.cmbSleeveElbowLen.Text = (Math.Round(udtDefault.SleeveElbowLen * udtGlobal.dUnits, 1)).ToString
            End Select

            ' LOAD 3/4 Sleeve Hem Width
            '************************************************
            frmDefaults.cmbSleeveElbowHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Same hem range as the short sleeve: 4 up to the bicep plus 5, in half
                    ' inches.
                    Dim dEnd As Double = Math.Round(udtMeas.Bicep + 5, udtGlobal.RoundUnits)
                    dTemp = 4
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveElbowHem.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    frmDefaults.cmbSleeveElbowHem.Text = udtDefault.SleeveElbowHem.ToString
                Case enumUnits.Centimeters

                    ' Both bounds are converted and rounded to udtGlobal.RoundUnits, and items
                    ' rise in 1.25 cm steps.
                    Dim dStart As Double = Math.Round(4 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Dim dEnd As Double = Math.Round(((udtMeas.Bicep + 5) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveElbowHem.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + +1 / 4
                    Loop

                    frmDefaults.cmbSleeveElbowHem.Text = (Math.Round(udtDefault.SleeveElbowHem * udtGlobal.dUnits, 1)).ToString
            End Select

            ' LOAD Three-quarters Sleeve Length
            '************************************************
            frmDefaults.cmbSleeveThreeQtrLen.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The three-quarter length list uses the same 2 to gdShWrist + 2 range as the
                    ' short and elbow sleeves.
                    Dim dEnd As Double = gdShWrist + 2
                    dTemp = 2
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveThreeQtrLen.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    frmDefaults.cmbSleeveThreeQtrLen.Text = udtDefault.SleeveThreeQtrLen.ToString
                Case enumUnits.Centimeters
                    ' Same converted end and 5 cm start as the other sleeve lengths.
                    Dim dEnd As Double = Math.Round(((gdShWrist + 2) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = 5
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveThreeQtrLen.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + +1 / 4
                    Loop

                    frmDefaults.cmbSleeveThreeQtrLen.Text = (Math.Round(udtDefault.SleeveThreeQtrLen * udtGlobal.dUnits, 1)).ToString
            End Select

            ' LOAD Three-quarters Sleeve Hem Width
            '************************************************
            frmDefaults.cmbSleeveThreeHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Same hem range as the other sleeves: 4 up to the bicep plus 5, in half
                    ' inches.
                    Dim dEnd As Double = Math.Round(udtMeas.Bicep + 5, udtGlobal.RoundUnits)
                    dTemp = 4
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveThreeHem.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    frmDefaults.cmbSleeveThreeHem.Text = udtDefault.SleeveThreeQtrHem.ToString
                Case enumUnits.Centimeters
                    ' Converted start and end, items rising by 1.25 cm.
                    Dim dStart As Double = Math.Round(4 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Dim dEnd As Double = Math.Round(((udtMeas.Bicep + 5) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveThreeHem.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + +1 / 4
                    Loop

                    frmDefaults.cmbSleeveThreeHem.Text = (Math.Round(udtDefault.SleeveThreeQtrHem * udtGlobal.dUnits, 1)).ToString
            End Select

            ' LOAD Full Sleeve Length
            '************************************************
            frmDefaults.cmbSleeveWristLen.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The full-sleeve list ends 3 inches short of gdShWrist, while the other
                    ' sleeve lengths end 2 inches past it. A gdShWrist of 23 gives 2 to 20 in half
                    ' inches, 37 items.
                    Dim dEnd As Double = gdShWrist - 3
                    dTemp = 2
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveWristLen.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    frmDefaults.cmbSleeveWristLen.Text = udtDefault.SleeveWristLen.ToString
                Case enumUnits.Centimeters
                    ' The same shortened end is converted, and the list starts at 5 cm.
                    Dim dEnd As Double = Math.Round(((gdShWrist - 3) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = 5
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveWristLen.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + +1 / 4
                    Loop

                    frmDefaults.cmbSleeveWristLen.Text = (Math.Round(udtDefault.SleeveWristLen * udtGlobal.dUnits, 1)).ToString
            End Select

            ' LOAD Full Sleeve Hem Width
            '************************************************
            frmDefaults.cmbSleeveWristHem.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Same hem range as the other sleeves.
                    Dim dEnd As Double = Math.Round(udtMeas.Bicep + 5, udtGlobal.RoundUnits)
                    dTemp = 4
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveWristHem.Properties.Items.Add(dTemp)
                        dTemp += 1 / 2
                    Loop

                    frmDefaults.cmbSleeveWristHem.Text = udtDefault.SleeveWristHem.ToString
                Case enumUnits.Centimeters

                    ' Converted start and end, items rising by 1.25 cm and rounded to one decimal.
                    Dim dStart As Double = Math.Round(4 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                    Dim dEnd As Double = Math.Round(((udtMeas.Bicep + 5) * udtGlobal.dUnits), udtGlobal.RoundUnits)
                    dTemp = dStart
                    Do While dTemp <= dEnd
                        frmDefaults.cmbSleeveWristHem.Properties.Items.Add(Math.Round(dTemp, 1))
                        dTemp += 1 + +1 / 4
                    Loop

                    frmDefaults.cmbSleeveWristHem.Text = (Math.Round(udtDefault.SleeveWristHem * udtGlobal.dUnits, 1)).ToString
            End Select


            Exit Sub

        Catch ex As Exception

            ' unexpected error
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            ' GeneralError gets this routine's name. Combos after the failing block keep whatever
            ' they held before this call.
            GeneralError(strProcName, ex)
        End Try

    End Sub
    Friend Sub LoadDefaultSheathSkirtSettings()
        ' Rebuilds five skirt-length combos and six sheath-length combos on frmDefaults, then
        ' checks the chosen skirt and sheath option buttons. Integer counters make every item a
        ' whole number. Skirt lists run from the hip depth to the side seam plus 4. Sheath lists
        ' are shifted by the centre-back measure udtMeas.Cb, and their shown text adds Cb to the
        ' stored sheath length. Centimeter lists move in steps of 3.
        Try
            'reload these (even if they had already been loaded) so they will reflect the new 
            '  cb value as measurements have been changed
            ' LOAD Mini Skirt Length
            '************************************************
            frmDefaults.cmbSkirtMini.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' Both bounds are rounded to whole inches. A HipDepth of 8 and a side seam of
                    ' 40 give 8 to 44, 37 items.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth)
                    Dim iEnd As Integer = CInt(gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtMini.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    frmDefaults.cmbSkirtMini.Text = udtDefault.SkirtMiniLen.ToString
                Case enumUnits.Centimeters
                    ' Both bounds are converted before rounding, and the list moves in 3 cm steps.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtMini.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    frmDefaults.cmbSkirtMini.Text = (CInt(udtDefault.SkirtMiniLen * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Skirt Knee Length
            '************************************************
            frmDefaults.cmbSkirtKnee.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The knee-length skirt list uses the same range as the mini list.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth)
                    Dim iEnd As Integer = CInt(gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtKnee.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    frmDefaults.cmbSkirtKnee.Text = udtDefault.SkirtKneeLen.ToString
                Case enumUnits.Centimeters
                    ' Converted bounds and 3 cm steps, as for the mini list.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtKnee.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    frmDefaults.cmbSkirtKnee.Text = (CInt(udtDefault.SkirtKneeLen * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Skirt Midi Length
            '************************************************
            frmDefaults.cmbSkirtMidi.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The midi list repeats the shared skirt range.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth)
                    Dim iEnd As Integer = CInt(gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtMidi.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    frmDefaults.cmbSkirtMidi.Text = udtDefault.SkirtMidiLen.ToString
                Case enumUnits.Centimeters
                    ' Converted bounds and 3 cm steps.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtMidi.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    frmDefaults.cmbSkirtMidi.Text = (CInt(udtDefault.SkirtMidiLen * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Skirt Maxi Length
            '************************************************
            frmDefaults.cmbSkirtMaxi.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The maxi list repeats the shared skirt range.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth)
                    Dim iEnd As Integer = CInt(gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtMaxi.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    frmDefaults.cmbSkirtMaxi.Text = udtDefault.SkirtMaxiLen.ToString
                Case enumUnits.Centimeters
                    ' Converted bounds and 3 cm steps.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtMaxi.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    frmDefaults.cmbSkirtMaxi.Text = (CInt(udtDefault.SkirtMaxiLen * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Skirt Floor Length
            '************************************************
            frmDefaults.cmbSkirtFloor.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The floor-length list repeats the shared skirt range.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth)
                    Dim iEnd As Integer = CInt(gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtFloor.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    frmDefaults.cmbSkirtFloor.Text = udtDefault.SkirtFloorLen.ToString
                Case enumUnits.Centimeters
                    ' Converted bounds and 3 cm steps.
                    Dim iStart As Integer = CInt(udtSetting.HipDepth * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSkirtFloor.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    frmDefaults.cmbSkirtFloor.Text = (CInt(udtDefault.SkirtFloorLen * udtGlobal.dUnits)).ToString
            End Select


            ' LOAD SHEATH LENGTHS (starting off with the blouse length)
            '************************************************
            frmDefaults.cmbSheathBlouse.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The bounds are built on CInt(Cb). With Cb 16.4 and HipDepth 8, the start is
                    ' CInt(16 + 2.67) = 19; with gdSideseam 40, the end is CInt(16 + 44) = 60.
                    Dim iStart As Integer = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Dim iEnd As Integer = CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathBlouse.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    ' The shown value is the whole-inch Cb plus the stored short length. It is
                    ' assigned to Text without ToString and becomes text through Visual Basic's
                    ' implicit conversion.
                    frmDefaults.cmbSheathBlouse.Text = (CInt(udtMeas.Cb) + udtDefault.SheathShortLen)

                Case enumUnits.Centimeters
                    ' In centimeters the unrounded Cb is used: the sum is converted first and then
                    ' rounded once with CInt.
                    Dim iStart As Integer = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathBlouse.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    ' The blouse text converts Cb plus the length before any rounding, while the
                    ' other centimeter sheath blocks round the inch sum with CInt first. Cb 16.4
                    ' plus 20.3 with a factor of 2.54 gives CInt(93.218) = 93 here, but CInt(37 ×
                    ' 2.54) = CInt(93.98) = 94 in those blocks.
                    frmDefaults.cmbSheathBlouse.Text = (CInt((udtMeas.Cb + udtDefault.SheathShortLen) * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Sheath Mini Length
            '************************************************
            frmDefaults.cmbSheathMini.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The mini list uses the same Cb-based range as the blouse list.
                    Dim iStart As Integer = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Dim iEnd As Integer = CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathMini.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    ' The shown value is the whole-inch Cb plus the stored mini length; with Cb
                    ' 16.4 and a length of 18, it shows 34.
                    frmDefaults.cmbSheathMini.Text = (CInt(udtMeas.Cb) + udtDefault.SheathMiniLen).ToString

                Case enumUnits.Centimeters
                    Dim iStart As Integer = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathMini.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    ' The inch sum is rounded with the inner CInt, then converted and rounded
                    ' again.
                    frmDefaults.cmbSheathMini.Text = (CInt(CInt(udtMeas.Cb + udtDefault.SheathMiniLen) * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Sheath Knee Length
            '************************************************
            frmDefaults.cmbSheathKnee.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The knee list uses the same Cb-based range.
                    Dim iStart As Integer = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Dim iEnd As Integer = CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathKnee.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    ' The shown value is the whole-inch Cb plus the stored knee length.
                    frmDefaults.cmbSheathKnee.Text = (CInt(udtMeas.Cb) + udtDefault.SheathKneeLen).ToString

                Case enumUnits.Centimeters
                    Dim iStart As Integer = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathKnee.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    ' The inch sum is rounded, converted, and rounded again, as in the mini block.
                    frmDefaults.cmbSheathKnee.Text = (CInt(CInt(udtMeas.Cb + udtDefault.SheathKneeLen) * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Sheath Midi Length
            '************************************************
            frmDefaults.cmbSheathMidi.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The midi list uses the same Cb-based range.
                    Dim iStart As Integer = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Dim iEnd As Integer = CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathMidi.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    frmDefaults.cmbSheathMidi.Text = (CInt(udtMeas.Cb) + udtDefault.SheathMidiLen).ToString
                Case enumUnits.Centimeters
                    ' The midi centimeter start rounds Cb to whole inches before adding a third of
                    ' the hip depth, whereas the other sheath centimeter starts use the unrounded
                    ' Cb.
                    Dim iStart As Integer = CInt((CInt(udtMeas.Cb) + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathMidi.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    ' The inch sum is rounded, converted, and rounded again.
                    frmDefaults.cmbSheathMidi.Text = (CInt(CInt(udtMeas.Cb + udtDefault.SheathMidiLen) * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Sheath Maxi Length
            '************************************************
            frmDefaults.cmbSheathMaxi.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The maxi list uses the same Cb-based range.
                    Dim iStart As Integer = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Dim iEnd As Integer = CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathMaxi.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    ' The shown value is the whole-inch Cb plus the stored maxi length.
                    frmDefaults.cmbSheathMaxi.Text = (CInt(udtMeas.Cb) + udtDefault.SheathMaxiLen).ToString
                Case enumUnits.Centimeters
                    Dim iStart As Integer = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathMaxi.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    ' The inch sum is rounded, converted, and rounded again.
                    frmDefaults.cmbSheathMaxi.Text = (CInt(CInt(udtMeas.Cb + udtDefault.SheathMaxiLen) * udtGlobal.dUnits)).ToString
            End Select

            ' LOAD Sheath Full Length
            '************************************************
            frmDefaults.cmbSheathFloor.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case enumUnits.Inches
                    ' The full-length list uses the same Cb-based range.
                    Dim iStart As Integer = CInt(CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Dim iEnd As Integer = CInt(CInt(udtMeas.Cb) + gdSideseam + 4)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathFloor.Properties.Items.Add(iIndex)
                        iIndex += 1
                    Loop

                    ' The shown value is the whole-inch Cb plus the stored floor length.
                    frmDefaults.cmbSheathFloor.Text = (CInt(udtMeas.Cb) + udtDefault.SheathFloorLen).ToString
                Case enumUnits.Centimeters
                    Dim iStart As Integer = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Dim iEnd As Integer = CInt((udtMeas.Cb + gdSideseam + 4) * udtGlobal.dUnits)
                    Dim iIndex As Integer = iStart
                    Do While iIndex <= iEnd
                        frmDefaults.cmbSheathFloor.Properties.Items.Add(iIndex)
                        iIndex += 3
                    Loop

                    ' The inch sum is rounded, converted, and rounded again.
                    frmDefaults.cmbSheathFloor.Text = (CInt(CInt(udtMeas.Cb + udtDefault.SheathFloorLen) * udtGlobal.dUnits)).ToString

            End Select

            ' find out what was last selected from settings and load values
            DSheathLengthBtns(udtDefault.SheathLenOption).Checked = True
            ' Both stored options are used directly as indexes. An empty slot or an out-of-range
            ' index raises an exception that reaches GeneralError, by which time all the combos
            ' above are already filled. LoadDesignDefaultComboBoxes replaces zero options with
            ' defaults, which matters when it has run first.
            DSkirtLengthBtns(udtDefault.SkirtLenOption).Checked = True

            Exit Sub

        Catch ex As Exception

            ' unexpected error
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod.Name
            ' GeneralError gets this routine's name. If a failure happens before the last block,
            ' the remaining combos keep whatever they held before this call.
            GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
