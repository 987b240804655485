''' <summary>
''' Fills the sloper combo box editors with preset choice lists and shows each current setting in
''' them. There is one Friend sub for each sloper: women, men and children. Every block clears an
''' editor's Properties.Items and picks a range by udtGlobal.iUnits. It then steps the shared Double
''' counter from a start value until it passes the end, and sets the editor's Text from udtSetting,
''' scaled by udtGlobal.dUnits in the centimetre branch. Several ranges come from values that must
''' be set before a call: udtMeas.Cb and WaistCir, udtSetting.HipDepth and KneeDepth, giInseam and
''' gdCrotchDepth. The subs also write into udtSetting, and each wraps its work in one Try that
''' reports the first exception through GeneralError.
''' </summary>
Module modComboBoxes
    '************************************************************************************
    'Sub: LoadWomenSloperComboBoxes()
    '
    'Description: This function loads the Women's Sloper measurements into the combo boxes
    '             on the main form.
    '
    'Parameters:
    '
    'Returns: None
    '
    'Modification history:
    '
    ' Date      Reason
    ' 06/05/18  Added Overides Verticle ComboBox to form
    '************************************************************************************
    Friend Sub LoadWomenSloperComboBoxes()

        ' Besides filling lists, this sub writes into udtSetting. It defaults FacingWidth and
        ' LowWaist when they are zero and can lower FinLength, so calling it changes the settings.
        Dim dblCountValue As Double = 0

        ' A zero facing width counts as unset and becomes 2. This sits before the Try, so it
        ' happens even when a list below throws.
        If udtSetting.FacingWidth = 0 Then udtSetting.FacingWidth = 2
        ' Everything from here to the Catch runs as one unit. The first statement indexes
        ' BraCupShapeBtns with udtStyle.BraCupShape. If that lookup throws, no list in this sub is
        ' filled, though the FacingWidth default above has already been written. dblCountValue is
        ' shared by every loop below and still holds the last value of the previous loop, so each
        ' block sets its own start value before its Do Until.
        Try

            'set bra cup shape type
            BraCupShapeBtns(udtStyle.BraCupShape).Checked = True

            'fill shoulder dart length combo box
            cmbBShoulderDartLen.Properties.Items.Clear()
            ' Only 0 (inches) and 1 (centimetres) are handled. With any other udtGlobal.iUnits the
            ' list stays cleared and empty and its text is untouched. The same holds for every
            ' unit Select in this module.
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = 2
                    ' Do Until with > keeps the upper bound. From 2 to 5 in 0.25 steps gives 13
                    ' items, with 5 included. Steps of 0.125, 0.25, 0.5 and 0.625 are exact binary
                    ' fractions, so the running sum never drifts and the end value is reached
                    ' exactly.
                    Do Until dblCountValue > 5
                        cmbBShoulderDartLen.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    ' The inch text is the stored value's plain ToString, formatted with the
                    ' current culture's decimal separator. It is set whether or not the value is
                    ' one of the items, so a stored 5.5 still shows as 5.5 next to a list that
                    ' stops at 5.
                    cmbBShoulderDartLen.Text = udtSetting.BShoulderDartLength.ToString

                    'centimeters
                Case 1
                    ' The centimetre list has its own fixed bounds rather than scaled inch bounds,
                    ' so its items do not depend on udtGlobal.dUnits. Only the text set after the
                    ' loop is scaled.
                    dblCountValue = 5
                    Do Until dblCountValue > 12.5
                        ' Math.Round to one place rounds halves to even, so the items read 5, 5.6,
                        ' 6.2, 6.9, 7.5 and on to 12.5. The 6.2 comes from 6.25. That is 13 items,
                        ' the same count as the inch list.
                        cmbBShoulderDartLen.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        ' 0.625 is an exact binary fraction, so the unrounded counter lands
                        ' exactly on 12.5 after twelve steps. The one-place rounding on Add
                        ' changes only how each item reads, not how many items there are.
                        dblCountValue += 0.625
                    Loop
                    ' Settings are stored in inches. Every centimetre branch scales them by
                    ' udtGlobal.dUnits for display only. This text is rounded to RoundUnits places
                    ' while the items use one place, so the text need not match an item exactly.
                    cmbBShoulderDartLen.Text = (Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)
            End Select

            'fill bust cup adjustment combo box
            cmbBustCupAdj.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The inch bust cup list starts below zero. Its first four items are -0.5,
                    ' -0.375, -0.25 and -0.125, then 0 as the fifth, and eight more eighths reach
                    ' 1.
                    dblCountValue = -0.5
                    ' The bust cup adjustment runs from -0.5 to 1 in eighths, 13 items.
                    Do Until dblCountValue > 1
                        cmbBustCupAdj.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    ' The inch text is the raw stored adjustment, so a value that is not on the
                    ' eighth-inch grid is still shown as typed.
                    cmbBustCupAdj.Text = udtSetting.BustCupAdj.ToString

                    'centimeters
                Case 1
                    ' The centimetre bust cup list is much finer than the inch one, about 55 items
                    ' at 0.05 from -0.2. Its items are rounded to udtGlobal.RoundUnits places
                    ' instead of the one place most centimetre lists use.
                    dblCountValue = -0.2
                    Do Until dblCountValue > 2.5
                        cmbBustCupAdj.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        ' 0.05 has no exact binary form, so the running sum gathers small errors.
                        ' Rounding each item keeps the shown values tidy.
                        dblCountValue += 0.05
                    Loop
                    ' Here both the items and this text use udtGlobal.RoundUnits places, so the
                    ' stored value, once scaled, is formatted the same way as the items.
                    cmbBustCupAdj.Text = (Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)
            End Select

            'Fill Overrides Vertical Location
            cmbDartPtVert.Properties.Items.Clear()
            Select Case udtGlobal.iUnits

                'Inches
                Case 0
                    ' The vertical dart point list runs from 6 to 15 in quarters, 37 items: 6,
                    ' 6.25, 6.5 and on to 15.
                    dblCountValue = 6
                    Do Until dblCountValue > 15
                        cmbDartPtVert.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    ' The stored DartPtVert is shown unchanged in inch mode. Nothing here ties it
                    ' to the 6 to 15 range, so a value outside that range still becomes the text.
                    cmbDartPtVert.Text = udtSetting.DartPtVert.ToString
                Case 1

                    ' The centimetre counter steps by whole units from 15 to 38, 24 items. Every
                    ' value is already whole, so no rounding is applied on Add.
                    dblCountValue = 15
                    Do Until dblCountValue > 38
                        cmbDartPtVert.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 1
                    Loop
                    ' The centimetre list here holds whole numbers only, so the text is rounded to
                    ' an integer to line up with it.
                    cmbDartPtVert.Text = CInt(Math.Round(udtSetting.DartPtVert * udtGlobal.dUnits)).ToString
            End Select

            'Fill Overrides Horizontal Location
            cmbDartPtHorz.Properties.Items.Clear()
            Select Case udtGlobal.iUnits

                'Inches
                Case 0
                    ' The horizontal dart point list runs from 2 to 8 in quarters, 25 items.
                    dblCountValue = 2
                    Do Until dblCountValue > 8
                        cmbDartPtHorz.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbDartPtHorz.Text = udtSetting.DartPtHorz.ToString
                Case 1
                    ' The centimetre horizontal list runs from 5 to 20 in whole units, 16 items.
                    ' The text after the loop is rounded to a whole number with CInt, the same way
                    ' as the vertical box.
                    dblCountValue = 5
                    Do Until dblCountValue > 20
                        cmbDartPtHorz.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbDartPtHorz.Text = CInt(Math.Round(udtSetting.DartPtHorz * udtGlobal.dUnits)).ToString
            End Select

            'Fill Pant Hem Move Horiz Line
            cmbPantHemMove.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The pant hem move list runs from -2 to 2 in quarters, 17 items, with 0 as
                    ' the ninth item in the middle.
                    dblCountValue = -2
                    Do Until dblCountValue > 2
                        cmbPantHemMove.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbPantHemMove.Text = udtSetting.PantHemMove.ToString
                    'centimeters
                Case 1
                    ' The centimetre counter runs -5, -4.375, -3.75 and on to 5, 17 items like the
                    ' inch list. Rounded to one place they read -5, -4.4, -3.8, -3.1, -2.5, -1.9,
                    ' -1.2, -0.6, 0 and the mirror values up to 5. The halves -3.75 and -1.25 go
                    ' to the even digit.
                    dblCountValue = -5
                    Do Until dblCountValue > 5
                        cmbPantHemMove.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbPantHemMove.Text = (Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)

            End Select

            'fill front & back dart position from center front & center back combo boxes
            cmbFDartPosition.Properties.Items.Clear()
            ' Front and back are cleared together and filled by one loop, so both always hold
            ' identical lists. Only their texts differ, each taken from its own stored position.
            cmbBDartPosition.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The dart position list runs from 1 to 8 in quarters, 29 items.
                    dblCountValue = 1
                    Do Until dblCountValue > 8
                        cmbFDartPosition.Properties.Items.Add(dblCountValue)
                        cmbBDartPosition.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFDartPosition.Text = udtSetting.FDartPosition.ToString
                    cmbBDartPosition.Text = udtSetting.BDartPosition.ToString

                    'centimeters
                Case 1
                    ' From 2.5 to 20 in 0.625 steps also gives 29 items, so switching units keeps
                    ' the list length. Rounded, the first items read 2.5, 3.1, 3.8, 4.4, 5, 5.6
                    ' and 6.2.
                    dblCountValue = 2.5
                    Do Until dblCountValue > 20
                        cmbFDartPosition.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        cmbBDartPosition.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    ' The text is rounded to one place, the same as the items.
                    cmbFDartPosition.Text = (Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, 1).ToString)
                    cmbBDartPosition.Text = (Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, 1).ToString)
            End Select

            'Fill lower front and back dart length combo boxes
            cmbFLDartLength.Properties.Items.Clear()
            ' All four dart length lists are cleared before the unit test. When a short HipDepth
            ' leaves the lower lists empty, the upper lists are still refilled by their own loop.
            cmbBLDartLength.Properties.Items.Clear()
            cmbFUDartLength.Properties.Items.Clear()
            cmbBUDartLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The lower dart lengths run from 2 up to the stored HipDepth. That value is
                    ' read from udtSetting, not from cmbHipDepth, which is filled later. A
                    ' HipDepth under 2 leaves both lists empty while their text is still set.
                    Dim intLMaxLength As Double = udtSetting.HipDepth
                    ' This Integer of 2 bounds only the upper lists. It does not depend on any
                    ' measurement, so the upper range is fixed.
                    Dim intUMaxLength As Integer = 2
                    dblCountValue = 2
                    ' Example: a HipDepth of 8 gives 2, 2.25 and on to 8, 25 items in each lower
                    ' list. A HipDepth off the quarter grid, such as 7.9, makes the list stop at
                    ' 7.75, because 8 is already past the bound.
                    Do Until dblCountValue > intLMaxLength
                        cmbFLDartLength.Properties.Items.Add(dblCountValue)
                        cmbBLDartLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFLDartLength.Text = udtSetting.LFDartLength.ToString
                    cmbBLDartLength.Text = udtSetting.LBDartLength.ToString

                    ' Upper dart lengths run from 0 to 2 inches in quarters, 9 items.
                    dblCountValue = 0
                    Do Until dblCountValue > intUMaxLength
                        cmbFUDartLength.Properties.Items.Add(dblCountValue)
                        cmbBUDartLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFUDartLength.Text = udtSetting.UFDartLength.ToString
                    cmbBUDartLength.Text = udtSetting.UBDartLength.ToString

                    'centimeters
                Case 1
                    ' The centimetre lower lists start at 5 and run up to HipDepth scaled by
                    ' udtGlobal.dUnits. Because the counter moves in 0.625 steps, the top item can
                    ' fall up to 0.625 below the scaled depth.
                    Dim intLMaxLength As Double = udtSetting.HipDepth * udtGlobal.dUnits
                    ' With 0.625 steps rounded to one place, the upper lists read 0, 0.6, 1.2,
                    ' 1.9, 2.5, 3.1, 3.8, 4.4 and 5.
                    Dim intUMaxLength As Integer = 5
                    dblCountValue = 5
                    Do Until dblCountValue > intLMaxLength
                        cmbFLDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        cmbBLDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, 1).ToString
                    cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, 1).ToString

                    dblCountValue = 0
                    ' The upper counter stops after 5, because the next step, 5.625, is already
                    ' past intUMaxLength.
                    Do Until dblCountValue > intUMaxLength
                        cmbFUDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        cmbBUDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    ' Like the lower texts, these round to one place, so their format matches the
                    ' rounded items.
                    cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, 1).ToString
                    cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, 1).ToString
            End Select

            'fill length and inseam length combo boxes
            cmbLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The sum is a Double that is rounded to even when stored in the Integer.
                    ' Example: Cb 16.4 and HipDepth 8 give 16 + 2.667 = 18.667, stored as 19. With
                    ' KneeDepth 22 the max is 16 + 18 = 34, so the list holds 19 through 34 in
                    ' whole inches.
                    Dim intMinLength As Integer = (CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    ' The top of the range rounds Cb and the knee term separately with CInt before
                    ' adding them. KneeDepth 22.5 gives CInt(18.5) = 18, since halves go to even.
                    Dim intMaxLength As Integer = CInt(udtMeas.Cb) + CInt(udtSetting.KneeDepth - 4)
                    ' The counter starts at the rounded minimum and adds whole inches, so every
                    ' item is a whole number. If a small KneeDepth puts the minimum above the
                    ' maximum, the list is empty, but the FinLength clamp below still runs and the
                    ' text is still set.
                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 1
                    Loop

                    ' Cb appears on both sides, so this really tests FinLength against
                    ' CInt(KneeDepth - 4). When FinLength is larger it is rewritten to KneeDepth -
                    ' 5, one inch inside the list's top, and the change stays in udtSetting.
                    ' Example: KneeDepth 22 gives a limit of 18, so a FinLength of 19 becomes 17.
                    If (CInt(udtMeas.Cb) + udtSetting.FinLength) > (CInt(udtMeas.Cb) + CInt(udtSetting.KneeDepth - 4)) Then
                        udtSetting.FinLength = udtSetting.KneeDepth - 5
                    End If
                    ' The text is a whole number like the items, made from Cb plus the possibly
                    ' clamped FinLength.
                    cmbLength.Text = CInt(udtMeas.Cb + udtSetting.FinLength).ToString

                    'centimeters
                Case 1
                    ' The centimetre bounds are worked out in inches, scaled, then rounded with
                    ' CInt. The list starts on a whole number and steps by 3.
                    Dim intMinLength As Integer = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    ' This bound scales the whole sum of Cb and KneeDepth - 4 before CInt. The
                    ' inch branch instead rounds Cb and the knee term separately and adds them.
                    Dim intMaxLength As Integer = CInt((udtMeas.Cb + (udtSetting.KneeDepth - 4)) * udtGlobal.dUnits)

                    ' The list steps by 3 from the rounded minimum, so the top item can sit up to
                    ' 2 below intMaxLength. The text set below need not match any item.
                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 3
                    Loop
                    ' This compares the same inch values as the inch branch, so the clamp does not
                    ' depend on udtGlobal.dUnits.
                    If (CInt(udtMeas.Cb + udtSetting.FinLength) > CInt(udtMeas.Cb + (udtSetting.KneeDepth - 4))) Then
                        udtSetting.FinLength = udtSetting.KneeDepth - 5
                    End If
                    ' The text scales Cb plus the possibly clamped FinLength and rounds with CInt.
                    ' It is not snapped to the 3-step grid of the items.
                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            End Select

            'fill pants inseam length combo box
            cmbInseamLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The list holds giInseam plus or minus 4 whole inches, 9 items; giInseam 30
                    ' gives 26 to 34. The text comes from PantsFinLength, not giInseam, so it can
                    ' fall outside the list.
                    Dim intMinLength As Integer = giInseam - 4
                    Dim intMaxLength As Integer = giInseam + 4
                    dblCountValue = intMinLength
                    ' The counter starts at a whole number and adds 1, so every inseam item is a
                    ' whole inch.
                    Do Until dblCountValue > intMaxLength
                        cmbInseamLength.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 1
                    Loop
                    ' The text is the raw PantsFinLength. It can carry a fraction such as 30.5
                    ' while every item is whole.
                    cmbInseamLength.Text = udtSetting.PantsFinLength.ToString

                    'centimeters
                Case 1
                    ' The bounds are four inches either side of giInseam, scaled and rounded with
                    ' CInt. The list then steps by 3.
                    Dim intMinLength As Integer = CInt((giInseam - 4) * udtGlobal.dUnits)
                    Dim intMaxLength As Integer = CInt((giInseam + 4) * udtGlobal.dUnits)

                    ' The items run intMinLength, +3, +6 and on while they stay within
                    ' intMaxLength. The span is eight inches scaled, so the number of items
                    ' depends on udtGlobal.dUnits.
                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbInseamLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 3
                    Loop
                    ' The text is CInt of the scaled PantsFinLength. It matches an item only when
                    ' it falls on the 3-step grid that starts at intMinLength.
                    cmbInseamLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            End Select


            'fillsetting crotch width combo box
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' Unlike most blocks, this Clear sits inside each Case. With an iUnits other
                    ' than 0 or 1, the crotch width items from an earlier fill stay in place
                    ' instead of being emptied.
                    cmbCrotchWidth.Properties.Items.Clear()
                    dblCountValue = 1
                    ' The inch crotch width list runs from 1 to 4 in eighths, 25 items.
                    Do Until dblCountValue > 4
                        cmbCrotchWidth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbCrotchWidth.Text = udtSetting.CrotchWidth.ToString
                    'centimeters
                Case 1
                    cmbCrotchWidth.Properties.Items.Clear()
                    ' The centimetre list runs from 2.5 to 10 in 0.625 steps, 13 items. Rounded to
                    ' one place they read 2.5, 3.1, 3.8, 4.4, 5, 5.6, 6.2, 6.9, 7.5, 8.1, 8.8, 9.4
                    ' and 10.
                    dblCountValue = 2.5
                    Do Until dblCountValue > 10
                        cmbCrotchWidth.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbCrotchWidth.Text = (Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            End Select
            'fill shoulder amount combo box
            cmbShoulderLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The women's shoulder length list runs from -1 to 1 in eighths, 17 items.
                    dblCountValue = -1
                    Do Until dblCountValue > 1
                        cmbShoulderLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbShoulderLength.Text = udtSetting.ShoulderLength.ToString
                    'centimeters
                Case 1
                    ' The centimetre list runs from -2.5 to 2.5 in halves, 11 items. Halves are
                    ' exact, so the items are added unrounded and still read cleanly.
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbShoulderLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.5
                    Loop
                    ' The text is the stored value times udtGlobal.dUnits, and is not rounded.
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
            End Select

            'fill shoulder point adjustment combo box
            cmbShoulderPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The shoulder point list runs from -2 to 2 in quarters, 17 items.
                    dblCountValue = -2
                    Do Until dblCountValue > 2
                        cmbShoulderPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    ' The shoulder point text is taken from udtSetting.
                    cmbShoulderPoint.Text = udtSetting.ShoulderPoint.ToString
                    'centimeters
                Case 1
                    ' The centimetre items are not rounded, so they show -5, -4.375, -3.75 and on
                    ' to 5, 17 items. The text after the loop is also scaled without rounding.
                    dblCountValue = -5
                    Do Until dblCountValue > 5
                        cmbShoulderPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.625
                    Loop
                    cmbShoulderPoint.Text = ((udtSetting.ShoulderPoint * udtGlobal.dUnits)).ToString
            End Select

            'fill shoulder height adjustment combo box
            cmbShoulderHeight.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The shoulder height list uses the same -2 to 2 quarter steps as the shoulder
                    ' point box, built by its own loop.
                    dblCountValue = -2
                    Do Until dblCountValue > 2
                        cmbShoulderHeight.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    ' The shoulder height text is taken from udtSetting.
                    cmbShoulderHeight.Text = udtSetting.ShoulderHeight.ToString
                    'centimeters
                Case 1
                    ' As with the shoulder point box, these 17 centimetre items are unrounded
                    ' 0.625 steps from -5 to 5.
                    dblCountValue = -5
                    Do Until dblCountValue > 5
                        cmbShoulderHeight.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.625
                    Loop
                    cmbShoulderHeight.Text = ((udtSetting.ShoulderHeight * udtGlobal.dUnits)).ToString
            End Select

            'fill hip depth combo box
            cmbHipDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' Hip depth runs from 2 up to gdCrotchDepth in quarters. A crotch depth below
                    ' 2 gives an empty list.
                    Dim intMaxHipDepth As Double = gdCrotchDepth
                    ' Example: a gdCrotchDepth of 10 gives 2, 2.25 and on to 10, 33 items. The
                    ' lower dart length lists filled earlier run to the stored HipDepth, while
                    ' this list runs to the crotch depth.
                    dblCountValue = 2
                    Do Until dblCountValue > intMaxHipDepth
                        cmbHipDepth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    ' The text passes the stored HipDepth through modUtilties.RoundQtr before
                    ' display, where most inch texts show the raw stored value.
                    cmbHipDepth.Text = modUtilties.RoundQtr(udtSetting.HipDepth).ToString

                    'centimeters
                Case 1
                    ' The centimetre hip depth list starts at 5 and steps by 2 up to the scaled
                    ' crotch depth.
                    Dim intMinHipDepth As Double = gdCrotchDepth * udtGlobal.dUnits
                    ' Stepping by 2 from 5 gives only odd whole numbers, 5, 7, 9 and so on, up to
                    ' the scaled crotch depth.
                    dblCountValue = 5
                    Do Until dblCountValue > intMinHipDepth
                        cmbHipDepth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 2
                    Loop
                    ' The text is worked out from the scaled HipDepth through
                    ' modUtilties.RoundQtr, separately from the 5, 7, 9 grid of the items.
                    cmbHipDepth.Text = modUtilties.RoundQtr(udtSetting.HipDepth * udtGlobal.dUnits).ToString

            End Select

            'Fill armhole combo box
            cmbArmhole.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The armhole list runs from -2 to 4 in quarters, 25 items.
                    dblCountValue = -2
                    Do Until dblCountValue > 4
                        cmbArmhole.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    ' The women's armhole text reads ArmDropSetting. The men's loader reads
                    ' Armdrop for the same box.
                    cmbArmhole.Text = udtSetting.ArmDropSetting.ToString

                    'centimeters
                Case 1
                    cmbArmhole.Properties.Items.Clear()
                    ' From -5 to 10 in 0.625 steps also gives 25 items, so both units keep the
                    ' same list length. Each item is rounded to one place.
                    dblCountValue = -5
                    Do Until dblCountValue > 10
                        cmbArmhole.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbArmhole.Text = Math.Round((udtSetting.ArmDropSetting * udtGlobal.dUnits), 1).ToString
            End Select

            'Fill Chest, Crotch and Compass controls with values
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            ' These spin editors take the stored values as plain strings in both unit modes. None
            ' of them is scaled by udtGlobal.dUnits or rounded, unlike the combo boxes around
            ' them.
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString

            'fill lowwaist combo box
            If udtSetting.LowWaist = 0 Then udtSetting.LowWaist = udtMeas.WaistCir
            ' The LowWaist default just above runs before the list is built, and it is written
            ' back to udtSetting. If WaistCir is also 0, LowWaist stays 0 and the inch list runs
            ' from -10 to 10.
            cmbLowWaist.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The range is WaistCir plus or minus 10 in quarters. A waist of 28 gives 18
                    ' to 38, 81 items.
                    Dim intMinLowWaist As Double = udtMeas.WaistCir - 10
                    Dim intMaxLowWaist As Double = udtMeas.WaistCir + 10
                    ' Example: WaistCir 28 with no stored LowWaist sets LowWaist to 28, which then
                    ' shows as 28, the middle item of the list.
                    dblCountValue = intMinLowWaist
                    Do Until dblCountValue > intMaxLowWaist
                        cmbLowWaist.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbLowWaist.Text = udtSetting.LowWaist.ToString

                    'centimeters
                Case 1
                    ' The scaled start is seldom a whole number. Items keep that fraction as they
                    ' step by 1 and are rounded to one place.
                    Dim intMinLowWaist As Double = (udtMeas.WaistCir - 10) * udtGlobal.dUnits
                    Dim intMaxLowWaist As Double = (udtMeas.WaistCir + 10) * udtGlobal.dUnits
                    dblCountValue = intMinLowWaist
                    Do Until dblCountValue > intMaxLowWaist
                        cmbLowWaist.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue = dblCountValue + 1
                    Loop
                    ' The text rounds the scaled LowWaist to one place. It matches an item only
                    ' when the scaled value sits a whole number of units above the scaled minimum.
                    cmbLowWaist.Text = Math.Round((udtSetting.LowWaist * udtGlobal.dUnits), 1).ToString
            End Select
            'fill Hip Shape combo box
            cmbHipShape.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = 0
                    ' The hip shape list runs from 0 to 10 in quarters, 41 items.
                    Do Until dblCountValue > 10.0#
                        cmbHipShape.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbHipShape.Text = udtSetting.HipShape.ToString

                    'centimeters
                Case 1
                    ' From 0 to 25 in whole units gives 26 items. Every value is already whole, so
                    ' the Math.Round on Add leaves them unchanged.
                    dblCountValue = 0
                    Do Until dblCountValue > 25
                        cmbHipShape.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 1
                    Loop
                    cmbHipShape.Text = (Math.Round((udtSetting.HipShape * udtGlobal.dUnits), 1)).ToString
            End Select

            'Fill Side to Side combo box
            cmbSsMove.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -2
                    ' The women's side-to-side list runs from -2 to 2 in eighths, 33 items.
                    Do Until dblCountValue > 2
                        cmbSsMove.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbSsMove.Text = udtSetting.SSMove.ToString
                Case 1
                    'centimeters
                    dblCountValue = -5
                    ' The centimetre list runs from -5 to 5 in halves, 21 items.
                    Do Until dblCountValue > 5
                        cmbSsMove.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    cmbSsMove.Text = Math.Round((udtSetting.SSMove * udtGlobal.dUnits), 1).ToString
            End Select

            'fill center front drop amount combo box
            cmbCfDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The upper limit is two thirds of gdCrotchDepth. Example: 9 gives 6, so the
                    ' list runs from -3 to 6 in quarters, 37 items. The center back and side seam
                    ' lists below use the same limit.
                    Dim intMaxCFDrop As Double = gdCrotchDepth / 1.5
                    dblCountValue = -3
                    Do Until dblCountValue > intMaxCFDrop
                        cmbCfDrop.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCfDrop.Text = udtSetting.CfDrop.ToString

                    'centimeters
                Case 1
                    ' The centimetre list starts at -7 and steps by whole units up to the scaled
                    ' limit.
                    Dim intMaxCFDrop As Double = (gdCrotchDepth / 1.5 * udtGlobal.dUnits)
                    dblCountValue = -7
                    ' The centimetre items keep the integer start of -7 and add whole units. A
                    ' scaled limit of 10.5 gives -7 through 10, 18 items.
                    Do Until dblCountValue > intMaxCFDrop
                        cmbCfDrop.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbCfDrop.Text = Math.Round((udtSetting.CfDrop * udtGlobal.dUnits), 1).ToString
            End Select

            'fill center back drop amount combo box
            cmbCbDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMaxCbdrop As Double = gdCrotchDepth / 1.5
                    dblCountValue = -3
                    ' The limit is worked out again here from gdCrotchDepth, the same way as for
                    ' the centre front list.
                    Do Until dblCountValue > intMaxCbdrop
                        cmbCbDrop.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCbDrop.Text = udtSetting.CbDrop.ToString

                    'centimeters
                Case 1
                    Dim intMaxCbdrop As Double = (gdCrotchDepth / 1.5 * udtGlobal.dUnits)
                    dblCountValue = -7
                    Do Until dblCountValue > intMaxCbdrop
                        cmbCbDrop.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 1
                    Loop
                    cmbCbDrop.Text = Math.Round((udtSetting.CbDrop * udtGlobal.dUnits), 1).ToString
            End Select

            'fill side seam drop amount combo box
            cmbSsDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMaxSSDrop As Double = gdCrotchDepth / 1.5
                    dblCountValue = -3
                    ' The side seam drop uses the same -3 start, quarter steps and two-thirds
                    ' limit as the other two drop lists.
                    Do Until dblCountValue > intMaxSSDrop
                        cmbSsDrop.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbSsDrop.Text = udtSetting.SsDrop.ToString

                    'centimeters
                Case 1
                    Dim intMaxSSDrop As Double = (gdCrotchDepth / 1.5 * udtGlobal.dUnits)
                    dblCountValue = -7
                    Do Until dblCountValue > intMaxSSDrop
                        cmbSsDrop.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 1
                    Loop
                    cmbSsDrop.Text = Math.Round((udtSetting.SsDrop * udtGlobal.dUnits), 1).ToString
            End Select

            'fill front crotch extension amount combo box
            cmbFCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    ' The front crotch extension list runs from -1 to 3 in quarters, 17 items.
                    Do Until dblCountValue > 3.0#
                        cmbFCrotchExt.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFCrotchExt.Text = udtSetting.FCrotchExt.ToString
                Case 1
                    'Centimeters
                    dblCountValue = -2.5
                    ' The centimetre list runs from -2.5 to 7.5 in halves, 21 items.
                    Do Until dblCountValue > 7.5
                        cmbFCrotchExt.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    cmbFCrotchExt.Text = Math.Round((udtSetting.FCrotchExt * udtGlobal.dUnits), 1).ToString
            End Select

            'fill back crotch extension amount combo box
            cmbBCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    ' The back extension list is built by its own loop with the same bounds as the
                    ' front one, so the two stay identical.
                    Do Until dblCountValue > 3.0#
                        cmbBCrotchExt.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbBCrotchExt.Text = udtSetting.BCrotchExt.ToString
                Case 1
                    'Centimeters
                    dblCountValue = -2.5
                    Do Until dblCountValue > 7.5
                        cmbBCrotchExt.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    cmbBCrotchExt.Text = Math.Round((udtSetting.BCrotchExt * udtGlobal.dUnits), 1).ToString
            End Select


            'set wild cut checkbox for pants
            chkWildCut.Checked = udtStyle.WildCut

            '------------------------------------------------------------
            'Fill overrides combo boxes
            '------------------------------------------------------------
            cmbDartOverride.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    dblCountValue = -1
                    ' The override offsets run from -1 to 1 inch in eighths, 17 items. The
                    ' centimetre list below runs from -2.5 to 2.5 in 0.625 steps.
                    Do Until dblCountValue > 1.0#
                        cmbDartOverride.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbDartOverride.Text = udtSetting.DartOverride.ToString
                Case 1
                    ' The nine centimetre items, rounded to one place, read -2.5, -1.9, -1.2,
                    ' -0.6, 0, 0.6, 1.2, 1.9 and 2.5.
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbDartOverride.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbDartOverride.Text = Math.Round((udtSetting.DartOverride * udtGlobal.dUnits), 1).ToString
            End Select

            ' The side arm, side waist and side hip point boxes share the same ranges. In inches
            ' they run from -1 to 1 in quarters, 9 items. In centimetres they hold the same nine
            ' rounded 0.625 steps as the dart override list.
            cmbSideArmPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    dblCountValue = -1
                    Do Until dblCountValue > 1.0#
                        cmbSideArmPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbSideArmPoint.Text = udtSetting.SideArmPoint.ToString
                Case 1
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbSideArmPoint.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbSideArmPoint.Text = Math.Round((udtSetting.SideArmPoint * udtGlobal.dUnits), 1).ToString
            End Select
            cmbSideWaistPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    dblCountValue = -1
                    Do Until dblCountValue > 1.0#
                        cmbSideWaistPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbSideWaistPoint.Text = udtSetting.SideWaistPoint.ToString
                Case 1
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbSideWaistPoint.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbSideWaistPoint.Text = Math.Round((udtSetting.SideWaistPoint * udtGlobal.dUnits), 1).ToString
            End Select
            cmbSideHipPoint.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    dblCountValue = -1
                    Do Until dblCountValue > 1.0#
                        cmbSideHipPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbSideHipPoint.Text = udtSetting.SideHipPoint.ToString
                Case 1
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbSideHipPoint.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbSideHipPoint.Text = Math.Round((udtSetting.SideHipPoint * udtGlobal.dUnits), 1).ToString
            End Select

            '------------------------------------------------------------
            'Fill Chest and Waist Ease Combo Boxes
            '------------------------------------------------------------
            cmbChestEase.Properties.Items.Clear()
            ' Each ease list is cleared here, and all three are filled inside the unit Select
            ' below.
            cmbWaistEase.Properties.Items.Clear()
            cmbHipEase.Properties.Items.Clear()

            ' All three ease lists were cleared just above. Each branch fills them with separate
            ' loops and sets the three texts only after every list is built.
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0
                    ' Chest ease runs from 0 to 6 in halves, 13 items.
                    Do Until dblCountValue > 6
                        cmbChestEase.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 0.5
                    Loop

                    dblCountValue = 0
                    ' Waist ease runs from 0 to 4 in quarters, 17 items.
                    Do Until dblCountValue > 4
                        cmbWaistEase.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 0.25
                    Loop

                    dblCountValue = 0
                    ' Hip ease repeats the chest range, 0 to 6 in halves, 13 items.
                    Do Until dblCountValue > 6
                        cmbHipEase.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 0.5
                    Loop

                    cmbChestEase.Text = udtSetting.ChestEase.ToString
                    cmbWaistEase.Text = udtSetting.WaistEase.ToString
                    cmbHipEase.Text = udtSetting.HipEase.ToString
                Case 1
                    'centimeters
                    dblCountValue = 0
                    ' The centimetre lists keep the inch counts. Chest and hip run from 0 to 15 in
                    ' 1.25 steps, 13 items each, and waist from 0 to 10 in 0.625 steps, 17 items.
                    ' Items round to udtGlobal.RoundUnits places.
                    Do Until dblCountValue > 15
                        cmbChestEase.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue = dblCountValue + 1.25
                    Loop

                    dblCountValue = 0
                    Do Until dblCountValue > 10
                        cmbWaistEase.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue = dblCountValue + 0.625
                    Loop

                    dblCountValue = 0
                    Do Until dblCountValue > 15
                        cmbHipEase.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue = dblCountValue + 1.25
                    Loop

                    ' The ease texts round to udtGlobal.RoundUnits places, the same as their
                    ' items.
                    cmbChestEase.Text = Math.Round((udtSetting.ChestEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    cmbWaistEase.Text = Math.Round((udtSetting.WaistEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    cmbHipEase.Text = Math.Round((udtSetting.HipEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString

            End Select
            'fill front neck depth combo box
            cmbFNeckDepth.Properties.Items.Clear()
            cmbBNeckDepth.Properties.Items.Clear()

            ' One loop fills front and back neck depth with the same values, so the two lists
            ' always match.
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -0.5
                    ' The inch neck depth runs from -0.5 to 1.5 in eighths, 17 items.
                    Do Until dblCountValue > 1.5
                        cmbFNeckDepth.Properties.Items.Add(dblCountValue)
                        cmbBNeckDepth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString

                    'fill back neck depth combo box
                    cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
                Case 1
                    'centimeters
                    dblCountValue = (-0.5 * udtGlobal.dUnits)
                    ' Both bounds scale with udtGlobal.dUnits while the step stays 0.125. The item
                    ' count therefore grows with the unit factor, about 16 times dUnits plus one.
                    Do Until dblCountValue > (udtGlobal.dUnits * 1.5)
                        cmbFNeckDepth.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        cmbBNeckDepth.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue += 0.125
                    Loop
                    cmbFNeckDepth.Text = Math.Round((udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString

                    'fill back neck depth combo box
                    cmbBNeckDepth.Text = Math.Round((udtSetting.BNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'fill neck width combo box
            cmbNeckWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -0.75
                    ' The women's inch neck width runs from -0.75 to 2 in eighths, 23 items.
                    Do Until dblCountValue > 2.0#
                        cmbNeckWidth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbNeckWidth.Text = udtSetting.NeckWidth.ToString
                Case 1
                    'centimeters
                    dblCountValue = (-0.75 * udtGlobal.dUnits)
                    ' Only the start scales with udtGlobal.dUnits. The end stays at 5 and the step
                    ' at 0.625, so the item count changes with the unit factor.
                    Do Until dblCountValue > 5.0#
                        cmbNeckWidth.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue += 0.625
                    Loop
                    cmbNeckWidth.Text = Math.Round((udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'fill neck point combo box
            cmbNeckPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    ' Neck point runs from -1 to 1 in eighths, 17 items.
                    Do Until dblCountValue > 1.0#
                        cmbNeckPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbNeckPoint.Text = udtSetting.NeckPoint.ToString
                Case 1
                    'centimeters
                    dblCountValue = -2.5
                    ' The centimetre neck point list holds nine 0.625 steps from -2.5 to 2.5,
                    ' rounded to udtGlobal.RoundUnits places.
                    Do Until dblCountValue > 2.5
                        cmbNeckPoint.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue += 0.625
                    Loop
                    cmbNeckPoint.Text = Math.Round((udtSetting.NeckPoint * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select
            'fill Crotch Ease amount combo box
            cmbCrotchEase.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0
                    ' Crotch ease runs from 0 to 2 in quarters, 9 items.
                    Do Until dblCountValue > 2
                        cmbCrotchEase.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCrotchEase.Text = udtSetting.CrotchEase.ToString
                Case 1
                    'centimeters
                    dblCountValue = 0
                    ' The centimetre crotch ease list runs from 0 to 5 in 0.625 steps, also 9
                    ' items, rounded to one place.
                    Do Until dblCountValue > 5
                        cmbCrotchEase.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbCrotchEase.Text = Math.Round((udtSetting.CrotchEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select
            '------------------------------------------------------------
            'Fill Seam Allowance Combo Box
            '------------------------------------------------------------
            cmbSeams.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0
                    ' Seam allowances run from 0 to 1.25 inches in eighths, 11 items.
                    Do Until dblCountValue > 1.25
                        cmbSeams.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 0.125
                    Loop
                    cmbSeams.Text = udtSetting.SeamAll.ToString

                Case 1
                    'centimeters-Translate inches to centimeters

                    cmbSeams.Properties.Items.Add(0)
                    ' The centimetre seam sizes are a fixed list, not a computed range. The nine
                    ' entries match the nine Case arms below.
                    cmbSeams.Properties.Items.Add(0.3)
                    cmbSeams.Properties.Items.Add(0.6)
                    cmbSeams.Properties.Items.Add(1)
                    cmbSeams.Properties.Items.Add(1.3)
                    cmbSeams.Properties.Items.Add(1.6)
                    cmbSeams.Properties.Items.Add(2)
                    cmbSeams.Properties.Items.Add(2.5)
                    cmbSeams.Properties.Items.Add(3)

                    ' Select Case compares exact Double values, so only the nine inch sizes below
                    ' set a text. Any other SeamAll leaves cmbSeams.Text as it was, including
                    ' 1.125 and 1.25, which the inch list offers. Both 0.64 and 0.625 show as 1.6.
                    Select Case udtSetting.SeamAll
                        Case 0
                            ' Each arm writes a fixed centimetre text, so nothing here is computed
                            ' from udtGlobal.dUnits.
                            cmbSeams.Text = 0.ToString
                        Case 0.125
                            cmbSeams.Text = 0.3.ToString
                        Case 0.25
                            cmbSeams.Text = 0.6.ToString

                        Case 0.375
                            cmbSeams.Text = 1.ToString
                        Case 0.5
                            cmbSeams.Text = 1.3.ToString
                        ' A stored seam of 0.64 or 0.625 gives the same text, 1.6, the sixth item
                        ' of the fixed list.
                        Case 0.64, 0.625
                            cmbSeams.Text = 1.6.ToString
                        Case 0.75
                            cmbSeams.Text = 2.ToString
                        Case 0.875
                            cmbSeams.Text = 2.5.ToString
                        Case 1
                            cmbSeams.Text = 3.ToString
                    End Select

            End Select

            '------------------------------------------------------------
            'Fill Stretch Combo Box
            '------------------------------------------------------------
            cmbStretch.Properties.Items.Clear()
            ' The eight stretch names go in a fixed order, so each position always holds the same
            ' name when this loader runs.
            cmbStretch.Properties.Items.Add("No Stretch")
            cmbStretch.Properties.Items.Add("Stretch Woven")
            cmbStretch.Properties.Items.Add("Stable")
            cmbStretch.Properties.Items.Add("Moderate")
            cmbStretch.Properties.Items.Add("Stretchy")
            cmbStretch.Properties.Items.Add("Super Stretchy")
            cmbStretch.Properties.Items.Add("2-Way Stretch")
            cmbStretch.Properties.Items.Add("4-Way Stretch")

            ' The text is always reset to "No Stretch". No stored stretch value is read here, so
            ' an earlier choice is not restored.
            cmbStretch.Text = "No Stretch"

        Catch ex As Exception
            'error routine
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The method name comes from reflection, so the report stays right if the sub is
            ' renamed. Any exception ends the filling, and every box after the failing one keeps
            ' its earlier items and text.
            GeneralError(strProc, ex)

        End Try

    End Sub

    '************************************************************************************
    'Sub: LoadMenSloperComboBoxes()
    '
    'Description: This sub loads the appropriate values into the combo boxes for the
    '             Men's Slopper
    '
    'Parameters:
    '
    'Returns: None
    '************************************************************************************
    Friend Sub LoadMenSloperComboBoxes()

        ' This loader writes back only FinLength. LowWaist and FacingWidth are shown as stored,
        ' zero included.
        Dim dblCountValue As Double = 0


        ' As in the women's loader, one Try covers every block below. No default is written before
        ' the Try here, so udtSetting changes only if the FinLength clamp has run before a
        ' failure.
        Try

            'set direct edit for chest lines
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            ' The spin editors are filled first in this loader, before any combo box, with the raw
            ' stored values in both unit modes.
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString

            'set tummy adjustment slightly below fullest point
            cmbTummyAdj.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    cmbTummyAdj.Properties.Items.Clear()
                    dblCountValue = 0
                    ' Tummy adjustment runs from 0 to 15 inches in halves, 31 items.
                    Do Until dblCountValue > 15
                        cmbTummyAdj.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.5
                    Loop
                    ' The inch text is the raw stored TummyAdj, so a value off the half-inch grid
                    ' is still shown.
                    cmbTummyAdj.Text = udtSetting.TummyAdj.ToString
                Case 1
                    cmbTummyAdj.Properties.Items.Clear()
                    dblCountValue = 0
                    ' The centimetre items are not rounded, so they show values such as 0.625 and
                    ' 1.875; 65 items in all.
                    Do Until dblCountValue > 40
                        cmbTummyAdj.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.625
                    Loop
                    ' The text rounds to udtGlobal.RoundUnits places while the items are unrounded
                    ' 0.625 steps, so the text and the items can be formatted differently.
                    cmbTummyAdj.Text = Math.Round((udtSetting.TummyAdj * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'fill pants hem move amount combo box
            cmbPantHemMove.Properties.Items.Clear()
            ' Pant hem move uses the same ranges as the women's loader: -2 to 2 in quarters, or -5
            ' to 5 in 0.625 steps rounded to one place, 17 items each.
            Select Case udtGlobal.iUnits

                'Inches
                Case 0
                    dblCountValue = -2
                    Do Until dblCountValue > 2
                        cmbPantHemMove.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbPantHemMove.Text = udtSetting.PantHemMove.ToString
                    'centimeters
                Case 1
                    dblCountValue = -5
                    Do Until dblCountValue > 5
                        cmbPantHemMove.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbPantHemMove.Text = (Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)

            End Select

            'fill shoulder dart length combo box
            cmbBShoulderDartLen.Properties.Items.Clear()
            ' The shoulder dart length ranges match the women's loader: 2 to 5 in quarters, or 5
            ' to 12.5 in 0.625 steps, 13 items each.
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = 2
                    Do Until dblCountValue > 5
                        cmbBShoulderDartLen.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbBShoulderDartLen.Text = udtSetting.BShoulderDartLength.ToString

                    'centimeters
                Case 1
                    dblCountValue = 5
                    Do Until dblCountValue > 12.5
                        cmbBShoulderDartLen.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbBShoulderDartLen.Text = (Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)
            End Select

            'fill dart width combo box
            cmbDartWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits

                'Inches
                Case 0

                    ' The dart width list runs from 0.25 to 3 in quarters, 12 items. It starts
                    ' above zero, so zero is not one of the choices.
                    dblCountValue = 0.25
                    Do Until dblCountValue > 3
                        cmbDartWidth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbDartWidth.Text = udtSetting.DartWidth.ToString
                    'centimeters
                Case 1
                    ' The dart width items are not rounded here, so steps show three decimals,
                    ' such as 0.625 and 1.875.
                    dblCountValue = 0.625
                    Do Until dblCountValue > 7.5
                        cmbDartWidth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.625
                    Loop
                    ' The text is scaled and left unrounded, in the same unrounded form as the
                    ' centimetre items.
                    cmbDartWidth.Text = (udtSetting.DartWidth * udtGlobal.dUnits).ToString
            End Select

            'fill length and inseam length combo boxes
            cmbLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' Same length range and FinLength clamp as the women's loader. Cb 16.4,
                    ' HipDepth 8 and KneeDepth 22 give 19 to 34.
                    Dim intMinLength As Integer = (CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Dim intMaxLength As Integer = CInt(udtMeas.Cb) + CInt(udtSetting.KneeDepth - 4)
                    ' Following the worked numbers above, the counter starts at 19 and stops after
                    ' 34, 16 whole-inch items.
                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 1
                    Loop

                    ' FinLength is lowered to KneeDepth - 5 when it passes CInt(KneeDepth - 4),
                    ' and the change stays in udtSetting.
                    If (CInt(udtMeas.Cb) + udtSetting.FinLength) > (CInt(udtMeas.Cb) + CInt(udtSetting.KneeDepth - 4)) Then
                        udtSetting.FinLength = udtSetting.KneeDepth - 5
                    End If
                    cmbLength.Text = CInt(udtMeas.Cb + udtSetting.FinLength).ToString

                    'centimeters
                Case 1
                    ' The centimetre bounds scale each whole inch sum before CInt, and the list
                    ' then steps by 3 from the rounded minimum.
                    Dim intMinLength As Integer = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Dim intMaxLength As Integer = CInt((udtMeas.Cb + (udtSetting.KneeDepth - 4)) * udtGlobal.dUnits)

                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 3
                    Loop
                    ' The clamp compares the unscaled inch sums, each rounded with CInt, so it
                    ' picks the same case as the inch branch.
                    If (CInt(udtMeas.Cb + udtSetting.FinLength) > CInt(udtMeas.Cb + (udtSetting.KneeDepth - 4))) Then
                        udtSetting.FinLength = udtSetting.KneeDepth - 5
                    End If
                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            End Select

            'fill pants inseam length combo box
            cmbInseamLength.Properties.Items.Clear()
            ' The inseam list uses giInseam plus or minus 4, as the other loaders do.
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMinLength As Integer = giInseam - 4
                    Dim intMaxLength As Integer = giInseam + 4
                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbInseamLength.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbInseamLength.Text = udtSetting.PantsFinLength.ToString

                    'centimeters
                Case 1
                    Dim intMinLength As Integer = CInt((giInseam - 4) * udtGlobal.dUnits)
                    Dim intMaxLength As Integer = CInt((giInseam + 4) * udtGlobal.dUnits)

                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbInseamLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 3
                    Loop
                    cmbInseamLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            End Select

            'fill shoulder height adjustment combo box
            cmbShoulderHeight.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' Men's shoulder height runs from -1 to 1.25 in quarters, 10 items.
                    dblCountValue = -1
                    Do Until dblCountValue > 1.25
                        cmbShoulderHeight.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    ' The text here is multiplied by udtGlobal.dUnits in the inch branch as well.
                    cmbShoulderHeight.Text = (udtSetting.ShoulderHeight * udtGlobal.dUnits).ToString
                    'centimeters
                Case 1
                    ' From -2.5 to 3.125 in 0.625 steps gives 10 items, the same count as the inch
                    ' list. Rounded they read -2.5, -1.9, -1.2, -0.6, 0, 0.6, 1.2, 1.9, 2.5 and
                    ' 3.1.
                    dblCountValue = -2.5
                    Do Until dblCountValue > 3.125
                        cmbShoulderHeight.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    ' The text is scaled but not rounded, so it can carry more places than the
                    ' one-place items.
                    cmbShoulderHeight.Text = (udtSetting.ShoulderHeight * udtGlobal.dUnits).ToString
            End Select

            'fill shoulder amount combo box
            cmbShoulderLength.Properties.Items.Clear()
            ' The men's shoulder length list is wider and coarser than the women's: -2 to 2 in
            ' quarters, 17 items.
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = -2
                    Do Until dblCountValue > 2
                        cmbShoulderLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbShoulderLength.Text = udtSetting.ShoulderLength.ToString
                    'centimeters
                Case 1
                    ' The centimetre items are unrounded 0.625 steps from -5 to 5, 17 items.
                    dblCountValue = -5
                    Do Until dblCountValue > 5
                        cmbShoulderLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.625
                    Loop
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
            End Select

            'fill shoulder point adjustment combo box
            cmbShoulderPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' Shoulder point uses the same ranges as the women's loader, with unrounded
                    ' centimetre items.
                    dblCountValue = -2
                    Do Until dblCountValue > 2
                        cmbShoulderPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbShoulderPoint.Text = udtSetting.ShoulderPoint.ToString
                    'centimeters
                Case 1
                    dblCountValue = -5
                    Do Until dblCountValue > 5
                        cmbShoulderPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.625
                    Loop
                    cmbShoulderPoint.Text = (udtSetting.ShoulderPoint * udtGlobal.dUnits).ToString
            End Select

            'fill hip depth combo box
            cmbHipDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMaxHipDepth As Double = gdCrotchDepth
                    dblCountValue = 2
                    ' Example: a gdCrotchDepth of 10 gives 2, 3 and on to 10, 9 items. A
                    ' fractional crotch depth such as 9.5 stops the list at 9.
                    Do Until dblCountValue > intMaxHipDepth
                        cmbHipDepth.Properties.Items.Add(dblCountValue)
                        ' Men's hip depth steps by whole inches from 2 up to gdCrotchDepth.
                        dblCountValue += 1
                    Loop
                    cmbHipDepth.Text = modUtilties.RoundQtr(udtSetting.HipDepth).ToString

                    'centimeters
                Case 1
                    ' The centimetre list also steps by whole units, from 5 up to the scaled
                    ' depth. The women's and children's loaders step by 2 here.
                    Dim intMinHipDepth As Double = gdCrotchDepth * udtGlobal.dUnits
                    dblCountValue = 5
                    Do Until dblCountValue > intMinHipDepth
                        cmbHipDepth.Properties.Items.Add(dblCountValue)
                        ' The centimetre list steps by 1 from 5 up to the scaled crotch depth.
                        dblCountValue += 1
                    Loop
                    cmbHipDepth.Text = modUtilties.RoundQtr(udtSetting.HipDepth * udtGlobal.dUnits).ToString

            End Select

            'Fill armhole combo box
            cmbArmhole.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = -2
                    Do Until dblCountValue > 4
                        cmbArmhole.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    ' The men's armhole text reads Armdrop, where the women's and children's
                    ' loaders read ArmDropSetting.
                    cmbArmhole.Text = udtSetting.Armdrop.ToString

                    'centimeters
                Case 1
                    cmbArmhole.Properties.Items.Clear()
                    dblCountValue = -5
                    Do Until dblCountValue > 10
                        cmbArmhole.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    ' The text is Armdrop scaled and rounded to one place, matching the format of
                    ' the items.
                    cmbArmhole.Text = Math.Round((udtSetting.Armdrop * udtGlobal.dUnits), 1).ToString
            End Select

            'Fill Hip Shape combo box
            cmbHipShape.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = 0
                    ' Hip shape uses the same ranges as the women's loader: 0 to 10 in quarters,
                    ' or 0 to 25 in whole units.
                    Do Until dblCountValue > 10.0#
                        cmbHipShape.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbHipShape.Text = udtSetting.HipShape.ToString

                    'centimeters
                Case 1
                    dblCountValue = 0
                    Do Until dblCountValue > 25
                        cmbHipShape.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 1
                    Loop
                    cmbHipShape.Text = (Math.Round((udtSetting.HipShape * udtGlobal.dUnits), 1)).ToString
            End Select

            'fill lowwaist combo box
            cmbLowWaist.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The men's range is WaistCir plus or minus 5 in quarters, 41 items. There is
                    ' no zero default here, so an unset LowWaist shows as 0.
                    Dim intMinLowWaist As Double = udtMeas.WaistCir - 5
                    ' Example: WaistCir 32 gives 27 to 37 in quarters.
                    Dim intMaxLowWaist As Double = udtMeas.WaistCir + 5
                    dblCountValue = intMinLowWaist
                    Do Until dblCountValue > intMaxLowWaist
                        cmbLowWaist.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbLowWaist.Text = udtSetting.LowWaist.ToString

                    'centimeters
                Case 1
                    ' The centimetre range is WaistCir plus or minus 5, scaled. Its items step by
                    ' 1 from the scaled start and are rounded to one place.
                    Dim intMinLowWaist As Double = (udtMeas.WaistCir - 5) * udtGlobal.dUnits
                    Dim intMaxLowWaist As Double = (udtMeas.WaistCir + 5) * udtGlobal.dUnits
                    dblCountValue = intMinLowWaist
                    Do Until dblCountValue > intMaxLowWaist
                        cmbLowWaist.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbLowWaist.Text = Math.Round((udtSetting.LowWaist * udtGlobal.dUnits), 1).ToString

            End Select

            'Fill Side to Side combo box
            cmbSsMove.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -2
                    ' The men's side-to-side list steps by quarters, -2 to 2, 17 items. The
                    ' women's and children's lists use eighths.
                    Do Until dblCountValue > 2
                        cmbSsMove.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbSsMove.Text = udtSetting.SSMove.ToString

                Case 1
                    'centimeters
                    dblCountValue = -5
                    ' The centimetre list runs from -5 to 5 in halves, 21 items.
                    Do Until dblCountValue > 5
                        cmbSsMove.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    cmbSsMove.Text = Math.Round((udtSetting.SSMove * udtGlobal.dUnits), 1).ToString
            End Select

            'fill center front drop amount combo box
            cmbCfDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The centre front, centre back and side seam drops all run from -3 up to two
                    ' thirds of gdCrotchDepth in quarters, as in the other loaders.
                    Dim intMaxCFDrop As Double = gdCrotchDepth / 1.5
                    dblCountValue = -3
                    Do Until dblCountValue > intMaxCFDrop
                        cmbCfDrop.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCfDrop.Text = udtSetting.CfDrop.ToString

                    'centimeters
                Case 1
                    ' In centimetres the list starts at -7 and adds whole units up to the scaled
                    ' two-thirds limit.
                    Dim intMaxCFDrop As Double = (gdCrotchDepth / 1.5 * udtGlobal.dUnits)
                    dblCountValue = -7
                    Do Until dblCountValue > intMaxCFDrop
                        cmbCfDrop.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbCfDrop.Text = Math.Round((udtSetting.CfDrop * udtGlobal.dUnits), 1).ToString
            End Select

            'fill center back drop amount combo box
            cmbCbDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMaxCbdrop As Double = gdCrotchDepth / 1.5
                    dblCountValue = -3
                    Do Until dblCountValue > intMaxCbdrop
                        cmbCbDrop.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCbDrop.Text = udtSetting.CbDrop.ToString

                    'centimeters
                Case 1
                    Dim intMaxCbdrop As Double = (gdCrotchDepth / 1.5 * udtGlobal.dUnits)
                    dblCountValue = -7
                    Do Until dblCountValue > intMaxCbdrop
                        cmbCbDrop.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 1
                    Loop
                    cmbCbDrop.Text = Math.Round((udtSetting.CbDrop * udtGlobal.dUnits), 1).ToString
            End Select

            'fill side seam drop amount combo box
            cmbSsDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMaxSSDrop As Double = gdCrotchDepth / 1.5
                    dblCountValue = -3
                    Do Until dblCountValue > intMaxSSDrop
                        cmbSsDrop.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbSsDrop.Text = udtSetting.SsDrop.ToString

                    'centimeters
                Case 1
                    Dim intMaxSSDrop As Double = (gdCrotchDepth / 1.5 * udtGlobal.dUnits)
                    dblCountValue = -7
                    Do Until dblCountValue > intMaxSSDrop
                        cmbSsDrop.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 1
                    Loop
                    cmbSsDrop.Text = Math.Round((udtSetting.SsDrop * udtGlobal.dUnits), 1).ToString
            End Select

            'fill front crotch extension amount combo box
            cmbFCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    ' The front and back crotch extension ranges match the other loaders: -1 to 3
                    ' in quarters, or -2.5 to 7.5 in halves.
                    Do Until dblCountValue > 3.0#
                        cmbFCrotchExt.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFCrotchExt.Text = udtSetting.FCrotchExt.ToString
                Case 1
                    'Centimeters
                    dblCountValue = -2.5
                    Do Until dblCountValue > 7.5
                        cmbFCrotchExt.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    cmbFCrotchExt.Text = Math.Round((udtSetting.FCrotchExt * udtGlobal.dUnits), 1).ToString
            End Select

            'fill back crotch extension amount combo box
            cmbBCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    Do Until dblCountValue > 3.0#
                        cmbBCrotchExt.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbBCrotchExt.Text = udtSetting.BCrotchExt.ToString
                Case 1
                    'Centimeters
                    dblCountValue = -2.5
                    Do Until dblCountValue > 7.5
                        cmbBCrotchExt.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    cmbBCrotchExt.Text = Math.Round((udtSetting.BCrotchExt * udtGlobal.dUnits), 1).ToString
            End Select

            'fill front & back dart position from center front & center back combo boxes
            cmbFDartPosition.Properties.Items.Clear()
            cmbBDartPosition.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = 1
                    ' One loop fills both dart position lists, 1 to 8 in quarters, 29 items each.
                    Do Until dblCountValue > 8
                        cmbFDartPosition.Properties.Items.Add(dblCountValue)
                        cmbBDartPosition.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFDartPosition.Text = udtSetting.FDartPosition.ToString
                    cmbBDartPosition.Text = udtSetting.BDartPosition.ToString
                    'centimeters
                Case 1
                    dblCountValue = 2.5
                    Do Until dblCountValue > 20
                        cmbFDartPosition.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        cmbBDartPosition.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbFDartPosition.Text = (Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, 1).ToString)
                    cmbBDartPosition.Text = (Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, 1).ToString)
            End Select

            '------------------------------------------------------------
            'Fill Neck Combo Boxes
            '------------------------------------------------------------
            'Neck Depth

            cmbFNeckDepth.Properties.Items.Clear()
            cmbBNeckDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -0.5
                    ' The inch neck depth runs from -0.5 to 1.5 in eighths, 17 items, shared by
                    ' front and back.
                    Do Until dblCountValue > 1.5
                        cmbFNeckDepth.Properties.Items.Add(dblCountValue)
                        cmbBNeckDepth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString
                    cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
                Case 1
                    'centimeters
                    dblCountValue = -1.25
                    ' The men's centimetre neck depth has fixed bounds, -1.25 to 3.75 in 0.625
                    ' steps, 9 items. The women's and children's lists instead scale their bounds
                    ' with udtGlobal.dUnits.
                    Do Until dblCountValue > 3.75
                        cmbFNeckDepth.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        cmbBNeckDepth.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue += 0.625
                    Loop
                    cmbFNeckDepth.Text = Math.Round((udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    cmbBNeckDepth.Text = Math.Round((udtSetting.BNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'Fill neck width combo box
            cmbNeckWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0.25
                    ' The men's inch neck width runs from 0.25 to 2 in eighths, 15 items.
                    Do Until dblCountValue > 2.0#
                        cmbNeckWidth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbNeckWidth.Text = udtSetting.NeckWidth.ToString
                Case 1
                    'centimeters
                    dblCountValue = 0.625
                    ' The centimetre neck width runs from 0.625 to 5 in 0.625 steps, 8 items, with
                    ' a fixed start.
                    Do Until dblCountValue > 5.0#
                        cmbNeckWidth.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue += 0.625
                    Loop
                    cmbNeckWidth.Text = Math.Round((udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'Fill neck Point combo box
            cmbNeckPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    ' The men's neck point steps by quarters, -1 to 1, 9 items. The other loaders
                    ' use eighths.
                    Do Until dblCountValue > 1.0#
                        cmbNeckPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbNeckPoint.Text = udtSetting.NeckPoint.ToString
                Case 1
                    'centimeters
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbNeckPoint.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue += 0.625
                    Loop
                    cmbNeckPoint.Text = Math.Round((udtSetting.NeckPoint * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            ' fill side arm point to back arm point combo box
            cmbSideArmPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    ' Side arm point uses the same nine-item ranges in both units as the women's
                    ' override block.
                    Do Until dblCountValue > 1.0#
                        cmbSideArmPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbSideArmPoint.Text = udtSetting.SideArmPoint.ToString
                Case 1
                    'centimeters
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbSideArmPoint.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbSideArmPoint.Text = Math.Round((udtSetting.SideArmPoint * udtGlobal.dUnits), 1).ToString
            End Select

            'fillsetting crotch width combo box
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' As in the women's loader, this Clear sits inside each Case, so an unknown
                    ' iUnits leaves the earlier items.
                    cmbCrotchWidth.Properties.Items.Clear()
                    dblCountValue = 1
                    Do Until dblCountValue > 4
                        cmbCrotchWidth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbCrotchWidth.Text = udtSetting.CrotchWidth.ToString
                    'centimeters
                Case 1
                    cmbCrotchWidth.Properties.Items.Clear()
                    dblCountValue = 2.5
                    Do Until dblCountValue > 10
                        cmbCrotchWidth.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    ' Here the text rounds to one place, matching the one-place items. The women's
                    ' loader rounds this text to udtGlobal.RoundUnits places.
                    cmbCrotchWidth.Text = (Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, 1)).ToString
            End Select
            'set wild cut checkbox for pants
            chkWildCut.Checked = udtStyle.WildCut
            'fill Crotch Ease amount combo box
            cmbCrotchEase.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0
                    ' Crotch ease runs from 0 to 2 in quarters, 9 items, or from 0 to 5 in 0.625
                    ' steps in centimetres.
                    Do Until dblCountValue > 2
                        cmbCrotchEase.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCrotchEase.Text = udtSetting.CrotchEase.ToString
                Case 1
                    'centimeters
                    dblCountValue = 0
                    Do Until dblCountValue > 5
                        cmbCrotchEase.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbCrotchEase.Text = (Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)
            End Select

            '------------------------------------------------------------
            'Fill Chest and Waist Ease Combo Boxes
            '------------------------------------------------------------
            cmbChestEase.Properties.Items.Clear()
            cmbWaistEase.Properties.Items.Clear()
            cmbHipEase.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0
                    ' Chest and hip ease share one loop, so both lists hold the same 0 to 6 in
                    ' halves, 13 items.
                    Do Until dblCountValue > 6
                        cmbChestEase.Properties.Items.Add(dblCountValue)
                        cmbHipEase.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.5
                    Loop

                    dblCountValue = 0
                    ' Waist ease runs from 0 to 4 in quarters, 17 items, in its own loop.
                    Do Until dblCountValue > 4
                        cmbWaistEase.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop

                    cmbChestEase.Text = udtSetting.ChestEase.ToString
                    cmbWaistEase.Text = udtSetting.WaistEase.ToString
                    cmbHipEase.Text = udtSetting.HipEase.ToString
                Case 1
                    'centimeters
                    dblCountValue = 0
                    ' One centimetre loop fills chest and hip, 0 to 15 in 1.25 steps, 13 items
                    ' each, rounded to one place.
                    Do Until dblCountValue > 15
                        cmbChestEase.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        cmbHipEase.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 1.25
                    Loop

                    dblCountValue = 0
                    Do Until dblCountValue > 10
                        cmbWaistEase.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop

                    ' These ease texts round to one place. The women's and children's loaders use
                    ' udtGlobal.RoundUnits for the same texts.
                    cmbChestEase.Text = Math.Round((udtSetting.ChestEase * udtGlobal.dUnits), 1).ToString
                    cmbWaistEase.Text = Math.Round((udtSetting.WaistEase * udtGlobal.dUnits), 1).ToString
                    cmbHipEase.Text = Math.Round((udtSetting.HipEase * udtGlobal.dUnits), 1).ToString

            End Select

            'fill lower front and back dart length combo boxes
            cmbFLDartLength.Properties.Items.Clear()
            cmbBLDartLength.Properties.Items.Clear()
            cmbFUDartLength.Properties.Items.Clear()
            cmbBUDartLength.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    Dim intLMaxLength As Double = udtSetting.HipDepth
                    ' The lower dart lengths run from 2 up to the stored HipDepth in quarters, as
                    ' in the women's loader. A HipDepth under 2 leaves both lists empty.
                    dblCountValue = 2
                    Do Until dblCountValue > intLMaxLength
                        cmbFLDartLength.Properties.Items.Add(dblCountValue)
                        cmbBLDartLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFLDartLength.Text = udtSetting.LFDartLength.ToString
                    cmbBLDartLength.Text = udtSetting.LBDartLength.ToString

                    ' Men's upper dart lengths run from 3 to 12 inches in quarters, 37 items.
                    dblCountValue = 3
                    Do Until dblCountValue > 12.0#
                        cmbFUDartLength.Properties.Items.Add(dblCountValue)
                        cmbBUDartLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFUDartLength.Text = udtSetting.UFDartLength.ToString
                    cmbBUDartLength.Text = udtSetting.UBDartLength.ToString

                    'centimeters
                Case 1
                    ' The centimetre lower lists run from 5 to the scaled HipDepth in 0.625 steps,
                    ' rounded to one place.
                    Dim intLMaxLength As Double = udtSetting.HipDepth * udtGlobal.dUnits
                    dblCountValue = 5
                    Do Until dblCountValue > intLMaxLength
                        cmbFLDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        cmbBLDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, 1).ToString
                    cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, 1).ToString

                    ' The centimetre range is 7.5 to 30 in 0.625 steps, rounded to one place.
                    dblCountValue = 7.5
                    Do Until dblCountValue > 30
                        cmbFUDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        cmbBUDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, 1).ToString
                    cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, 1).ToString
            End Select

            '------------------------------------------------------------
            'Fill Seam Allowance Combo Box
            '------------------------------------------------------------
            cmbSeams.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0
                    ' Seam allowances in inches run from 0 to 1.25 in eighths, 11 items, the same
                    ' as the other loaders.
                    Do Until dblCountValue > 1.25
                        cmbSeams.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 0.125
                    Loop
                    cmbSeams.Text = udtSetting.SeamAll.ToString

                Case 1
                    'centimeters-Translate inches to centimeters

                    cmbSeams.Properties.Items.Add(0)
                    ' The centimetre seam list is the same fixed nine values used by the women's
                    ' and children's loaders.
                    cmbSeams.Properties.Items.Add(0.3)
                    cmbSeams.Properties.Items.Add(0.6)
                    cmbSeams.Properties.Items.Add(1)
                    cmbSeams.Properties.Items.Add(1.3)
                    cmbSeams.Properties.Items.Add(1.6)
                    cmbSeams.Properties.Items.Add(2)
                    cmbSeams.Properties.Items.Add(2.5)
                    cmbSeams.Properties.Items.Add(3)

                    ' Same exact-match mapping as the women's loader. Sizes outside these nine
                    ' leave the text unchanged.
                    Select Case udtSetting.SeamAll
                        Case 0
                            cmbSeams.Text = 0.ToString
                        Case 0.125
                            cmbSeams.Text = 0.3.ToString
                        Case 0.25
                            cmbSeams.Text = 0.6.ToString

                        Case 0.375
                            cmbSeams.Text = 1.ToString
                        Case 0.5
                            cmbSeams.Text = 1.3.ToString
                        Case 0.64, 0.625
                            cmbSeams.Text = 1.6.ToString
                        Case 0.75
                            cmbSeams.Text = 2.ToString
                        Case 0.875
                            cmbSeams.Text = 2.5.ToString
                        Case 1
                            cmbSeams.Text = 3.ToString
                    End Select

            End Select

            '------------------------------------------------------------
            'Fill Stretch Combo Box
            '------------------------------------------------------------
            cmbStretch.Properties.Items.Clear()
            cmbStretch.Properties.Items.Add("No Stretch")
            cmbStretch.Properties.Items.Add("Stretch Woven")
            cmbStretch.Properties.Items.Add("Stable")
            cmbStretch.Properties.Items.Add("Moderate")
            cmbStretch.Properties.Items.Add("Stretchy")
            cmbStretch.Properties.Items.Add("Super Stretchy")
            ' Position 6 holds "Ribbing" here, where the women's and children's lists hold "2-Way
            ' Stretch". An index into this list therefore means a different fabric depending on
            ' which loader ran last.
            cmbStretch.Properties.Items.Add("Ribbing")
            cmbStretch.Properties.Items.Add("4-Way Stretch")
            ' The stretch text is reset to "No Stretch", which is the first item in all three
            ' loaders.
            cmbStretch.Text = "No Stretch"


        Catch ex As Exception
            'error routine
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' GeneralError receives the sub name found by reflection and the exception. No block
            ' after the failing one runs.
            GeneralError(strProc, ex)
        End Try

    End Sub

    '************************************************************************************
    'Sub: LoadChildrenSloperComboBoxes
    '
    'Description: This sub is used to load the combo boxes for the Pre-School Sloper
    '
    'Parameters:
    '
    'Returns: None
    '************************************************************************************
    Friend Sub LoadChildrenSloperComboBoxes()

        ' This loader writes back FacingWidth, FinLength and LowWaist.
        Dim dblCountValue As Double = 0

        ' A zero facing width becomes 2 before the Try, so the default is applied even if a list
        ' fails.
        If udtSetting.FacingWidth = 0 Then udtSetting.FacingWidth = 2
        ' The Try covers every block. This loader sets no bra cup, bust cup, dart point, pant hem,
        ' shoulder dart, dart override, dart width or tummy values, nor the side waist and side
        ' hip points. It never touches the upper dart length boxes, so all of these keep what an
        ' earlier fill left.
        Try
            'fill length and inseam length combo boxes
            cmbLength.Properties.Items.Clear()
            ' The length block comes first here, so the FinLength clamp runs before any other list
            ' is filled.
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' Same length range as the women's loader, rounded to even on assignment to
                    ' the Integer.
                    Dim intMinLength As Integer = (CInt(udtMeas.Cb) + udtSetting.HipDepth / 3)
                    Dim intMaxLength As Integer = CInt(udtMeas.Cb) + CInt(udtSetting.KneeDepth - 4)
                    ' The counter starts at the rounded minimum and adds whole inches up to the
                    ' rounded maximum.
                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 1
                    Loop

                    ' FinLength is lowered to KneeDepth - 5 when it passes CInt(KneeDepth - 4),
                    ' and the change stays in udtSetting.
                    If (CInt(udtMeas.Cb) + udtSetting.FinLength) > (CInt(udtMeas.Cb) + CInt(udtSetting.KneeDepth - 4)) Then
                        udtSetting.FinLength = udtSetting.KneeDepth - 5
                    End If
                    cmbLength.Text = CInt(udtMeas.Cb + udtSetting.FinLength).ToString

                    'centimeters
                Case 1
                    Dim intMinLength As Integer = CInt((udtMeas.Cb + udtSetting.HipDepth / 3) * udtGlobal.dUnits)
                    Dim intMaxLength As Integer = CInt((udtMeas.Cb + (udtSetting.KneeDepth - 4)) * udtGlobal.dUnits)

                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 3
                    Loop
                    ' The clamp compares unscaled inch sums, so the centimetre mode picks the same
                    ' case as the inch mode.
                    If (CInt(udtMeas.Cb + udtSetting.FinLength) > CInt(udtMeas.Cb + (udtSetting.KneeDepth - 4))) Then
                        udtSetting.FinLength = udtSetting.KneeDepth - 5
                    End If
                    cmbLength.Text = CInt((udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            End Select

            'fill pants inseam length combo box
            cmbInseamLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMinLength As Integer = giInseam - 4
                    Dim intMaxLength As Integer = giInseam + 4
                    ' Inseam items are whole numbers from giInseam - 4 to giInseam + 4.
                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbInseamLength.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbInseamLength.Text = udtSetting.PantsFinLength.ToString

                    'centimeters
                Case 1
                    Dim intMinLength As Integer = CInt((giInseam - 4) * udtGlobal.dUnits)
                    Dim intMaxLength As Integer = CInt((giInseam + 4) * udtGlobal.dUnits)

                    dblCountValue = intMinLength
                    Do Until dblCountValue > intMaxLength
                        cmbInseamLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 3
                    Loop
                    ' The text is CInt of the scaled PantsFinLength, a whole number, which need
                    ' not be on the 3-step grid.
                    cmbInseamLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            End Select

            'fill shoulder height adjustment combo box
            cmbShoulderHeight.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' Children's shoulder height runs from -0.25 to 0.5 in eighths, 7 items.
                    dblCountValue = -0.25
                    Do Until dblCountValue > 0.5
                        cmbShoulderHeight.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbShoulderHeight.Text = udtSetting.ShoulderHeight.ToString
                    'centimeters
                Case 1
                    ' The centimetre list runs from -2 to 2 in halves, 9 items, while the inch
                    ' list has 7.
                    dblCountValue = -2
                    Do Until dblCountValue > 2
                        cmbShoulderHeight.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    ' The text is scaled without rounding.
                    cmbShoulderHeight.Text = (udtSetting.ShoulderHeight * udtGlobal.dUnits).ToString
            End Select

            'fill shoulder point adjustment combo box
            cmbShoulderPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = -1
                    ' The children's shoulder point runs from -1 to 1 in eighths, 17 items.
                    Do Until dblCountValue > 1
                        cmbShoulderPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbShoulderPoint.Text = udtSetting.ShoulderPoint.ToString
                    'centimeters
                Case 1
                    ' The centimetre list runs from -2.5 to 2.5 in halves, 11 items, unrounded.
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbShoulderPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.5
                    Loop
                    cmbShoulderPoint.Text = (udtSetting.ShoulderPoint * udtGlobal.dUnits).ToString
            End Select

            'fill shoulder amount combo box
            cmbShoulderLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = -1
                    ' Shoulder length uses the same -1 to 1 eighth steps as the shoulder point
                    ' box.
                    Do Until dblCountValue > 1
                        cmbShoulderLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbShoulderLength.Text = udtSetting.ShoulderLength.ToString
                    'centimeters
                Case 1
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbShoulderLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.5
                    Loop
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
            End Select

            'fillsetting crotch width combo box
            cmbCrotchWidth.Properties.Items.Clear()
            ' Here the crotch width list is cleared before the unit test, as most other blocks
            ' are.
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = 1
                    ' The children's inch list runs from 1 to 4 in quarters, 13 items, the same
                    ' count as the centimetre list. The women's and men's inch lists use eighths.
                    Do Until dblCountValue > 4
                        cmbCrotchWidth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCrotchWidth.Text = udtSetting.CrotchWidth.ToString
                    'centimeters
                Case 1
                    dblCountValue = 2.5
                    Do Until dblCountValue > 10
                        cmbCrotchWidth.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbCrotchWidth.Text = (Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, 1)).ToString
            End Select

            'fill hip depth combo box
            cmbHipDepth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMaxHipDepth As Double = gdCrotchDepth
                    dblCountValue = 2
                    ' Hip depth runs from 2 to gdCrotchDepth in quarters, as in the women's
                    ' loader.
                    Do Until dblCountValue > intMaxHipDepth
                        cmbHipDepth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbHipDepth.Text = modUtilties.RoundQtr(udtSetting.HipDepth).ToString

                    'centimeters
                Case 1
                    Dim intMinHipDepth As Double = gdCrotchDepth * udtGlobal.dUnits
                    dblCountValue = 5
                    ' The centimetre counter steps by 2 from 5, giving odd whole numbers up to the
                    ' scaled crotch depth.
                    Do Until dblCountValue > intMinHipDepth
                        cmbHipDepth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 2
                    Loop
                    cmbHipDepth.Text = modUtilties.RoundQtr(udtSetting.HipDepth * udtGlobal.dUnits).ToString

            End Select

            'Fill armhole combo box
            cmbArmhole.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = -2
                    ' The armhole list runs from -2 to 4 in quarters, 25 items, with its text read
                    ' from ArmDropSetting.
                    Do Until dblCountValue > 4
                        cmbArmhole.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbArmhole.Text = udtSetting.ArmDropSetting.ToString

                    'centimeters
                Case 1
                    cmbArmhole.Properties.Items.Clear()
                    dblCountValue = -5
                    Do Until dblCountValue > 10
                        cmbArmhole.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbArmhole.Text = Math.Round((udtSetting.ArmDropSetting * udtGlobal.dUnits), 1).ToString
            End Select

            'Fill Chest, Crotch and Compass controls with values
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            ' The spin editors get the raw stored values as strings in both unit modes.
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString

            'fill lowwaist combo box
            If udtSetting.LowWaist = 0 Then udtSetting.LowWaist = udtMeas.WaistCir
            ' The LowWaist default just above is written back to udtSetting before the list is
            ' built, as in the women's loader.
            cmbLowWaist.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMinLowWaist As Double = udtMeas.WaistCir - 10
                    ' The range is WaistCir plus or minus 10 in quarters.
                    Dim intMaxLowWaist As Double = udtMeas.WaistCir + 10
                    dblCountValue = intMinLowWaist
                    Do Until dblCountValue > intMaxLowWaist
                        cmbLowWaist.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbLowWaist.Text = udtSetting.LowWaist.ToString

                    'centimeters
                Case 1
                    Dim intMinLowWaist As Double = (udtMeas.WaistCir - 10) * udtGlobal.dUnits
                    ' The centimetre items step by 1 from the scaled start and are rounded to one
                    ' place.
                    Dim intMaxLowWaist As Double = (udtMeas.WaistCir + 10) * udtGlobal.dUnits
                    dblCountValue = intMinLowWaist
                    Do Until dblCountValue > intMaxLowWaist
                        cmbLowWaist.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbLowWaist.Text = Math.Round((udtSetting.LowWaist * udtGlobal.dUnits), 1).ToString
            End Select
            'fill Hip Shape combo box
            cmbHipShape.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = 0
                    ' Hip shape runs from 0 to 10 in quarters, 41 items.
                    Do Until dblCountValue > 10.0#
                        cmbHipShape.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbHipShape.Text = udtSetting.HipShape.ToString

                    'centimeters
                Case 1
                    dblCountValue = 0
                    ' The centimetre hip shape runs from 0 to 25 in whole units, 26 items.
                    Do Until dblCountValue > 25
                        cmbHipShape.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 1
                    Loop
                    cmbHipShape.Text = (Math.Round((udtSetting.HipShape * udtGlobal.dUnits), 1)).ToString
            End Select

            cmbSsMove.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -2
                    ' The children's side-to-side list runs from -2 to 2 in eighths, 33 items.
                    Do Until dblCountValue > 2
                        cmbSsMove.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbSsMove.Text = udtSetting.SSMove.ToString
                Case 1
                    'centimeters
                    dblCountValue = -5
                    ' The centimetre list runs from -5 to 5 in halves, 21 items.
                    Do Until dblCountValue > 5
                        cmbSsMove.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    cmbSsMove.Text = Math.Round((udtSetting.SSMove * udtGlobal.dUnits), 1).ToString
            End Select

            'fill center front drop amount combo box
            cmbCfDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    ' The upper limit is two thirds of gdCrotchDepth, as in the women's loader.
                    Dim intMaxCFDrop As Double = gdCrotchDepth / 1.5
                    dblCountValue = -3
                    ' The counter runs from -3 in quarters up to two thirds of gdCrotchDepth.
                    Do Until dblCountValue > intMaxCFDrop
                        cmbCfDrop.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCfDrop.Text = udtSetting.CfDrop.ToString

                    'centimeters
                Case 1
                    Dim intMaxCFDrop As Double = (gdCrotchDepth / 1.5 * udtGlobal.dUnits)
                    dblCountValue = -7
                    Do Until dblCountValue > intMaxCFDrop
                        cmbCfDrop.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbCfDrop.Text = Math.Round((udtSetting.CfDrop * udtGlobal.dUnits), 1).ToString
            End Select

            'fill center back drop amount combo box
            cmbCbDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    Dim intMaxCbdrop As Double = gdCrotchDepth / 1.5
                    dblCountValue = -3
                    ' The centre back drop repeats the centre front range and limit.
                    Do Until dblCountValue > intMaxCbdrop
                        cmbCbDrop.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCbDrop.Text = udtSetting.CbDrop.ToString

                    'centimeters
                Case 1
                    Dim intMaxCbdrop As Double = (gdCrotchDepth / 1.5 * udtGlobal.dUnits)
                    dblCountValue = -7
                    Do Until dblCountValue > intMaxCbdrop
                        cmbCbDrop.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbCbDrop.Text = Math.Round((udtSetting.CbDrop * udtGlobal.dUnits), 1).ToString
            End Select

            'fill side seam drop amount combo box
            cmbSsDrop.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intMaxSSDrop As Double = gdCrotchDepth / 1.5
                    dblCountValue = -3
                    ' The side seam drop repeats the same -3 start and two-thirds limit.
                    Do Until dblCountValue > intMaxSSDrop
                        cmbSsDrop.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbSsDrop.Text = udtSetting.SsDrop.ToString

                    'centimeters
                Case 1
                    Dim intMaxSSDrop As Double = (gdCrotchDepth / 1.5 * udtGlobal.dUnits)
                    dblCountValue = -7
                    Do Until dblCountValue > intMaxSSDrop
                        cmbSsDrop.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue = dblCountValue + 1
                    Loop
                    cmbSsDrop.Text = Math.Round((udtSetting.SsDrop * udtGlobal.dUnits), 1).ToString
            End Select

            'fill front crotch extension amount combo box
            cmbFCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    ' Front crotch extension runs from -1 to 3 in quarters, 17 items.
                    Do Until dblCountValue > 3.0#
                        cmbFCrotchExt.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFCrotchExt.Text = udtSetting.FCrotchExt.ToString
                Case 1
                    'Centimeters
                    dblCountValue = -2.5
                    Do Until dblCountValue > 7.5
                        cmbFCrotchExt.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    cmbFCrotchExt.Text = Math.Round((udtSetting.FCrotchExt * udtGlobal.dUnits), 1).ToString
            End Select

            'fill back crotch extension amount combo box
            cmbBCrotchExt.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    ' The back extension list mirrors the front one with its own loop.
                    Do Until dblCountValue > 3.0#
                        cmbBCrotchExt.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbBCrotchExt.Text = udtSetting.BCrotchExt.ToString
                Case 1
                    'Centimeters
                    dblCountValue = -2.5
                    Do Until dblCountValue > 7.5
                        cmbBCrotchExt.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.5
                    Loop
                    cmbBCrotchExt.Text = Math.Round((udtSetting.BCrotchExt * udtGlobal.dUnits), 1).ToString
            End Select


            'set wild cut checkbox for pants
            chkWildCut.Checked = udtStyle.WildCut


            '------------------------------------------------------------
            'Fill Overrides combo boxes
            '------------------------------------------------------------
            cmbSideArmPoint.Properties.Items.Clear()

            ' Side arm point is the only override box this loader fills. It runs from -1 to 1 in
            ' quarters, or nine rounded 0.625 steps in centimetres.
            Select Case udtGlobal.iUnits
                Case 0
                    dblCountValue = -1
                    Do Until dblCountValue > 1.0#
                        cmbSideArmPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbSideArmPoint.Text = udtSetting.SideArmPoint.ToString
                Case 1
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbSideArmPoint.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbSideArmPoint.Text = Math.Round((udtSetting.SideArmPoint * udtGlobal.dUnits), 1).ToString
            End Select

            '------------------------------------------------------------
            'Fill Chest and Waist Ease Combo Boxes
            '------------------------------------------------------------
            cmbChestEase.Properties.Items.Clear()
            cmbWaistEase.Properties.Items.Clear()
            cmbHipEase.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0
                    ' Children's chest ease runs 0 to 3 in halves (7 items) and waist ease 0 to 1
                    ' in quarters (5 items). Hip ease keeps the adult 0 to 6 range.
                    Do Until dblCountValue > 3
                        cmbChestEase.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 0.5
                    Loop

                    dblCountValue = 0
                    ' Waist ease runs from 0 to 1 in quarters, 5 items.
                    Do Until dblCountValue > 1
                        cmbWaistEase.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 0.25
                    Loop

                    dblCountValue = 0
                    ' Hip ease runs from 0 to 6 in halves, 13 items.
                    Do Until dblCountValue > 6
                        cmbHipEase.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 0.5
                    Loop

                    cmbChestEase.Text = udtSetting.ChestEase.ToString
                    cmbWaistEase.Text = udtSetting.WaistEase.ToString
                    cmbHipEase.Text = udtSetting.HipEase.ToString
                Case 1
                    'centimeters
                    dblCountValue = 0
                    ' The centimetre chest ease runs from 0 to 7.5 in 1.25 steps, 7 items, the
                    ' same count as the inch list.
                    Do Until dblCountValue > 7.5
                        cmbChestEase.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue = dblCountValue + 1.25
                    Loop

                    dblCountValue = 0
                    ' The centimetre waist ease runs from 0 to 2.5 in 0.625 steps, 5 items, again
                    ' matching the inch count.
                    Do Until dblCountValue > 2.5
                        cmbWaistEase.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue = dblCountValue + 0.625
                    Loop

                    dblCountValue = 0
                    ' The centimetre hip ease runs from 0 to 15 in 1.25 steps, 13 items.
                    Do Until dblCountValue > 15
                        cmbHipEase.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue = dblCountValue + 1.25
                    Loop

                    cmbChestEase.Text = Math.Round((udtSetting.ChestEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    cmbWaistEase.Text = Math.Round((udtSetting.WaistEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    cmbHipEase.Text = Math.Round((udtSetting.HipEase * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString

            End Select
            'fill front neck depth combo box
            cmbFNeckDepth.Properties.Items.Clear()
            cmbBNeckDepth.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -0.5
                    ' Front and back neck depth share one loop, -0.5 to 1.5 in eighths, 17 items.
                    Do Until dblCountValue > 1.5
                        cmbFNeckDepth.Properties.Items.Add(dblCountValue)
                        cmbBNeckDepth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbFNeckDepth.Text = udtSetting.FNeckDepth.ToString

                    'fill back neck depth combo box
                    cmbBNeckDepth.Text = udtSetting.BNeckDepth.ToString
                Case 1
                    'centimeters
                    dblCountValue = (-0.5 * udtGlobal.dUnits)
                    ' Both bounds scale with udtGlobal.dUnits while the step stays 0.125, as in
                    ' the women's loader.
                    Do Until dblCountValue > (udtGlobal.dUnits * 1.5)
                        cmbFNeckDepth.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        cmbBNeckDepth.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue += 0.125
                    Loop
                    cmbFNeckDepth.Text = Math.Round((udtSetting.FNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString

                    'fill back neck depth combo box
                    cmbBNeckDepth.Text = Math.Round((udtSetting.BNeckDepth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'fill neck width combo box
            cmbNeckWidth.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0.25
                    ' The children's inch neck width runs from 0.25 to 2 in eighths, 15 items.
                    Do Until dblCountValue > 2.0#
                        cmbNeckWidth.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbNeckWidth.Text = udtSetting.NeckWidth.ToString
                Case 1
                    'centimeters
                    dblCountValue = (0.25 * udtGlobal.dUnits)
                    ' The start scales with udtGlobal.dUnits while the end stays at 5 and the step
                    ' at 0.625, so the item count depends on the unit factor.
                    Do Until dblCountValue > 5.0#
                        cmbNeckWidth.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue += 0.625
                    Loop
                    cmbNeckWidth.Text = Math.Round((udtSetting.NeckWidth * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'fill neck point combo box
            cmbNeckPoint.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = -1
                    ' Neck point runs from -1 to 1 in eighths, 17 items.
                    Do Until dblCountValue > 1.0#
                        cmbNeckPoint.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.125
                    Loop
                    cmbNeckPoint.Text = udtSetting.NeckPoint.ToString
                Case 1
                    'centimeters
                    dblCountValue = -2.5
                    Do Until dblCountValue > 2.5
                        cmbNeckPoint.Properties.Items.Add(Math.Round(dblCountValue, udtGlobal.RoundUnits))
                        dblCountValue += 0.625
                    Loop
                    cmbNeckPoint.Text = Math.Round((udtSetting.NeckPoint * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
            End Select

            'fill Crotch Ease amount combo box
            cmbCrotchEase.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0
                    ' Crotch ease runs from 0 to 2 in quarters, 9 items.
                    Do Until dblCountValue > 2
                        cmbCrotchEase.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbCrotchEase.Text = udtSetting.CrotchEase.ToString
                Case 1
                    'centimeters
                    dblCountValue = 0
                    Do Until dblCountValue > 5
                        cmbCrotchEase.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbCrotchEase.Text = (Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString)
            End Select

            ' This block fills the front and back dart position lists with the same ranges as the
            ' other loaders, 29 items in either unit.
            cmbFDartPosition.Properties.Items.Clear()
            cmbBDartPosition.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    dblCountValue = 1
                    Do Until dblCountValue > 8
                        cmbFDartPosition.Properties.Items.Add(dblCountValue)
                        cmbBDartPosition.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFDartPosition.Text = udtSetting.FDartPosition.ToString
                    cmbBDartPosition.Text = udtSetting.BDartPosition.ToString

                    'centimeters
                Case 1
                    dblCountValue = 2.5
                    Do Until dblCountValue > 20
                        cmbFDartPosition.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        cmbBDartPosition.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbFDartPosition.Text = (Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, 1).ToString)
                    cmbBDartPosition.Text = (Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, 1).ToString)
            End Select

            'fill lower front and back dart length combo boxes
            cmbFLDartLength.Properties.Items.Clear()
            ' Only the lower dart length lists are cleared and filled here. The upper ones keep
            ' their earlier contents.
            cmbBLDartLength.Properties.Items.Clear()
            Select Case udtGlobal.iUnits
                'Inches
                Case 0
                    Dim intLMaxLength As Double = udtSetting.HipDepth
                    dblCountValue = 2
                    ' The counter runs from 2 in quarters up to the stored HipDepth. A HipDepth
                    ' under 2 leaves both lists empty while their texts are still set.
                    Do Until dblCountValue > intLMaxLength
                        cmbFLDartLength.Properties.Items.Add(dblCountValue)
                        cmbBLDartLength.Properties.Items.Add(dblCountValue)
                        dblCountValue += 0.25
                    Loop
                    cmbFLDartLength.Text = udtSetting.LFDartLength.ToString
                    cmbBLDartLength.Text = udtSetting.LBDartLength.ToString

                    'centimeters
                Case 1
                    Dim intLMaxLength As Double = udtSetting.HipDepth * udtGlobal.dUnits
                    dblCountValue = 5
                    ' The centimetre lists run from 5 to the scaled HipDepth in 0.625 steps,
                    ' rounded to one place.
                    Do Until dblCountValue > intLMaxLength
                        cmbFLDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        cmbBLDartLength.Properties.Items.Add(Math.Round(dblCountValue, 1))
                        dblCountValue += 0.625
                    Loop
                    cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, 1).ToString
                    cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, 1).ToString
            End Select

            '------------------------------------------------------------
            'Fill Seam Allowance Combo Box
            '------------------------------------------------------------
            cmbSeams.Properties.Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    'Inches
                    dblCountValue = 0
                    ' Seam allowances in inches run from 0 to 1.25 in eighths, 11 items.
                    Do Until dblCountValue > 1.25
                        cmbSeams.Properties.Items.Add(dblCountValue)
                        dblCountValue = dblCountValue + 0.125
                    Loop
                    cmbSeams.Text = udtSetting.SeamAll.ToString

                Case 1
                    'centimeters-Translate inches to centimeters

                    cmbSeams.Properties.Items.Add(0)
                    ' The fixed centimetre seam list matches the other two loaders entry for
                    ' entry.
                    cmbSeams.Properties.Items.Add(0.3)
                    cmbSeams.Properties.Items.Add(0.6)
                    cmbSeams.Properties.Items.Add(1)
                    cmbSeams.Properties.Items.Add(1.3)
                    cmbSeams.Properties.Items.Add(1.6)
                    cmbSeams.Properties.Items.Add(2)
                    cmbSeams.Properties.Items.Add(2.5)
                    cmbSeams.Properties.Items.Add(3)

                    ' Only these nine exact inch sizes set a centimetre text. Other values leave
                    ' cmbSeams.Text unchanged.
                    Select Case udtSetting.SeamAll
                        Case 0
                            cmbSeams.Text = 0.ToString
                        Case 0.125
                            cmbSeams.Text = 0.3.ToString
                        Case 0.25
                            cmbSeams.Text = 0.6.ToString

                        Case 0.375
                            cmbSeams.Text = 1.ToString
                        Case 0.5
                            cmbSeams.Text = 1.3.ToString
                        ' As in the other loaders, 0.64 and 0.625 both show as 1.6.
                        Case 0.64, 0.625
                            cmbSeams.Text = 1.6.ToString
                        Case 0.75
                            cmbSeams.Text = 2.ToString
                        Case 0.875
                            cmbSeams.Text = 2.5.ToString
                        Case 1
                            cmbSeams.Text = 3.ToString
                    End Select

            End Select

            '------------------------------------------------------------
            'Fill Stretch Combo Box
            '------------------------------------------------------------
            cmbStretch.Properties.Items.Clear()
            ' The children's stretch list is the same as the women's, with "2-Way Stretch" at
            ' position 6.
            cmbStretch.Properties.Items.Add("No Stretch")
            cmbStretch.Properties.Items.Add("Stretch Woven")
            cmbStretch.Properties.Items.Add("Stable")
            cmbStretch.Properties.Items.Add("Moderate")
            cmbStretch.Properties.Items.Add("Stretchy")
            cmbStretch.Properties.Items.Add("Super Stretchy")
            cmbStretch.Properties.Items.Add("2-Way Stretch")
            cmbStretch.Properties.Items.Add("4-Way Stretch")
            ' The stretch text is always reset to "No Stretch" rather than read from a stored
            ' setting.
            cmbStretch.Text = "No Stretch"

        Catch ex As Exception
            'error routine
            Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Any exception above stops the filling. Boxes after the failing one keep their
            ' earlier items and text.
            GeneralError(strProc, ex)

        End Try

    End Sub



End Module
