''' <summary>
''' Keeps the lower-pocket buttons and pocket-size combo boxes in step with the current style,
''' working only on shared state: udtStyle and udtStyleText hold the selection, udtSetting and
''' udtMeas the sizes, udtGlobal the units, and giGarmentType and gbLoadStyle act as switches.
''' EnablePocketsTab picks one routine by garment type. That routine enables or disables LPockets
''' buttons by length, waist or style name, and when the selected button is switched off it resets
''' udtStyle.LPocket to 0 with "No Pocket" text. EnableLowerPockets rebuilds the opening, depth and
''' bag lists for the selected pocket, corrects udtSetting unless gbLoadStyle is True, and shows the
''' values. EnablePocketSettings toggles the eight numbered height and width pairs on its own.
''' </summary>
Friend Module modPocketNavigation

    ''' <summary>
    ''' Runs exactly one button routine, chosen by giGarmentType: 3, 5, 8 and 6 each have their own,
    ''' and every other value, 0 included, goes to EnableIntegratedPocketStyles. It then opens the
    ''' lower-pocket size boxes. Those routines can reset udtStyle.LPocket to 0, so the test below
    ''' sees the value after any reset: a style whose pocket was just cleared does not get its size
    ''' boxes enabled.
    ''' </summary>
    Friend Sub EnablePocketsTab()

        Select Case giGarmentType
            Case 3
                EnableIntegratedDressPockets()
            Case 5
                EnableIntegratedJumpsuitPockets()
            Case 8
                EnableIntegratedSkirtPockets()
            Case 6
                EnableIntegratedPantsPockets()
            Case Else
                EnableIntegratedPocketStyles()
        End Select

        '     Control the width and height menu for special pocket/sleeve features
        If udtStyle.LPocket > 0 Then
            ' This only ever enables. With LPocket 0 both boxes keep whatever state they had
            ' before. EnableLowerPockets disables cmbLPocketHeight again for every pocket except 2
            ' and 8, so if that method runs after this one, the height box ends up off.
            cmbLPocketHeight.Enabled = True
            cmbLPocketWidth.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies one rule to each of the eight numbered pocket slots in turn. A udtStyle.PocketN of
    ''' exactly 0 disables cmbPocketHeight(N) and cmbPocketWidth(N). Any other value, negative ones
    ''' included, enables both. Index 0 of the two control arrays is never touched.
    ''' </summary>
    Friend Sub EnablePocketSettings()

        ' The slots are handled from 1 to 8, so an exception part way through leaves the later
        ' pairs in their previous state. For example, an array with fewer than nine elements
        ' throws when it is indexed here.
        Try

            Select Case udtStyle.Pocket1
                Case 0
                    cmbPocketHeight(1).Enabled = False
                    cmbPocketWidth(1).Enabled = False
                Case Else
                    cmbPocketHeight(1).Enabled = True
                    cmbPocketWidth(1).Enabled = True
            End Select

            Select Case udtStyle.Pocket2
                Case 0
                    cmbPocketHeight(2).Enabled = False
                    cmbPocketWidth(2).Enabled = False
                Case Else
                    cmbPocketHeight(2).Enabled = True
                    cmbPocketWidth(2).Enabled = True
            End Select

            Select Case udtStyle.Pocket3
                Case 0
                    cmbPocketHeight(3).Enabled = False
                    cmbPocketWidth(3).Enabled = False
                Case Else
                    cmbPocketHeight(3).Enabled = True
                    cmbPocketWidth(3).Enabled = True
            End Select

            Select Case udtStyle.Pocket4
                Case 0
                    cmbPocketHeight(4).Enabled = False
                    cmbPocketWidth(4).Enabled = False
                Case Else
                    cmbPocketHeight(4).Enabled = True
                    cmbPocketWidth(4).Enabled = True
            End Select

            Select Case udtStyle.Pocket5
                Case 0
                    cmbPocketHeight(5).Enabled = False
                    cmbPocketWidth(5).Enabled = False
                Case Else
                    cmbPocketHeight(5).Enabled = True
                    cmbPocketWidth(5).Enabled = True
            End Select

            Select Case udtStyle.Pocket6
                Case 0
                    cmbPocketHeight(6).Enabled = False
                    cmbPocketWidth(6).Enabled = False
                Case Else
                    cmbPocketHeight(6).Enabled = True
                    cmbPocketWidth(6).Enabled = True
            End Select

            Select Case udtStyle.Pocket7
                Case 0
                    cmbPocketHeight(7).Enabled = False
                    cmbPocketWidth(7).Enabled = False
                Case Else
                    cmbPocketHeight(7).Enabled = True
                    cmbPocketWidth(7).Enabled = True
            End Select

            Select Case udtStyle.Pocket8
                Case 0
                    cmbPocketHeight(8).Enabled = False
                    cmbPocketWidth(8).Enabled = False
                Case Else
                    cmbPocketHeight(8).Enabled = True
                    cmbPocketWidth(8).Enabled = True
            End Select

        Catch ex As Exception
            ' Reflection gives this method's own name, which GeneralError receives together with
            ' the exception. Nothing is rethrown, so the caller returns normally even when the
            ' update stopped early.
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the size boxes for the pocket in udtStyle.LPocket. First it disables all four
    ''' lower-pocket boxes. Then, by pocket number and by udtGlobal.iUnits, it enables the boxes
    ''' that apply, clears and refills their item lists with evenly stepped numbers, corrects
    ''' udtSetting when gbLoadStyle is False, and writes the settings into the boxes' Text. A pocket
    ''' number with no Case below, such as 0, 4 or 10, leaves all four boxes disabled and their old
    ''' item lists untouched.
    ''' </summary>
    Friend Sub EnableLowerPockets()

        '   Subroutine which controls which pocket menu item is
        '   enabled.  See pocket designations for the menu items
        '   that correspond to particular styles.  Each pocket
        '   has certain dimension options which are programed here.

        Dim dCtr As Double = 0.0

        ' An exception anywhere below stops the rebuild part way, which can leave a box enabled
        ' with a partly filled list. The error goes to GeneralError and is not rethrown.
        Try

            '   Clear settings
            cmbLPocketHeight.Enabled = False
            ' cmbLPocketWidth is not changed anywhere in this method; only the height box is reset
            ' here.
            cmbPktOpen.Enabled = False
            cmbPktDepth.Enabled = False
            cmbPktBag.Enabled = False

            '   Enable appropriate options by Case statement. The index number
            '   that appears up front is the actual pocket designation. Default,
            '   styles that don't have menu options, is set to #4.

            Select Case udtStyle.LPocket

                ' Only the bag box is enabled for this pocket. cmbPktOpen and cmbPktDepth stay
                ' disabled and keep whatever items they held before.
                Case 3

                    '   Patch pocket with flap
                    cmbPktBag.Enabled = True
                    ' Every Add below appends to the list, so clearing first stops the list from
                    ' growing on each call.
                    cmbPktBag.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case 0

                            ' Do…Loop Until tests after the Add, so at least one item is always
                            ' added and the upper bound is included. After 7 is added, dCtr
                            ' becomes 7.25 and the loop stops, giving 25 entries from 1 to 7.
                            dCtr = 1

                            '   metric units
                            Do
                                ' Items are added as Double values. Quarter steps are exact in
                                ' binary floating point, so the counter reaches each bound without
                                ' drift and rounding to two decimals leaves the value unchanged.
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop Until dCtr > 7

                            ' While gbLoadStyle is True, the stored BagDepth is shown as it is,
                            ' even when it lies above the list's largest entry. The correction
                            ' only runs when the flag is False: 9 becomes 4, while 7 is kept.
                            If gbLoadStyle = False Then

                                '   Verify the Setting.BagDepth is within max range for pocket type
                                '   If the max is exceeded, assign to an acceptable minimum
                                If udtSetting.BagDepth > 7 Then udtSetting.BagDepth = 4

                            End If

                            ' In this branch the stored values are shown unscaled. cmbPktOpen gets
                            ' text although it stays disabled and its list was not rebuilt for
                            ' this pocket.
                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1

                            '   standard units

                            dCtr = 2.5

                            '   english units
                            Do
                                ' Half steps from 2.5 through 15 give 26 entries. The last Add is
                                ' 15, after which dCtr is 15.5 and the loop ends.
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.5
                            Loop Until dCtr > 15

                            If gbLoadStyle = False Then

                                '   Verify the Setting.BagDepth is within max range for pocket type
                                '   If the max is exceeded, assign to an acceptable minimum
                                If udtSetting.BagDepth > 7 Then udtSetting.BagDepth = 4

                            End If

                            ' The stored BagDepth is multiplied by udtGlobal.dUnits and rounded to
                            ' udtGlobal.RoundUnits decimals for display only; udtSetting itself is
                            ' not changed. Math.Round sends midpoints to the even digit, so 2.125
                            ' at two decimals shows as 2.12.
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    End Select

                ' Both unit branches only rebuild the lists. The correction and the two Text lines
                ' after the inner Select are shared, so both branches show PktOpen and BagDepth
                ' scaled by dUnits.
                Case 1

                    '   In-seam pocket with bag
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case 0

                            '   metric units

                            '***************************************
                            '  OPENING

                            dCtr = 3

                            ' Quarter steps from 3 to 7 give 17 opening entries.
                            Do
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop Until dCtr > 7

                            '***************************************
                            '   BAG

                            dCtr = 2

                            ' Quarter steps from 2 to 10 give 33 bag entries.
                            Do
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop Until dCtr > 10

                        Case 1

                            '   english units

                            '***************************************
                            '  OPENING

                            dCtr = 7.5

                            ' The counter takes the values 7.5, 8.75, 10, 11.25, 12.5, 13.75 and
                            ' 15, which is seven entries. Rounding to one decimal sends midpoints
                            ' to even, so the list shows 7.5, 8.8, 10, 11.2, 12.5, 13.8 and 15,
                            ' while dCtr itself keeps the exact value.
                            Do
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1.25
                            Loop Until dCtr > 15

                            '***************************************
                            '   BAG

                            dCtr = 5

                            ' Half steps from 5 to 25 give 41 bag entries.
                            Do
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.5
                            Loop Until dCtr > 25

                    End Select

                    ' These corrections run after either list fill, whatever the unit system. For
                    ' example, PktOpen 4 and BagDepth 3 become PktOpen 5 and BagDepth 2.
                    If gbLoadStyle = False Then

                        '   Verify the Setting.PktWidth and Setting.BagDepth is within max range for pocket type
                        '   If the max is exceeded, assign to an acceptable minimum
                        If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                        If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2

                    End If

                    ' Both values are scaled by dUnits in either unit system, unlike the metric
                    ' branch of Case 3, which shows the raw numbers.
                    cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                ' The opening list here depends on the hip circumference. Do While tests before
                ' each Add, so the list can end up empty, whereas the bag lists always get at
                ' least one entry.
                Case 11

                    '   Front slanted pocket with bag
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case 0

                            '   metric units

                            '***************************************
                            '  OPENING

                            Dim dPktMaxOpen As Double = CInt(udtMeas.HipCir / 6)
                            ' The maximum is HipCir / 6 passed through CInt, which rounds to a
                            ' whole number with halves going to even. HipCir 40 gives 6.67, so 7,
                            ' and a list from 3 to 7 with 17 entries. HipCir 15 gives 2.5, so 2;
                            ' the While test then fails at once and the opening list stays empty.
                            dCtr = 3

                            Do While dCtr <= dPktMaxOpen
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            '***************************************
                            '   BAG

                            dCtr = 4

                            ' Quarter steps from 4 to 10 give 25 bag entries, whatever the
                            ' measurements.
                            Do
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop Until dCtr > 10

                        Case 1

                            '   english units

                            '***************************************
                            '  OPENING

                            Dim dPktMaxOpen As Double = CInt(udtMeas.HipCir / 6 * udtGlobal.dUnits)
                            ' The bound is scaled by dUnits before CInt, so it is a whole number
                            ' in display units. The counter starts at 7.5 and adds 1.25 while it
                            ' stays at or below that bound.
                            dCtr = 7.5

                            Do While dCtr <= dPktMaxOpen
                                ' As in the other English lists, one-decimal rounding shows 8.75
                                ' as 8.8 and 11.25 as 11.2.
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1.25
                            Loop

                            '***************************************
                            '   BAG

                            dCtr = 5

                            Do
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.5
                            Loop Until dCtr > 25
                    End Select

                    ' A bag depth below 2 is raised to 6, not to 2: 1.5 becomes 6, while 2 stays
                    ' 2. PktOpen follows the floor of 5 used by Case 1.
                    If gbLoadStyle = False Then

                        '   Verify the Setting.PktWidth and Setting.BagDepth is within max range for pocket type
                        '   If the max is exceeded, assign to an acceptable minimum
                        If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                        If udtSetting.BagDepth < 2 Then udtSetting.BagDepth = 6

                    End If

                    ' These lines are shared by both unit branches, so the metric branch also
                    ' shows the values scaled by dUnits.
                    cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                ' This case turns cmbLPocketHeight back on after the reset at the top of the
                ' method; cmbPktDepth stays disabled.
                Case 2

                    '   Scalloped pocket with bag
                    cmbLPocketHeight.Enabled = True
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    '   Scalloped pocket

                    Select Case udtGlobal.iUnits
                        Case 0

                            '   metric units

                            '   OPENING
                            dCtr = 3

                            Do
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop Until dCtr > 7

                            '   BAG
                            dCtr = 2

                            Do
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop Until dCtr > 10

                            '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                            '   If the max is exceeded, assign to an acceptable minimum
                            If gbLoadStyle = False Then
                                ' Both corrections only raise values: PktOpen 4 becomes 5 and
                                ' BagDepth 3.5 becomes 5. Values already at or above 5 pass
                                ' unchanged, even when they lie beyond the list.
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 5 Then udtSetting.BagDepth = 5
                            End If

                            ' Metric text is the raw stored value, without dUnits or RoundUnits.
                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1

                            '   english units

                            '   OPENING
                            dCtr = 7.5
                            Do
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1.25
                            Loop Until dCtr > 15

                            '   DEPTH
                            Dim dPktDepth As Double = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            ' The bound computed just above limits cmbPktBag, not cmbPktDepth.
                            ' Entries start at 5 and go up in half steps to CInt((14 - HipDepth) *
                            ' dUnits), and the list is empty when that bound is below 5.
                            dCtr = 5

                            Do While dCtr <= dPktDepth
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.5
                            Loop

                            '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                            '   If the max is exceeded, assign to an acceptable minimum
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 5 Then udtSetting.BagDepth = 5
                            End If

                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            ' cmbPktDepth gets text from PktDepth although it stays disabled and
                            ' its list is not refilled in this case.
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    End Select

                ' All three boxes are enabled and rebuilt. The metric opening list is the only one
                ' that starts at 1 and uses an unrounded maximum.
                Case 5

                    '   Set-in pocket with bag
                    cmbPktOpen.Enabled = True
                    cmbPktDepth.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktDepth.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    Select Case udtGlobal.iUnits
                        Case 0

                            '   metric units

                            '   OPENING
                            Dim dPktMaxOpen As Double = (udtMeas.HipCir + udtSetting.HipEase) / 6 - 1
                            ' With HipCir 38 and HipEase 4, the maximum is 42 / 6 - 1 = 5, so the
                            ' opening list runs from 1 to 5 in quarter steps, 17 entries. A
                            ' fractional maximum such as 4.9 stops the list at 4.75.
                            Dim dMinPktOpen As Double = 1
                            dCtr = dMinPktOpen

                            Do While dCtr <= dPktMaxOpen
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            '   DEPTH
                            Dim dPktDepthMin As Double = RoundQtr(udtSetting.HipDepth / 3)
                            ' The depth list runs from RoundQtr of a third of HipDepth up to
                            ' RoundQtr of HipDepth - 0.5. The While test adds nothing when the
                            ' lower bound is above the upper one.
                            Dim dPktDepthMax As Double = RoundQtr(udtSetting.HipDepth - 0.5)

                            dCtr = dPktDepthMin

                            Do While dCtr <= dPktDepthMax
                                cmbPktDepth.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            '   BAG
                            Dim dPktBagMax As Double = CInt(14 - udtSetting.HipDepth)
                            ' CInt(14 - HipDepth) caps the bag list. HipDepth 8 gives 6 and
                            ' entries from 1 to 6, 21 of them. HipDepth 13.5 gives CInt(0.5) = 0
                            ' and an empty list.
                            Dim dPktBagMin As Double = 1
                            dCtr = dPktBagMin

                            Do While dCtr <= dPktBagMax
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            ' When the flag is False, an opening above 3 is set to 1 (4 becomes 1,
                            ' 3 stays 3), a depth below HipDepth - 0.5 is lifted to that value,
                            ' and a bag depth below 3 is lifted to 3.
                            If gbLoadStyle = False Then

                                '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                                '   If the max is exceeded, assign to an acceptable minimum
                                If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 1
                                ' For example, with HipDepth 9 any PktDepth under 8.5 becomes 8.5.
                                If udtSetting.PktDepth < udtSetting.HipDepth - 0.5 Then udtSetting.PktDepth = udtSetting.HipDepth - 0.5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3

                            End If

                            ' Raw stored values are shown in this branch, with no scaling and no
                            ' rounding.
                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktDepth.Text = udtSetting.PktDepth.ToString

                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1

                            '   english units

                            '   OPENING
                            Dim dPktMaxOpen As Double = ((udtMeas.HipCir + udtSetting.HipEase) / 6 - 1) * udtGlobal.dUnits
                            ' The English opening bound is the metric formula times dUnits, left
                            ' unrounded. Entries start at 2.5 and go up by 1.25, each shown to one
                            ' decimal.
                            Dim dMinPktOpen As Double = 2.5
                            dCtr = dMinPktOpen

                            Do While dCtr <= dPktMaxOpen
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1.25
                            Loop

                            '   DEPTH
                            Dim dPktDepthMin As Double = (udtSetting.HipDepth / 3) * udtGlobal.dUnits
                            ' The depth range runs from HipDepth / 3 to HipDepth - 1, both times
                            ' dUnits, in whole steps, so it ends at HipDepth - 1 rather than the
                            ' HipDepth - 0.5 used in the metric branch. The start is not rounded,
                            ' so each entry is rounded to one decimal as it is added.
                            Dim dPktDepthMax As Double = (udtSetting.HipDepth - 1) * udtGlobal.dUnits

                            dCtr = dPktDepthMin

                            Do While dCtr <= dPktDepthMax
                                cmbPktDepth.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1
                            Loop

                            '   BAG
                            Dim dPktBagMax As Double = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            ' The bag list goes from 2 in half steps up to CInt((14 - HipDepth) *
                            ' dUnits), and it is empty when that bound is below 2.
                            Dim dPktBagMin As Double = 2
                            dCtr = dPktBagMin

                            Do While dCtr <= dPktBagMax
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.5
                            Loop

                            If gbLoadStyle = False Then

                                '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                                '   If the max is exceeded, assign to an acceptable minimum
                                If udtSetting.PktOpen > 3 Then udtSetting.PktOpen = 1
                                If udtSetting.PktDepth < udtSetting.HipDepth - 0.5 Then udtSetting.PktDepth = udtSetting.HipDepth - 0.5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3

                            End If

                            ' All three stored values are scaled by dUnits and rounded to
                            ' RoundUnits decimals for display.
                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    End Select

                ' Like Case 2, this case turns cmbLPocketHeight back on; cmbPktDepth stays
                ' disabled.
                Case 8

                    '   Flapped pocket with bag
                    cmbLPocketHeight.Enabled = True
                    cmbPktOpen.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    '   Flapped pocket

                    Select Case udtGlobal.iUnits
                        Case 0

                            '   metric units
                            '   OPENING
                            dCtr = 3
                            Do
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop Until dCtr > 7

                            '   BAG
                            dCtr = 1
                            ' Quarter steps from 1 to 5 give 17 bag entries.
                            Do
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop Until dCtr > 5

                            '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                            '   If the max is exceeded, assign to an acceptable minimum
                            If gbLoadStyle = False Then
                                ' PktOpen 4 becomes 5 and BagDepth 2 becomes 3; values at or above
                                ' those floors are kept.
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If

                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1

                            '   english units

                            '   OPENING
                            dCtr = 7.5
                            Do
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1.25
                            Loop Until dCtr > 15

                            '   BAG
                            dCtr = 2
                            ' Half steps from 2 to 25 give 47 bag entries.
                            Do
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.5
                            Loop Until dCtr > 25

                            '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                            '   If the max is exceeded, assign to an acceptable minimum
                            If gbLoadStyle = False Then
                                If udtSetting.PktOpen < 5 Then udtSetting.PktOpen = 5
                                If udtSetting.BagDepth < 3 Then udtSetting.BagDepth = 3
                            End If

                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            ' cmbPktDepth gets text although it stays disabled and its list is not
                            ' rebuilt for this pocket.
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    End Select

                ' All three boxes are enabled. Here the depth list starts at a fixed value instead
                ' of at a fraction of HipDepth.
                Case 7

                    '   Hip-type pocket
                    cmbPktOpen.Enabled = True
                    cmbPktDepth.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktDepth.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    '   hip-type pockets
                    Select Case udtGlobal.iUnits
                        Case 0

                            '   metric units

                            '   OPENING
                            Dim dPktMaxOpen As Double = RoundQtr((udtMeas.HipCir + udtSetting.HipEase) / 6 - 1)
                            ' The opening list runs from 3 in quarter steps up to RoundQtr((HipCir
                            ' + HipEase) / 6 - 1). A small hip measurement can put that bound
                            ' below 3 and leave the list empty.
                            Dim dMinPktOpen As Double = 3
                            dCtr = dMinPktOpen

                            Do While dCtr <= dPktMaxOpen
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            '   DEPTH close to the waist line
                            Dim dPktDepthMax As Double = RoundQtr(udtSetting.HipDepth - 1)
                            ' Depth starts at a fixed 4 and stops at RoundQtr(HipDepth - 1). When
                            ' that bound is below 4, the depth list is empty.
                            Dim dPktDepthMin As Double = 4
                            dCtr = dPktDepthMin

                            Do While dCtr <= dPktDepthMax
                                cmbPktDepth.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            '   BAG
                            Dim dPktBagMax As Double = CInt(14 - udtSetting.HipDepth)
                            ' The bag cap is CInt(14 - HipDepth) with quarter steps from 1, as in
                            ' Case 5.
                            Dim dPktBagMin As Double = 1
                            dCtr = dPktBagMin

                            Do While dCtr <= dPktBagMax
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                            '   If the max is exceeded, assign to an acceptable minimum
                            If gbLoadStyle = False Then
                                ' PktOpen under 3 becomes 4 (2.5 becomes 4). PktDepth under 4
                                ' becomes 5 (3 becomes 5). BagDepth above 4 drops to 2 (4.5
                                ' becomes 2, while 4 stays).
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 4
                                If udtSetting.PktDepth < 4 Then udtSetting.PktDepth = 5
                                If udtSetting.BagDepth > 4 Then udtSetting.BagDepth = 2
                            End If

                            ' Raw stored values are shown, unscaled.
                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktDepth.Text = udtSetting.PktDepth.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1

                            '   english units

                            '   OPENING
                            dCtr = 7.5

                            ' The English opening list is the fixed seven-entry run from 7.5 to 15
                            ' and ignores the hip circumference that bounds the metric list.
                            Do
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1.25
                            Loop Until dCtr > 15

                            '   DEPTH close to the waist line
                            Dim dPktDepthMax As Double = (udtSetting.HipDepth - 1) * udtGlobal.dUnits
                            ' The English depth list starts at 10 and goes up in whole steps to
                            ' (HipDepth - 1) * dUnits; an upper bound below 10 leaves it empty.
                            dCtr = 10

                            Do While dCtr <= dPktDepthMax
                                cmbPktDepth.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1
                            Loop

                            '   BAG
                            Dim dPktBagMax As Double = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            ' Bag entries start at 2 and go up in half steps to CInt((14 -
                            ' HipDepth) * dUnits).
                            Dim dPktBagMin As Double = 2

                            dCtr = dPktBagMin

                            Do While dCtr <= dPktBagMax
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.5
                            Loop

                            '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                            '   If the max is exceeded, assign to an acceptable minimum
                            If gbLoadStyle = False Then
                                ' The depth rule in this branch cuts rather than raises: any
                                ' PktDepth above 3 becomes 3 (4 becomes 3). PktOpen and BagDepth
                                ' follow the same rules as the metric branch.
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 4
                                If udtSetting.PktDepth > 3 Then udtSetting.PktDepth = 3
                                If udtSetting.BagDepth > 4 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    End Select

                ' Pockets 6 and 9 share one layout: an opening bounded by the hip circumference, a
                ' depth starting at 2 (metric) or 5 (English), and a bag bounded by 14 - HipDepth.
                Case 6, 9

                    '   Pant or hipster hip-type pocket
                    cmbPktOpen.Enabled = True
                    cmbPktDepth.Enabled = True
                    cmbPktBag.Enabled = True
                    cmbPktOpen.Properties.Items.Clear()
                    cmbPktDepth.Properties.Items.Clear()
                    cmbPktBag.Properties.Items.Clear()

                    '   pant hip pocket
                    Select Case udtGlobal.iUnits
                        Case 0

                            '   metric units

                            '   OPENING
                            Dim dPktMaxOpen As Double = RoundQtr((udtMeas.HipCir + udtSetting.HipEase) / 6 - 1)
                            ' The minimum opening is 3, with the same hip-based maximum as Case 7.
                            Dim dMinPktOpen As Double = 3
                            dCtr = dMinPktOpen

                            Do While dCtr <= dPktMaxOpen
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            '   DEPTH
                            '   close to the waist line
                            Dim dPktDepthMax As Double = RoundQtr(udtSetting.HipDepth - 0.5)
                            ' Depth entries run from 2 up to RoundQtr(HipDepth - 0.5) in quarter
                            ' steps.
                            Dim dPktDepthMin As Double = 2
                            dCtr = dPktDepthMin

                            Do While dCtr <= dPktDepthMax
                                cmbPktDepth.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            '   BAG
                            Dim dPktBagMax As Double = CInt(14 - udtSetting.HipDepth)
                            Dim dPktBagMin As Double = 1
                            dCtr = dPktBagMin

                            Do While dCtr <= dPktBagMax
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.25
                            Loop

                            '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                            '   If the max is exceeded, assign to an acceptable minimum
                            If gbLoadStyle = False Then
                                ' Depth and bag are capped rather than raised: PktDepth 3.5
                                ' becomes 3 and BagDepth 2.5 becomes 2, while PktOpen 2 becomes 4.
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 4
                                If udtSetting.PktDepth > 3 Then udtSetting.PktDepth = 3
                                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = udtSetting.PktOpen.ToString
                            cmbPktDepth.Text = udtSetting.PktDepth.ToString
                            cmbPktBag.Text = udtSetting.BagDepth.ToString

                        Case 1

                            '   english units
                            '   OPENING
                            dCtr = 7.5

                            Do
                                cmbPktOpen.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1.25
                            Loop Until dCtr > 15

                            '   DEPTH
                            '   close to the waist line
                            Dim dPktDepthMax As Double = (udtSetting.HipDepth - 0.5) * udtGlobal.dUnits
                            ' English depth entries start at 5 and go up in whole steps to
                            ' (HipDepth - 0.5) * dUnits.
                            dCtr = 5

                            Do While dCtr <= dPktDepthMax
                                cmbPktDepth.Properties.Items.Add(Math.Round(dCtr, 1))
                                dCtr = dCtr + 1
                            Loop

                            '   BAG
                            Dim dPktBagMax As Double = CInt((14 - udtSetting.HipDepth) * udtGlobal.dUnits)
                            ' Bag entries start at 2 and go up in half steps to CInt((14 -
                            ' HipDepth) * dUnits); the list is empty when that bound is below 2.
                            Dim dPktBagMin As Double = 2

                            dCtr = dPktBagMin

                            Do While dCtr <= dPktBagMax
                                cmbPktBag.Properties.Items.Add(Math.Round(dCtr, 2))
                                dCtr = dCtr + 0.5
                            Loop

                            '   Verify the Setting.PktOpen and Setting.BagDepth is within max range for pocket type
                            '   If the max is exceeded, assign to an acceptable minimum
                            If gbLoadStyle = False Then
                                ' These are the same three corrections as in the metric branch.
                                If udtSetting.PktOpen < 3 Then udtSetting.PktOpen = 4
                                If udtSetting.PktDepth > 3 Then udtSetting.PktDepth = 3
                                If udtSetting.BagDepth > 2 Then udtSetting.BagDepth = 2
                            End If

                            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                    End Select

            End Select

        Catch ex As Exception
            Dim currentMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' GeneralError receives the name "EnableLowerPockets". Boxes enabled before the
            ' failure stay enabled.
            GeneralError(currentMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Two separate checks decide which buttons are usable. A ULength of 3 or 4 disables buttons 4,
    ''' 5, 6, 7, 9 and 11 and clears a selection among them; any other length enables them again.
    ''' After that, an LStyle of 4, 7 or 15 disables buttons 1, 2 and 8. Nothing in this method
    ''' re-enables 1, 2 or 8.
    ''' </summary>
    Friend Sub EnableIntegratedDressPockets()

        '   Control the pockets that are available for integrated pockets
        '   if the length is setting to a mini, just a few options

        Select Case udtStyle.ULength
            Case 3, 4

                '   Don't allow pockets with bags
                LPockets(11).Enabled = False

                '   Don't allow pockets with bags if it is too small for the bag
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                '   See if a pocket style is checked and turn it off
                Select Case udtStyle.LPocket
                    ' The reset sets LPocket to 0 before using it as the index, so button 0 is the
                    ' one checked, and the text record is set to match.
                    Case 4, 5, 6, 7, 9, 11
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

            Case Else

                ' Other lengths enable the same six buttons again, which undoes an earlier call
                ' made with a short length.
                LPockets(11).Enabled = True
                LPockets(4).Enabled = True
                LPockets(5).Enabled = True
                LPockets(6).Enabled = True
                LPockets(7).Enabled = True
                LPockets(9).Enabled = True

        End Select

        '   Control buttons that are not available depending on the style

        Select Case udtStyle.LStyle
            ' These three style values only disable buttons; udtStyle.LPocket is left unchanged
            ' even when it is 1, 2 or 8.
            Case 4, 7, 15

                'sleeveless, no sleeve, spaghetti straps
                LPockets(1).Enabled = False
                LPockets(2).Enabled = False
                LPockets(8).Enabled = False

            ' Other styles leave buttons 1, 2 and 8 as they were, so once disabled they stay off
            ' until another routine enables them.
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' The length test runs the other way from the dress rule: only ULength 1 or 2 keeps buttons 4,
    ''' 5, 6, 7, 9 and 11 usable, and every other length, 0 included, disables them.
    ''' </summary>
    Friend Sub EnableIntegratedJumpsuitPockets()

        '   Control the pockets that are available for integrated pockets
        '   if the length is setting to a mini, just a few options

        Select Case udtStyle.ULength
            Case 1, 2

                LPockets(11).Enabled = True
                LPockets(4).Enabled = True
                LPockets(5).Enabled = True
                LPockets(6).Enabled = True
                LPockets(7).Enabled = True
                LPockets(9).Enabled = True

            Case Else

                '   Don't allow pockets with bags
                LPockets(11).Enabled = False

                '   Don't allow pockets with bags if it is too small for the bag
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                '   See if a pocket style is checked and turn it off
                Select Case udtStyle.LPocket
                    ' Only 4, 5, 6, 7 and 9 are reset to No Pocket; a current LPocket of 11 is
                    ' kept although its button was just disabled.
                    Case 4, 5, 6, 7, 9
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Picks the allowed buttons by an exact match on the pants style name in udtStyleText.LStyle.
    ''' Names that are not listed fall through to a decision by udtStyle.LWaist. In each group, when
    ''' the current LPocket is among the buttons switched off, it is reset to 0 with "No Pocket"
    ''' text and button 0 is checked.
    ''' </summary>
    Friend Sub EnableIntegratedPantsPockets()

        '   pocket style REQUIRES a pocket on the front
        ' No screen has an eleventh lower-pocket button, so LPockets(11) is set only where one is.

        Select Case udtStyleText.LStyle

            Case "Classic Jeans", "Hip Huggers", "Pull On"

                '   These style of pants MUST have a pocket on the front.
                '   It is removed as an option
                '   Also, select a default pocket style if stored style was No Pocket
                If udtStyle.LPocket = 4 Then
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
                    LPockets(udtStyle.LPocket).Checked = True
                End If

                ' The IsNot Nothing test skips slot 11 when it holds no control; every other index
                ' is used without such a test.
                If LPockets(11) IsNot Nothing Then LPockets(11).Enabled = True
                LPockets(3).Enabled = True
                LPockets(4).Enabled = False
                LPockets(5).Enabled = True
                LPockets(6).Enabled = True
                LPockets(7).Enabled = True
                LPockets(9).Enabled = True

            ' This group never touches button 11 or 0, so their state comes from earlier calls.
            ' Buttons 3 and 10 are switched off along with the bag pockets.
            Case "No Sideseam", "Stretch Yoke", "No Ss Boyfriend", "Running Shorts", "Bikini Briefs", "Boxers", "Panel", "Side Placket", "Tap Pants", "Wrap Pants", "Tights", "Leggings", "Bloomers"

                '   These pants don't allow any pockets on the front of the pants
                LPockets(10).Enabled = False
                LPockets(3).Enabled = False
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                Select Case udtStyle.LPocket
                    ' The reset list is exactly the seven buttons disabled above.
                    Case 3, 4, 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

            ' Button 11 is switched off along with the other bag pockets, but 3 and 10 are left as
            ' they were.
            Case "Sweat Pants", "Pegged", "Briefs", "Work Out", "Inset Panel"

                '   Pockets with bags are not an option for these styles
                If LPockets(11) IsNot Nothing Then LPockets(11).Enabled = False
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                Select Case udtStyle.LPocket
                    ' A stored 11 is not reset here and stays selected while its button is
                    ' disabled.
                    Case 4, 5, 6, 7, 9
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

            ' Sailor also switches off button 10 and resets a selection of 10.
            Case "Sailor"

                '   Bags with bags is not an option for these styles
                If LPockets(11) IsNot Nothing Then LPockets(11).Enabled = False
                LPockets(10).Enabled = False
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                Select Case udtStyle.LPocket
                    Case 4, 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select
            Case Else

                '   Select the back on the waist style to determine the available options
                Select Case udtStyle.LWaist

                    ' LWaist 1, 2, 4, 6 or 8 enables the bag pockets and button 3. Any other waist
                    ' value, 0 included, disables the bag pockets and resets LPocket 4, 5, 6, 7, 9
                    ' or 11.
                    Case 1, 2, 4, 6, 8
                        If LPockets(11) IsNot Nothing Then LPockets(11).Enabled = True
                        LPockets(3).Enabled = True
                        LPockets(4).Enabled = True
                        LPockets(5).Enabled = True
                        LPockets(6).Enabled = True
                        LPockets(7).Enabled = True
                        LPockets(9).Enabled = True

                    Case Else
                        '   Pockets with bags are not an option
                        If LPockets(11) IsNot Nothing Then LPockets(11).Enabled = False
                        LPockets(4).Enabled = False
                        LPockets(5).Enabled = False
                        LPockets(6).Enabled = False
                        LPockets(7).Enabled = False
                        LPockets(9).Enabled = False

                        Select Case udtStyle.LPocket
                            Case 4, 5, 6, 7, 9, 11
                                udtStyle.LPocket = 0
                                udtStyleText.LPocket = "No Pocket"
                                LPockets(udtStyle.LPocket).Checked = True
                        End Select

                End Select


        End Select

    End Sub

    ''' <summary>
    ''' Starts by enabling buttons 0 to 11, then narrows them by skirt style name and finally by
    ''' udtStyle.LWaist. As a result, the Enabled state of those buttons does not depend on what
    ''' earlier calls left behind. The waist step runs last, so a waist of 3, 5, 9 or 11 removes the
    ''' bag pockets whatever the style step allowed.
    ''' </summary>
    Friend Sub EnableIntegratedSkirtPockets()

        '   Generally skirts allow all the pockets to be added.
        '   a few exceptions

        LPockets(0).Enabled = True
        If LPockets(11) IsNot Nothing Then LPockets(11).Enabled = True
        LPockets(2).Enabled = True
        LPockets(1).Enabled = True
        LPockets(8).Enabled = True
        LPockets(3).Enabled = True
        LPockets(10).Enabled = True
        LPockets(4).Enabled = True
        LPockets(5).Enabled = True
        LPockets(6).Enabled = True
        LPockets(7).Enabled = True
        LPockets(9).Enabled = True

        Select Case udtStyleText.LStyle

            ' The listed styles keep all twelve buttons enabled, subject only to the waist check
            ' below.
            Case "Classic", "Trouser Pleats", "Gored", "Jeans", "Hip Hugger", "Yoked", "A-Line", "Puzzle", "Inset Hem", "Tiered", "Flounced", "Chevron"

                '   general skirt style allows ANY pockets
            Case "Paper Bag", "Knife Pleats", "Eight Panel", "Inset Panel"

                '   Bags with bags is not an option for these styles
                If LPockets(11) IsNot Nothing Then LPockets(11).Enabled = False
                ' For these four styles only buttons 0 and 3 stay enabled.
                LPockets(2).Enabled = False
                LPockets(1).Enabled = False
                LPockets(8).Enabled = False
                LPockets(10).Enabled = False
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                '   If pockets with bags were chosen, switch to with to none on the destination pocket
                If udtStyle.LPocket <> 3 Then
                    ' Every LPocket other than 3 is reset, 0 included, so a selection of 1, 2, 8
                    ' or 11 is also cleared.
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
                    LPockets(udtStyle.LPocket).Checked = True
                End If

            ' For these styles buttons 1, 2, 3, 8 and 11 stay enabled unless the waist check
            ' removes 11; a selection of 11 is not reset in this group.
            Case "Pull On", "Scarf Hem", "Asymmetrical", "Slinky", "Circle", "Handkerchief", "Box Pleats", "Gathered", "Sarong", "Crinoline", "Dirndl", "Petticoat", "Hoop Skirt"

                '   Bags with bags is not an option for these styles
                LPockets(10).Enabled = False
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                Select Case udtStyle.LPocket
                    Case 4, 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

            ' Any style name not listed above loses buttons 3 and 10 as well as the bag pockets,
            ' while 1, 2, 8 and 11 stay enabled.
            Case Else

                '   Bags with bags is not an option for these styles
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False
                LPockets(3).Enabled = False
                LPockets(10).Enabled = False

                Select Case udtStyle.LPocket
                    Case 3, 4, 5, 6, 7, 9, 10
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

        End Select

        Select Case udtStyle.LWaist

            ' This check runs after the style Select, so it can disable buttons that the style
            ' step has just enabled.
            Case 3, 5, 9, 11
                '   No pockets with bags allowed today
                If LPockets(11) IsNot Nothing Then LPockets(11).Enabled = False
                LPockets(4).Enabled = False
                LPockets(5).Enabled = False
                LPockets(6).Enabled = False
                LPockets(7).Enabled = False
                LPockets(9).Enabled = False

                Select Case udtStyle.LPocket
                    Case 4, 5, 6, 7, 9, 11
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Handles every garment type that has no routine of its own. For the listed upper-style names
    ''' it disables buttons 3 and 8 and resets a selection of either. For any other name it enables
    ''' button 3 again, but not 8, so button 8 stays off once a listed style has disabled it.
    ''' </summary>
    Friend Sub EnableIntegratedPocketStyles()

        '   Some style pockets do not integrate with
        '   no pocket, nor do they appear on the back of the garment

        Select Case udtStyleText.UStyle

            Case "Crossover Wrap", "Cropped", "Box", "Tie Front", "Shrug", "Classic Vest", "Pinafore Vest", "Bolero Vest", "Bolero", "Crop Top", "Capelet", "Layered Cape", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Bustier", "Victorian", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 5", "Corset 6"

                LPockets(3).Enabled = False

                '   Bags with only outside pockets is not an option for these styles
                LPockets(8).Enabled = False

                Select Case udtStyle.LPocket
                    Case 3, 8
                        udtStyle.LPocket = 0
                        udtStyleText.LPocket = "No Pocket"
                        LPockets(udtStyle.LPocket).Checked = True
                End Select

            Case Else

                ' Only button 3 is restored; the enabled state of button 8 is left as it was.
                LPockets(3).Enabled = True

        End Select

    End Sub

End Module
