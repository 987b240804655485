''' <summary>
''' Keeps the sleeve-option controls of the pattern form consistent with the chosen sleeve style and
''' its sub-options, enabling or disabling buttons and combo boxes and, where a current choice
''' becomes unavailable, moving it to a fallback. Each selection lives in three places that are
''' written together: the numeric code in udtStyle, its label in udtStyleText and the Checked state
''' of the matching button-array entry. EnableSleeveStyles decides which sleeve styles are offered,
''' and SetSleeveStyles configures the option groups for the chosen style through the EnableSleeve*
''' group helpers. The other Set* methods and EnableRaglanSleeveStyles narrow the same controls for
''' one sub-option each: underarm seam, hem shape, detachable, cuff or raglan style. Most resets are
''' skipped while gbLoadStyle is True, so stored selections survive being shown, but several
''' branches write values regardless of that flag.
''' </summary>
Module modSleevesNavigation
    '---------------------------------------------------------------------------------------
    ' Method       : SetSleeveStyles
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub SetSleeveStyles()
        ' Configures the sleeve sub-option controls for the current udtStyle.SleeveStyle. It first
        ' disables a fixed set of controls, then adjusts the detachable and gusset checkboxes
        ' unless a style is loading, and calls ChangeSleeveLength. Next it runs one branch per
        ' sleeve code, which calls the four group helpers and then re-enables single controls.
        ' Last come overrides for two garment styles. bEnabled is assigned only inside branches,
        ' so a branch that never assigns it reads this initial False.
        Dim bEnabled As Boolean = False

        Try
            ' Baseline: the raglan and godet buttons, the measurement, pleat and elbow combos and
            ' the cap up, down and reset buttons start disabled. Any of these that a style branch
            ' below does not mention stays disabled. cmbShoulderLength is not part of this reset,
            ' so once a branch has locked it, later calls of this method leave it locked.
            SleeveRaglanBtns(1).Enabled = False
            SleeveRaglanBtns(2).Enabled = False
            SleeveRaglanBtns(3).Enabled = False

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
            cmbSleeveElbowCir.Enabled = False
            cmbSleeveElbowDepth.Enabled = False

            cmdCapUp.Enabled = False
            cmdCapDown.Enabled = False
            cmdCapReset.Enabled = False

            ' Skipped while gbLoadStyle is True, so a loaded detachable or gusset choice is not
            ' cleared. Otherwise codes 2, 20, 21 and 22 allow a detachable sleeve. Any other code
            ' clears udtStyle.SleeveDetachable and the checkbox together, keeping the stored flag
            ' and the control in step.
            If gbLoadStyle = False Then
                Select Case udtStyle.SleeveStyle
                    Case 2, 20, 21, 22
                        chkDetachableSleeve.Enabled = True
                    Case Else
                        udtStyle.SleeveDetachable = False
                        chkDetachableSleeve.Checked = False
                        chkDetachableSleeve.Enabled = False
                End Select

                ' Gusset is offered only for the listed codes; any other code unchecks the box and
                ' clears udtStyle.SleeveGusset. For example, code 4 falls to Case Else and loses a
                ' previously set gusset, while code 47 keeps it.
                Select Case udtStyle.SleeveStyle
                    Case 2, 3, 5, 6, 8, 9, 10, 11, 14, 15, 16, 17, 18, 19, 20, 21, 24, 26, 30, 32, 33, 34, 35, 36, 38, 41, 44, 46, 47
                        chkSleeveGusset.Enabled = True
                    Case Else
                        chkSleeveGusset.Enabled = False
                        chkSleeveGusset.Checked = False
                        udtStyle.SleeveGusset = False
                End Select
            End If

            ' Runs before the per-style branch, so the control states that the branches below
            ' assign are applied after whatever this call does.
            Call ChangeSleeveLength()

            ' Most branches call the four group helpers first and only then adjust single
            ' controls. The helpers set whole button groups and may reset selections, so doing it
            ' the other way round would lose the single-control changes. Codes with no branch
            ' here, such as 27 and 41, get only the baseline disabling above and leave the cuff,
            ' length, hem-shape and seam groups as they were.
            Select Case udtStyle.SleeveStyle
                Case 0, 1, 39 'No sleeve, Facing, Neck Binding
                    ' With False and gbLoadStyle False, the helpers move the cuff to 0, the length
                    ' option to 4 Wrist, the hem shape to 1 Straight and the seam to 1 Tapered.
                    ' EnableSleeveCuffs also clears the placket.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                Case 2 '************************* Straight Sleeve *************************
                    ' All four groups are offered. The hem circumference combo is enabled only
                    ' when no cuff is selected (SleeveCuff 0), and the hem width combo only when
                    ' udtSetting.SeamAll is positive; otherwise both keep the baseline False. For
                    ' example, SleeveCuff 2 with SeamAll 0 leaves both combos disabled.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                Case 47 '************************* Straight Sleeve - No Attachments *************************
                    ' Same controls as code 2, except that hem shape and underarm seam are
                    ' disabled. Outside loading, that forces them to 1 Straight and 1 Tapered.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                Case 46 'Straight Sleeve - No Attachments, No Cap
                    ' The length buttons are disabled, but the length combo is re-enabled right
                    ' after, so a value can still be typed. Cap height stays disabled while the
                    ' cap up, down and reset buttons are enabled.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                Case 44 'Straight Sleeve - No Cap - No Sewn Closure
                    ' Underarm seam is enabled but hem shape is not. EnableSleeveUnderarmSeam has
                    ' its own rule for code 44: it disables seam buttons 3 to 6 and forces seam 1,
                    ' even during loading.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 36 '************************* Raglan Sleeve - No Cap *************************
                    ' Gives exactly the same control states as code 47: cuffs and lengths on, hem
                    ' shape and seam off, cap height and cap buttons on.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                Case 3 '************************* Pointed Sleeve *************************
                    ' bEnabled is set True and reused for each control, which yields the same
                    ' states as code 2.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 4 '************************* Puffed Sleeve *************************
                    ' Only the cap height combo is enabled. Length, hem circumference, gathers,
                    ' flare and the cap buttons are off, and outside loading the helpers reset
                    ' cuff, length, hem shape and seam.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 5 '************************* Wing Sleeve *************************
                    ' bEnabled is reused twice: first False for the hem circumference, gathers and
                    ' flare combos, then set True below for the three cap buttons.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    bEnabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 26 '************************* Wing Sleeve - Straight Hem *************************
                    ' Differs from code 5 only in that cuffs are offered.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    bEnabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 6 '************************* Cuffed Sleeve Straight - Fixed Cap *************************
                    ' The placket group is also closed. EnableSleevePlacket(False) resets the
                    ' placket to 0 without checking gbLoadStyle, unlike the resets in the other
                    ' group helpers.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    EnableSleevePlacket(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                Case 7 '************************* Wing Sleeve *************************
                    ' Only the cap height combo and the three cap buttons end up enabled.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                Case 43 '************************* Gathered Short Sleeve *************************
                    ' Gathers is enabled before bEnabled is set False, and it is not in the list
                    ' of False assignments that follows, so it stays enabled.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveGathers.Enabled = True
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = bEnabled
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    ' Shoulder length is pinned at -0.5 and shown multiplied by udtGlobal.dUnits
                    ' without rounding, then locked. For example, a dUnits of 10 would display -5.
                    ' Codes 8, 14, 35 and 18 pin it the same way.
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False

                Case 31 '************************* Puff and Circular Yoke *************************
                    ' Every control handled in this branch is disabled, so only the baseline and
                    ' the helpers' resets apply.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 8 '************************* Wing Sleeve *************************
                    ' All four groups are offered. Unlike code 2, the hem circumference combo is
                    ' enabled whatever the cuff, gathers is enabled, and cap height and the cap
                    ' buttons are disabled.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = True
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False

                Case 10 '************************* Bishop Sleeve - Tapered With Seam 1/4" *************************
                    ' The length buttons are disabled, which outside loading forces option 4. The
                    ' length combo is locked, and below, the length is set to the default wrist
                    ' length whenever this branch runs, including during loading.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True

                    ' These two seam buttons must be disabled after
                    ' EnableSleeveUnderarmSeam(True), which enables buttons 1 to 6; reversing the
                    ' order would re-enable them. A stored seam of 4 or 5 then moves to 1 with its
                    ' text and button, so the selection does not stay on a disabled button.
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    ' Writes the length directly from the default. The combo shows it scaled by
                    ' dUnits without Math.Round, unlike the rounded form used in the elbow-depth
                    ' branches.
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 11 '************************* Bishop Sleeve - Angled Extended With Seam 1/4" *************************
                    ' Same states as code 2, plus the pleat width combo.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 45 '************************* Clergy Sleeve *************************
                    ' Also closes the back closures through EnableBackClosures. Among the sleeve
                    ' controls, only the length buttons and the length combo stay open.
                    Call EnableBackClosures(False)
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 12 '************************* Fitted Balloon with Pleat *************************
                    ' Codes 12, 28 and 13 use identical settings: only the length group and the
                    ' length combo are enabled, and cuffs, hem shape and seam are reset outside
                    ' loading.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 28 '************************* Puffed Shoulder Sleeve *************************
                    ' Same settings as code 12.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 13 '************************* Leg of Mutton with Gather *************************
                    ' Same settings as code 12.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 14, 35 '************************* Camisole, Spaghetti Strap *************************
                    ' EnableSleeveCuffs(False) disables every cuff button and, outside loading,
                    ' selects cuff 0; the seven listed cuff buttons are re-enabled afterwards, so
                    ' this order must be kept. The cuff is then forced to 0 even during loading,
                    ' which makes the hem circumference condition below true in every case.
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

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

                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False

                Case 15 '************************* Cape Sleeve *************************
                    ' Uses the same cuff subset and forced cuff 0 as codes 14 and 35, but length,
                    ' cap height and both elbow combos are offered. Length buttons 3 and 4 are
                    ' re-enabled after EnableSleeveLengths(False) closed all four; outside
                    ' loading, that call has already set option 4.
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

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
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True

                Case 16 '************************* Elbow Length Cap Sleeve *************************
                    ' Elbow depth is enabled and elbow circumference explicitly disabled. The
                    ' length, hem and cap controls follow the straight-sleeve pattern, even though
                    ' all four groups are disabled.
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True

                    bEnabled = False
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmbSleeveElbowCir.Enabled = bEnabled

                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                Case 17 '************************* Tapered Sleeve With Seam 3/8" *************************
                    ' The combos are set before EnableSleeveUnderarmSeam(True) is called. For code
                    ' 17, that call drops seam button 6 and sets seam 1 whatever the load state.
                    ' Buttons 4 and 5 are disabled afterwards because the call enables 1 to 6, so
                    ' the Select that follows finds seam 1 and changes nothing.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    EnableSleeveUnderarmSeam(True)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 18 '************************* Camisole Sleeve *************************
                    ' Same result as codes 14 and 35. Here button 0 is checked before the cuff
                    ' code and text are written.
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveUnderarmSeam(False)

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

                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False

                Case 19 '************************* Rolled or Edged Sleeve *************************
                    ' The length is reset to the default wrist length each time this branch runs,
                    ' even during loading, and the combo is locked. Only hem circumference (when
                    ' the cuff is 0) and cap height stay editable.
                    Call EnableSleeveCuffs(False)
                    Call EnableSleeveHemShape(False)
                    Call EnableSleeveLengths(False)
                    Call EnableSleeveUnderarmSeam(False)

                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString

                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 20 '************************* Fitted Sleeve *************************
                    ' bEnabled is never assigned in this branch, so the cap buttons below receive
                    ' the initial False. Hem-shape buttons 6 and 8 and seam buttons 4 to 6 are
                    ' disabled after the helpers enabled them. Stored choices are matched by text,
                    ' not code: text Pointed or Wing Tip returns the hem shape to 1 Straight, and
                    ' text Wrist Dart, Elbow Dart or Flared returns the seam to 1 Tapered.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveUnderarmSeam(True)
                    EnableSleeveHemShape(True)

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    SleeveHemShapeBtns(6).Enabled = False
                    SleeveHemShapeBtns(8).Enabled = False

                    Select Case udtStyleText.SleeveHemShape
                        Case "Pointed", "Wing Tip"
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                    End Select

                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False

                    Select Case udtStyleText.SleeveSeam
                        Case "Wrist Dart", "Elbow Dart", "Flared"
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 21 '************************* Raglan Sleeve *************************
                    ' For the Warm Up garment style, hem shape, seam and the detachable option are
                    ' turned off, overriding the detachable enable earlier in this method. Other
                    ' garment styles get hem shape and seam, may keep a detachable sleeve, and
                    ' lose only seam buttons 4 and 5.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)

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

                    ' Seam reset by text. Unlike code 20, a stored Flared seam is kept here.
                    Select Case udtStyleText.SleeveSeam
                        Case "Wrist Dart", "Elbow Dart"
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

                    End Select

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False

                    ' The three raglan buttons, disabled by the baseline, are reopened for every
                    ' garment style except Warm Up.
                    If udtStyleText.UStyle = "Warm Up" Then
                        SleeveRaglanBtns(1).Enabled = False
                        SleeveRaglanBtns(2).Enabled = False
                        SleeveRaglanBtns(3).Enabled = False
                    Else
                        SleeveRaglanBtns(1).Enabled = True
                        SleeveRaglanBtns(2).Enabled = True
                        SleeveRaglanBtns(3).Enabled = True
                    End If

                Case 22 '************************* Dolman Sleeve *************************
                    ' Codes 22 and 23 share these settings: cuffs and lengths are offered, hem
                    ' shape and seam are not, and cap height, gathers, flare and the cap buttons
                    ' are off.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 23 '************************* Kimono Sleeve *************************
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 24 '************************* Peasant Sleeve *************************
                    ' Hem shape and seam are forced to 1 here even while loading, whereas the
                    ' helper calls above reset them only when gbLoadStyle is False. Because cuffs
                    ' are disabled, whether hem circumference opens depends on the cuff code left
                    ' by EnableSleeveCuffs.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True

                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True

                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False

                Case 25, 37 '************************* Set-in, Separate Cape Sleeve *************************
                    ' Every control handled here is disabled, including the cap buttons.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False

                Case 9 '************************* Puffed Hip *************************
                    ' Cuffs are offered while EnableSleeveLengths(False) disables the four length
                    ' buttons; buttons 3 and 4 are re-enabled below. The elbow circumference and
                    ' depth combos are opened for this code.
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = True

                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True

                    ' A length that does not exceed the elbow depth is replaced by the default
                    ' wrist length, with option 4 Wrist. For example, SleeveLength 12 with
                    ' SleeveElbowDepth 12 is reset because the test is <=, while 12.5 is kept. The
                    ' combo text is rounded to udtGlobal.RoundUnits places.
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If

                Case 29 '************************* Puffed with Pleated Cuff *************************
                    ' Uses the same cuff subset and forced cuff 0 as code 14. The length group
                    ' stays on, and the pleat width combo, cap height and cap buttons are opened.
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
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                Case 30 '************************* Peasant Sleeve with Pleats *************************
                    ' Hem-shape buttons 1 and 3 are re-enabled after EnableSleeveHemShape(False)
                    ' disabled them. EnableSleeveLengths treats code 30 specially: it moves only
                    ' options 1 and 2 to Wrist, so a stored option 3 survives the False call.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                    bEnabled = True
                    SleeveHemShapeBtns(1).Enabled = True
                    SleeveHemShapeBtns(3).Enabled = True

                    cmbSleeveLength.Enabled = bEnabled
                    ' With cuff 0 this sets False; with any other cuff, the baseline False
                    ' remains. Either way, hem circumference is disabled for code 30.
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = False
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = True

                    ' Gathers follows the stored hem-shape text, not its numeric code.
                    If udtStyleText.SleeveHemShape = "Gathered" Then
                        cmbSleeveGathers.Enabled = True
                    Else
                        cmbSleeveGathers.Enabled = False
                    End If

                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True

                    ' Same elbow-depth length check as code 9.
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If

                Case 32 '************************* Puff and Cuffed Yoke *************************
                    ' Codes 32 and 33 are identical. They use the cuff subset of code 14 with the
                    ' cuff forced to 0, lock the length combo, open hem circumference and the cap
                    ' controls, and apply the same length check against elbow depth. Their length
                    ' buttons are not re-enabled, so they stay disabled.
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

                    bEnabled = True
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If

                Case 33 '************************* Puff and Circular Yoke - Tapered with Cuff *************************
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

                    bEnabled = True
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If

                Case 34 '************************* Tapered Yoke *************************
                    ' Like code 9 without cuffs, but flare is enabled as well.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveElbowCir.Enabled = True

                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True

                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If

                 ' *********************** Tapered Sleeve - Folded Hem *************************

                Case 40
                    ' Seam and hem shape are forced to 1, and their first buttons are checked
                    ' directly, regardless of gbLoadStyle. The hem circumference combo is not
                    ' touched, so it keeps the baseline False, and only the three cap buttons are
                    ' enabled.
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)

                    bEnabled = False
                    EnableSleeveHemShape(bEnabled)
                    EnableSleeveUnderarmSeam(bEnabled)

                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    SleeveSeamBtns(1).Checked = True

                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    SleeveHemShapeBtns(1).Checked = True

                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = bEnabled
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                Case 38 '************************* Raglan Sleeve, Flared w/Cap *************************
                    ' Codes 38 and 42 enable all four groups and the hem width combo without the
                    ' SeamAll test used elsewhere, and turn the cap controls off. Code 38 opens
                    ' flare, code 42 opens gathers, and hem circumference keeps the baseline False
                    ' in both.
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

                Case 42 '************************* Raglan Sleeve, Tapered w/Hem *************************
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)

                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = True
                    cmbSleeveFlare.Enabled = False

                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False

            End Select

            ' Garment-style overrides applied after the per-style branch. Swing Cape reopens the
            ' length combo for any sleeve code, and Poncho clears the detachable option, including
            ' for code 22, which was allowed it earlier.
            Select Case udtStyleText.UStyle
                Case "Swing Cape"
                    cmbSleeveLength.Enabled = True

                Case "Poncho"
                    chkDetachableSleeve.Enabled = False
                    chkDetachableSleeve.Checked = False
                    udtStyle.SleeveDetachable = False

            End Select

        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' The method name is read through reflection so that GeneralError receives it together
            ' with the exception.
            GeneralError(sMethodName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : EnableSleeveStyles
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub EnableSleeveStyles()
        ' Rebuilds which sleeve-style buttons are offered. It unchecks and disables all buttons,
        ' then moves a sleeve code that the current garment style does not allow back to 0 No
        ' Sleeve. Next it enables a set of buttons chosen by udtStyle.ArmholeType, and finally
        ' narrows the set by garment style, FDarts and FNeckline. Each fallback writes code, text
        ' and Checked together, and most of them also set gdCapDiff to 0.
        Dim j As Integer = 0
        Dim bEnabled As Boolean = True

        Try
            ' SleeveBtns may hold Nothing entries, hence the checks. Clearing Checked on every
            ' entry means that only the button re-checked later shows as selected.
            For j = 0 To SleeveBtns.Count - 1
                If SleeveBtns(j) IsNot Nothing Then SleeveBtns(j).Enabled = False
                If SleeveBtns(j) IsNot Nothing Then SleeveBtns(j).Checked = False
            Next j

            ' ****************************************************************
            ' Clear for variable sleeves
            ' ****************************************************************
            If udtStyle.SleeveStyle = 20 And udtStyleText.UStyle <> "Caftan" And udtStyleText.UStyle <> "Oversized" _
               And udtStyleText.UStyle <> "Casual" And udtStyleText.UStyle <> "Casual Shirt" _
               And udtStyleText.UStyle <> "Oversized Shirt" And udtStyleText.UStyle <> "Hoodie" _
               And udtStyleText.UStyle <> "Straight Arm" Then
                ' Code 20 is kept only for the seven garment styles listed. For example, a Tank
                ' style with code 20 drops to 0, while a Hoodie keeps 20 and gets its button
                ' re-checked.
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0

            Else
                If udtStyle.SleeveStyle = 20 Then
                    SleeveBtns(20).Checked = True
                End If
            End If

            ' Each test below keeps a dedicated code only for its matching garment styles: 24 for
            ' Peasant, 22 for Dolman and Poncho, 21 for Raglan and Warm Up, and 23 for Kimono. A
            ' code already reset to 0 fails every later test.
            If udtStyle.SleeveStyle = 24 And udtStyleText.UStyle <> "Peasant" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0
            End If

            If udtStyle.SleeveStyle = 22 And udtStyleText.UStyle <> "Dolman" And udtStyleText.UStyle <> "Poncho" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0
            End If

            If udtStyle.SleeveStyle = 21 And udtStyleText.UStyle <> "Raglan" And udtStyleText.UStyle <> "Warm Up" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0
            End If

            If udtStyle.SleeveStyle = 23 And udtStyleText.UStyle <> "Kimono" Then
                udtStyle.SleeveStyle = 0
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0
            End If

            ' ArmholeType chooses the offered buttons. Cases 1 to 3 enable a list and re-check the
            ' kept style when it is above 0. Cases 4 and 5 enable a short list and force the
            ' style. Cases 6 to 9 force 21, 22, 23 or 24 without enabling any button, so the
            ' forced choice shows checked but disabled. Other values enable nothing in this
            ' Select.
            Select Case udtStyle.ArmholeType
                Case 1
                    ' Case 1 enables most codes but not 20 to 24, so a kept code among those is
                    ' still checked below while its button stays disabled.
                    SleeveBtns(0).Enabled = True
                    SleeveBtns(1).Enabled = True
                    SleeveBtns(2).Enabled = True
                    SleeveBtns(3).Enabled = True
                    SleeveBtns(4).Enabled = True
                    SleeveBtns(5).Enabled = True
                    SleeveBtns(26).Enabled = True
                    SleeveBtns(6).Enabled = True
                    SleeveBtns(7).Enabled = True
                    SleeveBtns(45).Enabled = True
                    SleeveBtns(8).Enabled = True
                    SleeveBtns(43).Enabled = True
                    SleeveBtns(9).Enabled = True
                    SleeveBtns(10).Enabled = True
                    SleeveBtns(11).Enabled = True
                    SleeveBtns(12).Enabled = True
                    SleeveBtns(13).Enabled = True
                    SleeveBtns(14).Enabled = True
                    SleeveBtns(35).Enabled = True
                    SleeveBtns(15).Enabled = True
                    SleeveBtns(16).Enabled = True
                    SleeveBtns(46).Enabled = True
                    SleeveBtns(47).Enabled = True
                    SleeveBtns(17).Enabled = True
                    SleeveBtns(18).Enabled = True
                    SleeveBtns(19).Enabled = True
                    SleeveBtns(25).Enabled = True
                    SleeveBtns(37).Enabled = True
                    SleeveBtns(36).Enabled = True
                    SleeveBtns(39).Enabled = True
                    SleeveBtns(41).Enabled = True
                    SleeveBtns(44).Enabled = True
                    SleeveBtns(9).Enabled = True
                    SleeveBtns(31).Enabled = True
                    SleeveBtns(28).Enabled = True
                    SleeveBtns(29).Enabled = True
                    SleeveBtns(30).Enabled = True
                    SleeveBtns(32).Enabled = True
                    SleeveBtns(33).Enabled = True
                    SleeveBtns(34).Enabled = True
                    SleeveBtns(38).Enabled = True
                    SleeveBtns(42).Enabled = True
                    SleeveBtns(40).Enabled = True

                    ' Button 27 needs a garment style other than Yoked and an FNeckline other than
                    ' 20 or 21. It is withdrawn again for garment type 4 just below and for
                    ' neckline 23 near the end.
                    If udtStyleText.UStyle <> "Yoked" And udtStyle.FNeckline <> 20 And udtStyle.FNeckline <> 21 Then SleeveBtns(27).Enabled = True    'Armhole

                    ' Checking happens before the garment-type rule, so a selected code 27 stays
                    ' checked even when type 4 then disables its button.
                    If udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True

                    Select Case giGarmentType
                        Case 4
                            SleeveBtns(27).Enabled = False  'Armhole (max 85.5 width)

                        Case Else
                            'do nothing

                    End Select

                Case 2
                    ' These seven buttons do not depend on the garment style, whereas the list
                    ' after the Trench Coat test is withheld for Trench Coat.
                    SleeveBtns(0).Enabled = True    'No Sleeve
                    SleeveBtns(2).Enabled = True    'Straight
                    SleeveBtns(6).Enabled = True    'Cuffed Straight
                    SleeveBtns(9).Enabled = True    'Angled Extended Tapered
                    SleeveBtns(30).Enabled = True    'Peasant w/Pleats
                    SleeveBtns(46).Enabled = True    'Fitted
                    SleeveBtns(47).Enabled = True    'Fitted

                    ' For Trench Coat bEnabled becomes False, so facing, wing, clergy and the
                    ' other codes in the following list stay disabled. Neck Binding, Coveralls and
                    ' No Cap are enabled in every case.
                    If udtStyleText.UStyle = "Trench Coat" Then bEnabled = False Else bEnabled = True
                    SleeveBtns(1).Enabled = bEnabled   'Facing
                    SleeveBtns(5).Enabled = bEnabled    'Wingsleeve
                    SleeveBtns(26).Enabled = bEnabled   'Wingsleeve
                    SleeveBtns(7).Enabled = bEnabled    'Wingsleeve
                    SleeveBtns(45).Enabled = bEnabled    'Clergy
                    SleeveBtns(11).Enabled = bEnabled    'Wingsleeve
                    SleeveBtns(17).Enabled = bEnabled    'Tapered w/Seam
                    SleeveBtns(15).Enabled = bEnabled    'Tapered, Fixed Sleeve Cap
                    SleeveBtns(12).Enabled = bEnabled    'Fitted
                    SleeveBtns(13).Enabled = bEnabled    'Fitted
                    SleeveBtns(25).Enabled = bEnabled    'Fitted
                    SleeveBtns(37).Enabled = bEnabled    'Fitted
                    SleeveBtns(36).Enabled = bEnabled    'Fitted
                    SleeveBtns(31).Enabled = bEnabled    'Fitted
                    SleeveBtns(28).Enabled = bEnabled    'Fitted
                    SleeveBtns(32).Enabled = bEnabled    'Fitted
                    SleeveBtns(33).Enabled = bEnabled    'Fitted
                    SleeveBtns(34).Enabled = bEnabled    'Fitted

                    SleeveBtns(39).Enabled = True    'Neck Binding
                    SleeveBtns(41).Enabled = True    'Coveralls
                    SleeveBtns(44).Enabled = True    'No Cap

                    If udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 3
                    ' A smaller fixed set with no garment-style condition. Enabling button 9 a
                    ' second time has no further effect.
                    SleeveBtns(0).Enabled = True    'No Sleeve
                    SleeveBtns(1).Enabled = True    'Facing
                    SleeveBtns(2).Enabled = True    'Straight
                    SleeveBtns(6).Enabled = True    'Cuffed Straight
                    SleeveBtns(7).Enabled = True    'Wing
                    SleeveBtns(9).Enabled = True    'Angled Extended Tapered
                    SleeveBtns(11).Enabled = True    'Wing
                    SleeveBtns(17).Enabled = True    'Tapered w/Seam
                    SleeveBtns(9).Enabled = True    'Angled Extended Tapered

                    SleeveBtns(30).Enabled = True    'Peasant w/ Pleats
                    SleeveBtns(36).Enabled = True    'Raglan No Cap
                    SleeveBtns(39).Enabled = True    'Neck Binding
                    SleeveBtns(44).Enabled = True    'Straight, No Cap

                    If udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 4
                    ' Forces code 1 Facing even when another code was selected. No Sleeve and Neck
                    ' Binding stay selectable, and gdCapDiff is left unchanged.
                    SleeveBtns(0).Enabled = True    'No Sleeve
                    SleeveBtns(39).Enabled = True    'Neck Binding
                    SleeveBtns(1).Enabled = True    'Facing
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Facing"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 5
                    ' Forces code 0 No Sleeve while leaving codes 20 and 39 selectable.
                    SleeveBtns(0).Enabled = True    'No Sleeve
                    SleeveBtns(20).Enabled = True    'Fitted
                    SleeveBtns(39).Enabled = True    'Neck Binding
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 6
                    ' Armhole types 6 to 9 each imply one sleeve code: 21 Raglan, 22 Dolman, 23
                    ' Kimono and 24 Peasant.
                    udtStyle.SleeveStyle = 21
                    udtStyleText.SleeveStyle = "Raglan"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 8
                    udtStyle.SleeveStyle = 23
                    udtStyleText.SleeveStyle = "Kimono"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 9
                    udtStyle.SleeveStyle = 24
                    udtStyleText.SleeveStyle = "Peasant"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

            End Select

            ' Garment-style restrictions run after the armhole choices, so they can disable
            ' buttons that were just enabled. The listed styles lose Facing, and a stored code 1
            ' becomes 0 with gdCapDiff cleared.
            Select Case udtStyleText.UStyle
                Case "Classic Vest", "Bolero Vest", "Pinafore Vest", "Victorian", "Tank", "Dress Shirt", "Tee Shirt", "Tie Front", "Crop Top", "Jumper", "Swing", "Coveralls", "Twist"
                    SleeveBtns(1).Enabled = False    'Facing
                    If udtStyle.SleeveStyle = 1 Then
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        gdCapDiff = 0
                    End If

                Case "One Shoulder"
                    ' One Shoulder withdraws code 45 in the same way.
                    SleeveBtns(45).Enabled = False  'Clergy Sleeve
                    If udtStyle.SleeveStyle = 45 Then
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        gdCapDiff = 0
                    End If

                Case "Off Shoulder"
                    ' Off Shoulder adds these four buttons whatever ArmholeType enabled.
                    SleeveBtns(0).Enabled = True    'No Sleeve
                    SleeveBtns(38).Enabled = True    'Flared, w/Cap
                    SleeveBtns(42).Enabled = True    'Tapered, w/Hem
                    SleeveBtns(40).Enabled = True    'Tapered w/Hem, No Cap

                    ' The empty branch keeps codes 0, 38, 40 and 42; any other code becomes 0. For
                    ' example, code 2 becomes No Sleeve. This path does not reset gdCapDiff.
                    Select Case udtStyle.SleeveStyle
                        Case 0, 38, 40, 42  'No Sleeve, Flared w/Cap, Fitted w/No Cap, Tapered w/Hem, No Cap

                        Case Else
                            udtStyle.SleeveStyle = 0
                            udtStyleText.SleeveStyle = "No Sleeve"
                            SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    End Select

                Case "Poncho", "Dolman", "Kimono", "Raglan"
                    ' No Sleeve is removed for these styles, but a selected code 0 is not changed
                    ' here.
                    SleeveBtns(0).Enabled = False

            End Select

            ' FDarts 10 removes Facing the same way as the garment-style list above, including the
            ' gdCapDiff reset.
            If udtStyle.FDarts = 10 Then    'LePlat
                SleeveBtns(1).Enabled = False   'Facing
                If udtStyle.SleeveStyle = 1 Then
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    gdCapDiff = 0
                End If
            End If

            Select Case udtStyle.FNeckline
                Case 22
                    ' Neckline 22 disables every non-Nothing button and forces code 0. Unlike the
                    ' other fallbacks, it leaves gdCapDiff unchanged.
                    For j = 0 To SleeveBtns.Count - 1   'Fold at Dart
                        If SleeveBtns(j) IsNot Nothing Then SleeveBtns(j).Enabled = False
                    Next j
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case 23
                    ' Neckline 23 withdraws button 27 and moves a selected code 27 to 0.
                    SleeveBtns(27).Enabled = False   'Armhole
                    If udtStyle.SleeveStyle = 27 Then
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        gdCapDiff = 0
                    End If
            End Select

        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : EnableSleeveLengths
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub EnableSleeveLengths(ByVal bEnabled As Boolean)

        ' Sets the four length-option buttons to bEnabled. When they are disabled outside a style
        ' load, a stored option other than 4 becomes 4 Wrist with the default wrist length. Code
        ' 30 instead resets only options 1 and 2, whatever bEnabled and gbLoadStyle are. The Shrug
        ' garment style loses options 1 and 2 on each call.
        Try
            SleeveLengthBtns(1).Enabled = bEnabled
            SleeveLengthBtns(2).Enabled = bEnabled
            SleeveLengthBtns(3).Enabled = bEnabled
            SleeveLengthBtns(4).Enabled = bEnabled

            Select Case udtStyle.SleeveStyle
                'Stole for fitted dress
                Case 30
                    Select Case udtStyle.SleeveLenOption
                        Case 1, 2       'Below Waistline, Low Hip
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            ' The length is stored unscaled in udtSetting and shown multiplied by
                            ' dUnits and rounded to RoundUnits places. For example, 23.25 with
                            ' dUnits 1 and RoundUnits 1 shows 23.2, because Math.Round on a Double
                            ' rounds a midpoint to the even digit.
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End Select
                Case Else
                    ' An option already at 4 is left alone, so a wrist length typed earlier is not
                    ' overwritten by the default.
                    If bEnabled = False And gbLoadStyle = False Then
                        If udtStyle.SleeveLenOption <> 4 Then
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If
            End Select


            ' Applied after the enable pass, so the two buttons are disabled even when bEnabled is
            ' True. A stored option 1 or 2 moves to Wrist, during loading too.
            Select Case udtStyleText.UStyle
                Case "Shrug"
                    SleeveLengthBtns(1).Enabled = False 'Midriff
                    SleeveLengthBtns(2).Enabled = False 'Below Waistline
                    If udtStyle.SleeveLenOption = 1 Or udtStyle.SleeveLenOption = 2 Then
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
            End Select


        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : EnableSleeveCuffs
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub EnableSleeveCuffs(ByVal bEnabled As Boolean)
        ' Opens or closes every non-Nothing cuff button and the cuff width and length combos
        ' together, and resets the cuff to 0 when closing outside a style load. It then withholds
        ' the Folded button 7 for the listed sleeve codes, for the Warm Up and Poncho styles, and
        ' for any hem shape other than 1. Closing outside loading also closes the placket.
        Dim icount As Integer = 0

        Try
            ' SleeveCuffBtns may contain Nothing entries, so each one is checked before use.
            For icount = 0 To SleeveCuffBtns.Count - 1
                If SleeveCuffBtns(icount) IsNot Nothing Then SleeveCuffBtns(icount).Enabled = bEnabled
            Next icount

            cmbSleeveCuffWidth.Enabled = bEnabled
            cmbSleeveCuffLength.Enabled = bEnabled
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.SleeveCuff = 0
                udtStyleText.SleeveCuff = "No Cuff"
                SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            End If

            Select Case udtStyle.SleeveStyle
                Case 6, 8, 9, 11, 17, 20, 22, 23, 24, 26, 36, 44, 46, 47
                    SleeveCuffBtns(7).Enabled = False   'Folded
                    ' A stored Folded cuff is replaced by 0 even during loading, because this
                    ' check does not test gbLoadStyle.
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                        SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    End If
            End Select

            Select Case udtStyleText.UStyle
                Case "Warm Up", "Poncho"
                    SleeveCuffBtns(7).Enabled = False   'Folded
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                        SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    End If
            End Select

            ' This rule only disables the button; the stored cuff is not changed here.
            If udtStyle.SleeveHemShape <> 1 Then SleeveCuffBtns(7).Enabled = False   'Folded

            'disable placket when cuffs are disabled
            If bEnabled = False And gbLoadStyle = False Then Call EnableSleevePlacket(False)

        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : EnableSleevePlacket
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub EnableSleevePlacket(ByVal bEnabled As Boolean)
        ' Sets the three placket buttons and returns the placket to 0 No Placket whenever they are
        ' closed or no cuff is selected. For example, opening them with SleeveCuff 0 still resets
        ' the placket. The reset ignores gbLoadStyle, and with no Try block any exception reaches
        ' the caller's handler.
        SleevePlacketBtns(0).Enabled = bEnabled
        SleevePlacketBtns(1).Enabled = bEnabled
        SleevePlacketBtns(2).Enabled = bEnabled

        If bEnabled = False Or udtStyle.SleeveCuff = 0 Then
            udtStyle.SleevePlacket = 0
            udtStyleText.SleevePlacket = "No Placket"
            SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
        End If

    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : EnableSleeveHemShape
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub EnableSleeveHemShape(ByVal bEnabled As Boolean)

        ' Sets the hem-shape buttons, with buttons 3 and 8 tied to the seam code. Seams 4 to 6
        ' force the whole group off, seam 3 drops 3 and 8, seam 2 drops 8, seam 1 lets both follow
        ' bEnabled, and any other seam code leaves them as they were. A detachable sleeve then
        ' limits the group to 1, 2 and 4, and button 8 is disabled unless the seam text is
        ' Tapered.
        Try
            Select Case udtStyle.SleeveSeam
                Case 4, 5, 6
                    ' Overwriting the parameter matters, because the enable lines and the reset
                    ' below read it. With seam 5 and bEnabled True, every shape button ends
                    ' disabled and, outside loading, the shape becomes 1.
                    bEnabled = False
                    SleeveHemShapeBtns(3).Enabled = bEnabled
                    SleeveHemShapeBtns(8).Enabled = bEnabled
                Case 3
                    SleeveHemShapeBtns(3).Enabled = False
                    SleeveHemShapeBtns(8).Enabled = False
                Case 2
                    SleeveHemShapeBtns(8).Enabled = False
                Case 1
                    SleeveHemShapeBtns(3).Enabled = bEnabled
                    SleeveHemShapeBtns(8).Enabled = bEnabled
            End Select

            SleeveHemShapeBtns(1).Enabled = bEnabled
            SleeveHemShapeBtns(2).Enabled = bEnabled
            SleeveHemShapeBtns(4).Enabled = bEnabled
            SleeveHemShapeBtns(5).Enabled = bEnabled
            SleeveHemShapeBtns(6).Enabled = bEnabled
            SleeveHemShapeBtns(7).Enabled = bEnabled

            ' Reset to Straight only when closing outside a style load, so a loaded shape stays
            ' stored even while its button is disabled.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If

            ' Runs after the reset, so a detachable sleeve still gets buttons 1, 2 and 4 when the
            ' caller passed False. For example, SetSleeveConvertible with a detachable sleeve ends
            ' with shape 1 selected and those three open.
            If udtStyle.SleeveDetachable = True Then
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

            ' Compares text, not code. For example, with seam 2 and bEnabled True, button 8 is
            ' off, buttons 1, 2 and 4 to 7 are on, button 3 is unchanged, and 8 stays off here
            ' unless the stored seam text is Tapered.
            If udtStyleText.SleeveSeam <> "Tapered" Then SleeveHemShapeBtns(8).Enabled = False   'Wingtip

        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sMethodName, ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : EnableSleeveUnderarmSeam
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub EnableSleeveUnderarmSeam(ByVal bEnabled As Boolean)

        ' Sets the six seam buttons and resets the seam to 1 Tapered when closing outside a style
        ' load. Later rules override this. A detachable sleeve allows only 1 and 2, or only 1 for
        ' the Dolman garment style. Code 44 closes 3 to 6 and forces seam 1, and code 17 drops
        ' button 6 and forces seam 1. The last two rules write the seam even while loading and
        ' when bEnabled is True.
        Try
            SleeveSeamBtns(1).Enabled = bEnabled
            SleeveSeamBtns(2).Enabled = bEnabled
            SleeveSeamBtns(3).Enabled = bEnabled
            SleeveSeamBtns(4).Enabled = bEnabled
            SleeveSeamBtns(5).Enabled = bEnabled
            SleeveSeamBtns(6).Enabled = bEnabled

            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If

            ' Runs after the reset, so buttons 1 and 2 survive a False call. For example,
            ' SetSleeveConvertible with a detachable sleeve calls this with False and still leaves
            ' seam 1 selected with buttons 1 and 2 open.
            If udtStyle.SleeveDetachable = True Then
                bEnabled = True
                SleeveSeamBtns(1).Enabled = bEnabled
                SleeveSeamBtns(2).Enabled = bEnabled

                If udtStyleText.UStyle = "Dolman" Then
                    bEnabled = False
                    SleeveSeamBtns(2).Enabled = bEnabled
                End If

                'Flap
                bEnabled = False
                SleeveSeamBtns(3).Enabled = bEnabled
                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled
            End If

            'No Seam if No Cap
            If udtStyle.SleeveStyle = 44 Then   'Straight Sleeve, No Sewning, No Cap
                'Flap
                bEnabled = False
                SleeveSeamBtns(3).Enabled = bEnabled
                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled

                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If

            'Sleeve Style 17, Tapered with Seam - No Sleeve Hem
            If udtStyle.SleeveStyle = 17 Then
                ' For code 17, seam button 6 is closed and the seam set to 1 whatever the caller
                ' passed. SetSleeveStyles disables buttons 4 and 5 afterwards, because this method
                ' enables them when bEnabled is True.
                SleeveSeamBtns(6).Enabled = False   '2-piece Black line
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If

        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(sMethodName, ex)
        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : SetSleeveUnderarmStyles
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub SetSleeveUnderarmStyles()
        ' Adjusts controls for the current udtStyle.SleeveSeam. It zeroes gdBicepArmDrop and
        ' gdCapIncrement, closes the elbow and flare combos, reopens the length buttons (1 and 2
        ' only for a non-detachable sleeve) and the detachable checkbox, drops hem shape 8 and
        ' opens cuffs. Then, for sleeve codes 2, 3, 8, 10, 11, 17 and 21, it applies rules per
        ' seam code.
        Dim bEnabled As Boolean = True

        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0

            cmbSleeveElbowDepth.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleeveElbowCir.Enabled = False

            'Fitted Sleeve and Sleeve Cap - Axis:  Finished Shoulder Line to Finished Wrist Line
            'All Other Sleeves - Axis:  Finished Shoulder Line to Finished Elbow Depth Line
            Select Case udtStyle.SleeveDetachable
                Case True
                    SleeveLengthBtns(1).Enabled = False
                    SleeveLengthBtns(2).Enabled = False
                Case False
                    SleeveLengthBtns(1).Enabled = True
                    SleeveLengthBtns(2).Enabled = True
            End Select

            SleeveLengthBtns(3).Enabled = True
            SleeveLengthBtns(4).Enabled = True

            chkDetachableSleeve.Enabled = True

            ' The hem shape is reset before EnableSleeveCuffs runs, so that call's Folded rule
            ' sees shape 1 rather than 8.
            SleeveHemShapeBtns(8).Enabled = False
            If udtStyle.SleeveHemShape = 8 Then
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If


            Call EnableSleeveCuffs(True)

            Select Case udtStyle.SleeveStyle
                Case 2, 3, 8, 10, 11, 17, 21
                    Select Case udtStyle.SleeveSeam

                        ' For code 21 with RaglanStyle 2, hem shapes are closed; otherwise they
                        ' are opened. The Folded cuff is then reopened for shape 1, even for codes
                        ' such as 17 where EnableSleeveCuffs withheld it, because this line runs
                        ' after that call. Wingtip 8 is reopened for a non-detachable sleeve after
                        ' EnableSleeveHemShape may have closed it by seam text.
                        Case 1   'A-Line
                            If udtStyle.SleeveStyle = 21 And udtStyle.RaglanStyle = 2 Then  '2-pc
                                Call EnableSleeveHemShape(False)                '2-pc
                            Else
                                Call EnableSleeveHemShape(True)
                            End If

                            If udtStyle.SleeveHemShape = 1 Then SleeveCuffBtns(7).Enabled = True    'Folded
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                            If udtStyle.SleeveDetachable = False Then
                                SleeveHemShapeBtns(8).Enabled = True
                            End If
                        ' Same as seam 1, except that the hem circumference combo is closed and
                        ' Wingtip is not reopened.
                        Case 2   'Straight Seam
                            If udtStyle.SleeveStyle = 21 And udtStyle.RaglanStyle = 2 Then  '2-pc
                                Call EnableSleeveHemShape(False)                '2-pc
                            Else
                                Call EnableSleeveHemShape(True)
                            End If

                            If udtStyle.SleeveHemShape = 1 Then SleeveCuffBtns(7).Enabled = True    'Folded
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = False

                        ' Pointed 3 is withdrawn and a stored 3 moves to 1 Straight. A seam of 3
                        ' rules out a detachable sleeve, so the checkbox and the flag are cleared
                        ' together.
                        Case 3   'Tapered Seam
                            If udtStyle.SleeveStyle = 21 And udtStyle.RaglanStyle = 2 Then  '2-pc
                                Call EnableSleeveHemShape(False)                '2-pc
                            Else
                                Call EnableSleeveHemShape(True)
                            End If

                            SleeveHemShapeBtns(3).Enabled = False   'Pointed
                            If udtStyle.SleeveHemShape = 3 Then
                                udtStyle.SleeveHemShape = 1
                                udtStyleText.SleeveHemShape = "Straight"
                                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            End If

                            If udtStyle.SleeveHemShape = 1 Then SleeveCuffBtns(7).Enabled = True    'Folded
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False

                        ' Seams 4 and 5 share identical steps. Cuffs and hem shape are closed,
                        ' then No Cuff and seven other cuff buttons are reopened, and the cuff is
                        ' set to 0 even while loading. The length is fixed at the default wrist
                        ' length with option 4, all four length buttons opened at the top are
                        ' locked again, and a detachable sleeve is ruled out.
                        Case 4   'Puffed
                            EnableSleeveCuffs(False)
                            EnableSleeveHemShape(False)

                            SleeveCuffBtns(0).Enabled = True    'No Cuff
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
                            cmbSleeveElbowCir.Enabled = True

                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                            SleeveLengthBtns(1).Enabled = False
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False
                            SleeveLengthBtns(4).Enabled = False

                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False

                        ' Identical to seam 4.
                        Case 5   'Wing
                            EnableSleeveCuffs(False)
                            EnableSleeveHemShape(False)

                            SleeveCuffBtns(0).Enabled = True    'No Cuff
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
                            cmbSleeveElbowCir.Enabled = True

                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                            SleeveLengthBtns(1).Enabled = False
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False
                            SleeveLengthBtns(4).Enabled = False

                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False

                        ' Like seams 4 and 5, but no cuff buttons are reopened and the cuff is
                        ' left to EnableSleeveCuffs(False), which resets it only outside loading.
                        ' Hem circumference is closed and flare is opened instead.
                        Case 6 'Puffed with Fixed Cap
                            EnableSleeveHemShape(False)
                            EnableSleeveCuffs(False)

                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = False
                            cmbSleeveFlare.Enabled = True


                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True

                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                            SleeveLengthBtns(1).Enabled = False
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False
                            SleeveLengthBtns(4).Enabled = False

                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                    End Select
            End Select

        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : SetSleeveHemShape
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub SetSleeveHemShape()

        ' Adjusts controls for the current udtStyle.SleeveHemShape. Shared state is reset first:
        ' the two globals are zeroed, hem circumference is reopened, gathers and the godet buttons
        ' are closed, and the length buttons are reopened (1 and 2 only for a non-detachable
        ' sleeve). The shape then decides whether cuffs stay available, and sleeve code 30 is kept
        ' from getting cuffs back.
        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0

            cmbSleeveHemCir.Enabled = True
            cmbSleeveGathers.Enabled = False

            SleeveGodetBtns(1).Enabled = False   'Insert Width 1/2"
            SleeveGodetBtns(2).Enabled = False   'Insert Width 1"
            SleeveGodetBtns(3).Enabled = False   'Insert Width 2"

            Select Case udtStyle.SleeveDetachable
                Case True
                    SleeveLengthBtns(1).Enabled = False
                    SleeveLengthBtns(2).Enabled = False
                Case False
                    SleeveLengthBtns(1).Enabled = True
                    SleeveLengthBtns(2).Enabled = True
            End Select

            SleeveLengthBtns(3).Enabled = True
            SleeveLengthBtns(4).Enabled = True


            Select Case udtStyle.SleeveHemShape
                ' Wingtip fixes the length at the default wrist length with option 4, closes
                ' cuffs, placket and hem circumference, and locks the length buttons that were
                ' opened just above.
                Case 8 'Wingtip
                    EnableSleeveCuffs(False)
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False

                    SleeveLengthBtns(1).Enabled = False
                    SleeveLengthBtns(2).Enabled = False
                    SleeveLengthBtns(3).Enabled = False
                    SleeveLengthBtns(4).Enabled = False

                    udtStyle.SleeveLenOption = 4
                    udtStyleText.SleeveLenOption = "Wrist"
                    SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                ' The cuff is zeroed here even during loading, which EnableSleeveCuffs(False)
                ' alone would skip while gbLoadStyle is True.
                Case 5, 6 'Pointed, Scallop
                    EnableSleeveCuffs(False)
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False

                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                    udtStyle.SleevePlacket = 0
                    udtStyleText.SleevePlacket = "No Placket"
                    SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True

                ' Hem circumference is closed. Code 30 opens gathers instead of cuffs; other codes
                ' get cuffs back through EnableSleeveCuffs(True), which also reapplies its Folded
                ' rules.
                Case 3 'Straight
                    cmbSleeveHemCir.Enabled = False

                    Select Case udtStyle.SleeveStyle
                        Case 30 'Peasant w/ Pleats
                            cmbSleeveGathers.Enabled = True

                        Case Else
                            EnableSleeveCuffs(True)
                    End Select

                ' Cuffs are closed and the three godet buttons, disabled at the top, are reopened.
                Case 7 'Godet
                    EnableSleeveCuffs(False)

                    SleeveGodetBtns(1).Enabled = True
                    SleeveGodetBtns(2).Enabled = True
                    SleeveGodetBtns(3).Enabled = True

                ' Any other shape reopens cuffs, except for code 30, whose cuff state is left as
                ' it was.
                Case Else
                    Select Case udtStyle.SleeveStyle
                        Case 30 'Peasant w/ Pleats
                            'Do nothing

                        Case Else
                            EnableSleeveCuffs(True)
                    End Select
            End Select

        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : SetSleeveConvertible
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub SetSleeveConvertible()
        Dim bEnabled As Boolean = True

        ' Applies the detachable flag. When it is True, hem shape and seam are closed, which
        ' outside loading resets both to 1. Those helpers then reopen hem shapes 1, 2 and 4 and
        ' seams 1 and 2 (only 1 for Dolman). Length options 1 and 2 are closed, and a stored 1 or
        ' 2 moves to Wrist unless loading. When False, both groups and the two length buttons are
        ' reopened.
        Select Case udtStyle.SleeveDetachable
            Case True
                EnableSleeveHemShape(False)
                EnableSleeveUnderarmSeam(False)

                SleeveLengthBtns(1).Enabled = False
                SleeveLengthBtns(2).Enabled = False

                If gbLoadStyle = False Then
                    Select Case udtStyle.SleeveLenOption
                        Case 1, 2
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End Select
                End If
            Case False
                EnableSleeveHemShape(True)
                EnableSleeveUnderarmSeam(True)

                SleeveLengthBtns(1).Enabled = True
                SleeveLengthBtns(2).Enabled = True
        End Select

    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : SetSleeveCuffStyles
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub SetSleeveCuffStyles()

        ' Sets the cuff-related combos and placket availability from udtStyle.SleeveCuff. Pleat
        ' width is closed first, so only cuff 18 reopens it. Cuffs in the first two groups allow a
        ' placket and close hem width and circumference. The other cuffs close the placket through
        ' EnableSleevePlacket(False), which also resets it to 0.
        Try
            cmbSleevePleatWidth.Enabled = False

            Select Case udtStyle.SleeveCuff
                Case 1, 4, 12, 13, 19   'Classic, Tapered, Meg Wide, Blitz Narrow
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    Call EnableSleevePlacket(True)

                ' Cuff 14 allows a placket except button 1, which is closed after
                ' EnableSleevePlacket(True) so that the enable does not undo it. A stored placket
                ' whose text is Tailored moves to 0.
                Case 14 'Audra
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    Call EnableSleevePlacket(True)
                    SleevePlacketBtns(1).Enabled = False   'Tailored
                    If udtStyleText.SleevePlacket = "Tailored" Then
                        udtStyle.SleevePlacket = 0
                        udtStyleText.SleevePlacket = "No Placket"
                        SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
                    End If

                Case 2   'Band
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    Call EnableSleevePlacket(False)

                ' Cuff 18 is the only code that opens pleat width. Like the group below, it closes
                ' cuff length and the placket but keeps hem circumference.
                Case 18  'Pleat In and Out
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                    Call EnableSleevePlacket(False)

                Case 3, 5, 6, 7, 8, 9, 10, 11, 15, 16, 17
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    Call EnableSleevePlacket(False)

                ' Covers cuff 0 and any code outside the listed groups. EnableSleevePlacket(False)
                ' resets the placket, and hem width opens only when SeamAll is positive, otherwise
                ' keeping its previous state.
                Case Else
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = False
                    cmbSleeveHemCir.Enabled = True
                    Call EnableSleevePlacket(False)
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
            End Select

        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Method       : EnableRaglanSleeveStyles
    ' Description  :
    '---------------------------------------------------------------------------------------
    Friend Sub EnableRaglanSleeveStyles()

        ' Adjusts hem shape, seam and detachable controls for udtStyle.RaglanStyle. Styles 1 and 3
        ' keep hem shapes open, while style 2 closes them apart from buttons 1 and 7 and rules out
        ' a detachable sleeve. In both paths, seam buttons 4 and 5 close, 6 opens, and a stored
        ' seam of 4, 5 or 6 returns to 1. Any other RaglanStyle only reopens the detachable
        ' checkbox.
        Try
            chkDetachableSleeve.Enabled = True

            Select Case udtStyle.RaglanStyle
                Case 1, 3 '3 piece or Combination
                    EnableSleeveHemShape(True)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = True    '2-piece Black line

                    ' Seam 6 is moved to 1 even though its button was just opened, so it can only
                    ' be chosen after this method has run.
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                Case 2 '2 piece
                    ' EnableSleeveHemShape reads the detachable flag before it is cleared below. A
                    ' sleeve that was detachable therefore also keeps hem buttons 2 and 4 open
                    ' after this call, and buttons 1 and 7 are added afterwards.
                    EnableSleeveHemShape(False)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = True    '2-piece Black line

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                    SleeveHemShapeBtns(1).Enabled = True    '2-piece  Pointed Hem
                    SleeveHemShapeBtns(7).Enabled = True    '2-piece  Tapered Hem
                    chkDetachableSleeve.Enabled = False
                    udtStyle.SleeveDetachable = False
                    chkDetachableSleeve.Checked = False
            End Select

        Catch ex As Exception
            ' ************************************************************
            ' Error
            ' ************************************************************
            Dim sMethodName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sMethodName, ex)

        End Try
    End Sub

End Module
