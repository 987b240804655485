''' <summary>
''' Routes a style-group key string to the routines that enable, reset or set garment options. There
''' are separate dispatchers for general garments, for numeric setting combos, and for infant,
''' toddler and swimwear styles. They share global state: the style codes in udtStyle, their display
''' texts in udtStyleText, numeric values in udtSetting, the garment type code in giGarmentType and
''' the gbLoadStyle flag. Each dispatcher ends with UpdateStyle, so a key that no Case matches still
''' triggers an update. The infant and toddler dispatchers clear their changed flag only after that
''' update.
''' </summary>
Module modClassicNavigation

    ''' <summary>
    ''' Most keys map straight to one routine; for HemSweep, HemTreatment, LClosure, Length, ULength
    ''' and WaistFit the chosen routine depends on giGarmentType, and for some type codes nothing is
    ''' called.
    ''' </summary>
    Friend Sub SetStyleOptions(ByVal sStyleGroup As String)

        Select Case sStyleGroup

            Case "Style"

                'Not only does sloper style change apparel styles, but apparel style changes sloper style as well
                Select Case giGarmentType
                    ' Only the skirt, pants and accessory branches leave gbResetShoulderLength
                    ' unchanged. StyleName is overwritten only when gbLoadStyle is false, so a
                    ' style being loaded keeps its saved name. Skirt and pants take the lower
                    ' style text; every other type takes the upper style text.
                    Case Is = 1 'upper
                        gbResetShoulderLength = True
                        ChangeSloperEaseComboBoxes()

                        ResetSloperStyles()
                        EnableSloperControls()
                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

                    Case Is = 8 'skirt
                        ResetSkirtStyles()
                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.LStyle

                    Case Is = 6 'pants
                        ResetPantStyles()
                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.LStyle

                    Case Is = 9 'accessory
                        EnableAccessories()
                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

                    Case Is = 14 'toddler
                        gbResetShoulderLength = True
                        ResetToddlerStyles()
                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

                    Case Is = 13 'infant
                        gbResetShoulderLength = True
                        ResetInfantStyles()
                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

                    ' Any type code not listed above lands here, including codes 3, 4, 5 and 7
                    ' that other keys in this routine treat separately.
                    Case Else
                        gbResetShoulderLength = True
                        ResetStyles()
                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

                End Select

                ' Runs after the type branch for every garment type, so it sees the StyleName just
                ' assigned or the loaded one left in place.
                ResetStyleName(False)


            Case "SleeveTab"
                EnableSleeveStyles()
                SetSleeveStyles()

            Case "CollarTab"
                EnableCollarsTab()

            Case "PocketTab"
                EnablePocketsTab()

            Case "DressSkirtTab"
                EnableDressSkirtStyles()

            Case "PantsTab"
                EnableJumpsuitPantStyles()

            Case "BeltBack"
                SetBeltBackStyles()

            Case "BeltFront"
                SetBeltFrontStyles()

            Case "BClosure"
                SetBackClosureStyles()

            Case "BDarts"
                SetBackDartStyles()

            Case "BKickPleat", "FKickPleat", "CbPleat", "CfPleat"
                EnablePleatSettings()

            Case "BNeck"
                SetBackNeckStyles()

            Case "BYokes"
                EnableBackYokes()

            Case "Casing"
                SetWaistlineCasingOptions()

            Case "CollarStyle"
                SetCollarStyles()

            Case "PantDartStyle"
                SetPantDartOptions()

            Case "DressSkirt"
                SetDressWaistSkirtStyles()

            Case "FDarts"
                SetFrontDartStyles()

            Case "FNeck"
                SetFrontNeckStyles()

            Case "FWaistPleats" 'disable when there are no front waist darts in setfrontskirtdarts
                ' Leaves the Select at once, so this key only triggers UpdateStyle.
                Exit Select

            Case "FWaistStyle"
                EnableFWaistStyle()

            Case "BWaistStyle"
                EnableBWaistStyle()

            Case "FYokes"
                EnableFrontYokes()


            Case "HemShape"
                SetHemShapeStyles()

            Case "HemSweep"
                ' Only type 8 gets the skirt sweep options; every other type, pants included, gets
                ' the dress sweep options.
                Select Case giGarmentType
                    Case Is = 8
                        SetSkirtHemSweepOptions()
                    Case Else
                        SetDressHemSweepOptions()
                End Select

            Case "HemTreatment"
                ' Type 6 gets the pant hem treatments; every other type gets the general ones.
                Select Case giGarmentType
                    Case 6
                        SetPantHemTreatmentOptions()
                    Case Else
                        SetHemTreatmentOptions()
                End Select

            Case "InsetPleats"
                SetSkirtInsetPleatsOptions()

            Case "LapelStyle"
                EnableLapelStyles()

            Case "LClosure"
                ' Only types 8 and 6 act on this key; for any other type nothing changes before
                ' UpdateStyle.
                Select Case giGarmentType
                    Case Is = 8
                        SetSkirtClosureOptions()

                    Case Is = 6
                        SetPantClosureOptions()

                End Select

            Case "Length"
                ' Types are grouped in pairs: 3 and 8 use skirt lengths, 4 and 7 sheath lengths, 5
                ' and 6 pant lengths; any other type code makes no change.
                Select Case giGarmentType
                    Case Is = 3, 8
                        SetSkirtLengthOptions()
                    Case Is = 4, 7
                        SetSheathLengthOptions()
                    Case Is = 5, 6
                        SetPantLengthOptions()

                End Select

            Case "LPocket"
                EnableLowerPockets()

            Case "MidriffStyle"
                ' The gathers combo is shared with the ruffle hem. A midriff that is not gathered
                ' disables it only when the hemline treatment text is not Ruffle, so a ruffle hem
                ' keeps it usable.
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        cmbRuffleGathers.Enabled = True
                    Case Else
                        If udtStyleText.HemlineTreatment <> "Ruffle" Then cmbRuffleGathers.Enabled = False
                End Select

            Case "NeckPoint"
                ' Only the sign of the combo text picks the branch; the magnitude comes from
                ' udtSetting.NeckPoint. For example, a positive combo with NeckPoint 0.25 gives
                ' front -0.25 and back 0.25, and a negative combo gives front 0.25 and back -0.25.
                ' Non-numeric combo text makes CDbl throw.
                Select Case CDbl(cmbNeckPoint.Text)

                    Case Is = 0
                        'removed setting new neckpoints equal to current neckpoints after preset 3.31.14
                        udtSetting.FNeckPoint = 0
                        udtSetting.BNeckPoint = 0

                    Case Is > 0
                        ' This branch keeps NeckPoint's own sign, so a negative NeckPoint here
                        ' yields a positive front and a negative back.
                        udtSetting.FNeckPoint = -udtSetting.NeckPoint
                        udtSetting.BNeckPoint = udtSetting.NeckPoint

                    Case Is < 0
                        udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
                        udtSetting.BNeckPoint = -Math.Abs(udtSetting.NeckPoint)

                End Select

            Case "NumBTorsoDarts"
                SetBackTorsoDarts()

            Case "NumFTorsoDarts"
                SetFrontTorsoDarts()

            Case "NumFWaistDarts"
                SetSkirtNumFWaistDarts()

            Case "NumBWaistDarts"
                SetSkirtNumBWaistDarts()

            Case "PantStyle"
                SetJumpsuitPantsOptions()

            Case "PantLegStyle"
                SetPantHemlinesByLegStyle()

            Case "PantHem"
                SetPantsHemlines()

            Case "PantWaist"
                SetPantWaistlineOptions()

            Case "PeplumStyle"
                SetPeplumStyles()

            Case "RaglanStyle"
                EnableRaglanSleeveStyles()

            Case "ShawlNotchShape"
                SetComboShawlNotchTypeSettings()

            Case "ShawlType"
                SetComboShawlCollarSettings()

            Case "ShoulderOptions"
                SetInfantShoulderOptions()

            Case "SsPleat"
                SetSideBoxPleats()

            Case "SkirtFlounce"
                SetSkirtFlounceStyles()

            Case "SkirtGores"
                SetSkirtGores()

            Case "SkirtWaist"
                SetSkirtWaistlineOptions()

            Case "SkirtWrapShape", "WrapShape"
                SetWrapShape()

            Case "SkirtYoke"
                SetSkirtYokeOptions()

            Case "Skort"
                SetSkortOptions()

            Case "SleeveConvertible"
                SetSleeveConvertible()

            Case "SleeveCuff"
                SetSleeveCuffStyles()

            Case "SleeveHemShape"
                SetSleeveHemShape()

            Case "SleeveLength"
                SetSleeveLengthOptions()

            Case "SleeveSeam" ' SELECT CASE SETTING: YOKE, IF BOTH ARE CHECKED
                SetSleeveUnderarmStyles()

            Case "SleeveStyle" ' SELECT CASE SETTING: YES, WHEN UNCHECKED
                SetSleeveStyles()

            Case "UClosure"
                SetFrontClosureStyles()

            Case "ULength"
                ' Only types 3 and 5 have bodice length options; other types make no change.
                Select Case giGarmentType
                    Case 3
                        SetDressBodiceLengthOptions()
                    Case 5
                        SetJumpsuitBodiceLengthOptions()
                End Select

            Case "WaistFit"
                Select Case giGarmentType
                    ' The empty Case makes pants and skirts skip the fit options while still
                    ' reaching UpdateStyle.
                    Case 6, 8 'no options for pants or skirt 062207
                    Case Else
                        SetDressWaistFitOptions()
                End Select

            Case "YokeSeams"
                EnableYokeSeams()

            Case "YokeseamStyles"
                EnableYokeSeamStyles()

            Case "WildCut"
                ' With a wild cut, waistline code 11 is replaced by code 1 (Waistband). WaistBtns
                ' is indexed by the waistline code, so the button checked matches the new value. A
                ' waistline other than 11 is left alone.
                If udtStyle.WildCut = True Then
                    If udtStyle.LWaist = 11 Then
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    End If

                End If

        End Select

        ' Runs once after whichever branch ran, and also after an unmatched key.
        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Handles keys for numeric settings, mostly one combo routine per key. Its NeckPoint key calls
    ''' SetComboNeckPoint, while the NeckPoint key in SetStyleOptions recomputes the front and back
    ''' points, so the two keys do different work.
    ''' </summary>
    Friend Sub EnableSettingsByStyle(ByVal sStyleGroup As String)

        Select Case sStyleGroup

            Case "CbDrop"
                SetComboCbDrop()

            Case "CfDrop"
                SetComboCfDrop()

            Case "CbExtension"
                SetComboCbExtension()

            Case "CfExtension"
                SetComboCfExtension()

            Case "FNeckDepth"
                ' Only front neckline codes 11 and 12 change the notch depth; for other necklines
                ' this key only updates the style.
                Select Case udtStyle.FNeckline
                    Case Is = 11, 12
                        ChangeNotchDepth()
                End Select

            Case "FlapSize"
                SetComboFlapSize()

            Case "Flare"
                SetComboFlare()

            Case "ComboLength"
                SetComboGarmentLength()

            Case "NeckPoint"
                SetComboNeckPoint()

            Case "NeckSplit"
                SetComboNeckSplit()

            Case "NeckWidth"
                SetComboNeckWidth()

            ' Both spellings of the key lead to the same routine.
            Case "PantYokeDepth", "PantsYokeDepth"
                SetComboPantsYokeDepth()

            Case "PktSize"
                SetComboPocketSize()

            Case "Seams"
                SetComboSeamAllowance()

            Case "ShoulderHeight"
                SetComboShoulderHeight()

            Case "ShoulderLength"
                SetComboShoulderLength()

            Case "ShoulderPoint"
                SetComboShoulderPoint()

            Case "SleeveLength"
                SetComboSleeveLength()

            Case "SsDrop"
                SetComboSsDrop()

            Case "StretchType"
                ' Stretch type is handled by computing the stretch reduction rather than by a
                ' combo setter.
                GetStretchReduction()

        End Select

        UpdateStyle()
    End Sub

    ''' <summary>
    ''' Infant variant of the dispatcher. It ends by running UpdateStyle and then clearing
    ''' gbInfantStyleChanged.
    ''' </summary>
    Friend Sub SetInfantStyleOptions(ByVal sStyleGroup As String)

        Select Case sStyleGroup

            Case "Style"
                ResetInfantStyles()

            Case "SleeveTab"
                EnableInfantSleeveStyles()
                EnableInfantSleeveSettings()

            Case "CollarTab"
                ' The listed styles always get collars disabled. Other styles get collars disabled
                ' only when LappedShoulder is set; otherwise the collars offered follow the
                ' neckline.
                Select Case udtStyleText.UStyle
                    Case Is = "Bloomers", "Kimono", "Skirt", "Pants", "Panel Pants", "Playsuit", "Overalls", "Swaddling", "Shrug"
                        EnableInfantCollarStyles(False)
                    Case Else
                        If udtStyle.LappedShoulder Then
                            EnableInfantCollarStyles(False)
                        Else
                            EnableInfantCollarStylesByNeckline()
                        End If

                End Select
                ' Runs for every infant style, including those whose collars were just disabled,
                ' and only fills a width that is still zero.
                If udtSetting.CollarWidth = 0 Then SetInfantCollarWidth()

            Case "Collar"
                EnableInfantCollarSettings()
            Case "Closure"
                'infant closures are handled differently
                'on the bodice form an infant closure is combined with the upper closure
                'summary: if the user wants closures; select the first option
                Select Case udtStyle.UClosure
                    ' The upper closure code drives the lower and back closure codes. A UClosure
                    ' value other than 0, 1, 3 or 6 leaves them and cmbButton unchanged. Variable
                    ' opening does not touch cmbButton's enabled state.
                    Case 0 'None

                        udtStyle.LClosure = 0
                        udtStyle.BClosure = 0
                        cmbButton.Enabled = False

                    Case 1 'Zipper

                        udtStyle.LClosure = 1
                        udtStyle.BClosure = 0
                        cmbButton.Enabled = True

                    Case 3 'Tie

                        udtStyle.LClosure = 3
                        udtStyle.BClosure = 0
                        cmbButton.Enabled = False

                    Case 6 'Variable opening

                        udtStyle.LClosure = 6
                        udtStyle.BClosure = 6

                End Select

            ' Both neck depth combos are always enabled. When not loading a style, the collar is
            ' reset to code 0 ("No Collar") and its button is checked, so changing the front neck
            ' drops an earlier collar choice, while a loaded style keeps its saved collar.
            Case "FNeck"
                ChangeInfantNeckDepth()
                EnableNeckShape()
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                If Not gbLoadStyle Then
                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"
                    CollarBtns(udtStyle.CollarStyle).Checked = True
                End If

            Case "HemTreatment"
                'as of 7.18.10 combined with infant skirt
                cmbRuffleWidth.Enabled = False
                cmbRuffleGathers.Enabled = False
                'needs this to eliminate extra spaces between hem outline and seam lines
                'seems to allow for adjustments to hemwidth if set to a higher value such as 3 and the hems expand around the circle
                udtSetting.HemWidth = udtSetting.SeamAll

                ' The ruffle width is stored as the combo value divided by udtGlobal.dUnits; for
                ' example, text 4 with dUnits 2 stores 2. Treatment codes other than 0 to 3 leave
                ' RuffleWidth as it was, with both combos still disabled.
                Select Case udtStyle.HemlineTreatment
                    Case 0 'None
                        udtSetting.RuffleWidth = 0
                    Case 1 'Ruffle
                        cmbRuffleGathers.Enabled = True
                        cmbRuffleWidth.Enabled = True
                        udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
                    Case 2, 3 'Lace, Binding
                        cmbRuffleWidth.Enabled = True
                        udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits


                End Select

                ' Which finished length is stored depends on the style text. CInt rounds the combo
                ' text to a whole number before the division, and non-numeric text throws. For
                ' other styles, Cb is subtracted: text 20, dUnits 1 and Cb 5 give FinLength 15.
                Select Case udtStyleText.UStyle
                    Case "Pants", "Panel Pants", "Playsuit", "Overalls", "Sleeper"
                        udtSetting.PantsFinLength = CInt(cmbPantLength.Text) / udtGlobal.dUnits
                    Case "Two Piece Dress", "Skirt"
                        udtSetting.SkirtFinLength = CInt(cmbLength.Text) / udtGlobal.dUnits
                    Case Else
                        udtSetting.FinLength = CInt(cmbLength.Text) / udtGlobal.dUnits - udtMeas.Cb
                End Select
            Case "LPocket"
                EnableLowerPockets()

            Case "SleeveCuff"
                ' Codes 1, 3, 8 and 20 enable the length combo but leave the width combo's state
                ' as it was. Every code not listed falls to Case Else, which disables length and
                ' enables width.
                Select Case udtStyle.SleeveCuff

                    Case 0 'No cuff
                        cmbSleeveCuffLength.Enabled = False
                        cmbSleeveCuffWidth.Enabled = False

                    Case 1, 3, 8, 20 ' Slit, Binding, Lace, Ruffle
                        cmbSleeveCuffLength.Enabled = True

                    Case Else 'Elastic, Band; link width and length 
                        cmbSleeveCuffLength.Enabled = False
                        cmbSleeveCuffWidth.Enabled = True


                End Select

            Case "SleeveStyle" ' SELECT CASE SETTING: YES, WHEN UNCHECKED 
                EnableInfantSleeveSettings()


            Case "SleeveSeam" ' SELECT CASE SETTING: YOKE, IF BOTH ARE CHECKED 
                ' Only sleeve styles 2 and 8 react. Seam 1 enables both combos, seam 2 enables
                ' length and disables hem circumference, and other seam values change nothing.
                Select Case udtStyle.SleeveStyle
                    Case 2, 8
                        Select Case udtStyle.SleeveSeam
                            Case 1
                                cmbSleeveLength.Enabled = True
                                cmbSleeveHemCir.Enabled = True
                            Case 2
                                cmbSleeveLength.Enabled = True
                                cmbSleeveHemCir.Enabled = False
                        End Select
                End Select

            Case "SkirtStyle"
                ' Gathered forces hemline sweep 1. If gathers are zero, it defaults them to 2.5
                ' and shows 2.5 times dUnits in the combo, the inverse of the division used when
                ' reading combos. Gathered and Circle both disable hem buttons 0, 1, 2 and 8 and
                ' reset any treatment to 0 ("None"), checking button 0 even though it is disabled.
                ' Other skirt styles leave the hem buttons alone.
                Select Case udtStyleText.LStyle
                    Case "Gathered"
                        udtStyle.HemlineSweep = 1 'Circle
                        cmbSkirtGathers.Enabled = True
                        If udtSetting.SkirtGathers = 0 Then
                            udtSetting.SkirtGathers = 2.5
                            cmbSkirtGathers.Text = (udtSetting.SkirtGathers * udtGlobal.dUnits)
                        End If
                        HemBtns(0).Enabled = False
                        HemBtns(1).Enabled = False
                        HemBtns(2).Enabled = False
                        HemBtns(8).Enabled = False
                        If udtStyle.HemlineTreatment > 0 Then
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                        End If
                    Case "Circle"
                        cmbSkirtGathers.Enabled = False
                        HemBtns(0).Enabled = False
                        HemBtns(1).Enabled = False
                        HemBtns(2).Enabled = False
                        HemBtns(8).Enabled = False
                        If udtStyle.HemlineTreatment > 0 Then
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                        End If

                End Select
                ' Applies after any skirt style: a lower closure of 0 is raised to 1, so an infant
                ' skirt never ends up with no closure.
                If udtStyle.LClosure = 0 Then udtStyle.LClosure = 1

        End Select

        UpdateStyle()
        ' Cleared after UpdateStyle, so the update still sees the flag as it was on entry.
        gbInfantStyleChanged = False
    End Sub

    ''' <summary>
    ''' Toddler variant of the dispatcher. It ends by running UpdateStyle and then clearing
    ''' gbToddlerStyleChanged.
    ''' </summary>
    Friend Sub SetToddlerStyleOptions(ByVal sStyleGroup As String)

        Select Case sStyleGroup

            Case "Style"

                ResetToddlerStyles()

            Case "SleeveTab"
                EnableToddlerSleeveStyles()
                EnableToddlerSleeveSettings()

            Case "CollarTab"
                ' The three listed groups all lead to neckline-based collars; any style not listed
                ' gets collars disabled.
                Select Case udtStyleText.UStyle
                    Case Is = "Tee Shirt", "Tank", "Raglan", "Kimono", "Sweatshirt", "Shirt", "Dress Shirt"
                        EnableToddlerCollarStylesByNeckline()
                    Case "Vest", "Princess", "Sleeper" 'added "Princess" 8.13.12
                        EnableToddlerCollarStylesByNeckline()
                    Case "Jumpsuit", "Cape", "Capelet", "One Piece Dress", "Yoked Dress", "Two Piece Dress", "Drop Waist Dress", "Empire Waist Dress", "Jumper", "Leotard"
                        EnableToddlerCollarStylesByNeckline()

                    Case Else
                        EnableToddlerCollarStyles(False)

                End Select
                ' As for infants, a default width is filled only when it is still zero, whichever
                ' collar branch ran.
                If udtSetting.CollarWidth = 0 Then SetToddlerCollarWidth()

            Case "PocketTab"
                EnablePocketsTab()

            Case "Collar"
                EnableToddlerCollarSettings()

            Case "CbPleat", "CfPleat" '3.21.13 change "cbpleat" from click to checkedchanged; use Select one, not zero if buttons are checked by set component settings
                EnableToddlerPleatSettings()

            Case "Closure"
                SetToddlerClosureOptions()

            Case "FNeck"
                SetToddlerFrontNeckOptions()

            Case "HemSweep"
                SetToddlerHemSweepOptions()

            Case "HemTreatment"
                SetToddlerHemTreatmentOptions()

            Case "Length"
                ' Every toddler style uses the pant length options for this key, whatever its
                ' garment type.
                SetPantLengthOptions()

            Case "LeotardLegStyle"
                SetToddlerLeotardLegStyle()

            Case "LPocket"
                EnableLowerPockets()

            Case "PantWaist"
                ' Only the Skirt style gets skirt waist options; every other style gets pant waist
                ' options.
                Select Case udtStyleText.UStyle

                    Case Is = "Skirt"
                        SetToddlerSkirtWaistOptions()
                    Case Else
                        SetToddlerPantWaistOptions()


                End Select


            Case "PantLegStyle"
                SetToddlerPantLegStyles()

            Case "SleeveCuff"
                SetToddlerSleeveCuffs()

            Case "SleeveStyle"
                ' SELECT CASE SETTING: YES, WHEN UNCHECKED 
                EnableToddlerSleeveSettings()

            Case "SleeveSeam" ' SELECT CASE SETTING: YOKE, IF BOTH ARE CHECKED 
                SetToddlerSleeveSeams()

            Case "SkirtStyle"
                SetToddlerSkirtStyles()

            Case "SkirtYoke"
                SetToddlerSkirtYokeOptions()


            Case "ULength" '4-29-14 transferred below the skirt changes and above the hem settings
                SetToddlerBodiceLengthOptions()


        End Select

        UpdateStyle()
        ' Cleared after UpdateStyle, so the update still sees the flag as it was on entry.
        gbToddlerStyleChanged = False
    End Sub

    ''' <summary>
    ''' Swimwear variant of the dispatcher. Keys other than the five listed only trigger
    ''' UpdateStyle, and no changed flag is cleared here.
    ''' </summary>
    Friend Sub SetSwimwearStyleOptions(ByVal sStyleGroup As String)

        Select Case sStyleGroup

            Case "Style"
                EnableSwimwearStyles()

            Case "BodiceStyle"
                SetSwimwearBodiceStyles()

            Case "Styleline"
                SetSwimStylelineOptions()

            Case "LeotardLegStyle"
                SetSwimLeotardLegStyle()

            Case "PantyStyle"
                SetSwimwearPantyStyleOptions()

        End Select

        UpdateStyle()
    End Sub

End Module
