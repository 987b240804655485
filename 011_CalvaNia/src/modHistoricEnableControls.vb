''' <summary>
''' Turns on the form controls each historic style uses and writes that style's default choices into
''' the shared style records, keyed on the style name in udtStyleText.UStyle. Each Friend sub
''' handles its own group of style names with one Select Case; a name that no case lists changes
''' only the steps around the Select. Inside a case, a numeric code goes to udtStyle and its display
''' label to udtStyleText, and where a button array is indexed by that code, its entry is checked so
''' all three agree. Controls are mostly only ever enabled, so anything a case does not name keeps
''' its state from before the call. Local flags collect whether the sleeve, cuff and collar lists
''' should be usable and are applied after the Select, and any exception goes to GeneralError with
''' the sub's name.
''' </summary>
Module modHistoricEnableControls

    ''' <summary>
    ''' Sets up controls and defaults for the first group of historic styles, from the sheath and
    ''' dalmatic through the 15th-century gowns, the mantles, surcotes and pellisons. The three list
    ''' flags are reset to False on every call, so a list ends up enabled only if the chosen case
    ''' raises its flag. No case in this sub raises bCollars, so lstCollarStyles always ends
    ''' disabled after this sub runs. After the Select, the sub applies a shared neckline rule,
    ''' disables front neckline button 37, and copies the flags onto the lists.
    ''' </summary>
    Friend Sub EnableHistoricPMB01Controls()

        ' Raised only by cases that also load the sleeve list, so lstSleeveStyles is never enabled
        ' over a list that this call did not refill.
        Dim bSleeves As Boolean = False
        Dim bCollars As Boolean = False
        Dim bCuffs As Boolean = False

        ' Everything, including the sloper toggle, runs inside the Try. An exception part way
        ' through a case skips the rest of that case and the steps after the Select, so the list
        ' controls keep whatever Enabled state they had before.
        Try
            ' Re-enabled at the start of every call, so a sloper switched off by an earlier style
            ' does not stay off. Within this Select, only "Mantle 1" turns it off again.
            tbSloper.Enabled = True

            ' Matching uses the display text, not a numeric code, so a style name must match a
            ' case label exactly. A name that no case lists only runs the neckline rule, the
            ' button-37 disable and the list flags.
            Select Case udtStyleText.UStyle
                ' The closure and neckline helpers are called with a mix of True and False, and
                ' EnableHistoricHemSweep is not called at all, so the hem-sweep controls keep
                ' their state from before the call. This is the only case in this sub that enables
                ' cmbCollar and also sets a collar style.
                Case "Egyptian Sheath" 'Sheath
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(False)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(False)

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbFlare.Enabled = True
                    cmbCollar.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    'Change Waistfit and Amhole
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    udtStyle.CollarStyle = 13
                    udtStyleText.CollarStyle = "Egyptian"
                ' Uses the same sleeve code 22 as the Dolman-labelled styles but stores the label
                ' "Dalmatic". Anything keyed on the number treats the two alike, and only the
                ' displayed text differs. Back closures are turned off and front closures on, the
                ' reverse of the sheath.
                Case "Roman Dalmatic" 'Dalmatic
                    EnableHistoricBackClosures(False)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(False)

                    'Change Waistfit and Amhole
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dalmatic"

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Calls all five group helpers with True, then enables the common body and sleeve
                ' controls. It has no collar combo, so cmbCollar keeps whatever state it had.
                Case "Romanesque Gown" 'Heavy Gown
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(True)

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                ' Matches "Romanesque Gown" control for control. The only difference is the sleeve
                ' label "Flared" stored against the same code 22.
                Case "Byzantine Stola" 'Flared Gown
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(True)

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Flared"
                ' First case here to use a fitted waist: code 1 with the text "Fitted". The
                ' individual closure buttons come after the group helper calls, so front and back
                ' buttons 0, 1 and 3 are enabled when the case ends, whatever the helpers left.
                Case "11th Tunic" 'Tunic 1
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(True)

                    'Enable needed controls
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(3).Enabled = True
                    UClosureBtns(1).Enabled = True
                    BClosureBtns(0).Enabled = True
                    BClosureBtns(3).Enabled = True
                    BClosureBtns(1).Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                ' Loads the sleeve list and raises bSleeves, so lstSleeveStyles is enabled at the
                ' end with fresh contents. It also enables the sleeve-seam group.
                Case "11th Gown" 'Gown 1
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(True)
                    EnableHistoricSleeveSeams(True)
                    LoadHistoricSleevesListBox()
                    bSleeves = True

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    ' The sleeve seam is stored as code 7 with the label "Cut On". This case does
                    ' not check a SleeveSeamBtns entry for it, unlike "12th Early Gown" and
                    ' "Pellison 2".
                    udtStyle.SleeveSeam = 7
                    udtStyleText.SleeveSeam = "Cut On"

                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    ' DolmanSleeveStyle is set next to SleeveStyle 22, and the label reads "Sleeve
                    ' 1" rather than a sleeve-type name.
                    udtStyle.DolmanSleeveStyle = 1
                    udtStyleText.SleeveStyle = "Sleeve 1"
                ' Presets the front neckline and the hem sweep, and enables the skirt length,
                ' waist ease and hip ease combos as well as sleeve gathers.
                Case "12th Bliaut 1"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)

                    'Enable needed controls
                    cmbSleeveGathers.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbSkirtLength.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.FNeckline = 28
                    udtStyleText.FNeckline = "Jeweled Vee"
                    ' The button array is indexed by the stored code, so the array needs an
                    ' element at that index (28 here). An index that does not exist throws, which
                    ' sends control to the Catch and skips the neckline rule and the list flags.
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    ' Called only after the neckline code, its label and its button have all been
                    ' updated, so it runs against the new neckline state, not the one from before
                    ' the call.
                    ChangeHistoricFrontNeckDepth()
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Bliaut"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    ' Checks hem sweep button 1 to match the stored code 1 "Straight". The
                    ' hem-sweep helper is not called in this case, so only the check is set here.
                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                ' Same neckline preset as "12th Bliaut 1", but enables the train length instead of
                ' the skirt length, waist ease and hip ease. It leaves the hem sweep untouched.
                Case "12th Bliaut 2"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)

                    'Enable needed controls
                    cmbSleeveGathers.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbBodiceLength.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.FNeckline = 28
                    udtStyleText.FNeckline = "Jeweled Vee"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    ChangeHistoricFrontNeckDepth()
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Bliaut"
                ' Enables the hem-sweep group but presets no neckline, so udtStyle.FNeckline keeps
                ' its value from before the call. The neckline rule after the Select may still
                ' change it.
                Case "12th Bliaut 3"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(True)

                    'Enable needed controls
                    txtSleeveHemCir.Enabled = True
                    cmbSleeveGathers.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Bliaut"
                ' The only case in this sub to set a sleeve code of 0 with armhole type 1, so the
                ' neckline rule after the Select, which needs sleeve code 22, never fires for it.
                Case "12th Bliaut Corsage" 'Sleeve 1
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(False)
                    EnableHistoricNecklines(True)
                    EnableArmShape(True)

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    'Set Waistfit
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"

                    'Disable unavailable IDs
                    NeckFinishBtns(2).Enabled = False
                    NeckFinishBtns(3).Enabled = False

                    'Set new controls
                    udtStyle.SleeveStyle = 0
                    udtStyle.ArmholeType = 1
                    udtStyle.FNeckline = 28
                    udtStyleText.FNeckline = "Jeweled Vee"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Neck Facing"
                    NeckFinishBtns(udtStyle.NeckFinish).Checked = True
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                ' Loads the sleeve list, enables sleeve seams, and also checks the "Cut On" seam
                ' button, so the seam control shows the preset.
                Case "12th Early Gown" 'Early Gown Kirtle Neck
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricSleeveSeams(True)
                    LoadHistoricSleevesListBox()
                    bSleeves = True

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbWaistEase.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    'Set new Styles
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyle.DolmanSleeveStyle = 1
                    udtStyleText.SleeveStyle = "Sleeve 1"
                    udtStyle.SleeveSeam = 7
                    udtStyleText.SleeveSeam = "Cut On"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                ' Enables the sleeve, train and flare controls and uses the fitted waist with the
                ' Dolman-labelled sleeve code 22. It sets no neckline or hem-sweep preset.
                Case "12th Late Gown"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)

                    'Enable needed controls
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                ' Waist ease and hip ease are switched off explicitly. This sub otherwise only
                ' enables controls, so without these lines they would stay on if an earlier style
                ' had enabled them.
                Case "13th Gown" 'Gown 1
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)

                    cmbWaistEase.Enabled = False
                    cmbHipEase.Enabled = False
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                ' Enables arm shaping and the three shoulder combos, and sets BDarts to 0 with "No
                ' Darts". The sleeve cuff code is set to 20 with no label written, so
                ' udtStyleText.SleeveCuff keeps its previous text. In "14th Kirtle" the same code
                ' is labelled "Facing".
                Case "14th Cotehardie"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(True)
                    EnableArmShape(True)

                    'Enable needed controls
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.SleeveStyle = 3
                    udtStyle.SleeveCuff = 20
                    udtStyleText.SleeveStyle = "Lappet"
                ' The cuff list is loaded before bCuffs is raised, so lstSleeveCuffStyles ends
                ' enabled over a freshly filled list. Sleeve code 5 "Kirtle", cuff 20 "Facing" and
                ' seam 1 "Tapered" are all written with their labels.
                Case "14th Kirtle"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(True)
                    EnableArmShape(True)
                    LoadHistoricSleeveCuffsListBox()
                    bCuffs = True

                    'Enable needed controls
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    udtStyle.SleeveStyle = 5
                    udtStyleText.SleeveStyle = "Kirtle"
                    udtStyle.SleeveCuff = 20
                    udtStyleText.SleeveCuff = "Facing"
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                ' Stores sleeve code 0 with the label "Sleeveless" and enables no sleeve length or
                ' hem controls. The armhole combo stays on.
                Case "14th Side Lace Gown"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableArmShape(True)

                    'Enable needed controls
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "Sleeveless"
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbBodiceLength.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Unlike "14th Side Lace Gown", it does not enable the armhole combo and writes no
                ' sleeve label with code 0.
                Case "14th Sideless Gown 1"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.SleeveStyle = 0
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                ' Makes no neckline or neck-finish helper calls and disables neck finish buttons 1
                ' and 2 directly. Any other neck finish buttons keep their state from before the
                ' call.
                Case "14th Sideless Gown 2"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)

                    NeckFinishBtns(1).Enabled = False
                    NeckFinishBtns(2).Enabled = False

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                ' Front closures are turned off while back closures stay available. It enables the
                ' collar combo and uses sleeve code 4 with a flared seam, code 6.
                Case "15th Houppelande"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(False)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableArmShape(True)

                    'Enable needed controls
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbCollar.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyle.SleeveStyle = 4
                    udtStyleText.SleeveStyle = "Houppelande"
                    udtStyle.SleeveSeam = 6
                    udtStyleText.SleeveSeam = "Flared"
                ' Makes no closure helper calls and enables only back buttons 1 and 16. It writes
                ' nothing to udtStyle, so the style record keeps every value from before the call.
                ' The cuff list is loaded and bCuffs is raised later in the case.
                Case "15th Gown"
                    LoadHistoricSleeveCuffsListBox()
                    EnableArmShape(True)

                    'Enable needed controls
                    BClosureBtns(1).Enabled = True
                    BClosureBtns(16).Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    bCuffs = True
                    cmbCollar.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbSkirtLength.Enabled = True
                    cmbRaiseWaistline.Enabled = True
                    cmbWaistEase.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Same closure, shoulder and cuff setup as "15th Gown", plus princess darts. The
                ' front and back dart codes differ (8 and 5) but share the label "Shoulder
                ' Princess", and each side is set to one torso dart.
                Case "15th Kirtle"
                    LoadHistoricSleeveCuffsListBox()
                    EnableArmShape(True)

                    'Enable needed controls
                    BClosureBtns(1).Enabled = True
                    BClosureBtns(16).Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    bCuffs = True
                    cmbBodiceLength.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    'Set Princess darts
                    udtStyle.FDarts = 8
                    udtStyleText.FDarts = "Shoulder Princess"
                    udtStyle.BDarts = 5
                    udtStyleText.BDarts = "Shoulder Princess"
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    ' Lengths for upper and lower darts on both front and back are enabled,
                    ' matching the darts just set on both sides.
                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Turns the sleeve hem circumference off explicitly and turns on sleeve flare,
                ' elbow circumference and elbow depth instead. Only front dart lengths are
                ' enabled, in keeping with FDarts 1 "Side" and BDarts 0 "No Darts".
                Case "15th Late Gown"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(True)
                    EnableArmShape(True)

                    'Enable needed controls
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbBodiceLength.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = False
                    txtSleeveLength.Enabled = True
                    cmbSleeveFlare.Enabled = True
                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True

                    'Set new Styles
                    udtStyle.FDarts = 1
                    udtStyleText.FDarts = "Side"
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                    udtStyle.SleeveStyle = 2
                    udtStyleText.SleeveStyle = "Set In"
                    udtStyle.SleeveSeam = 6
                    udtStyleText.SleeveSeam = "Flared"
                ' Writes armhole 7 and sleeve code 22 with no sleeve label, so
                ' udtStyleText.SleeveStyle keeps the previous text. It enables no sleeve length or
                ' hem controls.
                Case "Cyclas"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)

                    'Enable needed controls
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                ' Makes no back-closure helper call and enables only bodice length, front neck
                ' depth and neck width. It then presets and checks the straight hem sweep.
                Case "Kalasiris"
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                ' The only case in this sub that turns the sloper tab off and clears
                ' udtGlobal.ShowSloper. Every other case leaves the tab enabled from the start of
                ' the sub.
                Case "Mantle 1"
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False
                    udtStyle.NeckFinish = 3
                    udtStyleText.NeckFinish = "Binding"

                    'Enable needed controls
                    cmbBodiceLength.Enabled = True
                ' Unlike "Mantle 1", it leaves the sloper tab enabled and udtGlobal.ShowSloper
                ' unchanged. It enables back closure buttons 0 and 1 directly and stores the same
                ' binding neck finish, code 3.
                Case "Mantle 2"
                    BClosureBtns(0).Enabled = True
                    BClosureBtns(1).Enabled = True
                    cmbBodiceLength.Enabled = True
                    udtStyle.NeckFinish = 3
                    udtStyleText.NeckFinish = "Binding"

                ' Makes no group helper calls, so closures, necklines and neck finishes keep their
                ' earlier states. It enables back neck depth but not front neck depth.
                Case "Surcote 1" 'Gown 2
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                ' Back closures are turned off and front closures on, like "Roman Dalmatic". The
                ' sleeve presets come before the control enabling here, which makes no difference
                ' because none of the enables read them.
                Case "Surcote 2"
                    EnableHistoricBackClosures(False)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)

                    'Enable needed controls
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Fitted waist with sleeve code 22 labelled "Dalmatic", the same label "Roman
                ' Dalmatic" uses for that code.
                Case "Pellison 1" 'Gown 3
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)

                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    cmbBodiceLength.Enabled = True
                    cmbWaistEase.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbFlare.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dalmatic"
                ' Turns hem sweep off, enables sleeve seams, and checks the "Cut On" seam button
                ' right after loading the sleeve list. bSleeves is raised here so the list ends
                ' enabled.
                Case "Pellison 2"
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricHemSweep(False)
                    EnableHistoricSleeveSeams(True)
                    LoadHistoricSleevesListBox()

                    'set Sleeve Seam
                    udtStyle.SleeveSeam = 7
                    udtStyleText.SleeveSeam = "Cut On"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    bSleeves = True

                    'Enable needed controls
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbFlare.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    'New Controls
                    udtStyle.WaistFit = 1 'Fitted
                    udtStyleText.WaistFit = "Fitted"
                    udtStyleText.SleeveStyle = "Houppelande"
                    udtStyle.ArmholeType = 7 'High
                    udtStyle.SleeveStyle = 22 'Dolman
            End Select

            ' A style left on sleeve code 22 with UClosure 0 cannot use front neckline button 5,
            ' and a neckline already at 5 is moved to 1 "Round". Example: "Egyptian Sheath" sets
            ' SleeveStyle 22; if UClosure is 0 on entry and FNeckline is 5, the neckline becomes 1
            ' and FNeckBtns(1) is checked. With UClosure 3 nothing changes. VB's And evaluates
            ' both comparisons, which is harmless here.
            If udtStyle.SleeveStyle = 22 And udtStyle.UClosure = 0 Then
                FNeckBtns(5).Enabled = False
                If udtStyle.FNeckline = 5 Then
                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Round"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                End If
            End If
            ' Runs for every style in this sub, including names no case matches, so front neckline
            ' button 37 is always disabled afterwards.
            FNeckBtns(37).Enabled = False
            ' Applies the flags collected in the Select. Cases that did not raise a flag leave
            ' that list disabled.
            lstSleeveStyles.Enabled = bSleeves
            lstSleeveCuffStyles.Enabled = bCuffs
            lstCollarStyles.Enabled = bCollars
        Catch ex As Exception
            ' GetCurrentMethod returns this sub, so GeneralError receives its own name as the
            ' place the error happened.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets up controls and defaults for the second group of historic styles, the 16th- to
    ''' 19th-century gowns, mantua, cloak and later surcotes. It works like the first sub: flags
    ''' reset, one Select on the style text, the same neckline rule, then flags applied to the
    ''' lists. It neither disables front neckline button 37 nor touches lstCollarStyles.
    ''' </summary>
    Friend Sub EnableHistoricPMB02Controls()

        Dim bSleeves As Boolean = False
        Dim bCollars As Boolean = False
        Dim bCuffs As Boolean = False

        ' Done before the Try, so an exception here would not reach GeneralError through this
        ' sub's Catch.
        tbSloper.Enabled = True

        Try
            Select Case udtStyleText.UStyle
                ' Enables hem sweep and closures but makes no neckline or neck-finish helper call.
                ' Instead it writes the neck finish and a square front and back neckline directly.
                ' Only the front neckline and the neck finish get a button check; the back
                ' neckline is stored in the records only.
                Case "16th Early Gown" 'Light Gown 1
                    EnableHistoricHemSweep(True)
                    EnableHistoricBackClosures(True)
                    EnableHistoricFrontClosures(True)
                    EnableArmShape(True)

                    'Set necessary styles
                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Neck Facing"
                    NeckFinishBtns(udtStyle.NeckFinish).Checked = True
                    udtStyle.FNeckline = 6
                    udtStyleText.FNeckline = "Square"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    udtStyle.BNeckline = 6
                    udtStyleText.BNeckline = "Square"
                    udtStyle.FDarts = 1
                    udtStyleText.FDarts = "Side"
                    udtStyle.SleeveStyle = 9
                    udtStyleText.SleeveStyle = "Dalmatic"

                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbBodiceLength.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveElbowCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Loads the sleeve list and raises bSleeves, turns hem sweep off, and sets the
                ' bodice length code to 3 "Empire" together with the raise-waistline combo. Only
                ' back closure buttons 1 and 16 are enabled directly.
                Case "16th Empire Gown" 'Empire 1
                    EnableHistoricHemSweep(False)
                    LoadHistoricSleevesListBox()
                    EnableArmShape(True)

                    'Enable needed controls
                    BClosureBtns(1).Enabled = True
                    BClosureBtns(16).Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    udtStyle.ULength = 3
                    udtStyleText.ULength = "Empire"
                    bSleeves = True
                    cmbRaiseWaistline.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbNeckWidth.Enabled = True
                    txtTrainLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmbSkirtLength.Enabled = True
                    cmbFUDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Makes no group helper calls. The front dart is set to armscye princess with one
                ' torso dart each side, while BDarts is set to 0 with no label written. Only front
                ' dart length combos are enabled, and the front waist is pointed down.
                Case "16th Mid Gown" 'Mid 1
                    BClosureBtns(16).Enabled = True
                    BClosureBtns(1).Enabled = True
                    udtStyle.FNeckline = 6
                    udtStyleText.FNeckline = "Square"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    udtStyle.BNeckline = 6
                    udtStyleText.BNeckline = "Square"

                    'Enable needed controls
                    txtTrainLength.Enabled = True
                    cmbFlare.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveElbowCir.Enabled = True
                    cmbSkirtLength.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.FDarts = 9
                    udtStyleText.FDarts = "Armscye Princess"
                    udtStyle.BDarts = 0
                    ' Sleeve code 9 is labelled "Houppelande" here but "Dalmatic" in "16th Early
                    ' Gown". The seam is code 8 "Sewn On".
                    udtStyle.SleeveStyle = 9
                    udtStyleText.SleeveStyle = "Houppelande"
                    udtStyle.SleeveSeam = 8
                    udtStyleText.SleeveSeam = "Sewn On"
                    udtStyle.FWaistStyle = 3
                    udtStyleText.FWaistStyle = "Pointed Down"
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Stores neckline code 6 with the text "Square Neck", where "16th Early Gown"
                ' writes "Square" for the same code. It sets princess darts front and back, a
                ' pointed front waist, a tapered seam and a straight sleeve hem.
                Case "16th Late Gown" 'Princess 3
                    BClosureBtns(1).Enabled = True
                    BClosureBtns(16).Enabled = True
                    udtStyle.FNeckline = 6
                    udtStyleText.FNeckline = "Square Neck"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    udtStyle.BNeckline = 6
                    udtStyleText.BNeckline = "Square Neck"
                    udtStyle.FWaistStyle = 3
                    udtStyleText.FWaistStyle = "Pointed Down"
                    udtStyle.FDarts = 8
                    udtStyleText.FDarts = "Shoulder Princess"
                    udtStyle.BDarts = 6
                    udtStyleText.BDarts = "Armscye Princess"
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"

                    'Enable Controls
                    txtTrainLength.Enabled = True
                    cmbCollar.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSkirtLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    ' Only the label "Set In" is written, so udtStyle.SleeveStyle keeps its
                    ' numeric value from before the call.
                    udtStyleText.SleeveStyle = "Set In"
                    txtSleeveHemCir.Enabled = True
                    ' Picks the ruffle cuff in the cuff list. This case neither loads that list
                    ' nor raises bCuffs, so lstSleeveCuffStyles ends disabled showing this
                    ' selection.
                    udtStyle.SleeveCuff = 16
                    udtStyleText.SleeveCuff = "Ruffle"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff

                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Sets puff sleeves with a stand-out cuff and curved seam, plus princess darts
                ' with zero torso darts per side. The bodice length combo is switched off
                ' explicitly because this sub otherwise only enables.
                Case "17th Early Gown 1" 'Light Gown 2
                    EnableArmShape(True)
                    BClosureBtns(1).Enabled = True
                    BClosureBtns(16).Enabled = True
                    udtStyle.FDarts = 8
                    udtStyleText.FDarts = "Shoulder Princess"
                    udtStyle.BDarts = 6
                    udtStyleText.BDarts = "Armscye Princess"
                    udtStyle.SleeveStyle = 8
                    udtStyleText.SleeveStyle = "Puff"
                    udtStyle.SleeveCuff = 11
                    udtStyleText.SleeveCuff = "Stand out"
                    udtStyle.SleeveSeam = 3
                    udtStyleText.SleeveSeam = "Curved"

                    'Enable needed controls
                    txtTrainLength.Enabled = True
                    cmbCollar.Enabled = True
                    cmbSkirtLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbBodiceLength.Enabled = False
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    udtStyle.NumFTorsoDarts = 0
                    udtStyle.NumBTorsoDarts = 0
                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Loads the cuff list and raises bCuffs. It sets puff sleeves with a tapered seam
                ' and one armscye-princess torso dart per side, and enables all six dart combos.
                Case "17th Early Gown 2" 'Light Gown 3
                    LoadHistoricSleeveCuffsListBox()
                    udtStyle.SleeveStyle = 8
                    udtStyleText.SleeveStyle = "Puff"
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.FDarts = 9
                    udtStyleText.FDarts = "Armscye Princess"
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1

                    bCuffs = True
                    cmbFlare.Enabled = True
                    cmbCollar.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbSkirtLength.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Disables bodice length explicitly and presets a scoop neckline, code 2, front
                ' and back, checking only the front button. Sleeves are puff with a straight seam
                ' and gathered hem, code 3, and the front waist is pointed down.
                Case "17th Mid Gown" 'Mid 2
                    LoadHistoricSleeveCuffsListBox()
                    BClosureBtns(1).Enabled = True
                    BClosureBtns(16).Enabled = True

                    bCuffs = True
                    cmbBodiceLength.Enabled = False
                    cmbSkirtLength.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbSleeveGathers.Enabled = True
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtStyle.FNeckline = 2
                    udtStyleText.FNeckline = "Scoop Neck"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    udtStyle.BNeckline = 2
                    udtStyleText.BNeckline = "Scoop Neck"
                    udtStyle.SleeveSeam = 2
                    udtStyleText.SleeveSeam = "Straight"
                    udtStyle.SleeveStyle = 8
                    udtStyleText.SleeveStyle = "Puff"
                    udtStyle.SleeveHemShape = 3
                    udtStyleText.SleeveHemShape = "Gathered"
                    udtStyle.FDarts = 9
                    udtStyleText.FDarts = "Armscye Princess"
                    udtStyle.FWaistStyle = 3
                    udtStyleText.FWaistStyle = "Pointed Down"
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Loads the cuff list first, so the "Band Cuff" selection later in the case is
                ' made against freshly loaded items. bCuffs is raised so the list ends enabled.
                Case "17th Mantua" 'Mantua 1
                    EnableArmShape(True)
                    LoadHistoricSleeveCuffsListBox()

                    'Set necessary Styles
                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Front Zipper"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtStyle.SleeveCuff = 3
                    udtStyleText.SleeveCuff = "Band Cuff"
                    lstSleeveCuffStyles.SelectedItem = udtStyleText.SleeveCuff
                    bCuffs = True

                    cmbBodiceLength.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveGathers.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbCfWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    ' Sets the pleat width in the shared udtSetting record, not in the style,
                    ' alongside one torso dart per side.
                    udtSetting.PleatWidth = 2
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                ' Stores front closure 15 "Front Opening" and back closure 0 "No Closure",
                ' checking the matching button in each array. The waist is unfitted, and cuff
                ' length, width and gathers are enabled.
                Case "18th Early Gown"
                    EnableArmShape(True)
                    LoadHistoricSleeveCuffsListBox()
                    udtStyle.UClosure = 15
                    udtStyleText.UClosure = "Front Opening"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    bCuffs = True
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveGathers.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    ' Only the numeric seam code changes; udtStyleText.SleeveSeam keeps the
                    ' previous label.
                    udtStyle.SleeveSeam = 2

                    udtSetting.PleatWidth = 2

                    ' Only the back neckline is preset, so the front neckline and its button keep
                    ' their earlier state.
                    udtStyle.BNeckline = 6
                    udtStyleText.BNeckline = "Square"
                ' Like "18th Early Gown" but fitted. It also presets a square front and back
                ' neckline and enables sleeve hem circumference and cap height.
                Case "18th Late Gown"
                    EnableArmShape(True)
                    LoadHistoricSleeveCuffsListBox()
                    udtStyle.FNeckline = 6
                    udtStyleText.FNeckline = "Square"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    udtStyle.BNeckline = 6
                    udtStyleText.BNeckline = "Square"
                    udtStyle.UClosure = 15
                    udtStyleText.UClosure = "Front Opening"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    BClosureBtns(udtStyle.BClosure).Checked = True
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    bCuffs = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    udtSetting.PleatWidth = 2
                ' Enables only train length and bodice length and changes no style values.
                Case "18th Chemise Reine"
                    txtTrainLength.Enabled = True
                    cmbBodiceLength.Enabled = True
                ' Loads both the sleeve and cuff lists and raises both flags. CollarStyle 12
                ' "Ruffle" is stored, but this sub never touches lstCollarStyles, so the collar
                ' list is not updated here.
                Case "19th Early Gown" 'Mid 3
                    LoadHistoricSleevesListBox()
                    LoadHistoricSleeveCuffsListBox()
                    bSleeves = True
                    bCuffs = True
                    udtStyle.FNeckline = 6
                    udtStyleText.FNeckline = "Square Neck"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    udtStyle.BNeckline = 6
                    udtStyleText.BNeckline = "Square Neck"
                    udtStyle.CollarStyle = 12
                    udtStyleText.CollarStyle = "Ruffle"

                    bCuffs = True
                    cmbSkirtLength.Enabled = True
                    cmbCollar.Enabled = True
                    cmbCollar.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveGathers.Enabled = True
                    cmbBodiceGathers.Enabled = True
                    cmbSkirtGathers.Enabled = True
                    cmbRaiseWaistline.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                ' Enables the collar group and arm shaping. The neck finish code 1 is labelled
                ' "Facing" here, where the first sub writes "Neck Facing" for code 1. The button
                ' is checked by a literal index equal to that code.
                Case "19th Mid Gown 1"
                    LoadHistoricSleeveCuffsListBox()
                    EnableHistoricCollars(True)
                    EnableArmShape(True)
                    BClosureBtns(3).Enabled = True
                    BClosureBtns(1).Enabled = True
                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Facing"
                    NeckFinishBtns(1).Checked = True
                    ' Gigot sleeve, code 18, with one torso dart per side. All six dart combos are
                    ' enabled further down.
                    udtStyle.SleeveStyle = 18
                    udtStyleText.SleeveStyle = "Gigot"
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    bCuffs = True
                    cmbCollar.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbSkirtLength.Enabled = True
                    cmbSkirtGathers.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Sets front and back waist style 3 with no labels written, so the udtStyleText
                ' waist fields keep their previous text. It makes no EnableArmShape call, unlike
                ' "19th Mid Gown 1".
                Case "19th Mid Gown 2"
                    LoadHistoricSleeveCuffsListBox()
                    EnableHistoricCollars(True)
                    BClosureBtns(3).Enabled = True
                    BClosureBtns(1).Enabled = True
                    udtStyle.FWaistStyle = 3
                    udtStyle.BWaistStyle = 3
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    udtStyle.NeckFinish = 1
                    udtStyleText.NeckFinish = "Facing"
                    NeckFinishBtns(1).Checked = True
                    bCuffs = True
                    cmbCollar.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSkirtGathers.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSkirtLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Stores front buttons, code 1, and ruffled hem treatment, code 1, and zeroes two
                ' udtSetting dart values so the preset starts from 0 for front upper dart length
                ' and shoulder dart position.
                Case "19th Late Gown"
                    LoadHistoricSleeveCuffsListBox()
                    EnableHistoricCollars(True)
                    EnableArmShape(True)
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Front Buttons"
                    UClosureBtns(1).Checked = True
                    udtStyle.HemlineTreatment = 1
                    udtStyleText.HemlineTreatment = "Ruffles"
                    udtSetting.UFDartLength = 0
                    udtSetting.ShoulderDartPos = 0
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1

                    bCuffs = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbCollar.Enabled = True
                    cmbFlare.Enabled = True
                    txtTrainLength.Enabled = True
                    cmbSkirtLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                ' Enables only the three neck combos and changes no style values.
                Case "Cloak"
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Uses the front-opening closure, code 15, with an unfitted waist and a pleat
                ' width of 1 in udtSetting.
                Case "Surcote 3" 'Men Surcote 2 (Sleeveless)
                    EnableArmShape(True)
                    udtStyle.UClosure = 15
                    udtStyleText.UClosure = "Front Opening"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    udtSetting.PleatWidth = 1
                    cmbFlare.Enabled = True

                    'Enable needed controls
                    cmbFlare.Enabled = True
                    cmbCollar.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Same as "Surcote 3" except that udtSetting.PleatWidth is not set, so it keeps
                ' whatever value the previous style left.
                Case "Surcote 4" 'Mens Surcote 3 (Sleeve 1)
                    EnableArmShape(True)
                    udtStyle.UClosure = 15
                    udtStyleText.UClosure = "Front Opening"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"

                    'Enable needed controls
                    cmbFlare.Enabled = True
                    cmbFlare.Enabled = True
                    cmbCollar.Enabled = True
                    txtSleeveLength.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
            End Select

            ' Same sleeve-22 neckline rule as in the first sub. Example: "19th Early Gown" writes
            ' no sleeve code, so the rule depends entirely on the SleeveStyle and UClosure left by
            ' earlier choices.
            If udtStyle.SleeveStyle = 22 And udtStyle.UClosure = 0 Then
                FNeckBtns(5).Enabled = False
                If udtStyle.FNeckline = 5 Then
                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Round"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                End If
            End If

            ' Applies the sleeve and cuff flags. Every case that loads the cuff list here also
            ' raises bCuffs.
            lstSleeveStyles.Enabled = bSleeves
            lstSleeveCuffStyles.Enabled = bCuffs
        Catch ex As Exception
            ' GeneralError receives this sub's own name as the place the error happened.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets up controls and defaults for the third group: chemises, partlets, corsets, hoops,
    ''' bustles, drawers, stomachers and pads. On every call it resets the length caption to "Skirt
    ''' Length:" before the Select and ends by selecting the current collar label in
    ''' lstCollarStyles, which no other sub here does.
    ''' </summary>
    Friend Sub EnableHistoricPMB03Controls()

        Dim bSleeves As Boolean = False
        Dim bCuffs As Boolean = False

        tbSloper.Enabled = True

        ' Reset on every call, so the "Pants Length:" caption that "Drawers" and "Combination" set
        ' does not carry over to the next style. It sits before the Try, so an exception here
        ' bypasses GeneralError.
        frmHistoric.lblLength.Text = "Skirt Length:"
        Try


            Select Case udtStyleText.UStyle
                ' Loads both lists and raises both flags but writes no sleeve code. The neckline
                ' rule after the Select therefore depends on the sleeve code from before the call.
                Case "Classic Chemise" 'Body Closures #1
                    LoadHistoricSleevesListBox()
                    LoadHistoricSleeveCuffsListBox()
                    EnableHistoricNecklines(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricBackClosures(True)
                    EnableHistoricHemSweep(True)

                    'Set New Styles
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveHemShape = 3
                    udtStyleText.SleeveHemShape = "Gathered"
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    bSleeves = True
                    bCuffs = True
                    cmbFlare.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Writes sleeve code 22 but no UClosure. If the front closure is 0 on entry, the
                ' neckline rule after the Select disables front neckline button 5. Waist and hip
                ' ease are switched off explicitly.
                Case "Dolman Chemise" 'Body Closures #2
                    LoadHistoricSleeveCuffsListBox()
                    EnableHistoricNecklines(True)
                    EnableHistoricNeckFinishes(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricBackClosures(True)
                    EnableHistoricHemSweep(True)

                    'Set New Styles
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    cmbWaistEase.Enabled = False
                    cmbHipEase.Enabled = False

                    'Enable needed controls
                    bCuffs = True
                    cmbFlare.Enabled = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Turns front and back closures off and makes no neckline call. It enables cuff
                ' length and width but not the neck combos.
                Case "Yoked Chemise" 'Body Closures #3
                    LoadHistoricSleeveCuffsListBox()
                    EnableHistoricHemSweep(True)
                    EnableHistoricFrontClosures(False)
                    EnableHistoricBackClosures(False)

                    'New Styles
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"

                    'Enable Controls
                    bCuffs = True
                    cmbFlare.Enabled = True
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbBodiceLength.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                ' Presets front neckline 37 "Gathered" and checks its button. It calls only the
                ' front closure helper, leaving back closures as they were.
                Case "Raglan Chemise" 'Body Closures #4
                    LoadHistoricSleeveCuffsListBox()
                    EnableHistoricHemSweep(True)
                    EnableHistoricFrontClosures(True)

                    udtStyle.FNeckline = 37
                    udtStyleText.FNeckline = "Gathered"
                    FNeckBtns(udtStyle.FNeckline).Checked = True

                    'Set New Styles
                    udtStyle.SleeveStyle = 21
                    udtStyleText.SleeveStyle = "Raglan"
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"

                    'Enable needed controls
                    bCuffs = True
                    txtSleeveHemCir.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                ' Selects "Gathered" in lstSleeveStyles and raises bSleeves, but this case does
                ' not reload the sleeve list before selecting.
                Case "Shift" 'Body Closures #5
                    EnableHistoricNecklines(True)
                    EnableHistoricFrontClosures(True)
                    EnableHistoricBackClosures(True)
                    EnableHistoricHemSweep(True)
                    EnableHistoricNeckFinishes(True)
                    LoadHistoricSleeveCuffsListBox()
                    EnableArmShape(True)

                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Gathered"
                    lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
                    udtStyle.SleeveSeam = 2
                    udtStyleText.SleeveSeam = "Straight"

                    'Enable controls
                    bSleeves = True
                    bCuffs = True
                    cmbSleeveGathers.Enabled = True
                    cmbBodiceLength.Enabled = True
                    txtSleeveLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Calls the closure helpers with False, then re-enables front buttons 1 and 18 and
                ' checks button 1. Because they come after the helper calls, these two are the
                ' only front buttons this case guarantees to be enabled.
                Case "Chemisette" 'Body Closures #6
                    EnableHistoricCollars(True)
                    EnableHistoricNecklines(True)
                    EnableHistoricFrontClosures(False)
                    EnableHistoricBackClosures(False)

                    'New Styles
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(18).Enabled = True
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Button Front"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    'Enable controls
                    cmbBodiceLength.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                ' Same closure pattern as "Chemisette", but the front hooks button 18 is the one
                ' checked. The collar is reset to code 0 "No Collar", which the list selection
                ' after the Select then shows.
                Case "Partlet" 'Body Closures #7
                    EnableHistoricCollars(True)
                    EnableHistoricFrontClosures(False)
                    EnableHistoricBackClosures(False)
                    EnableArmShape(True)
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(18).Enabled = True
                    udtStyle.UClosure = 18
                    udtStyleText.UClosure = "Front Hooks"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    'Change Styles
                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"

                    udtStyle.SleeveStyle = 27
                    udtStyleText.SleeveStyle = "Cut On Cap"
                ' Like "Partlet", but adds the shoulder combos and stores sleeve code 0 "No
                ' Sleeve" instead of the cut-on cap, code 27.
                Case "Sleeveless Partlet" 'Body Closures #8
                    EnableHistoricCollars(True)
                    EnableHistoricFrontClosures(False)
                    EnableHistoricBackClosures(False)
                    EnableArmShape(True)
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(18).Enabled = True
                    udtStyle.UClosure = 18
                    udtStyleText.UClosure = "Front Hooks"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    cmbBodiceLength.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    'Change Styles
                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"

                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                ' Same closures as the other partlets, but no collar helper call. It presets front
                ' and back neckline code 1 with the label "Gathered", while the neckline rule
                ' writes "Round" for the same code 1.
                Case "Gathered Partlet" 'Body Closures #9
                    EnableHistoricFrontClosures(False)
                    EnableHistoricBackClosures(False)
                    EnableArmShape(True)
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(18).Enabled = True
                    udtStyle.UClosure = 18
                    udtStyleText.UClosure = "Front Hooks"
                    UClosureBtns(udtStyle.UClosure).Checked = True
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    cmbBodiceLength.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    'Change Styles
                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Gathered"
                    FNeckBtns(udtStyle.FNeckline).Checked = True

                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Gathered"

                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"

                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                ' Makes no helper calls; it enables the two back and two front closure buttons
                ' directly, together with the lacing adjustment checkbox.
                Case "Bliaut Corset"
                    BClosureBtns(0).Enabled = True
                    BClosureBtns(16).Enabled = True
                    UClosureBtns(17).Enabled = True
                    UClosureBtns(0).Enabled = True
                    chkLacingAdj.Enabled = True
                    cmbBodiceLength.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
                ' Sets back lacing, code 16, checks its button, and enables both corset tab
                ' buttons together with the centre-front length and waist depth combos.
                Case "Renaissance Stay" 'Body 1
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False 'Stop Showing Sloper pic when Corset Back Lacing is chosen
                    udtStyle.BClosure = 16
                    udtStyleText.BClosure = "Back Lacing"
                    BClosureBtns(udtStyle.BClosure).Checked = True

                    'Enable controls
                    cmbCfWaistDepth.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbCfLength.Enabled = True
                    CorsetTabBtns(1).Enabled = True
                    CorsetTabBtns(2).Enabled = True 'Set both tab btns
                ' The closure groups are enabled first and the four button entries are disabled
                ' afterwards, so those disables hold when the case ends.
                Case "Waist Cincher" 'Body 2
                    EnableHistoricFrontClosures(True)
                    EnableHistoricBackClosures(True)

                    BClosureBtns(3).Enabled = False 'Disable Button Btns
                    UClosureBtns(1).Enabled = False
                    BClosureBtns(0).Enabled = False
                    UClosureBtns(0).Enabled = False

                    'Enable controls
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
                    cmbCfLength.Enabled = True
                    cmbDartPtVert.Enabled = True
                    cmbDartPtHorz.Enabled = True
                    cmbDartOverride.Enabled = True
                    cmbBodiceLength.Enabled = True
                ' Turns the sloper tab off and clears the sloper flag, and enables only the
                ' accessory circumference and width combos.
                Case "Wheel Farthingale"
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False 'Stop Showing Sloper pic when Hoop is chosen

                    cmbACircum.Enabled = True
                    cmbAWidth.Enabled = True
                ' All four names share this branch, which enables only skirt length. The sloper
                ' tab stays enabled.
                Case "Panier", "Hoop Skirt", "Crinoline", "Petticoat"
                    cmbSkirtLength.Enabled = True
                Case "Dirndl"
                    cmbSkirtLength.Enabled = True
                    cmbSkirtGathers.Enabled = True
                ' Turns off the sloper tab and flag and enables only skirt length.
                Case "Pocket Hoop"
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False

                    cmbSkirtLength.Enabled = True
                ' The only bustle case that keeps the sloper tab enabled. It sets the waistband
                ' width in udtSetting and the ruffled hem treatment, code 1.
                Case "Petticoat Bustle"
                    cmbSkirtLength.Enabled = True
                    cmbSkirtGathers.Enabled = True
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                    cmbFlare.Enabled = True
                    udtSetting.WaistbandWidth = 1
                    udtStyle.HemlineTreatment = 1
                    udtStyleText.HemlineTreatment = "Ruffles"
                ' Sets UClosure to 1 without a label or button check, so the display text and
                ' button state for the front closure stay as they were.
                Case "Ruffled Bustle"
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False

                    cmbSkirtLength.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                    udtSetting.WaistbandWidth = 1
                    udtStyle.UClosure = 1
                ' Enables skirt length, waist ease and the ruffle combos, but not hip ease, and
                ' changes no style values.
                Case "Ruched Bustle"
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False

                    cmbSkirtLength.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                ' Turns the sloper off and presets ruffles like "Petticoat Bustle", adding waist
                ' and hip ease. It does not set the waistband width.
                Case "Half Bustle"
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False

                    cmbFlare.Enabled = True
                    cmbSkirtLength.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                    udtStyle.HemlineTreatment = 1
                    udtStyleText.HemlineTreatment = "Ruffles"
                ' Stores the tapered leg style, code 2, and switches the caption to "Pants
                ' Length:". The sub resets that caption at its start, so the change lasts only
                ' while this style is shown.
                Case "Drawers"
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False

                    cmbSkirtLength.Enabled = True
                    cmbCrotchEase.Enabled = True
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    frmHistoric.lblLength.Text = "Pants Length:"
                    cmbSkirtLength.Enabled = True
                ' Turns the closure groups off and the neck finishes on, then disables neck finish
                ' button 2 afterwards so it stays off. It enables crotch ease and sets the pants
                ' length caption like "Drawers".
                Case "Combination"
                    EnableHistoricFrontClosures(False)
                    EnableHistoricBackClosures(False)
                    EnableHistoricNeckFinishes(True)
                    EnableArmShape(True)
                    NeckFinishBtns(2).Enabled = False

                    cmbFUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
                    cmbCrotchEase.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbArmhole.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True

                    frmHistoric.lblLength.Text = "Pants Length:"
                    cmbSkirtLength.Enabled = True

                ' All six stomacher names share this branch: sloper off, with only accessory
                ' length and width enabled.
                Case "Triangle Stomacher", "Square Stomacher", "Shaped Stomacher", "Arrow Stomacher", "Tabbed Stomacher", "Butterfly Stomacher"
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False

                    cmbALength.Enabled = True
                    cmbAWidth.Enabled = True
                ' The numbered pads and the roll pad share this branch: sloper off, with accessory
                ' circumference and width enabled.
                Case "Pad 1", "Pad 2", "Pad 3", "Pad 4", "Pad 5", "Pad 6", "Roll Pad"
                    tbSloper.Enabled = False
                    udtGlobal.ShowSloper = False

                    cmbACircum.Enabled = True
                    cmbAWidth.Enabled = True
                ' Back closures are enabled and then back buttons 0 and 3 are disabled, so they
                ' stay off. All three neck combos are enabled.
                Case "16th Late Corset", "17th Corset 2"
                    EnableHistoricFrontClosures(False)
                    EnableHistoricBackClosures(True)

                    BClosureBtns(0).Enabled = False
                    BClosureBtns(3).Enabled = False

                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                ' Same closure setup as the other corset branch, but back neck depth and neck
                ' width are switched off explicitly, leaving only front neck depth enabled.
                Case "16th Early Corset 1", "16th Early Corset 2", "17th Corset 1", "18th Corset"
                    EnableHistoricFrontClosures(False)
                    EnableHistoricBackClosures(True)

                    BClosureBtns(0).Enabled = False
                    BClosureBtns(3).Enabled = False 'Disable Button

                    'Enable scv neck depth. disable scv neck width
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
            End Select

            ' Same sleeve-22 neckline rule as the other subs. Of the cases in this sub, only
            ' "Dolman Chemise" and "Yoked Chemise" set code 22 themselves.
            If udtStyle.SleeveStyle = 22 And udtStyle.UClosure = 0 Then
                FNeckBtns(5).Enabled = False
                If udtStyle.FNeckline = 5 Then
                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Round"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                End If
            End If
            lstSleeveStyles.Enabled = bSleeves
            lstSleeveCuffStyles.Enabled = bCuffs

            ' Runs for every style in this sub. Only the partlet cases change CollarStyle here;
            ' for the rest, the list selects whatever label udtStyleText.CollarStyle already
            ' holds.
            lstCollarStyles.SelectedItem = udtStyleText.CollarStyle

        Catch ex As Exception
            ' GeneralError receives this sub's own name.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets up the accessory combos for headwear and hood styles. All five combos and their
    ''' udtAccess flags are cleared first, the matching case turns some back on, and the flags are
    ''' then copied from the combos. The sloper tab is always turned off, and none of the list flags
    ''' is ever raised here, so the sleeve, cuff and collar lists always end disabled.
    ''' </summary>
    Friend Sub EnableHistoricPMB04Controls()

        Dim bSleeves As Boolean = False
        Dim bCollars As Boolean = False
        Dim bCuffs As Boolean = False


        ' Set before the Try and never re-enabled in this sub, so every accessory style leaves the
        ' sloper tab off.
        tbSloper.Enabled = False
        Try
            ' Clearing all five combos first means each case only has to list the dimensions it
            ' uses. A style not listed ends with every accessory combo disabled.
            cmbALength.Enabled = False
            cmbAHeight.Enabled = False
            cmbAWidth.Enabled = False
            cmbADepth.Enabled = False
            cmbACircum.Enabled = False
            ' Cleared as well, so if an exception skips the copy-back after the Select, the flags
            ' still read False like the combos.
            udtAccess.bLength = False
            udtAccess.bHeight = False
            udtAccess.bDepth = False
            udtAccess.bWidth = False
            udtAccess.bCircum = False

            Select Case udtStyleText.UStyle
                ' Length, height and depth only; width and circumference stay off from the reset.
                Case "Tailed Cap"
                    cmbALength.Enabled = True
                    cmbAHeight.Enabled = True
                    cmbADepth.Enabled = True
                ' These six names share a branch using length and width.
                Case "Barbette", "Fillet", "Snood 1", "Snood 2", "Wimple", "Gorget"
                    cmbALength.Enabled = True
                    cmbAWidth.Enabled = True
                ' "Coif 1" uses circumference and height, unlike the other coifs, which use height
                ' and depth.
                Case "Coif 1"
                    cmbACircum.Enabled = True
                    cmbAHeight.Enabled = True
                Case "Coif 2", "Coif 3", "Coif 4"
                    cmbAHeight.Enabled = True
                    cmbADepth.Enabled = True
                ' Both names enable four of the five combos; only depth stays off.
                Case "Hennin", "Liripipe Hood"
                    cmbACircum.Enabled = True
                    cmbAHeight.Enabled = True
                    cmbAWidth.Enabled = True
                    cmbALength.Enabled = True
                ' Height, width and depth, leaving length and circumference off.
                Case "Templers", "Bucket Templers"
                    cmbAHeight.Enabled = True
                    cmbAWidth.Enabled = True
                    cmbADepth.Enabled = True
            End Select

            ' Each flag is read back from its combo, so udtAccess always matches what the user can
            ' edit. Example: "Coif 1" leaves bCircum and bHeight True and bLength, bDepth and
            ' bWidth False.
            udtAccess.bLength = cmbALength.Enabled
            udtAccess.bHeight = cmbAHeight.Enabled
            udtAccess.bDepth = cmbADepth.Enabled
            udtAccess.bWidth = cmbAWidth.Enabled
            udtAccess.bCircum = cmbACircum.Enabled

            ' No case in this sub raises these flags, so all three lists are disabled for every
            ' accessory style.
            lstSleeveStyles.Enabled = bSleeves
            lstSleeveCuffStyles.Enabled = bCuffs
            lstCollarStyles.Enabled = bCollars

        Catch ex As Exception
            ' GeneralError receives this sub's own name.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ThisMethod, ex)
        End Try
    End Sub

End Module
