' Decides which sleeve option controls can be used and corrects sleeve selections that the current
' garment no longer allows. It works on shared state: udtStyle holds enum choices, udtStyleText
' holds their display strings, udtSetting holds measurements, udtDefault holds defaults and
' gbLoadStyle marks a style being loaded. EnableSleeveStyles picks the allowed sleeve styles.
' SetSleeveStyles then sets up the dependent controls for the chosen style through four Enable
' helpers, for cuffs, lengths, hem shape and underarm seam, and adjusts single controls
' afterwards. Each reset keeps the enum field, the text field and the checked button in step.
' Later routines rewrite the same controls, so the routine that runs last decides their final
' state.
Option Strict Off
Option Explicit On
Module modSleevesNavigation

    ''' <summary>
    ''' Sets the sleeve detail controls for the style in udtStyle.SleeveStyle. The first block
    ''' disables the raglan and godet buttons and the sizing combos and cap buttons, so each style
    ''' case turns on only what it uses. Most cases call the four Enable helpers first and then
    ''' re-enable single buttons or combos, because the helpers switch whole groups and can reset
    ''' selections. A style with an empty case, or one not listed, gets nothing re-enabled here. Its
    ''' cuff, length, hem and seam groups keep whatever state earlier calls left them in.
    ''' </summary>
    Friend Sub SetSleeveStyles()
        ' Scratch flag that several cases set and then copy into many controls. The OffShoulder
        ' case never assigns it, so the cap buttons in that case take this initial False.
        Dim bEnabled As Boolean = False
        Try
            ' These buttons are addressed by index 1 to 3, not by enum. Further down in this
            ' routine, only the Raglan case re-enables the raglan buttons. In this module, only
            ' SetSleeveHemShape re-enables the godet buttons, when the hem is Godet.
            SleeveRaglanBtns(1).Enabled = False
            SleeveRaglanBtns(2).Enabled = False
            SleeveRaglanBtns(3).Enabled = False
            SleeveGodetBtns(1).Enabled = False
            SleeveGodetBtns(2).Enabled = False
            SleeveGodetBtns(3).Enabled = False

            ' Each sizing combo starts disabled. A case that never mentions a combo leaves it off.
            ' For example, any case that skips cmbSleeveElbowCir leaves the elbow circumference
            ' box disabled.
            cmbSleeveLength.Enabled = False
            cmbSleeveHemCir.Enabled = False
            cmbSleeveHemWidth.Enabled = False
            cmbSleeveCapHeight.Enabled = False
            cmbSleeveGathers.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleevePleatWidth.Enabled = False
            cmbSleeveElbowCir.Enabled = False
            cmbSleeveElbowDepth.Enabled = False

            ' The cap up, down and reset buttons start disabled and are switched on only by cases
            ' that allow cap height adjustment.
            cmdCapUp.Enabled = False
            cmdCapDown.Enabled = False
            cmdCapReset.Enabled = False

            ' While gbLoadStyle is set, the detachable and gusset checkboxes and flags are left as
            ' the saved style gave them, so that loading a style does not clear a stored choice.
            If Not gbLoadStyle Then
                ' Only Straight, Raglan, Dolman and OffShoulder may have a detachable sleeve. Any
                ' other style clears both udtStyle.SleeveDetachable and the checkbox, so the hem,
                ' seam and length helpers below no longer apply their detachable restrictions.
                Select Case udtStyle.SleeveStyle
                    Case eSleeveStyleType.Straight, eSleeveStyleType.Raglan, eSleeveStyleType.Dolman, eSleeveStyleType.OffShoulder
                        chkDetachableSleeve.Enabled = True
                    Case Else
                        udtStyle.SleeveDetachable = False
                        chkDetachableSleeve.Checked = False
                        chkDetachableSleeve.Enabled = False
                End Select


                ' Only the listed styles may have an underarm gusset. Every other style disables
                ' the checkbox and clears both the checkbox and udtStyle.SleeveGusset, so a gusset
                ' cannot outlive a switch to an unsupported style.
                Select Case udtStyle.SleeveStyle
                    Case eSleeveStyleType.Straight, eSleeveStyleType.UShaped, eSleeveStyleType.Belled, eSleeveStyleType.BubbleSleeve, eSleeveStyleType.OneShoulder,
                        eSleeveStyleType.Leg_of_Mutton, eSleeveStyleType.GodetSleeve, eSleeveStyleType.DoubleBubble, eSleeveStyleType.Flared, eSleeveStyleType.HourGlass,
                        eSleeveStyleType.ThreeQuarterBell, eSleeveStyleType.ThreeQuarterBubbleSleeve, eSleeveStyleType.ThreeQuarterLotusSleeve, eSleeveStyleType.Bell,
                        eSleeveStyleType.Brocade, eSleeveStyleType.ShirredCap, eSleeveStyleType.LotusSleeve, eSleeveStyleType.Raglan, eSleeveStyleType.Peasant,
                        eSleeveStyleType.TShirt, eSleeveStyleType.DoubleFlared, eSleeveStyleType.OffShoulder, eSleeveStyleType.SplitSleeve, eSleeveStyleType.MutliTucks,
                        eSleeveStyleType.DoubleHourGlass, eSleeveStyleType.Mutton, eSleeveStyleType.StraightShirt
                        chkSleeveGusset.Enabled = True
                    Case Else
                        chkSleeveGusset.Enabled = False
                        chkSleeveGusset.Checked = False
                        udtStyle.SleeveGusset = False

                End Select
            End If
            ' ChangeSleeveLength runs before the style cases, so any case below can override what
            ' it sets.
            ChangeSleeveLength()
            ' Each case decides the final state of the sleeve controls for one style. The enabled
            ' state of a helper-controlled group is decided by the argument passed to that helper,
            ' unless the case re-enables single buttons afterwards.
            Select Case udtStyle.SleeveStyle
                ' For these styles, all four groups are disabled. When no style is loading, the
                ' helpers also reset the cuff to No Cuff, the length option to Wrist (only if it
                ' was not already Wrist), the hem to Straight and the seam to Tapered. Disabling
                ' cuffs also disables the placket and resets it.
                Case eSleeveStyleType.NoSleeve, eSleeveStyleType.Facing, eSleeveStyleType.TShaped
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                ' The hem circumference box opens only with No Cuff, because a cuff fixes the hem.
                ' The hem width box opens only when udtSetting.SeamAll is above zero. With SeamAll
                ' = 0, it stays disabled from the first block.
                Case eSleeveStyleType.Straight
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' Same as Straight, except that hem shape and underarm seam are disabled. Outside
                ' a style load, this forces the hem back to Straight and the seam back to Tapered.
                Case eSleeveStyleType.StraightShirt
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' The cap buttons are enabled but the cap height box is not. Gathers and flare
                ' stay off from the first block. EnableSleeveUnderarmSeam(True) still forces a
                ' Tapered seam for TShirt, whether or not a style is loading.
                Case eSleeveStyleType.TShirt
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = False
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Bell has the same control layout as StraightShirt. Hem shape and seam are
                ' locked, while the length, hem and cap controls stay open.
                Case eSleeveStyleType.Bell
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' UShaped opens all four groups and the length, hem and cap controls, with gathers
                ' and flare kept off.
                Case eSleeveStyleType.UShaped
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Gathered disables all four groups and every sizing control except cap height.
                ' With no style loading, this also resets cuff, length, hem and seam to their
                ' defaults.
                Case eSleeveStyleType.Gathered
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

                ' Belled keeps only the length and cap height boxes. bEnabled is flipped to True
                ' partway through only to switch on the three cap buttons after the combos have
                ' taken False.
                Case eSleeveStyleType.Belled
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

                ' Same as Belled, except that cuff buttons stay available. The hem circumference
                ' box stays disabled even with No Cuff, unlike the Straight-family cases.
                Case eSleeveStyleType.Flared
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

                ' BubbleSleeve also calls EnableSleevePlacket(False). That helper has no
                ' gbLoadStyle check, so the placket resets to No Placket even while a saved style
                ' loads.
                Case eSleeveStyleType.BubbleSleeve
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    EnableSleevePlacket(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' CapSleeve allows only the cap height box and the cap buttons. Length, hem and
                ' all four groups are locked.
                Case eSleeveStyleType.CapSleeve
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

                ' Only the gathers box stays usable. The shoulder length is forced to -0.5 and
                ' shown as that value times udtGlobal.dUnits, with no rounding. With dUnits = 2
                ' the box reads -1. The box is then disabled so the forced value cannot be edited.
                Case eSleeveStyleType.Off_the_ShoulderSleeve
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
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False
                ' Poncho locks every sleeve control that this routine handles. The garment-level
                ' Poncho check after the style cases also clears the detachable flag.
                Case eSleeveStyleType.Poncho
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
                ' Unlike most cases, the hem circumference box opens here whatever cuff is set.
                ' Gathers is open and cap height is closed. The shoulder length is forced to -0.5
                ' in the same way as Off_the_ShoulderSleeve.
                Case eSleeveStyleType.OneShoulder
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = True
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False

                ' The length buttons are disabled and the seam buttons at indices 4 and 5 are
                ' closed. A WristDart or ElbowDart seam becomes Tapered, and the button is checked
                ' to match. The sleeve length is forced to udtDefault.SleeveWristLen and shown
                ' unrounded, and the length box is locked.
                Case eSleeveStyleType.GodetSleeve
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    Select Case udtStyle.SleeveSeam
                        Case eSleeveSeamType.WristDart, eSleeveSeamType.ElbowDart
                            udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                    cmbSleeveLength.Enabled = False


                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Like UShaped, but the pleat width box also opens. That box is otherwise disabled
                ' by the first block and by SetSleeveCuffStyles.
                Case eSleeveStyleType.DoubleBubble
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If

                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                ' Only the sleeve length box remains open. The cuff, hem and seam groups close and
                ' reset outside a load.
                Case eSleeveStyleType.ChadoraMantle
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
                ' Same layout as ChadoraMantle, with only the length box usable.
                Case eSleeveStyleType.UnderarmBell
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
                ' All four groups are disabled first, and then seven specific cuff buttons are
                ' re-enabled. They must come after EnableSleeveCuffs(False), or that call would
                ' switch them off again. The explicit No Cuff reset also applies while loading,
                ' when the helper skips its own reset. The shoulder length is forced to -0.5.
                Case eSleeveStyleType.HourGlass, eSleeveStyleType.DoubleHourGlass
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    SleeveCuffBtns(eSleeveCuffType.NoFitCuffs).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.RibKnitCuffs).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.Sweatband).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.ThreeQuarterCuff).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.CuffsWSplit).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.CuffWCircularWaistline).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.FittedHourGlassWEyelets).Enabled = True
                    udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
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
                ' Mutton reopens the same seven cuff buttons with No Cuff selected. It then
                ' re-enables length buttons 3 and 4 by index after EnableSleeveLengths(False)
                ' disabled the whole group. Outside a load, that helper has already reset the
                ' length option to Wrist.
                Case eSleeveStyleType.Mutton
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    SleeveCuffBtns(eSleeveCuffType.NoFitCuffs).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.RibKnitCuffs).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.Sweatband).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.ThreeQuarterCuff).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.CuffsWSplit).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.CuffWCircularWaistline).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.FittedHourGlassWEyelets).Enabled = True
                    udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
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
                ' All groups are disabled, but the length, cap and elbow depth boxes stay usable.
                ' The elbow circumference box is switched off here because it is not part of this
                ' style.
                Case eSleeveStyleType.DoubleFlared
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = True
                    bEnabled = False
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmbSleeveElbowCir.Enabled = bEnabled
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' EnableSleeveHemShape runs before EnableSleeveUnderarmSeam here. Because the hem
                ' helper reads udtStyle.SleeveSeam, the hem buttons reflect the seam as it was
                ' before any reset to Tapered. Seam buttons 4 to 6 are then closed. A WristDart,
                ' ElbowDart or Flared seam becomes Tapered.
                Case eSleeveStyleType.ThreeQuarterBell
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    EnableSleeveUnderarmSeam(True)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False
                    Select Case udtStyle.SleeveSeam
                        Case eSleeveSeamType.WristDart, eSleeveSeamType.ElbowDart, eSleeveSeamType.Flared
                            udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Matches the HourGlass handling, except that the No Cuff button is checked before
                ' the enum and text are set. The length and cap controls close, and the shoulder
                ' length is forced to -0.5.
                Case eSleeveStyleType.ThreeQuarterBubbleSleeve
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    SleeveCuffBtns(eSleeveCuffType.NoFitCuffs).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.RibKnitCuffs).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.Sweatband).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.ThreeQuarterCuff).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.CuffsWSplit).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.CuffWCircularWaistline).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.FittedHourGlassWEyelets).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.NoCuff).Checked = True
                    udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                    udtStyleText.SleeveCuff = "No Cuff"
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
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
                ' The length is forced to udtDefault.SleeveWristLen, shown unrounded, and its box
                ' is locked. The cap height box opens while the cap buttons stay closed.
                Case eSleeveStyleType.ThreeQuarterLotusSleeve
                    EnableSleeveCuffs(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveLengths(False)
                    EnableSleeveUnderarmSeam(False)
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Pointed and Draped hems are blocked. A hem whose text is "Pointed" or "Wing Tip"
                ' is reset to Straight. The seam is checked by its text, not its enum, so the
                ' match depends on udtStyleText holding exactly these strings.
                Case eSleeveStyleType.OffShoulder
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveUnderarmSeam(True)
                    EnableSleeveHemShape(True)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    SleeveHemShapeBtns(eSleeveHemType.Pointed).Enabled = False
                    SleeveHemShapeBtns(eSleeveHemType.Draped).Enabled = False
                    Select Case udtStyleText.SleeveHemShape
                        Case "Pointed", "Wing Tip"
                            udtStyle.SleeveHemShape = eSleeveHemType.Straight
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                    End Select
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False
                    Select Case udtStyleText.SleeveSeam
                        Case "Wrist Dart", "Elbow Dart", "Flared"
                            udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                    ' bEnabled is never assigned in this case, so the cap buttons receive the
                    ' False it was declared with.
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' A "Warm Up" garment locks hem shape and seam, and also turns off and clears the
                ' detachable sleeve. Any other raglan garment keeps hem and seam open, with seam
                ' buttons 4 and 5 closed.
                Case eSleeveStyleType.Raglan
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
                    ' This text-based seam check runs in both branches above. A Wrist Dart or
                    ' Elbow Dart seam becomes Tapered even for Warm Up, where the seam helper may
                    ' already have reset it.
                    Select Case udtStyleText.SleeveSeam
                        Case "Wrist Dart", "Elbow Dart"
                            udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                    ' Raglan is the only case that reopens the three raglan choice buttons, and
                    ' only for garments other than "Warm Up".
                    If udtStyleText.UStyle = "Warm Up" Then
                        SleeveRaglanBtns(1).Enabled = False
                        SleeveRaglanBtns(2).Enabled = False
                        SleeveRaglanBtns(3).Enabled = False
                    Else
                        SleeveRaglanBtns(1).Enabled = True
                        SleeveRaglanBtns(2).Enabled = True
                        SleeveRaglanBtns(3).Enabled = True
                    End If
                ' Dolman keeps cuffs and lengths open but locks hem shape, seam, cap, gathers and
                ' flare.
                Case eSleeveStyleType.Dolman
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Kimono uses the same settings as Dolman.
                Case eSleeveStyleType.Kimono
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' The hem and seam are set to Straight and Tapered here even while loading. The
                ' helpers above reset them only when gbLoadStyle is false, so these lines make the
                ' values hold in both paths.
                Case eSleeveStyleType.Peasant
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                    udtStyle.SleeveHemShape = eSleeveHemType.Straight
                    udtStyleText.SleeveHemShape = "Straight"
                    SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                    udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                    udtStyleText.SleeveSeam = "Tapered"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

                    cmbSleeveLength.Enabled = True

                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                ' Both styles lock every sleeve control handled here, including the cap buttons.
                Case eSleeveStyleType.DoubleBell, eSleeveStyleType.DoubleGodet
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
                ' Length buttons 3 and 4 are reopened after the helper closed the group. If the
                ' length is not beyond the elbow depth, it is reset to the wrist default and Wrist
                ' is checked. For example, a length of 10 with an elbow depth of 12 is reset, but
                ' 20 with 12 is kept.
                Case eSleeveStyleType.Leg_of_Mutton
                    EnableSleeveCuffs(True)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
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
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        ' The shown length is rounded to udtGlobal.RoundUnits decimals after unit
                        ' scaling. With dUnits = 1 and RoundUnits = 1, a default of 23.46 shows as
                        ' 23.5.
                        cmbSleeveLength.Text = Math.Round((udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' All cuffs are disabled and then the seven fitted-cuff buttons are reopened, with
                ' No Cuff selected. The pleat width box opens for this style along with the length
                ' and cap controls.
                Case eSleeveStyleType.Petal
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    SleeveCuffBtns(eSleeveCuffType.NoFitCuffs).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.RibKnitCuffs).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.Sweatband).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.ThreeQuarterCuff).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.CuffsWSplit).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.CuffWCircularWaistline).Enabled = True
                    SleeveCuffBtns(eSleeveCuffType.FittedHourGlassWEyelets).Enabled = True
                    udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = True
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' With ShirredCap, EnableSleeveLengths(False) lifts only VeryShort or Short to
                ' Wrist, even during a load. Only the Straight and Gathered hem buttons reopen,
                ' and the gathers box follows the hem text "Gathered". The hem circumference stays
                ' disabled in either cuff state, because the first block cleared it.
                Case eSleeveStyleType.ShirredCap
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = True
                    SleeveHemShapeBtns(eSleeveHemType.Straight).Enabled = True
                    SleeveHemShapeBtns(eSleeveHemType.Gathered).Enabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = False
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = True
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
                    ' This uses the same elbow-depth rule as Leg_of_Mutton. A sleeve no longer
                    ' than the elbow depth falls back to the wrist default and the Wrist option.
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round((udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' LotusSleeve opens flare and both elbow boxes. It reopens length buttons 3 and 4
                ' and applies the same elbow-depth length check.
                Case eSleeveStyleType.LotusSleeve
                    EnableSleeveCuffs(False)
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
                        cmbSleeveHemCir.Enabled = bEnabled
                    End If
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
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
                        cmbSleeveLength.Text = Math.Round((udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' These styles have no setup of their own. Their sizing combos and cap buttons
                ' stay disabled from the first block, and the cuff, length, hem and seam groups
                ' keep their previous state.
                Case eSleeveStyleType.Bolero
                Case eSleeveStyleType.BishopSleeve
                Case eSleeveStyleType.Brocade
                Case eSleeveStyleType.RollupSleeve
                Case eSleeveStyleType.Watteau
                Case eSleeveStyleType.TriangleSleeve
                Case eSleeveStyleType.Open
                Case eSleeveStyleType.SplitSleeve
                Case eSleeveStyleType.MutliTucks
            End Select

            ' This garment-level check runs after the style cases, so a Poncho garment clears the
            ' detachable sleeve whatever sleeve style a case allowed.
            Select Case udtStyleText.UStyle
                Case "Poncho"
                    chkDetachableSleeve.Enabled = False
                    chkDetachableSleeve.Checked = False
                    udtStyle.SleeveDetachable = False
            End Select

        Catch ex As Exception
            ' The method name is taken through reflection and passed with the exception to
            ' GeneralError. Steps after the failure are skipped, so controls may remain partly
            ' updated.
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(REC, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the set of usable sleeve style buttons from scratch. It clears every button, forces
    ''' illegal styles back to NoSleeve, enables a list based on udtStyle.ArmholeType and re-checks
    ''' the current style. It then applies garment-name, neckline and dart rules. The rules run in
    ''' this order and each can override the one before, so the neckline and dart checks have the
    ''' final word.
    ''' </summary>
    Friend Sub EnableSleeveStyles()
        'should sleeve style buttons be enabled? if so, this sub enables the buttons.

        Dim i As Integer = 0
        ' Read only in the TShaped armhole case, and True everywhere it is used.
        Dim bEnabled As Boolean = True
        Try

            'first, disable everything.
            For i = 0 To CType(SleeveBtns.Count() - 1, Int32)
                ' Buttons that are Nothing are skipped. Every button is unchecked, so each branch
                ' below must re-check the current style itself, or no style button shows as
                ' selected.
                If SleeveBtns(i) IsNot Nothing Then
                    SleeveBtns(i).Enabled = False
                End If
                If SleeveBtns(i) IsNot Nothing Then
                    SleeveBtns(i).Checked = False
                End If
            Next
            ' OffShoulder is kept only for the listed garment names. Otherwise it falls back to
            ' NoSleeve and gdCapDiff is cleared, so no cap offset remains from the dropped style.
            ' A kept OffShoulder is re-checked because the loop above cleared it.
            If udtStyle.SleeveStyle = eSleeveStyleType.OffShoulder And Not udtStyleText.UStyle = "Caftan" And Not udtStyleText.UStyle = "Oversized" And Not udtStyleText.UStyle = "Casual" And Not udtStyleText.UStyle = "Casual Shirt" And Not udtStyleText.UStyle = "Oversized Shirt" And Not udtStyleText.UStyle = "Hoodie" And Not udtStyleText.UStyle = "Straight Arm" Then
                udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0
            Else
                If udtStyle.SleeveStyle = eSleeveStyleType.OffShoulder Then
                    SleeveBtns(eSleeveStyleType.OffShoulder).Checked = True
                End If
            End If

            ' A Peasant sleeve is tied to the "Peasant" garment. The Dolman, Raglan and Kimono
            ' checks below apply the same rule to their own garment names. Each fallback sets
            ' NoSleeve and zeroes gdCapDiff.
            If udtStyle.SleeveStyle = eSleeveStyleType.Peasant And Not udtStyleText.UStyle = "Peasant" Then
                udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0
            End If
            ' Dolman is allowed for both "Dolman" and "Poncho" garments. For any other garment it
            ' falls back to NoSleeve.
            If udtStyle.SleeveStyle = eSleeveStyleType.Dolman And Not udtStyleText.UStyle = "Dolman" And Not udtStyleText.UStyle = "Poncho" Then
                udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0
            End If
            ' Raglan survives only under "Raglan" or "Warm Up" garments, which matches the two
            ' branches in the Raglan case of SetSleeveStyles.
            If udtStyle.SleeveStyle = eSleeveStyleType.Raglan And Not udtStyleText.UStyle = "Raglan" And Not udtStyleText.UStyle = "Warm Up" Then
                udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0
            End If
            ' Kimono is allowed only under the "Kimono" garment name.
            If udtStyle.SleeveStyle = eSleeveStyleType.Kimono And Not udtStyleText.UStyle = "Kimono" Then
                udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                udtStyleText.SleeveStyle = "No Sleeve"
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
                gdCapDiff = 0
            End If
            ' The armhole type picks the base list of allowed styles. Armhole types not listed
            ' here leave every button disabled and unchecked.
            Select Case udtStyle.ArmholeType

                ' The attached armhole allows the widest list. Bolero is left out when
                ' giGarmentType is Shoe. The current style is re-checked only when its value is
                ' greater than NoSleeve, so a NoSleeve selection stays unchecked in this branch.
                Case eArmholeClass.ArmUnderarmType.Attached                                            'standard armhole - attached sleeve
                    SleeveBtns(eSleeveStyleType.NoSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.Facing).Enabled = True
                    SleeveBtns(eSleeveStyleType.Straight).Enabled = True
                    SleeveBtns(eSleeveStyleType.UShaped).Enabled = True
                    SleeveBtns(eSleeveStyleType.Gathered).Enabled = True
                    SleeveBtns(eSleeveStyleType.Belled).Enabled = True
                    SleeveBtns(eSleeveStyleType.Flared).Enabled = True
                    SleeveBtns(eSleeveStyleType.BubbleSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.CapSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.BishopSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.OneShoulder).Enabled = True
                    SleeveBtns(eSleeveStyleType.Off_the_ShoulderSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.Leg_of_Mutton).Enabled = True
                    SleeveBtns(eSleeveStyleType.GodetSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.DoubleBubble).Enabled = True
                    SleeveBtns(eSleeveStyleType.UnderarmBell).Enabled = True
                    SleeveBtns(eSleeveStyleType.HourGlass).Enabled = True
                    SleeveBtns(eSleeveStyleType.ThreeQuarterBell).Enabled = True
                    SleeveBtns(eSleeveStyleType.ThreeQuarterBubbleSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.ThreeQuarterLotusSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.DoubleBell).Enabled = True
                    SleeveBtns(eSleeveStyleType.DoubleGodet).Enabled = True
                    SleeveBtns(eSleeveStyleType.Bell).Enabled = True
                    SleeveBtns(eSleeveStyleType.TShaped).Enabled = True
                    SleeveBtns(eSleeveStyleType.Brocade).Enabled = True
                    SleeveBtns(eSleeveStyleType.TShirt).Enabled = True
                    SleeveBtns(eSleeveStyleType.Leg_of_Mutton).Enabled = True
                    SleeveBtns(eSleeveStyleType.Poncho).Enabled = True
                    SleeveBtns(eSleeveStyleType.ChadoraMantle).Enabled = True
                    SleeveBtns(eSleeveStyleType.Petal).Enabled = True
                    SleeveBtns(eSleeveStyleType.ShirredCap).Enabled = True
                    SleeveBtns(eSleeveStyleType.LotusSleeve).Enabled = True
                    If Not giGarmentType = eGarmentType.Shoe Then
                        SleeveBtns(eSleeveStyleType.Bolero).Enabled = True
                    End If
                    If udtStyle.SleeveStyle > eSleeveStyleType.NoSleeve Then
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    End If
                ' The T-shaped armhole allows a shorter list. bEnabled is set to True just before
                ' the second half, so every listed button here ends up enabled.
                Case eArmholeClass.ArmUnderarmType.TShaped                                            'T-shaped armhole
                    SleeveBtns(eSleeveStyleType.NoSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.Straight).Enabled = True
                    SleeveBtns(eSleeveStyleType.BubbleSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.Leg_of_Mutton).Enabled = True
                    SleeveBtns(eSleeveStyleType.ShirredCap).Enabled = True
                    bEnabled = True
                    SleeveBtns(eSleeveStyleType.Facing).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.Belled).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.Flared).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.CapSleeve).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.DoubleBubble).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.ThreeQuarterBell).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.UnderarmBell).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.DoubleBell).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.DoubleGodet).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.Bell).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.Poncho).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.ChadoraMantle).Enabled = bEnabled
                    SleeveBtns(eSleeveStyleType.LotusSleeve).Enabled = bEnabled

                    SleeveBtns(eSleeveStyleType.TShaped).Enabled = True
                    SleeveBtns(eSleeveStyleType.Brocade).Enabled = True
                    SleeveBtns(eSleeveStyleType.TShirt).Enabled = True
                    If udtStyle.SleeveStyle > eSleeveStyleType.NoSleeve Then
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    End If
                ' The dolman armhole allows only the styles listed. As in the other branches, the
                ' current style is re-checked only if its value is above NoSleeve.
                Case eArmholeClass.ArmUnderarmType.DolmanType                                         'dolman or raglan
                    SleeveBtns(eSleeveStyleType.NoSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.Facing).Enabled = True
                    SleeveBtns(eSleeveStyleType.Straight).Enabled = True
                    SleeveBtns(eSleeveStyleType.BubbleSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.CapSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.Leg_of_Mutton).Enabled = True
                    SleeveBtns(eSleeveStyleType.DoubleBubble).Enabled = True
                    SleeveBtns(eSleeveStyleType.ThreeQuarterBell).Enabled = True
                    SleeveBtns(eSleeveStyleType.Leg_of_Mutton).Enabled = True
                    SleeveBtns(eSleeveStyleType.ShirredCap).Enabled = True
                    SleeveBtns(eSleeveStyleType.Bell).Enabled = True
                    SleeveBtns(eSleeveStyleType.TShaped).Enabled = True
                    SleeveBtns(eSleeveStyleType.TShirt).Enabled = True

                    If udtStyle.SleeveStyle > eSleeveStyleType.NoSleeve Then
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    End If
                ' With no armhole, only NoSleeve, TShaped and Facing can be chosen, and the style
                ' is always forced to Facing. Unlike the other fallbacks, gdCapDiff is not cleared
                ' here.
                Case eArmholeClass.ArmUnderarmType.NoArmhole
                    SleeveBtns(eSleeveStyleType.NoSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.TShaped).Enabled = True
                    SleeveBtns(eSleeveStyleType.Facing).Enabled = True
                    udtStyle.SleeveStyle = eSleeveStyleType.Facing
                    udtStyleText.SleeveStyle = "Facing"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True


                ' The style is forced to NoSleeve even though OffShoulder is offered. The
                ' OffShoulder re-check made earlier in this routine is replaced by the NoSleeve
                ' check.
                Case eArmholeClass.ArmUnderarmType.OffshoulderType
                    SleeveBtns(eSleeveStyleType.NoSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.OffShoulder).Enabled = True
                    SleeveBtns(eSleeveStyleType.TShaped).Enabled = True
                    udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                ' Raglan, dolman-sleeve, kimono and peasant armholes each force their matching
                ' style and enable no button in this step, so the user cannot pick another style
                ' unless a garment rule below enables one.
                Case eArmholeClass.ArmUnderarmType.RaglanType
                    udtStyle.SleeveStyle = eSleeveStyleType.Raglan
                    udtStyleText.SleeveStyle = "Raglan"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case eArmholeClass.ArmUnderarmType.DolmanSleeveType
                    udtStyle.SleeveStyle = eSleeveStyleType.Dolman
                    udtStyleText.SleeveStyle = "Dolman"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True

                Case eArmholeClass.ArmUnderarmType.Kimono
                    udtStyle.SleeveStyle = eSleeveStyleType.Kimono
                    udtStyleText.SleeveStyle = "Kimono"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                Case eArmholeClass.ArmUnderarmType.Peasant
                    udtStyle.SleeveStyle = eSleeveStyleType.Peasant
                    udtStyleText.SleeveStyle = "Peasant"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
            End Select

            ' Garment-name rules run after the armhole step, so they can disable buttons that the
            ' armhole step enabled or enable ones it left off.
            Select Case udtStyleText.UStyle
                ' These garments cannot use a Facing sleeve. If one is selected, it falls back to
                ' NoSleeve with gdCapDiff cleared.
                Case "Classic Vest", "Bolero Vest", "Pinafore Vest", "Victorian", "Tank", "Dress Shirt", "Swing", "Tee Shirt", "Crop Top", "Jumper", "Coveralls", "Tie Front", "Twist"
                    SleeveBtns(eSleeveStyleType.Facing).Enabled = False
                    If udtStyle.SleeveStyle = eSleeveStyleType.Facing Then
                        udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                        udtStyleText.SleeveStyle = "No Sleeve"
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        gdCapDiff = 0
                    End If
                ' A "One Shoulder" garment blocks StraightShirt and moves any StraightShirt
                ' selection to NoSleeve.
                Case "One Shoulder"
                    SleeveBtns(eSleeveStyleType.StraightShirt).Enabled = False
                    If udtStyle.SleeveStyle = eSleeveStyleType.StraightShirt Then
                        udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                        udtStyleText.SleeveStyle = "No Sleeve"
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        gdCapDiff = 0
                    End If
                ' An "Off Shoulder" garment enables NoSleeve and StraightShirt whatever the
                ' armhole allowed. Any other current style becomes NoSleeve, but gdCapDiff is left
                ' unchanged.
                Case "Off Shoulder"
                    SleeveBtns(eSleeveStyleType.NoSleeve).Enabled = True
                    SleeveBtns(eSleeveStyleType.StraightShirt).Enabled = True
                    SleeveBtns(eSleeveStyleType.StraightShirt).Enabled = True
                    SleeveBtns(eSleeveStyleType.StraightShirt).Enabled = True
                    Select Case udtStyle.SleeveStyle
                        Case eSleeveStyleType.NoSleeve, eSleeveStyleType.StraightShirt
                        Case Else
                            udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                            udtStyleText.SleeveStyle = "No Sleeve"
                            SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    End Select
                ' For these garments the NoSleeve button is disabled, which leaves the style
                ' forced by the armhole as the remaining checked choice.
                Case "Poncho", "Dolman", "Kimono", "Raglan"
                    SleeveBtns(eSleeveStyleType.NoSleeve).Enabled = False
            End Select


            ' The neckline is checked last among the selection rules. A strapless neckline
            ' disables every sleeve button, overriding anything enabled above, and forces
            ' NoSleeve.
            Select Case udtStyle.FNeckline
                Case eNecklineType.Strapless                             'neckline
                    For i = 0 To SleeveBtns.Count() - 1
                        If SleeveBtns(i) IsNot Nothing Then
                            SleeveBtns(i).Enabled = False
                        End If
                    Next
                    udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                ' A V-neck blocks the Bolero sleeve. A current Bolero falls back to NoSleeve with
                ' gdCapDiff cleared.
                Case eNecklineType.V_Neck                             'neckline
                    SleeveBtns(eSleeveStyleType.Bolero).Enabled = False
                    If udtStyle.SleeveStyle = eSleeveStyleType.Bolero Then
                        udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                        udtStyleText.SleeveStyle = "No Sleeve"
                        SleeveBtns(udtStyle.SleeveStyle).Checked = True
                        gdCapDiff = 0
                    End If

            End Select
            ' Double darts on either the front or the back block the Bishop sleeve. Or evaluates
            ' both sides, and either one is enough to trigger the block.
            If udtStyle.FDarts = eDartType.Double Or udtStyle.BDarts = eDartType.Double Then
                SleeveBtns(eSleeveStyleType.BishopSleeve).Enabled = False
                If udtStyle.SleeveStyle = eSleeveStyleType.BishopSleeve Then
                    udtStyle.SleeveStyle = eSleeveStyleType.NoSleeve
                    udtStyleText.SleeveStyle = "No Sleeve"
                    SleeveBtns(udtStyle.SleeveStyle).Checked = True
                    gdCapDiff = 0
                End If
            End If

        Catch ex As Exception
            ' Errors are handed to GeneralError with this method's name. Buttons may stay partly
            ' enabled if the failure happens mid-way.
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(REC, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the four length option buttons to bEnabled. ShirredCap always moves VeryShort or Short
    ''' to Wrist with the default wrist length, even during a load or when enabling. For other
    ''' styles, disabling outside a load resets a non-Wrist option. For example, Elbow becomes Wrist
    ''' with udtSetting.SleeveLength set to udtDefault.SleeveWristLen.
    ''' </summary>
    Friend Sub EnableSleeveLengths(ByVal bEnabled As Boolean)
        Try
            SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = bEnabled
            SleeveLengthBtns(eSleeveLengthType.Short).Enabled = bEnabled
            SleeveLengthBtns(eSleeveLengthType.Elbow).Enabled = bEnabled
            SleeveLengthBtns(eSleeveLengthType.Wrist).Enabled = bEnabled
            Select Case udtStyle.SleeveStyle
                Case eSleeveStyleType.ShirredCap
                    Select Case udtStyle.SleeveLenOption
                        Case eSleeveLengthType.VeryShort, eSleeveLengthType.Short
                            udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round((udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End Select
                Case Else
                    ' Both conditions are needed: enabling leaves the current choice alone, and
                    ' loading must not overwrite a saved length.
                    If Not bEnabled And Not gbLoadStyle Then
                        If udtStyle.SleeveLenOption <> eSleeveLengthType.Wrist Then
                            udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round((udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                        End If
                    End If

            End Select

            ' A "Shrug" garment blocks the two shortest options even when bEnabled is True. A
            ' VeryShort or Short choice is lifted to Wrist in the same way, whatever gbLoadStyle
            ' is.
            Select Case udtStyleText.UStyle
                Case "Shrug"
                    SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = False
                    SleeveLengthBtns(eSleeveLengthType.Short).Enabled = False
                    If udtStyle.SleeveLenOption = eSleeveLengthType.VeryShort Or udtStyle.SleeveLenOption = eSleeveLengthType.Short Then
                        udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Math.Round((udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End If
            End Select


        Catch ex As Exception
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(REC, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets every cuff button and both cuff size boxes to bEnabled. Disabling outside a load resets
    ''' the cuff to No Cuff and disables the placket. HourGlassCuffs is then blocked for certain
    ''' styles, for "Warm Up" and "Poncho" garments, and for any hem that is not Straight. Callers
    ''' that re-enable single cuff buttons must do so after calling this.
    ''' </summary>
    Friend Sub EnableSleeveCuffs(ByVal bEnabled As Boolean)
        Dim i As Integer = 0
        Try
            ' Entries that are Nothing are skipped, so only existing buttons are updated.
            For i = 0 To SleeveCuffBtns.Count() - 1
                If SleeveCuffBtns(i) IsNot Nothing Then
                    SleeveCuffBtns(i).Enabled = bEnabled
                End If
            Next
            cmbSleeveCuffWidth.Enabled = bEnabled
            cmbSleeveCuffLength.Enabled = bEnabled
            ' The cuff reset happens before the style rules below, so those rules see No Cuff
            ' after a disable. They then only need to handle an HourGlassCuffs choice that
            ' survives an enable or a load.
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                udtStyleText.SleeveCuff = "No Cuff"
                SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            End If
            Select Case udtStyle.SleeveStyle
                Case eSleeveStyleType.BubbleSleeve, eSleeveStyleType.OneShoulder, eSleeveStyleType.Leg_of_Mutton, eSleeveStyleType.Flared, eSleeveStyleType.ThreeQuarterBell, eSleeveStyleType.Bell,
                    eSleeveStyleType.Dolman, eSleeveStyleType.Kimono, eSleeveStyleType.Peasant, eSleeveStyleType.TShirt, eSleeveStyleType.OffShoulder, eSleeveStyleType.StraightShirt

                    ' For these styles the HourGlassCuffs button is disabled, and a current
                    ' HourGlassCuffs cuff becomes No Cuff. This applies whether or not a style is
                    ' loading.
                    SleeveCuffBtns(eSleeveCuffType.HourGlassCuffs).Enabled = False
                    If udtStyle.SleeveCuff = eSleeveCuffType.HourGlassCuffs Then
                        udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                        udtStyleText.SleeveCuff = "No Cuff"
                        SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    End If
            End Select
            Select Case udtStyleText.UStyle
                Case "Warm Up", "Poncho"
                    ' Garment names "Warm Up" and "Poncho" block HourGlassCuffs in the same way,
                    ' including the reset to No Cuff.
                    SleeveCuffBtns(eSleeveCuffType.HourGlassCuffs).Enabled = False
                    If udtStyle.SleeveCuff = eSleeveCuffType.HourGlassCuffs Then
                        udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                        udtStyleText.SleeveCuff = "No Cuff"
                        SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    End If
            End Select
            ' This rule only disables the button and does not reset an existing HourGlassCuffs
            ' choice. SetSleeveUnderarmStyles re-enables the button only when the hem is Straight,
            ' which keeps this rule in place.
            If Not udtStyle.SleeveHemShape = eSleeveHemType.Straight Then
                SleeveCuffBtns(eSleeveCuffType.HourGlassCuffs).Enabled = False
            End If
            ' The placket is cleared only on a disable outside a load. EnableSleevePlacket(False)
            ' then forces No Placket.
            If Not bEnabled And Not gbLoadStyle Then
                EnableSleevePlacket(False)
            End If
        Catch ex As Exception
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(REC, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the three placket buttons. The placket is forced to No Placket when
    ''' disabling, or when the cuff is No Cuff even if enabling. For example,
    ''' EnableSleevePlacket(True) with No Cuff opens the buttons but still selects No Placket. There
    ''' is no gbLoadStyle check and no Try here, so errors reach the caller's handler.
    ''' </summary>
    Friend Sub EnableSleevePlacket(ByVal bEnabled As Boolean)
        SleevePlacketBtns(eSleevePlacketType.NoPlacket).Enabled = bEnabled
        SleevePlacketBtns(eSleevePlacketType.LongPlacket).Enabled = bEnabled
        SleevePlacketBtns(eSleevePlacketType.Tailored).Enabled = bEnabled
        If Not bEnabled Or udtStyle.SleeveCuff = eSleeveCuffType.NoCuff Then
            udtStyle.SleevePlacket = eSleevePlacketType.NoPlacket
            udtStyleText.SleevePlacket = "No Placket"
            SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the hem shape buttons from bEnabled, narrowed by the current seam. The seam is read
    ''' first because WristDart, ElbowDart and Flared switch bEnabled to False for the rest of the
    ''' call. A detachable sleeve then reopens Straight, AsymmetricHem and HighLowHem and closes the
    ''' others. Draped is closed whenever the seam text is not "Tapered".
    ''' </summary>
    Friend Sub EnableSleeveHemShape(ByVal bEnabled As Boolean)
        Try
            Select Case udtStyle.SleeveSeam
                ' Setting bEnabled to False here also drives the six buttons below and the
                ' Straight reset that follows. For example, with a Flared seam, a call with True
                ' still disables the whole group and, outside a load, resets the hem to Straight.
                Case eSleeveSeamType.WristDart, eSleeveSeamType.ElbowDart, eSleeveSeamType.Flared
                    bEnabled = False
                    SleeveHemShapeBtns(eSleeveHemType.Gathered).Enabled = bEnabled
                    SleeveHemShapeBtns(eSleeveHemType.Draped).Enabled = bEnabled
                ' VentedYoke closes Gathered and Draped but lets the other hem shapes follow
                ' bEnabled.
                Case eSleeveSeamType.VentedYoke
                    SleeveHemShapeBtns(eSleeveHemType.Gathered).Enabled = False
                    SleeveHemShapeBtns(eSleeveHemType.Draped).Enabled = False
                ' TaperedWithYoke closes only Draped. The Gathered button keeps whatever state it
                ' already had.
                Case eSleeveSeamType.TaperedWithYoke
                    SleeveHemShapeBtns(eSleeveHemType.Draped).Enabled = False
                ' Only a Tapered seam lets Gathered and Draped follow bEnabled. Seam values not
                ' listed leave those two buttons unchanged.
                Case eSleeveSeamType.Tapered
                    SleeveHemShapeBtns(eSleeveHemType.Gathered).Enabled = bEnabled
                    SleeveHemShapeBtns(eSleeveHemType.Draped).Enabled = bEnabled
            End Select
            SleeveHemShapeBtns(eSleeveHemType.Straight).Enabled = bEnabled
            SleeveHemShapeBtns(eSleeveHemType.AsymmetricHem).Enabled = bEnabled
            SleeveHemShapeBtns(eSleeveHemType.HighLowHem).Enabled = bEnabled
            SleeveHemShapeBtns(eSleeveHemType.Squared).Enabled = bEnabled
            SleeveHemShapeBtns(eSleeveHemType.Pointed).Enabled = bEnabled
            SleeveHemShapeBtns(eSleeveHemType.Godet).Enabled = bEnabled

            ' The reset uses bEnabled after the seam step may have changed it, so a dart or flared
            ' seam resets the hem even when the caller passed True.
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SleeveHemShape = eSleeveHemType.Straight
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If
            ' This runs after the reset, so a detachable sleeve keeps Straight, AsymmetricHem and
            ' HighLowHem usable even when the caller passed False.
            If udtStyle.SleeveDetachable Then
                bEnabled = True
                'when sleeve is detachable, we want it straight and fit to wrist length, so disable the other hem shapes
                SleeveHemShapeBtns(eSleeveHemType.Straight).Enabled = bEnabled
                SleeveHemShapeBtns(eSleeveHemType.AsymmetricHem).Enabled = bEnabled
                SleeveHemShapeBtns(eSleeveHemType.HighLowHem).Enabled = bEnabled
                bEnabled = False
                SleeveHemShapeBtns(eSleeveHemType.Gathered).Enabled = bEnabled
                SleeveHemShapeBtns(eSleeveHemType.Squared).Enabled = bEnabled
                SleeveHemShapeBtns(eSleeveHemType.Pointed).Enabled = bEnabled
                SleeveHemShapeBtns(eSleeveHemType.Godet).Enabled = bEnabled
                SleeveHemShapeBtns(eSleeveHemType.Draped).Enabled = bEnabled
            End If
            ' The seam text is compared, not the enum. Any text other than "Tapered", including an
            ' empty one, closes the Draped button.
            Select Case udtStyleText.SleeveSeam
                Case "Tapered"
                Case Else
                    SleeveHemShapeBtns(eSleeveHemType.Draped).Enabled = False
            End Select
        Catch ex As Exception
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Errors here go to GeneralErrorNoDialog rather than GeneralError.
            GeneralErrorNoDialog(REC, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets all six underarm seam buttons to bEnabled. Disabling outside a load resets the seam to
    ''' Tapered. A detachable sleeve reopens Tapered and TaperedWithYoke, except that a "Dolman"
    ''' garment loses TaperedWithYoke, and closes the rest. TShirt and ThreeQuarterBell then force
    ''' Tapered, even during a load.
    ''' </summary>
    Friend Sub EnableSleeveUnderarmSeam(ByVal bEnabled As Boolean)
        Try
            SleeveSeamBtns(eSleeveSeamType.Tapered).Enabled = bEnabled
            SleeveSeamBtns(eSleeveSeamType.TaperedWithYoke).Enabled = bEnabled
            SleeveSeamBtns(eSleeveSeamType.VentedYoke).Enabled = bEnabled
            SleeveSeamBtns(eSleeveSeamType.WristDart).Enabled = bEnabled
            SleeveSeamBtns(eSleeveSeamType.ElbowDart).Enabled = bEnabled
            SleeveSeamBtns(eSleeveSeamType.Flared).Enabled = bEnabled
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If
            ' The detachable block runs after the reset, so Tapered stays selectable even when the
            ' caller disabled the group.
            If udtStyle.SleeveDetachable Then
                bEnabled = True
                SleeveSeamBtns(eSleeveSeamType.Tapered).Enabled = bEnabled
                SleeveSeamBtns(eSleeveSeamType.TaperedWithYoke).Enabled = bEnabled
                If udtStyleText.UStyle = "Dolman" Then
                    bEnabled = False
                    SleeveSeamBtns(eSleeveSeamType.TaperedWithYoke).Enabled = bEnabled
                End If
                bEnabled = False
                SleeveSeamBtns(eSleeveSeamType.VentedYoke).Enabled = bEnabled
                SleeveSeamBtns(eSleeveSeamType.WristDart).Enabled = bEnabled
                SleeveSeamBtns(eSleeveSeamType.ElbowDart).Enabled = bEnabled
                SleeveSeamBtns(eSleeveSeamType.Flared).Enabled = bEnabled
            End If
            'a tapered sleeve should not be able to have a wrist dart or flared sleeve
            If udtStyle.SleeveStyle = eSleeveStyleType.TShirt Then
                ' For TShirt the dart, vented and flared seams close, and the seam is set to
                ' Tapered even when enabling or loading.
                bEnabled = False
                SleeveSeamBtns(eSleeveSeamType.VentedYoke).Enabled = bEnabled
                SleeveSeamBtns(eSleeveSeamType.WristDart).Enabled = bEnabled
                SleeveSeamBtns(eSleeveSeamType.ElbowDart).Enabled = bEnabled
                SleeveSeamBtns(eSleeveSeamType.Flared).Enabled = bEnabled
                udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If
            ' ThreeQuarterBell closes only the Flared seam button but still forces a Tapered seam
            ' whatever was chosen before.
            If udtStyle.SleeveStyle = eSleeveStyleType.ThreeQuarterBell Then
                SleeveSeamBtns(eSleeveSeamType.Flared).Enabled = False
                udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True

            End If
        Catch ex As Exception
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Errors are reported through GeneralErrorNoDialog, with the method name taken by
            ' reflection.
            GeneralErrorNoDialog(REC, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the current underarm seam choice to the other sleeve controls. It clears
    ''' gdBicepArmDrop and gdCapIncrement and closes the elbow and flare boxes. It sets the length
    ''' buttons and the Draped hem, calls EnableSleeveCuffs(True), and then, for the listed styles
    ''' only, adjusts the hem, cuff, length and detachable state by seam type.
    ''' </summary>
    Friend Sub SetSleeveUnderarmStyles()
        Dim bEnabled As Boolean = True
        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            cmbSleeveElbowDepth.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleeveElbowCir.Enabled = False
            ' bEnabled is True, so the first case matches a detachable sleeve. A detachable sleeve
            ' loses the VeryShort and Short options, and any other sleeve regains them.
            Select Case udtStyle.SleeveDetachable
                Case bEnabled
                    SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = False
                    SleeveLengthBtns(eSleeveLengthType.Short).Enabled = False
                Case Else
                    SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = True
                    SleeveLengthBtns(eSleeveLengthType.Short).Enabled = True
            End Select
            SleeveLengthBtns(eSleeveLengthType.Elbow).Enabled = True
            SleeveLengthBtns(eSleeveLengthType.Wrist).Enabled = True
            chkDetachableSleeve.Enabled = True
            ' Draped is closed by default and a Draped hem is moved to Straight. The Tapered
            ' branch below reopens it for sleeves that are not detachable.
            SleeveHemShapeBtns(eSleeveHemType.Draped).Enabled = False
            If udtStyle.SleeveHemShape = eSleeveHemType.Draped Then
                udtStyle.SleeveHemShape = eSleeveHemType.Straight
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If
            EnableSleeveCuffs(True)
            Select Case udtStyle.SleeveStyle
                ' Styles not in this list stop after the common steps above, with cuffs enabled
                ' and Draped closed.
                Case eSleeveStyleType.Straight, eSleeveStyleType.UShaped, eSleeveStyleType.OneShoulder, eSleeveStyleType.GodetSleeve, eSleeveStyleType.DoubleBubble, eSleeveStyleType.ThreeQuarterBell,
                 eSleeveStyleType.Raglan
                    Select Case udtStyle.SleeveSeam
                        Case eSleeveSeamType.Tapered
                            ' A raglan sleeve whose RaglanStyle equals 2 gets its hem shapes
                            ' disabled, and outside a load the hem resets to Straight. All other
                            ' listed styles get the hem shapes enabled, narrowed by the seam.
                            If udtStyle.SleeveStyle = eSleeveStyleType.Raglan And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If
                            ' HourGlassCuffs is reopened only with a Straight hem. Because this
                            ' runs after EnableSleeveCuffs(True), it also reopens the button for
                            ' OneShoulder and ThreeQuarterBell, which that helper had closed.
                            If udtStyle.SleeveHemShape = eSleeveHemType.Straight Then
                                SleeveCuffBtns(eSleeveCuffType.HourGlassCuffs).Enabled = True
                            End If
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                            If Not udtStyle.SleeveDetachable Then
                                SleeveHemShapeBtns(eSleeveHemType.Draped).Enabled = True
                            End If
                        ' A yoked tapered seam keeps the length box open but closes the hem
                        ' circumference box.
                        Case eSleeveSeamType.TaperedWithYoke
                            If udtStyle.SleeveStyle = eSleeveStyleType.Raglan And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If
                            If udtStyle.SleeveHemShape = eSleeveHemType.Straight Then
                                SleeveCuffBtns(eSleeveCuffType.HourGlassCuffs).Enabled = True
                            End If
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = False
                        ' A vented yoke cannot have a gathered hem, so Gathered is closed and
                        ' reset to Straight. A detachable sleeve is also turned off and cleared.
                        Case eSleeveSeamType.VentedYoke
                            If udtStyle.SleeveStyle = eSleeveStyleType.Raglan And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If
                            SleeveHemShapeBtns(eSleeveHemType.Gathered).Enabled = False
                            If udtStyle.SleeveHemShape = eSleeveHemType.Gathered Then
                                udtStyle.SleeveHemShape = eSleeveHemType.Straight
                                udtStyleText.SleeveHemShape = "Straight"
                                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            End If
                            If udtStyle.SleeveHemShape = eSleeveHemType.Straight Then
                                SleeveCuffBtns(eSleeveCuffType.HourGlassCuffs).Enabled = True

                            End If
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                        ' A wrist dart disables the cuffs and hem, and then forces a Straight hem
                        ' even during a load. Eight cuff buttons, No Cuff among them, are reopened
                        ' with No Cuff selected. The length is fixed at Wrist with the default
                        ' length, every length button is closed and the detachable option is
                        ' cleared.
                        Case eSleeveSeamType.WristDart
                            EnableSleeveCuffs(False)
                            EnableSleeveHemShape(False)
                            udtStyle.SleeveHemShape = eSleeveHemType.Straight
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            SleeveCuffBtns(eSleeveCuffType.NoCuff).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.NoFitCuffs).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.RibKnitCuffs).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.Sweatband).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.ThreeQuarterCuff).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.CuffsWSplit).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.CuffWCircularWaistline).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.FittedHourGlassWEyelets).Enabled = True
                            udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                            udtStyleText.SleeveCuff = "No Cuff"
                            SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True
                            udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            ' The length text is the default wrist length times udtGlobal.dUnits,
                            ' rounded to RoundUnits decimals. For example, 23.456 with dUnits = 1
                            ' and RoundUnits = 2 shows as 23.46. dTmp is declared in each case
                            ' block, so the repeated name does not clash.
                            Dim dTmp As Double
                            dTmp = udtSetting.SleeveLength * udtGlobal.dUnits
                            dTmp = Math.Round(dTmp, udtGlobal.RoundUnits)
                            cmbSleeveLength.Text = dTmp.ToString
                            SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = False
                            SleeveLengthBtns(eSleeveLengthType.Short).Enabled = False
                            SleeveLengthBtns(eSleeveLengthType.Elbow).Enabled = False
                            SleeveLengthBtns(eSleeveLengthType.Wrist).Enabled = False
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                        ' An elbow dart applies the same cuff, hem, fixed-Wrist length and
                        ' detachable rules as the wrist dart.
                        Case eSleeveSeamType.ElbowDart
                            EnableSleeveCuffs(False)
                            EnableSleeveHemShape(False)

                            udtStyle.SleeveHemShape = eSleeveHemType.Straight
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            SleeveCuffBtns(eSleeveCuffType.NoCuff).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.NoFitCuffs).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.RibKnitCuffs).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.Sweatband).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.ThreeQuarterCuff).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.CuffsWSplit).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.CuffWCircularWaistline).Enabled = True
                            SleeveCuffBtns(eSleeveCuffType.FittedHourGlassWEyelets).Enabled = True
                            udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                            udtStyleText.SleeveCuff = "No Cuff"
                            SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True
                            udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            Dim dTmp As Double
                            dTmp = udtSetting.SleeveLength * udtGlobal.dUnits
                            dTmp = Math.Round(dTmp, udtGlobal.RoundUnits)
                            cmbSleeveLength.Text = dTmp.ToString
                            SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = False
                            SleeveLengthBtns(eSleeveLengthType.Short).Enabled = False
                            SleeveLengthBtns(eSleeveLengthType.Elbow).Enabled = False
                            SleeveLengthBtns(eSleeveLengthType.Wrist).Enabled = False
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                        ' A flared seam disables the hem before the cuffs, reopens no cuff buttons
                        ' and sets no cuff explicitly. The cuff becomes No Cuff only through
                        ' EnableSleeveCuffs when not loading. The hem circumference closes, and
                        ' the flare and both elbow boxes open.
                        Case eSleeveSeamType.Flared
                            EnableSleeveHemShape(False)
                            EnableSleeveCuffs(False)
                            udtStyle.SleeveHemShape = eSleeveHemType.Straight
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = False
                            cmbSleeveFlare.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True
                            udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            Dim dTmp As Double
                            dTmp = udtSetting.SleeveLength * udtGlobal.dUnits
                            dTmp = Math.Round(dTmp, udtGlobal.RoundUnits)
                            cmbSleeveLength.Text = dTmp.ToString
                            SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = False
                            SleeveLengthBtns(eSleeveLengthType.Short).Enabled = False
                            SleeveLengthBtns(eSleeveLengthType.Elbow).Enabled = False
                            SleeveLengthBtns(eSleeveLengthType.Wrist).Enabled = False
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                    End Select
            End Select
        Catch ex As Exception
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(REC, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the current hem shape to the other controls. It clears gdBicepArmDrop and
    ''' gdCapIncrement, opens the hem circumference box and closes gathers and the three godet
    ''' buttons. The length buttons open unless the sleeve is detachable, which keeps VeryShort and
    ''' Short closed. The cases below then narrow the controls by hem type.
    ''' </summary>
    Friend Sub SetSleeveHemShape()
        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            cmbSleeveHemCir.Enabled = True
            cmbSleeveGathers.Enabled = False
            SleeveGodetBtns(eGodetType.One).Enabled = False
            SleeveGodetBtns(eGodetType.Two).Enabled = False
            SleeveGodetBtns(eGodetType.Three).Enabled = False
            If Not udtStyle.SleeveDetachable Then
                SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = True
                SleeveLengthBtns(eSleeveLengthType.Short).Enabled = True
            Else
                SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = False
                SleeveLengthBtns(eSleeveLengthType.Short).Enabled = False
            End If
            SleeveLengthBtns(eSleeveLengthType.Elbow).Enabled = True
            ' The fourth length button is addressed by index 4 rather than by its enum name.
            SleeveLengthBtns(4).Enabled = True
            Select Case udtStyle.SleeveHemShape
                ' A draped hem takes away cuffs, placket, hem circumference and every length
                ' button. The length is fixed to the rounded default wrist length.
                Case eSleeveHemType.Draped
                    EnableSleeveCuffs(False)
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False
                    SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = False
                    SleeveLengthBtns(eSleeveLengthType.Short).Enabled = False
                    SleeveLengthBtns(eSleeveLengthType.Elbow).Enabled = False
                    SleeveLengthBtns(eSleeveLengthType.Wrist).Enabled = False
                    udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                    udtStyleText.SleeveLenOption = "Wrist"
                    SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    Dim dTmp As Double
                    dTmp = udtSetting.SleeveLength * udtGlobal.dUnits
                    dTmp = Math.Round(dTmp, udtGlobal.RoundUnits)
                    cmbSleeveLength.Text = dTmp.ToString
                ' Squared and Pointed hems close the cuffs and placket and set No Cuff and No
                ' Placket directly. This applies even during a load, when EnableSleeveCuffs would
                ' skip its own reset.
                Case eSleeveHemType.Squared, eSleeveHemType.Pointed
                    EnableSleeveCuffs(False)
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False
                    udtStyle.SleeveCuff = eSleeveCuffType.NoCuff
                    udtStyleText.SleeveCuff = "No Cuff"
                    SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
                    udtStyle.SleevePlacket = eSleevePlacketType.NoPlacket
                    udtStyleText.SleevePlacket = "No Placket"
                    SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True

                ' A gathered hem closes the hem circumference box. ShirredCap uses the gathers box
                ' and leaves the cuff state as it was, while other styles reopen cuffs.
                Case eSleeveHemType.Gathered
                    cmbSleeveHemCir.Enabled = False
                    Select Case udtStyle.SleeveStyle
                        Case eSleeveStyleType.ShirredCap
                            cmbSleeveGathers.Enabled = True
                        Case Else
                            EnableSleeveCuffs(True)
                    End Select

                ' A godet hem closes the cuffs and is the case in this module that reopens the
                ' three godet count buttons.
                Case eSleeveHemType.Godet
                    EnableSleeveCuffs(False)
                    SleeveGodetBtns(eGodetType.One).Enabled = True
                    SleeveGodetBtns(eGodetType.Two).Enabled = True
                    SleeveGodetBtns(eGodetType.Three).Enabled = True

                ' ShirredCap is skipped here, so its cuff buttons keep the state that
                ' SetSleeveStyles gave them.
                Case Else                                                           'straight, shaped, high-low - enable everything
                    Select Case udtStyle.SleeveStyle
                        Case eSleeveStyleType.ShirredCap
                        Case Else
                            EnableSleeveCuffs(True)
                    End Select
            End Select
        Catch ex As Exception
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(REC, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the detachable checkbox state. A detachable sleeve calls the hem and seam helpers
    ''' with False, but both then reopen their detachable subset, leaving the Straight,
    ''' AsymmetricHem and HighLowHem hems and the Tapered and TaperedWithYoke seams usable. There is
    ''' no Try, so an exception outside the helpers reaches the caller.
    ''' </summary>
    Friend Sub SetSleeveConvertible()
        Dim bEnabled As Boolean = True
        Select Case udtStyle.SleeveDetachable
            ' bEnabled is True, so this case matches a detachable sleeve.
            Case bEnabled
                EnableSleeveHemShape(False)
                EnableSleeveUnderarmSeam(False)
                SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = False
                SleeveLengthBtns(eSleeveLengthType.Short).Enabled = False
                ' Outside a load, a VeryShort or Short length is lifted to Wrist with the rounded
                ' default length. For example, Short becomes Wrist with udtSetting.SleeveLength
                ' set to udtDefault.SleeveWristLen.
                If Not gbLoadStyle Then
                    Select Case udtStyle.SleeveLenOption
                        Case eSleeveLengthType.VeryShort, eSleeveLengthType.Short
                            udtStyle.SleeveLenOption = eSleeveLengthType.Wrist
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Math.Round((udtSetting.SleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString
                    End Select
                End If

            ' A non-detachable sleeve reopens hem, seam and the two short length options. The
            ' helpers keep their seam-based limits, so buttons such as Draped may still stay
            ' closed.
            Case Else
                EnableSleeveHemShape(True)
                EnableSleeveUnderarmSeam(True)
                SleeveLengthBtns(eSleeveLengthType.VeryShort).Enabled = True
                SleeveLengthBtns(eSleeveLengthType.Short).Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Sets the cuff size, hem and placket controls for the current cuff. The pleat width box
    ''' starts closed and only BoxPleatCuff reopens it. Cuffs with a set length open both cuff size
    ''' boxes and the placket. Soft or fitted cuffs open only the width and hem circumference. No
    ''' Cuff, and any cuff not listed, falls to the last case.
    ''' </summary>
    Friend Sub SetSleeveCuffStyles()
        Try
            cmbSleevePleatWidth.Enabled = False
            Select Case udtStyle.SleeveCuff
                Case eSleeveCuffType.LongTapered, eSleeveCuffType.CuffsWEyelets, eSleeveCuffType.BasicCuffs, eSleeveCuffType.ZigzagCuffs, eSleeveCuffType.MilitaryCuffs
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    ' The cuff here is never No Cuff, so EnableSleevePlacket(True) opens the
                    ' placket buttons and keeps the current placket choice.
                    EnableSleevePlacket(True)
                Case eSleeveCuffType.DoubleBreastedCuffs
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(True)
                    ' Double-breasted cuffs close the LongPlacket button. A placket whose text is
                    ' "Tailored" is reset to No Placket.
                    SleevePlacketBtns(eSleevePlacketType.LongPlacket).Enabled = False
                    If udtStyleText.SleevePlacket = "Tailored" Then
                        udtStyle.SleevePlacket = eSleevePlacketType.NoPlacket
                        udtStyleText.SleevePlacket = "No Placket"
                        SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
                    End If
                ' A fitted hourglass cuff uses both cuff size boxes but has no placket.
                Case eSleeveCuffType.FittedHourGlass
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(False)
                ' A box pleat cuff uses the width, hem circumference and pleat width boxes. The
                ' cuff length box stays closed.
                Case eSleeveCuffType.BoxPleatCuff
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False

                    cmbSleevePleatWidth.Enabled = True
                    EnableSleevePlacket(False)
                Case eSleeveCuffType.NoFitCuffs, eSleeveCuffType.RibKnitCuffs, eSleeveCuffType.Sweatband, eSleeveCuffType.HourGlassCuffs,
                  eSleeveCuffType.FittedCuffs, eSleeveCuffType.ThreeQuarterCuff, eSleeveCuffType.CuffsWSplit, eSleeveCuffType.FoldUpCuff,
                  eSleeveCuffType.CuffWCircularWaistline, eSleeveCuffType.FittedHourGlassWEyelets,
                  eSleeveCuffType.FitCuffsWThreeEyelets
                    ' Cuffs in this group use only the cuff width. The hem circumference box
                    ' opens, the hem width box closes and the placket is disabled and reset.
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(False)

                ' With No Cuff or any unlisted cuff, both cuff size boxes close and the hem
                ' circumference opens. The hem width box opens only when SeamAll is above zero.
                Case Else
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = False
                    cmbSleeveHemCir.Enabled = True
                    EnableSleevePlacket(False)
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(REC, ex)
        End Try
    End Sub



    ''' <summary>
    ''' Applies the raglan variant to the hem, seam and detachable controls. It opens the detachable
    ''' checkbox first. Flat and Curved enable hem shapes, and Dolman disables them except Straight
    ''' and Godet and removes the detachable option. Any other RaglanStyle value changes only the
    ''' checkbox.
    ''' </summary>
    Friend Sub EnableRaglanSleeveStyles()
        Try
            chkDetachableSleeve.Enabled = True
            Select Case udtStyle.RaglanStyle
                Case eRaglanType.Flat, eRaglanType.Curved
                    ' The hem helper reads the seam before the reset below. With a WristDart seam,
                    ' the hem buttons stay closed and the hem is reset to Straight, even though
                    ' the seam then becomes Tapered.
                    EnableSleeveHemShape(True)
                    SleeveSeamBtns(eSleeveSeamType.WristDart).Enabled = False
                    SleeveSeamBtns(eSleeveSeamType.ElbowDart).Enabled = False
                    ' The Flared seam button is left selectable, but a current Flared seam is
                    ' still moved to Tapered by the check that follows.
                    SleeveSeamBtns(eSleeveSeamType.Flared).Enabled = True
                    Select Case udtStyle.SleeveSeam
                        Case eSleeveSeamType.WristDart, eSleeveSeamType.ElbowDart, eSleeveSeamType.Flared
                            udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                Case eRaglanType.Dolman
                    ' With hem shapes disabled, a load-free call resets the hem to Straight.
                    ' Straight and Godet are then reopened so that those two hems remain choices
                    ' for this raglan type.
                    EnableSleeveHemShape(False)
                    SleeveSeamBtns(eSleeveSeamType.WristDart).Enabled = False
                    SleeveSeamBtns(eSleeveSeamType.ElbowDart).Enabled = False
                    SleeveSeamBtns(eSleeveSeamType.Flared).Enabled = True
                    Select Case udtStyle.SleeveSeam
                        Case eSleeveSeamType.WristDart, eSleeveSeamType.ElbowDart, eSleeveSeamType.Flared
                            udtStyle.SleeveSeam = eSleeveSeamType.Tapered
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                    SleeveHemShapeBtns(eSleeveHemType.Straight).Enabled = True
                    SleeveHemShapeBtns(eSleeveHemType.Godet).Enabled = True
                    ' The detachable flag is cleared after the hem helper ran. If the sleeve was
                    ' detachable, the helper's detachable branch has already reopened Straight,
                    ' AsymmetricHem and HighLowHem.
                    chkDetachableSleeve.Enabled = False
                    udtStyle.SleeveDetachable = False
                    chkDetachableSleeve.Checked = False
            End Select
        Catch ex As Exception
            Dim REC As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(REC, ex)
        End Try
    End Sub


End Module
