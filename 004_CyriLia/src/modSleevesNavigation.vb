''' <summary>
''' Sets which sleeve controls are enabled and checked, and what values they hold, using the shared
''' records udtStyle, udtStyleText, udtSetting and udtDefault. EnableSleevesTab runs
''' EnableSleeveStyles first, which picks the sleeve-style radio buttons allowed for the armhole
''' type, front neckline and garment style and may reset the sleeve to 0 ("No Sleeve"). It then runs
''' SetSleeveStyles, which sets every sleeve option control for the resulting style. The smaller
''' Enable* helpers each switch one button group on or off and, unless gbLoadStyle is set, force
''' that group back to its default choice when switched off; callers often re-enable single buttons
''' after calling them, so call order matters. SetSleeveUnderarmStyles, SetSleeveHemShape,
''' SetSleeveConvertible and SetSleeveCuffStyles refine the same controls after a seam, hem shape,
''' detachable or cuff choice changes. Most value changes write the numeric field, its text field
''' and the matching radio button together so the three stay in step.
''' </summary>
Module modSleevesNavigation

    ''' <summary>
    ''' Sets up the sleeve option controls for the current udtStyle.SleeveStyle: it disables a fixed
    ''' set of controls, runs ChangeSleeveLength, then for each style turns on the cuff, length, hem
    ''' shape and underarm seam groups through the Enable* helpers and enables single combos and
    ''' buttons. It ends with ChangeSleeveHemCircumference, so hem circumference is recalculated
    ''' only after every enable state and forced value is in place.
    ''' </summary>
    Friend Sub SetSleeveStyles()
        ' Scratch flag that several cases assign to many controls at once; it starts False, so a
        ' case that never sets it (such as 29) writes False wherever it is used.
        Dim bSelect As Boolean = False

        Try
            'disable
            SleeveGodetBtns(1).Enabled = False
            SleeveGodetBtns(2).Enabled = False
            SleeveGodetBtns(3).Enabled = False
            cmbSleeveLength.Enabled = False
            cmbSleeveHemCir.Enabled = False
            cmbSleeveHemWidth.Enabled = False
            cmbSleeveCapHeight.Enabled = False
            cmbSleeveGathers.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleevePleatWidth.Enabled = False
            cmbSleeveElbowCirc.Enabled = False
            cmbSleeveElbowDepth.Enabled = False

            ' The cap up, down and reset buttons are handled together with the cap height combo;
            ' most cases set all three to the same value.
            cmdCapUp.Enabled = False
            cmdCapDown.Enabled = False
            cmdCapReset.Enabled = False

            ' While gbLoadStyle is set, the stored detachable and gusset choices are left
            ' untouched so values read from a saved style are not cleared.
            If Not gbLoadStyle Then
                Select Case udtStyle.SleeveStyle
                    ' Only styles 2, 29, 32 and 33 may be detachable; any other style clears the
                    ' flag, unticks the box and disables it so the field and checkbox cannot
                    ' disagree.
                    Case 2, 29, 32, 33
                        chkDetachableSleeve.Enabled = True
                    Case Else
                        udtStyle.SleeveDetachable = False
                        chkDetachableSleeve.Checked = False
                        chkDetachableSleeve.Enabled = False
                End Select

                'display gusset button on sleeve styles that can have gusset
                Select Case udtStyle.SleeveStyle
                    ' Styles outside this list lose the gusset option: the box is disabled and
                    ' unticked and udtStyle.SleeveGusset is cleared.
                    Case 2, 3, 5, 6, 8, 9, 10, 11, 12, 14, 17, 18, 19, 22, 23, 24, 26, 29, 30, 31, 32, 35, 37, 38, 39, 40, 41, 100
                        chkSleeveGusset.Enabled = True
                    Case Else
                        chkSleeveGusset.Enabled = False
                        chkSleeveGusset.Checked = False
                        udtStyle.SleeveGusset = False
                End Select

            End If

            'sleeve length
            ChangeSleeveLength()

            ' ChangeSleeveLength has already run with the current length at this point, so a case
            ' below that rewrites udtSetting.SleeveLength (10, 19 and the elbow-depth resets)
            ' changes it after that call.
            Select Case udtStyle.SleeveStyle
                Case 0, 1, 100
                    ' Styles 0, 1 and 100 turn all four helper groups off; with the disable block
                    ' above, no sleeve combo or cap button is left enabled for them.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                ' Style 2 enables every helper group plus length, cap height and the cap buttons;
                ' gathers and flare stay off.
                Case 2
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    cmbSleeveLength.Enabled = True
                    ' Hem circumference is editable only when no cuff is chosen (SleeveCuff 0);
                    ' with a cuff it stays disabled from the top block.
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    ' Hem width opens only when udtSetting.SeamAll is above zero; with SeamAll 0
                    ' it stays disabled from the top of the method.
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                Case 41
                    ' Style 41 allows cuffs but switches off lengths, hem shape and seam, so
                    ' unless loading EnableSleeveLengths moves the length to the "Wrist" option;
                    ' the length box and cap buttons stay usable while cap height is locked.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = True
                    cmbSleeveLength.Enabled = bSelect
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 40
                    ' For style 40 the underarm seam group is enabled, but
                    ' EnableSleeveUnderarmSeam itself disables seam buttons 3 to 6 and forces
                    ' "Tapered" for this style.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(True)
                    bSelect = True
                    cmbSleeveLength.Enabled = bSelect
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 22
                    ' Style 22 has cuffs and lengths but no hem shape or seam choice; cap height
                    ' and cap buttons are enabled.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                Case 3
                    ' Style 3 matches style 2 in every control it sets, written through bSelect.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bSelect = True
                    cmbSleeveLength.Enabled = bSelect
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 4
                    ' Style 4 leaves only the cap height combo enabled; all groups are off and the
                    ' cap buttons stay disabled.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = bSelect
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 5
                    ' Style 5 has lengths and cap height but no cuffs, hem shape or seam.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    ' bSelect is switched to True part way through so the same flag can disable
                    ' gathers and flare and then enable the cap buttons.
                    bSelect = True
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 12
                    ' Style 12 enables the cuff group but otherwise sets the same controls as
                    ' style 5, with hem circumference and hem width left off.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    bSelect = True
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 6
                    ' Style 6 enables cuffs and lengths with the usual cuff and SeamAll checks on
                    ' hem circumference and width, plus cap height and cap buttons.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                Case 7
                    ' Style 7 has no option groups; only cap height and the cap buttons are
                    ' enabled.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = bSelect
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                Case 42
                    ' Style 42 enables only the gathers combo and fixes the shoulder length.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveGathers.Enabled = True
                    bSelect = False
                    cmbSleeveLength.Enabled = bSelect
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = bSelect
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                    ' Shoulder length is fixed at -0.5 and locked; the box shows it multiplied by
                    ' udtGlobal.dUnits, so a dUnits of 2 would show -1.
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString()
                    cmbShoulderLength.Enabled = False
                Case 21
                    ' Style 21 enables nothing at all beyond what the top block disabled.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = bSelect
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 8
                    ' Style 8 enables all four groups and gathers, locks cap height and fixes the
                    ' shoulder length as in style 42.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bSelect = False
                    cmbSleeveLength.Enabled = True
                    ' Unlike most cases, hem circumference is enabled here without checking for a
                    ' cuff.
                    cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = True
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString()
                    cmbShoulderLength.Enabled = False
                Case 10
                    ' Style 10 enables cuffs, hem shape and seam but locks the length to the wrist
                    ' default.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bSelect = True

                    ' These two seam choices are disabled after EnableSleeveUnderarmSeam enabled
                    ' them, so the order of these calls matters.
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    ' If the saved seam is one of the two just disabled, it is moved to 1
                    ' ("Tapered") so the checked button is never a disabled one.
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    ' Length is always rewritten to udtDefault.SleeveWristLen here, even when the
                    ' length option is already 4 and EnableSleeveLengths left it alone.
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString()

                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 11
                    ' Style 11 enables every group, length, cap height and the pleat width combo.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bSelect = True
                    cmbSleeveLength.Enabled = bSelect
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 13
                    ' Style 13 enables only the length buttons and the length box.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 28
                    ' Style 28 sets the same controls as style 13.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 35
                    ' Style 35 sets the same controls as style 13.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 14, 38
                    ' Styles 14 and 38 turn the cuff group off and then re-enable a fixed subset
                    ' of cuff buttons; those lines must follow EnableSleeveCuffs(False) or it
                    ' would disable them again.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True
                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True
                    ' The cuff is forced to "No Cuff" here regardless of gbLoadStyle, unlike the
                    ' forced default inside EnableSleeveCuffs.
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    bSelect = False
                    cmbSleeveLength.Enabled = bSelect
                    ' SleeveCuff was just set to 0, so this test always passes and hem
                    ' circumference is enabled.
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString()
                    cmbShoulderLength.Enabled = False
                Case 37
                    ' Style 37 keeps every group off but enables elbow depth, length, cap height
                    ' and the cap buttons; elbow circumference stays off.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    bSelect = False
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmbSleeveElbowCirc.Enabled = bSelect
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                Case 39
                    ' Style 39 sets the combos first and calls EnableSleeveUnderarmSeam later,
                    ' after hem shape is configured.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    bSelect = True
                    cmbSleeveLength.Enabled = bSelect
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    ' EnableSleeveUnderarmSeam forces the seam to 1 and disables button 6 for
                    ' style 39; the next lines also disable 4 and 5 on top of that.
                    EnableSleeveUnderarmSeam(True)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False
                    ' The seam value is checked again here so that seams 4, 5 and 6 end on
                    ' "Tapered" with its button checked.
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 18
                    ' Style 18 sets the same cuff subset and shoulder length as styles 14 and 38;
                    ' checking button 0 before setting the field gives the same end state.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True
                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True
                    SleeveCuffBtns(0).Checked = True
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    bSelect = False
                    cmbSleeveLength.Enabled = bSelect
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString()
                    cmbShoulderLength.Enabled = False
                Case 19
                    ' Style 19 locks the length to the wrist default and enables only hem
                    ' circumference (with no cuff) and cap height.
                    EnableSleeveCuffs(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveLengths(False)
                    EnableSleeveUnderarmSeam(False)
                    ' The length field and its box are written before the box is disabled, so the
                    ' displayed value matches the stored one.
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString()
                    bSelect = False
                    cmbSleeveLength.Enabled = bSelect
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 29
                    ' Style 29 enables every group but then switches off hem shape buttons 6 and 8
                    ' and seam buttons 4 to 6.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveUnderarmSeam(True)
                    EnableSleeveHemShape(True)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    ' These hem shape buttons are disabled after EnableSleeveHemShape(True) ran,
                    ' so the helper cannot turn them back on.
                    SleeveHemShapeBtns(6).Enabled = False
                    SleeveHemShapeBtns(8).Enabled = False
                    ' The current hem shape is matched by its text; "Pointed" or "Wing Tip" is
                    ' replaced by 1 ("Straight") and that button is checked.
                    Select Case udtStyleText.SleeveHemShape
                        Case "Pointed", "Wing Tip"
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                    End Select

                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False
                    ' Same coercion for the seam: the three named seams fall back to 1
                    ' ("Tapered").
                    Select Case udtStyleText.SleeveSeam
                        Case "Wrist Dart", "Elbow Dart", "Flared"
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    ' bSelect is still False in this case, so all three cap buttons stay disabled.
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 32
                    ' Style 32 allows cuffs and lengths; hem shape, seam and detachable depend on
                    ' whether the garment style text is "Warm Up".
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    ' For "Warm Up" the hem shape and seam groups are off and detachable is
                    ' cleared; otherwise both groups are on, detachable is allowed and seam
                    ' buttons 4 and 5 are disabled.
                    If udtStyleText.UStyle = "Warm Up" Then
                        EnableSleeveHemShape(False)
                        EnableSleeveUnderarmSeam(False)
                        chkDetachableSleeve.Enabled = False
                        chkDetachableSleeve.Checked = False
                        udtStyle.SleeveDetachable = False
                    Else
                        EnableSleeveHemShape(True)
                        EnableSleeveUnderarmSeam(True)
                        chkDetachableSleeve.Enabled = True
                        SleeveSeamBtns(4).Enabled = False
                        SleeveSeamBtns(5).Enabled = False
                    End If

                    ' A "Wrist Dart" or "Elbow Dart" seam is replaced by "Tapered" in both
                    ' branches.
                    Select Case udtStyleText.SleeveSeam
                        Case "Wrist Dart", "Elbow Dart"
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    ' Cap height and all cap buttons stay off for style 32.
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                Case 33
                    ' Style 33 enables cuffs, lengths, the length box and hem circumference (with
                    ' no cuff) and hem width (with SeamAll above zero); cap and shaping combos
                    ' stay off.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 34
                    ' Style 34 sets the same controls as style 33.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                Case 25, 27
                    ' Styles 25 and 27 enable nothing; every group and combo is off.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = False
                    cmbSleeveLength.Enabled = bSelect
                    cmbSleeveHemCir.Enabled = bSelect
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = bSelect
                    cmbSleeveFlare.Enabled = bSelect
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                Case 9
                    ' Style 9 allows cuffs but disables the length group and then re-enables
                    ' length buttons 3 and 4, so only those two length options remain.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = True
                    cmbSleeveLength.Enabled = bSelect
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    ' Elbow circumference and depth are enabled only for styles 9, 24 and 26
                    ' (depth also for 37).
                    cmbSleeveElbowCirc.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                    ' A length at or above the elbow would be shorter than the elbow point; e.g.
                    ' length 10 with elbow depth 12 resets to the wrist default and checks the
                    ' "Wrist" option (4).
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        ' The box shows the length in display units rounded to one decimal;
                        ' Math.Round defaults to rounding halves to even, so 23.45 shows 23.4.
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                Case 15
                    ' Style 15 enables lengths, re-enables the fixed cuff subset after turning
                    ' cuffs off, forces "No Cuff" and also enables pleat width and the cap
                    ' controls.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True
                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                Case 24
                    ' Style 24 turns every group off and then enables hem shape buttons 1 and 3
                    ' and length buttons 3 and 4 individually.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = True
                    SleeveHemShapeBtns(1).Enabled = True
                    SleeveHemShapeBtns(3).Enabled = True
                    cmbSleeveLength.Enabled = bSelect
                    ' Hem circumference ends disabled for style 24 whatever the cuff, since the
                    ' top block already disabled it.
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = False
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveFlare.Enabled = True
                    ' Gathers are editable only when the hem shape text is "Gathered".
                    If udtStyleText.SleeveHemShape = "Gathered" Then
                        cmbSleeveGathers.Enabled = True
                    Else
                        cmbSleeveGathers.Enabled = False
                    End If
                    cmbSleeveElbowCirc.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                Case 30
                    ' Style 30 uses the fixed cuff subset with "No Cuff", locks the length box,
                    ' and applies the same elbow-depth length reset as style 9, but does not
                    ' re-enable any length buttons.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True
                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    bSelect = True
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                Case 31
                    ' Style 31 sets the same controls as style 30.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    SleeveCuffBtns(3).Enabled = True
                    SleeveCuffBtns(5).Enabled = True
                    SleeveCuffBtns(6).Enabled = True
                    SleeveCuffBtns(9).Enabled = True
                    SleeveCuffBtns(10).Enabled = True
                    SleeveCuffBtns(15).Enabled = True
                    SleeveCuffBtns(16).Enabled = True
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    bSelect = True
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                Case 26
                    ' Style 26 keeps every group off but enables length, cap height, flare, both
                    ' elbow combos and length buttons 3 and 4, with the elbow-depth length reset.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bSelect = True
                    cmbSleeveLength.Enabled = bSelect
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bSelect
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bSelect
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveElbowCirc.Enabled = True
                    cmdCapUp.Enabled = bSelect
                    cmdCapDown.Enabled = bSelect
                    cmdCapReset.Enabled = bSelect
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                Case 17
                    ' Style 17 enables all groups and flare; hem width is enabled without the
                    ' SeamAll check and hem circumference stays off.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = True
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                ' These styles match a case with no body, so the helpers are not called and the
                ' four groups keep whatever enabled state they had; the combos stay as the top
                ' block set them.
                Case 16, 20, 23, 36

            End Select

            ' Whatever the sleeve style, the "Swing Cape" garment uses the length box, so it is
            ' re-enabled after the switch.
            Select Case udtStyleText.UStyle
                Case "Swing Cape"
                    'text box used for length
                    cmbSleeveLength.Enabled = True
            End Select

            'recalc hem circ ignoring changed set
            ChangeSleeveHemCircumference()

        Catch ex As Exception
            ' Any exception stops the remaining steps, so controls set before the failure keep
            ' their new state; the method name is passed to GeneralError.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Decides which sleeve-style radio buttons can be chosen. It unchecks and disables all of
    ''' them, resets sleeve styles that do not fit the garment style to 0, then enables a set based
    ''' on udtStyle.ArmholeType and finally applies limits from the front neckline. It must run
    ''' before SetSleeveStyles so that method sees the corrected style.
    ''' </summary>
    Friend Sub EnableSleeveStyles()
        'enables all sleeves but disables for features like raglan armhole styles

        Dim I As Integer = 0
        Dim sProcName As String
        Dim bAllow As Boolean = True

        Try
            'disable all sleeve styles so routine that follows will enable applicable ones
            For I = 0 To SleeveBtns.Count - 1
                ' Null entries are skipped, so the button array may have gaps; every existing
                ' button is both disabled and unchecked.
                If SleeveBtns(I) IsNot Nothing Then SleeveBtns(I).Enabled = False
                If SleeveBtns(I) IsNot Nothing Then SleeveBtns(I).Checked = False
            Next I

            ' Style 29 is kept only for the garment styles listed here; for any other it becomes 0
            ' ("No Sleeve") and gdCapDiff is cleared.
            If udtStyle.SleeveStyle = 29 And udtStyleText.UStyle <> "Caftan" And udtStyleText.UStyle <> "Oversized" _
                    And udtStyleText.UStyle <> "Casual" And udtStyleText.UStyle <> "Casual Shirt" And udtStyleText.UStyle <> "Oversized Shirt" _
                    And udtStyleText.UStyle <> "Hoodie" And udtStyleText.UStyle <> "Straight Arm" Then

                udtStyle.SleeveStyle = 0 : udtStyleText.SleeveStyle = "No Sleeve" : SleeveBtns(udtStyle.SleeveStyle).Checked = True : gdCapDiff = 0#
            Else
                ' The button was unchecked above, so a kept style 29 needs its button checked
                ' again.
                If udtStyle.SleeveStyle = 29 Then SleeveBtns(29).Checked = True
            End If

            'Make sure Dolman
            If udtStyle.SleeveStyle = 33 And udtStyleText.UStyle <> "Dolman" And udtStyleText.UStyle <> "Poncho" Then udtStyle.SleeveStyle = 0 : udtStyleText.SleeveStyle = "No Sleeve" : SleeveBtns(udtStyle.SleeveStyle).Checked = True : gdCapDiff = 0#

            'Make sure Raglan
            If udtStyle.SleeveStyle = 32 And udtStyleText.UStyle <> "Raglan" And udtStyleText.UStyle <> "Warm Up" Then udtStyle.SleeveStyle = 0 : udtStyleText.SleeveStyle = "No Sleeve" : SleeveBtns(udtStyle.SleeveStyle).Checked = True : gdCapDiff = 0#

            ' Same pattern as the checks above for 33 (kept only for "Dolman" or "Poncho") and 32
            ' (only for "Raglan" or "Warm Up"): style 34 survives only for "Kimono".
            If udtStyle.SleeveStyle = 34 And udtStyleText.UStyle <> "Kimono" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0#
            End If

            ' ArmholeType values without a case here leave every sleeve button disabled.
            Select Case udtStyle.ArmholeType
                ' Armhole types 1 and 2 enable most set-in styles; 16 is left off for the "Yoked"
                ' garment style.
                Case 1, 2 'Engineered
                    SleeveBtns(0).Enabled = True
                    SleeveBtns(1).Enabled = True
                    SleeveBtns(2).Enabled = True
                    SleeveBtns(20).Enabled = True
                    SleeveBtns(4).Enabled = True
                    SleeveBtns(5).Enabled = True
                    SleeveBtns(12).Enabled = True
                    SleeveBtns(6).Enabled = True
                    SleeveBtns(7).Enabled = True
                    If udtStyleText.UStyle <> "Yoked" Then SleeveBtns(16).Enabled = True
                    SleeveBtns(8).Enabled = True
                    SleeveBtns(9).Enabled = True
                    SleeveBtns(10).Enabled = True
                    SleeveBtns(11).Enabled = True
                    SleeveBtns(13).Enabled = True
                    SleeveBtns(14).Enabled = True
                    SleeveBtns(17).Enabled = True
                    SleeveBtns(18).Enabled = True
                    SleeveBtns(19).Enabled = True
                    SleeveBtns(25).Enabled = True
                    SleeveBtns(27).Enabled = True
                    SleeveBtns(22).Enabled = True
                    SleeveBtns(23).Enabled = True
                    SleeveBtns(3).Enabled = True
                    SleeveBtns(9).Enabled = True
                    SleeveBtns(21).Enabled = True
                    SleeveBtns(28).Enabled = True
                    SleeveBtns(15).Enabled = True
                    SleeveBtns(24).Enabled = True
                    SleeveBtns(26).Enabled = True
                    SleeveBtns(40).Enabled = True

                    'Radio buttons are not visible if one button is still checked even though button is disabled
                    If udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
                ' Armhole type 3 allows a smaller set of styles and re-checks the current one the
                ' same way.
                Case 3
                    SleeveBtns(0).Enabled = True
                    SleeveBtns(1).Enabled = True
                    SleeveBtns(2).Enabled = True
                    SleeveBtns(6).Enabled = True
                    SleeveBtns(7).Enabled = True
                    SleeveBtns(9).Enabled = True
                    SleeveBtns(11).Enabled = True
                    SleeveBtns(17).Enabled = True
                    SleeveBtns(9).Enabled = True
                    SleeveBtns(24).Enabled = True
                    SleeveBtns(22).Enabled = True
                    SleeveBtns(23).Enabled = True
                    SleeveBtns(40).Enabled = True

                    If udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
                ' Armhole type 4 allows only styles 0 and 1 and forces 1 ("Binding").
                Case 4 'Binding
                    SleeveBtns(0).Enabled = True
                    SleeveBtns(1).Enabled = True
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Binding"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                ' Armhole type 5 allows 0, 1 and 29 but always selects 0 ("No Sleeve").
                Case 5
                    SleeveBtns(0).Enabled = True
                    SleeveBtns(29).Enabled = True
                    SleeveBtns(1).Enabled = True
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                ' Armhole types 6, 7 and 8 set the style to 32, 33 and 34 respectively without
                ' enabling any button; 6 also does not check a button.
                Case 6
                    udtStyle.SleeveStyle = 32
                    udtStyleText.SleeveStyle = "Raglan"
                Case 7
                    udtStyle.SleeveStyle = 33
                    udtStyleText.SleeveStyle = "Dolman"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                Case 8
                    udtStyle.SleeveStyle = 34
                    udtStyleText.SleeveStyle = "Kimono"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
            End Select

            'disable all sleeves if front neckline is 18 (cowl)
            Select Case udtStyle.FNeckline
                ' Front neckline 18 overrides the armhole choice: every button is disabled again
                ' and the style is forced to 0.
                Case 18
                    For I = 0 To SleeveBtns.Count - 1
                        If SleeveBtns(I) IsNot Nothing Then SleeveBtns(I).Enabled = False
                    Next I
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                ' Front neckline 14 only removes style 16 and resets the sleeve to 0 if 16 was
                ' chosen.
                Case 14
                    SleeveBtns(16).Enabled = False
                    If udtStyle.SleeveStyle = 16 Then
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        gdCapDiff = 0#
                    End If
            End Select

        Catch ex As Exception
            ' Errors are passed with this method's name to GeneralError; any steps after the
            ' failure are skipped.
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Switches the four length option buttons together and keeps the length option consistent with
    ''' the style: style 24 cannot use options 1 or 2, and other styles fall back to "Wrist" when
    ''' lengths are disabled.
    ''' </summary>
    Friend Sub EnableSleeveLengths(ByVal bEnabled As Boolean)

        Dim sProcName As String

        Try
            ' Buttons 1 to 4 all follow bEnabled; callers such as cases 9, 24 and 26 re-enable
            ' single buttons afterwards.
            SleeveLengthBtns(1).Enabled = bEnabled
            SleeveLengthBtns(2).Enabled = bEnabled
            SleeveLengthBtns(3).Enabled = bEnabled
            SleeveLengthBtns(4).Enabled = bEnabled

            Select Case udtStyle.SleeveStyle
                ' For style 24 options 1 and 2 are moved to 4 ("Wrist") with the default wrist
                ' length, whether or not lengths are enabled and even while loading.
                Case 24
                    'need to set min sleeve length here since disabled
                    Select Case udtStyle.SleeveLenOption
                        Case 1, 2
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                    End Select

                Case Else
                    'default lengths for styles
                    If Not bEnabled And Not gbLoadStyle Then
                        ' Only when lengths are disabled and no style is loading; if the option is
                        ' already 4, the length value is left as it is, so a custom length
                        ' survives.
                        If udtStyle.SleeveLenOption <> 4 Then
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            ' The stored length and the box are set together so the displayed
                            ' value follows the reset.
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                        End If
                    End If
            End Select

        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Switches every cuff button and both cuff size combos together, then applies the rules that
    ''' remove cuff 7: for certain sleeve styles, any hem shape other than 1, and the "Warm Up" and
    ''' "Poncho" garment styles.
    ''' </summary>
    Friend Sub EnableSleeveCuffs(ByVal bEnabled As Boolean)

        Dim I As Integer = 0
        Dim sProcName As String

        Try
            ' Null slots are skipped, so every existing cuff button, including 0, follows
            ' bEnabled.
            For I = 0 To SleeveCuffBtns.Count - 1
                If SleeveCuffBtns(I) IsNot Nothing Then SleeveCuffBtns(I).Enabled = bEnabled
            Next I

            cmbSleeveCuffWidth.Enabled = bEnabled
            cmbSleeveCuffLength.Enabled = bEnabled

            'keep Forced Button check on and disable others
            If Not bEnabled And Not gbLoadStyle Then
                ' When cuffs are disabled outside loading, the cuff returns to 0 ("No Cuff") and
                ' that button is checked even though it is now disabled.
                udtStyle.SleeveCuff = 0
                udtStyleText.SleeveCuff = "No Cuff"
                SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            End If

            Select Case udtStyle.SleeveStyle
                ' For these sleeve styles cuff 7 is never offered, and a saved cuff 7 is replaced
                ' by "No Cuff".
                Case 6, 8, 9, 12, 22, 29, 33, 34, 39, 40, 41, 100
                    SleeveCuffBtns(7).Enabled = False
                    'if necessary set to None
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                        SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    End If
            End Select

            ' Cuff 7 is offered only with hem shape 1; the current cuff value is not changed by
            ' this line.
            If udtStyle.SleeveHemShape <> 1 Then SleeveCuffBtns(7).Enabled = False

            'Warm Up sleeve - remove cuff
            Select Case udtStyleText.UStyle
                ' For "Warm Up" and "Poncho" garments cuff 7 is removed and replaced by "No Cuff"
                ' if it was chosen.
                Case "Warm Up", "Poncho"
                    SleeveCuffBtns(7).Enabled = False
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                        SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    End If
            End Select

        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sets which hem shape buttons are available from the current underarm seam, the requested
    ''' state, the detachable flag and the seam text, forcing hem shape 1 ("Straight") when the
    ''' group ends disabled outside loading. Errors go to GeneralErrorNoDialog instead of
    ''' GeneralError.
    ''' </summary>
    Friend Sub EnableSleeveHemShape(ByVal bEnabled As Boolean)

        Dim sProcName As String

        Try

            Select Case udtStyle.SleeveSeam
                ' Seams 4, 5 and 6 override the caller: bEnabled becomes False, so every hem shape
                ' button is disabled and, outside loading, the shape is forced to "Straight".
                Case 4, 5, 6
                    bEnabled = False
                    SleeveHemShapeBtns(3).Enabled = bEnabled
                    SleeveHemShapeBtns(8).Enabled = bEnabled
                ' Seam 3 always removes buttons 3 and 8 while the rest follow bEnabled.
                Case 3
                    SleeveHemShapeBtns(3).Enabled = False
                    SleeveHemShapeBtns(8).Enabled = False
                ' Seam 2 removes button 8 only; button 3 keeps whatever state it already had.
                Case 2
                    SleeveHemShapeBtns(8).Enabled = False
                ' Seam 1 lets buttons 3 and 8 follow bEnabled; any other seam value leaves them as
                ' they were.
                Case 1
                    SleeveHemShapeBtns(3).Enabled = bEnabled
                    SleeveHemShapeBtns(8).Enabled = bEnabled
            End Select

            ' The remaining buttons follow bEnabled, which may already have been forced to False
            ' by the seam check above.
            SleeveHemShapeBtns(1).Enabled = bEnabled
            SleeveHemShapeBtns(2).Enabled = bEnabled
            SleeveHemShapeBtns(4).Enabled = bEnabled
            SleeveHemShapeBtns(5).Enabled = bEnabled
            SleeveHemShapeBtns(6).Enabled = bEnabled
            SleeveHemShapeBtns(7).Enabled = bEnabled

            'keep Forced Button check on and disable others
            If Not bEnabled And Not gbLoadStyle Then
                ' Hem shape 1 is the fallback whenever the group ends disabled outside loading.
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If

            ' A detachable sleeve allows only hem shapes 1, 2 and 4, whatever bEnabled was.
            If udtStyle.SleeveDetachable Then
                bEnabled = True
                SleeveHemShapeBtns(1).Enabled = bEnabled
                SleeveHemShapeBtns(2).Enabled = bEnabled
                SleeveHemShapeBtns(4).Enabled = bEnabled

                bEnabled = False
                SleeveHemShapeBtns(3).Enabled = bEnabled
                SleeveHemShapeBtns(5).Enabled = bEnabled
                SleeveHemShapeBtns(6).Enabled = bEnabled
                SleeveHemShapeBtns(7).Enabled = bEnabled
                SleeveHemShapeBtns(8).Enabled = bEnabled
            End If

            ' Button 8 is only offered when the seam text is "Tapered"; this runs last so it
            ' overrides every earlier setting of that button.
            If udtStyleText.SleeveSeam <> "Tapered" Then SleeveHemShapeBtns(8).Enabled = False

        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name()
            GeneralErrorNoDialog(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Switches underarm seam buttons 1 to 6 together, forces seam 1 ("Tapered") when disabled
    ''' outside loading, and then applies the detachable, style 40 and style 39 limits, which run
    ''' even while loading.
    ''' </summary>
    Friend Sub EnableSleeveUnderarmSeam(ByVal bEnabled As Boolean)

        Dim sProcName As String

        Try
            ' All six seam buttons follow bEnabled before the special cases below narrow them.
            SleeveSeamBtns(1).Enabled = bEnabled
            SleeveSeamBtns(2).Enabled = bEnabled
            SleeveSeamBtns(3).Enabled = bEnabled
            SleeveSeamBtns(4).Enabled = bEnabled
            SleeveSeamBtns(5).Enabled = bEnabled
            SleeveSeamBtns(6).Enabled = bEnabled

            'keep Forced Button check on and disable others
            If Not bEnabled And Not gbLoadStyle Then
                ' Seam 1 is the fallback whenever the group is disabled outside loading.
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If

            ' A detachable sleeve allows only seams 1 and 2 even if the caller asked for the group
            ' to be disabled.
            If udtStyle.SleeveDetachable Then
                bEnabled = True
                SleeveSeamBtns(1).Enabled = bEnabled
                SleeveSeamBtns(2).Enabled = bEnabled
                ' For the "Dolman" garment style a detachable sleeve loses seam 2 as well, leaving
                ' only seam 1.
                If udtStyleText.UStyle = "Dolman" Then
                    bEnabled = False
                    SleeveSeamBtns(2).Enabled = bEnabled
                End If

                bEnabled = False
                SleeveSeamBtns(3).Enabled = bEnabled
                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled

            End If

            ' Style 40 always ends with only seams 1 and 2 available and seam 1 selected,
            ' overwriting any saved seam.
            If udtStyle.SleeveStyle = 40 Then
                bEnabled = False
                SleeveSeamBtns(3).Enabled = bEnabled
                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If

            ' Style 39 loses seam 6 and is always set to seam 1, also during loading.
            If udtStyle.SleeveStyle = 39 Then
                SleeveSeamBtns(6).Enabled = False
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If

        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            ' Failures are reported through GeneralErrorNoDialog with this method's name.
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adjusts the sleeve controls after the underarm seam changes. It resets the bicep drop and
    ''' cap increment globals, applies the detachable limits to length, re-enables cuffs, and for a
    ''' fixed set of sleeve styles sets hem shape, cuff, length, elbow and detachable options by
    ''' seam value. It finishes with ChangeSleeveHemCircumference.
    ''' </summary>
    Friend Sub SetSleeveUnderarmStyles()
        'sets sleeve values after a Sleeve Style choice

        Dim sProcName As String

        Dim bEnabled As Boolean = True

        Try
            ' Both globals are zeroed on every seam change so adjustments made for the previous
            ' seam do not carry over.
            gdBicepArmDrop = 0#
            gdCapIncrement = 0#

            ' Elbow and flare combos start disabled; seams 4, 5 and 6 below turn the ones they
            ' need back on.
            cmbSleeveElbowDepth.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleeveElbowCirc.Enabled = False

            'length a function of detachable
            Select Case udtStyle.SleeveDetachable
                ' bEnabled is True at this point, so this case matches a detachable sleeve and
                ' removes length options 1 and 2.
                Case bEnabled
                    SleeveLengthBtns(1).Enabled = False
                    SleeveLengthBtns(2).Enabled = False
                Case Else
                    SleeveLengthBtns(1).Enabled = True
                    SleeveLengthBtns(2).Enabled = True
            End Select

            ' Detachable is offered again here; seams 3 to 6 below take it away again.
            chkDetachableSleeve.Enabled = True
            SleeveLengthBtns(3).Enabled = True

            ' Hem shape 8 is withdrawn on every seam change; a saved 8 falls back to 1
            ' ("Straight"), and seam 1 may re-enable it below.
            SleeveHemShapeBtns(8).Enabled = False
            If udtStyle.SleeveHemShape = 8 Then
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If

            'set cuff based on sleeve style
            EnableSleeveCuffs(True)

            'limit, change and enable sleeve styles based on sleeve style
            Select Case udtStyle.SleeveStyle
                ' Only these sleeve styles get per-seam settings; other styles keep just the
                ' general settings above.
                Case 2, 3, 8, 10, 11, 32, 39
                    Select Case udtStyle.SleeveSeam
                        Case 1 'tapered
                            ' Style 32 with RaglanStyle 2 gets no hem shape choice, which forces
                            ' "Straight" outside loading; other styles open the group.
                            If udtStyle.SleeveStyle = 32 And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If
                            ' Cuff 7 is re-enabled after EnableSleeveHemShape, and only with hem
                            ' shape 1.
                            If udtStyle.SleeveHemShape = 1 Then SleeveCuffBtns(7).Enabled = True
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                            ' Hem shape 8 is enabled after EnableSleeveHemShape ran, so it wins
                            ' over that method's own check on the seam text, but only for a sleeve
                            ' that is not detachable.
                            If Not udtStyle.SleeveDetachable Then
                                SleeveHemShapeBtns(8).Enabled = True
                            End If
                        ' Seam 2 matches seam 1 except that hem circumference is disabled and hem
                        ' shape 8 stays off.
                        Case 2
                            If udtStyle.SleeveStyle = 32 And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If
                            If udtStyle.SleeveHemShape = 1 Then SleeveCuffBtns(7).Enabled = True
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = False
                        ' Seam 3 removes hem shape 3 (falling back to "Straight") and makes the
                        ' sleeve non-detachable.
                        Case 3
                            If udtStyle.SleeveStyle = 32 And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If
                            SleeveHemShapeBtns(3).Enabled = False
                            If udtStyle.SleeveHemShape = 3 Then
                                udtStyle.SleeveHemShape = 1
                                udtStyleText.SleeveHemShape = "Straight"
                                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            End If

                            If udtStyle.SleeveHemShape = 1 Then SleeveCuffBtns(7).Enabled = True
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                        ' Seam 4 turns cuffs and hem shape off, then forces "Straight" and "No
                        ' Cuff" directly, so these apply even while loading, unlike the helpers'
                        ' own defaults.
                        Case 4
                            EnableSleeveCuffs(False)
                            EnableSleeveHemShape(False)
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True

                            ' The cuff subset, including 0, is re-enabled after
                            ' EnableSleeveCuffs(False); placing these lines before that call would
                            ' leave them disabled.
                            SleeveCuffBtns(0).Enabled = True
                            SleeveCuffBtns(3).Enabled = True
                            SleeveCuffBtns(5).Enabled = True
                            SleeveCuffBtns(6).Enabled = True
                            SleeveCuffBtns(9).Enabled = True
                            SleeveCuffBtns(10).Enabled = True
                            SleeveCuffBtns(15).Enabled = True
                            SleeveCuffBtns(16).Enabled = True
                            udtStyle.SleeveCuff = 0
                            udtStyleText.SleeveCuff = "No Cuff"
                            SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCirc.Enabled = True

                            ' Length is fixed at the wrist default with option 4; options 1 and 2
                            ' are disabled and detachable is cleared.
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                            SleeveLengthBtns(1).Enabled = False
                            SleeveLengthBtns(2).Enabled = False
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False

                        ' Seam 5 matches seam 4 but also disables length option 3.
                        Case 5
                            EnableSleeveCuffs(False)
                            EnableSleeveHemShape(False)
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True

                            SleeveCuffBtns(0).Enabled = True
                            SleeveCuffBtns(3).Enabled = True
                            SleeveCuffBtns(5).Enabled = True
                            SleeveCuffBtns(6).Enabled = True
                            SleeveCuffBtns(9).Enabled = True
                            SleeveCuffBtns(10).Enabled = True
                            SleeveCuffBtns(15).Enabled = True
                            SleeveCuffBtns(16).Enabled = True
                            udtStyle.SleeveCuff = 0
                            udtStyleText.SleeveCuff = "No Cuff"
                            SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCirc.Enabled = True

                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                            SleeveLengthBtns(1).Enabled = False
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False

                        ' Seam 6 disables cuffs and hem shape, forces "Straight", locks length and
                        ' hem circumference and opens flare and both elbow combos, with the wrist
                        ' length and length buttons 1 to 3 off as in seam 5.
                        Case 6
                            EnableSleeveHemShape(False)
                            EnableSleeveCuffs(False)
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True

                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = False
                            cmbSleeveFlare.Enabled = True 'really bottom of sleeve
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCirc.Enabled = True

                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                            SleeveLengthBtns(1).Enabled = False
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False

                    End Select

            End Select

            'recalc hem circ ignoring changed set (FindSleeveHem called later so do not change options)
            ChangeSleeveHemCircumference()

        Catch ex As Exception
            ' Errors are reported with this method's name through GeneralError; steps after the
            ' failure do not run.
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Adjusts sleeve controls after the hem shape changes: resets the bicep drop and cap
    ''' increment, re-opens hem circumference and length options, closes gathers and godets, then by
    ''' hem shape decides cuffs, gathers, godets and length.
    ''' </summary>
    Friend Sub SetSleeveHemShape()
        'Abby Normal sleeves hem shape(s)
        Dim sProcName As String

        Try
            ' Cleared on each hem shape change, as in SetSleeveUnderarmStyles.
            gdBicepArmDrop = 0#
            gdCapIncrement = 0#

            cmbSleeveHemCir.Enabled = True
            cmbSleeveGathers.Enabled = False
            SleeveGodetBtns(1).Enabled = False
            SleeveGodetBtns(2).Enabled = False
            SleeveGodetBtns(3).Enabled = False

            ' Length options 1 and 2 follow the detachable flag; 3 and 4 are always re-enabled
            ' here before the hem shape cases narrow them.
            If Not udtStyle.SleeveDetachable Then
                SleeveLengthBtns(1).Enabled = True
                SleeveLengthBtns(2).Enabled = True
            Else
                SleeveLengthBtns(1).Enabled = False
                SleeveLengthBtns(2).Enabled = False
            End If
            SleeveLengthBtns(3).Enabled = True
            SleeveLengthBtns(4).Enabled = True

            Select Case udtStyle.SleeveHemShape
                ' Hem shape 8 removes cuffs and hem circumference and fixes the length to the
                ' wrist default with only option 4 left enabled.
                Case 8
                    EnableSleeveCuffs(False)
                    cmbSleeveHemCir.Enabled = False
                    SleeveLengthBtns(1).Enabled = False
                    SleeveLengthBtns(2).Enabled = False
                    SleeveLengthBtns(3).Enabled = False
                    udtStyle.SleeveLenOption = 4
                    udtStyleText.SleeveLenOption = "Wrist"
                    SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                ' Hem shapes 5 and 6 remove cuffs and hem circumference and set "No Cuff"
                ' directly, so it applies even while loading.
                Case 5, 6
                    EnableSleeveCuffs(False)
                    cmbSleeveHemCir.Enabled = False

                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                ' Hem shape 3 locks hem circumference; style 24 gets the gathers combo instead of
                ' cuffs, every other style gets cuffs.
                Case 3
                    cmbSleeveHemCir.Enabled = False
                    Select Case udtStyle.SleeveStyle
                        Case 24
                            cmbSleeveGathers.Enabled = True
                        Case Else
                            EnableSleeveCuffs(True)
                    End Select
                ' Hem shape 7 opens the three godet buttons and, except for style 24, the cuffs.
                Case 7
                    Select Case udtStyle.SleeveStyle
                        Case 24
                        Case Else
                            EnableSleeveCuffs(True)
                    End Select
                    SleeveGodetBtns(1).Enabled = True
                    SleeveGodetBtns(2).Enabled = True
                    SleeveGodetBtns(3).Enabled = True
                ' Any other hem shape re-enables cuffs except for style 24, whose cuff buttons are
                ' left as they were.
                Case Else
                    Select Case udtStyle.SleeveStyle
                        Case 24

                        Case Else
                            EnableSleeveCuffs(True)
                    End Select
            End Select

        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Switches hem shape, underarm seam and length options 1 and 2 as the detachable flag changes.
    ''' There is no Try block, so an exception here reaches the caller.
    ''' </summary>
    Friend Sub SetSleeveConvertible()
        'routine for convertible Style
        'only called if changing to detachable or non detachable

        If udtStyle.SleeveDetachable Then
            ' Calling both helpers with False forces "Straight" and "Tapered" outside loading, and
            ' their detachable branches then re-open hem shapes 1, 2 and 4 and seams 1 and 2.
            EnableSleeveHemShape(False)
            EnableSleeveUnderarmSeam(False)
            SleeveLengthBtns(1).Enabled = False
            SleeveLengthBtns(2).Enabled = False

            'sleeve length
            If Not gbLoadStyle Then
                ' A detachable sleeve cannot keep length option 1 or 2; outside loading those
                ' become option 4 with the default wrist length.
                Select Case udtStyle.SleeveLenOption
                    Case 1, 2
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, 1).ToString()
                End Select
            End If
        Else
            ' Turning detachable off re-opens both groups and length options 1 and 2; the current
            ' hem shape, seam and length are kept.
            EnableSleeveHemShape(True)
            EnableSleeveUnderarmSeam(True)
            SleeveLengthBtns(1).Enabled = True
            SleeveLengthBtns(2).Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Sets the cuff size, hem and pleat combos from the chosen cuff, with pleat width off unless
    ''' cuff 18 is chosen.
    ''' </summary>
    Friend Sub SetSleeveCuffStyles()

        Dim sProcName As String

        Try
            ' Pleat width is cleared first so only the cuff 18 case can leave it on.
            cmbSleevePleatWidth.Enabled = False
            Select Case udtStyle.SleeveCuff
                ' These cuffs, like 14 and 2 below, open both cuff length and width and lock both
                ' hem combos.
                Case 1, 4, 12, 13, 19
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                Case 14
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                Case 2
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                ' Cuff 18 keeps hem circumference, locks cuff length and opens cuff width and
                ' pleat width.
                Case 18
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                ' These cuffs open only the cuff width and keep hem circumference editable.
                Case 3, 5, 6, 7, 8, 9, 10, 11, 15, 16, 17
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                ' No cuff (0) or any unlisted cuff locks both cuff combos; hem width is only
                ' switched on when SeamAll is above zero and otherwise keeps its previous state.
                Case Else
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = False
                    cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0# Then cmbSleeveHemWidth.Enabled = True
            End Select

        Catch ex As Exception
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Runs the two steps in a fixed order: EnableSleeveStyles may reset the sleeve style, and
    ''' SetSleeveStyles then sets every option control for that final style.
    ''' </summary>
    Friend Sub EnableSleevesTab()
        EnableSleeveStyles()
        SetSleeveStyles()
    End Sub

End Module
