''' <summary>
''' Fills each garment category's option controls from the loaded style records udtSetting,
''' udtStyle, udtMeas and udtAccess. Stored lengths are multiplied by udtGlobal.dUnits for display
''' and rounded to udtGlobal.RoundUnits decimal places. For example, 1.5 with dUnits 2.54 is 3.81,
''' which shows as 3.8 when RoundUnits is 1. Every loader raises gbLoadStyle for the whole fill and
''' lowers it after SetStyleOptions has run, or in its Catch when the fill fails.
''' </summary>
Module modLoadControls
    ''' <summary>
    ''' Fills the sloper controls from udtSetting and udtStyle in a fixed order: raw spin values,
    ''' unit-converted combos, radio groups and checkboxes, then the neck and shoulder helpers. Each
    ''' step is a separate statement, so an exception at any one of them abandons every step after
    ''' it. The controls below the failing line keep whatever they showed before this call.
    ''' </summary>
    Friend Sub LoadSloperControls()
        Try
            gbLoadStyle = True

            ' SelectedIndex takes the stored StretchType as a list position, so the stored number
            ' must follow the combo's item order. For example, StretchType 2 selects the third
            ' item. A value past the last item, or below -1, throws and jumps to the Catch,
            ' leaving all the following controls unfilled.
            cmbStretch.SelectedIndex = udtSetting.StretchType
            ' The se spin fields get the stored numbers exactly as they are, with no dUnits
            ' scaling and no rounding, unlike the combos below. An FCrotchHeight of 3 shows "3"
            ' for any dUnits. ToString follows the current culture, so a fractional value can show
            ' a comma as its decimal separator.
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' From here each measurement uses the same scale-then-round expression. Math.Round
            ' with a digit count rounds exact halves to the even digit by default, so a product of
            ' 0.25 with RoundUnits 1 shows "0.2", not "0.3". A RoundUnits outside 0 to 15 makes
            ' Math.Round throw, which ends the load in the Catch.
            cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFCrotchExt.Text = Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBCrotchExt.Text = Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipShape.Text = Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLowWaist.Text = Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Seam, neck, ease, armhole and dart fields go through the same conversion. Nothing
            ' here clamps or checks the stored value, so a 0 shows "0" and a negative value stays
            ' negative in the combo text.
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Here cmbArmhole is filled from ArmDropSetting, while the activewear loader fills a
            ' combo of the same name from Armdrop. A change to how the armhole loads has to be
            ' made in each loader separately.
            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Side and shoulder point combos are filled after the neck combos. That way all the
            ' neck and shoulder text is set before SetComboNeckPoint and SetComboShoulderPoint run
            ' further down.
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Each radio group is an array indexed by the stored style value. The IsNot Nothing
            ' test skips an empty slot but not an index past the array's end. Such an index throws
            ' IndexOutOfRangeException and lands in the Catch. Only Checked = True is ever
            ' assigned; no button is explicitly unchecked here.
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            If BraCupShapeBtns(udtStyle.BraCupShape) IsNot Nothing Then BraCupShapeBtns(udtStyle.BraCupShape).Checked = True
            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True

            ' The checkbox guards skip a checkbox that is Nothing without an error. When the
            ' checkbox exists, the stored Boolean is copied straight into Checked, so False clears
            ' it as well.
            If chkWildCut IsNot Nothing Then chkWildCut.Checked = udtStyle.WildCut
            If chkMastectomy IsNot Nothing Then chkMastectomy.Checked = udtStyle.Mastectomy

            ' These two helpers run after every combo above has its loaded text and before
            ' SetStyleOptions. The activewear loader keeps the same order.
            SetComboNeckPoint()
            SetComboShoulderPoint()

            ' All seven loaders end with this same call and the same literal "Style". It runs only
            ' after every control has been filled, and gbLoadStyle is still raised while it runs.
            SetStyleOptions("Style")
            gbLoadStyle = False
        Catch excError As Exception
            ' On failure SetStyleOptions is never reached, so the flag is lowered here on its own.
            ' After that the error is reported.
            gbLoadStyle = False
            ' GetCurrentMethod().Name yields this loader's own name, for example
            ' "LoadSloperControls". That name goes to GeneralError together with the exception, so
            ' the report shows which loader failed.
            Dim ErrorCurrentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorCurrentMethod, excError)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the foundation controls: bra style radio groups and two checkboxes first, then the bra
    ''' measurements, then the main stretch combo and five bra stretch combos. Unlike the sloper
    ''' loader, it sets the radio buttons before the measurement text. It also calls neither neck
    ''' nor shoulder helper.
    ''' </summary>
    Friend Sub LoadFoundationControls()
        Try
            ' Raised before any control is touched and lowered at the end of the Try or in the Catch.
            gbLoadStyle = True

            ' Ten radio groups are each keyed by their own udtStyle field. BraCupShapeBtns uses
            ' the same BraCupShape field as in the sloper loader. A stored index beyond any
            ' group's array ends the load in the Catch.
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            If BraStyleBtns(udtStyle.Styleline) IsNot Nothing Then BraStyleBtns(udtStyle.Styleline).Checked = True
            If BraLowerBandBtns(udtStyle.BraLowerBand) IsNot Nothing Then BraLowerBandBtns(udtStyle.BraLowerBand).Checked = True
            If StrapBtns(udtStyle.StrapStyle) IsNot Nothing Then StrapBtns(udtStyle.StrapStyle).Checked = True
            If BraUpperCupBtns(udtStyle.BraUpperCupStyle) IsNot Nothing Then BraUpperCupBtns(udtStyle.BraUpperCupStyle).Checked = True
            If BraNumSeamsBtns(udtStyle.BraNumCupSeams) IsNot Nothing Then BraNumSeamsBtns(udtStyle.BraNumCupSeams).Checked = True
            If BraSeamBtns(udtStyle.BraCupSeam) IsNot Nothing Then BraSeamBtns(udtStyle.BraCupSeam).Checked = True
            If BraClosureBtns(udtStyle.BraClosure) IsNot Nothing Then BraClosureBtns(udtStyle.BraClosure).Checked = True
            If BraBackBtns(udtStyle.BraBackStyle) IsNot Nothing Then BraBackBtns(udtStyle.BraBackStyle).Checked = True
            If BraCupShapeBtns(udtStyle.BraCupShape) IsNot Nothing Then BraCupShapeBtns(udtStyle.BraCupShape).Checked = True
            ' Mastectomy and NursingStyle are copied only when their checkboxes exist. A form
            ' without chkNursing simply keeps going.
            If chkMastectomy IsNot Nothing Then chkMastectomy.Checked = udtStyle.Mastectomy
            If chkNursing IsNot Nothing Then chkNursing.Checked = udtStyle.NursingStyle

            ' The bra measurements use the same scaling as elsewhere. Because Math.Round returns a
            ' Double, trailing zeros disappear in ToString. For example, BraBand 1.2 with dUnits
            ' 2.54 is 3.048, which rounds to 3.0 at RoundUnits 1 and shows as "3".
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbUnderarmHeight.Text = Math.Round(udtSetting.BraUnderarmHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBraHeight.Text = Math.Round(udtSetting.BraHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfHeight.Text = Math.Round(udtSetting.BraCfHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfWidth.Text = Math.Round(udtSetting.BraCfWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbHeight.Text = Math.Round(udtSetting.BraCbHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbStrapWidth.Text = Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBraBand.Text = Math.Round(udtSetting.BraBand * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFStrapOffset.Text = Math.Round(udtSetting.FStrapOffset * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBStrapOffset.Text = Math.Round(udtSetting.BStrapOffset * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchWidth.Text = Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' cmbDartOverride is filled here too, from the same DartOverride field the sloper and
            ' activewear loaders use.
            cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The main stretch combo reads StretchType. The five combos below read their own
            ' numbered fields.
            cmbStretch.SelectedIndex = udtSetting.StretchType
            ' cmbBraStretch is an array indexed 0 to 4, and each slot reads its own numbered
            ' stretch field. If a slot is Nothing or the array is shorter, the assignment throws.
            ' The remaining stretch combos and SetStyleOptions are then skipped.
            cmbBraStretch(0).SelectedIndex = udtSetting.BraStretchType0
            cmbBraStretch(1).SelectedIndex = udtSetting.BraStretchType1
            cmbBraStretch(2).SelectedIndex = udtSetting.BraStretchType2
            cmbBraStretch(3).SelectedIndex = udtSetting.BraStretchType3
            cmbBraStretch(4).SelectedIndex = udtSetting.BraStretchType4

            SetStyleOptions("Style")
            gbLoadStyle = False
        Catch excError As Exception
            gbLoadStyle = False
            Dim ErrorCurrentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorCurrentMethod, excError)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the activewear controls, the widest loader here. It covers the neck and arm spins,
    ''' bodice, dart, pant, collar, pocket, sleeve and skirt combos, then many radio groups and
    ''' checkboxes. It finishes with the neck and shoulder helpers, the two pocket-enabling calls
    ''' and SetStyleOptions, in that order.
    ''' </summary>
    Friend Sub LoadActivewearControls()
        Try
            gbLoadStyle = True

            cmbStretch.SelectedIndex = udtSetting.StretchType
            ' This loader fills the neck spin fields rather than the pant-crotch spins the sloper
            ' loader uses. The values are shown raw, without dUnits scaling.
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' The button width is scaled and rounded like every other measurement combo.
            cmbButton.Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The centre front and centre back extensions are read from udtSetting and converted
            ' the same way. The swimwear loader repeats the same two lines.
            cmbCfExtension.Text = Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbExtension.Text = Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderDartPos.Text = Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBTorsoDartPosition.Text = Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' cmbArmhole is filled from Armdrop in this loader, not from ArmDropSetting.
            cmbArmhole.Text = Math.Round(udtSetting.Armdrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRaiseWaist.Text = Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPantLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            cmbFCrotchExt.Text = Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBCrotchExt.Text = Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchWidth.Text = Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHemWidth.Text = Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPantFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
            cmbPantFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString
            cmbKneeWidth.Text = Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' cmbHemCir uses CInt instead of Math.Round, so it shows whole units and ignores
            ' RoundUnits. CInt rounds exact halves to the even integer. A PantHemCir of 10.25 with
            ' dUnits 2 gives 20.5 and shows "20", while 10.75 gives 21.5 and shows "22".
            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
            ' Rounded to RoundUnits places, like the neighbouring combos.
            cmbKneeDepth.Text = Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Only the four ease fields shown here are loaded. Each is a plain scale and round of
            ' its udtSetting value.
            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Collars
            cmbCollarPoints.Text = Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The collar spread and width are converted the same way as the collar points above
            ' them.
            cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Pockets
            cmbLPocketHeight.Text = Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The lower pocket width goes with the height above it. The pant and skirt loaders
            ' fill both fields identically.
            cmbLPocketWidth.Text = Math.Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Sleeves
            cmbSleeveHemWidth.Text = Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The sleeve fields are all scaled and rounded except cmbSleeveFlare further down,
            ' which is truncated to a whole number through CInt.
            cmbSleeveElbowCirc.Text = Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveElbowDepth.Text = Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffWidth.Text = Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffLength.Text = Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCapHeight.Text = Math.Round(udtSetting.SleeveCapEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveGathers.Text = Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The sleeve flare is a whole number. A SleeveFlare of 7.5 with dUnits 1 shows "8",
            ' and 6.5 shows "6", because of half-to-even rounding.
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            ' The label reads gdCapDiff, a value kept outside the style records. It shows whatever
            ' gdCapDiff holds at the moment of loading, scaled and rounded like the combos.
            lblCapEase.Text = Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPantLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            'Skirt
            cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            ' The skirt length shows FinLength alone, without Cb. With FinLength 20 and dUnits 1
            ' this combo shows "20", while cmbLength above shows "37" for a Cb of 16.6.
            cmbSkirtLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
            cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Casing is copied only if chkCasing exists. This loader is the only one that fills
            ' it.
            If chkCasing IsNot Nothing Then chkCasing.Checked = udtStyle.Casing

            ' The radio groups from here on are all set the same way: the stored value picks an
            ' array slot, and only a non-empty slot is checked.
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then FNeckBtns(udtStyle.FNeckline).Checked = True
            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then BNeckBtns(udtStyle.BNeckline).Checked = True
            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            If UClosureBtns(udtStyle.UClosure) IsNot Nothing Then UClosureBtns(udtStyle.UClosure).Checked = True
            If UFDartBtns(udtStyle.FDarts) IsNot Nothing Then UFDartBtns(udtStyle.FDarts).Checked = True
            If UBDartBtns(udtStyle.BDarts) IsNot Nothing Then UBDartBtns(udtStyle.BDarts).Checked = True
            If CbStyleBtns(udtStyle.CbBackStyle) IsNot Nothing Then CbStyleBtns(udtStyle.CbBackStyle).Checked = True
            If HemShapeBtns(udtStyle.HemShape) IsNot Nothing Then HemShapeBtns(udtStyle.HemShape).Checked = True
            If HemBtns(udtStyle.HemlineTreatment) IsNot Nothing Then HemBtns(udtStyle.HemlineTreatment).Checked = True
            If HemSweepBtns(udtStyle.HemlineSweep) IsNot Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            ' SkirtBtns and PantStyleBtns are both indexed by LStyle. One stored number checks
            ' slot N in each group, read in each array's own order, so LStyle 3 checks the fourth
            ' button of both.
            If SkirtBtns(udtStyle.LStyle) IsNot Nothing Then SkirtBtns(udtStyle.LStyle).Checked = True
            If PantStyleBtns(udtStyle.LStyle) IsNot Nothing Then PantStyleBtns(udtStyle.LStyle).Checked = True
            If PantLegStyleBtns(udtStyle.PantLegStyle) IsNot Nothing Then PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            If LDartBtns(udtStyle.LDarts) IsNot Nothing Then LDartBtns(udtStyle.LDarts).Checked = True
            If BodiceStyleBtns(udtStyle.BodiceStyle) IsNot Nothing Then BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
            If LeotardLegCutBtns(udtStyle.LeotardLegStyle) IsNot Nothing Then LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
            If ULengthBtns(udtStyle.ULength) IsNot Nothing Then ULengthBtns(udtStyle.ULength).Checked = True
            If CollarBtns(udtStyle.CollarStyle) IsNot Nothing Then CollarBtns(udtStyle.CollarStyle).Checked = True

            'Pockets options
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True

            ' cmbPocket is used at indexes 1 to 8; slot 0 is never touched here. Each pocket's
            ' stored choice is a list position. A choice outside a combo's items throws and stops
            ' the rest of the load.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' Pocket heights and widths are filled for all eight pockets whether or not each
            ' pocket is chosen. Whether their controls are enabled is left to the calls after the
            ' sleeve section.
            cmbPocketHeight(1).Text = Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(2).Text = Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(3).Text = Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(4).Text = Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(5).Text = Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(6).Text = Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(7).Text = Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(8).Text = Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPocketWidth(1).Text = Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(2).Text = Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(3).Text = Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(4).Text = Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(5).Text = Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(6).Text = Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(7).Text = Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(8).Text = Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Pocket opening, depth and bag depth are single fields shared by all pockets. They
            ' load like any other measurement.
            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Unlike the other groups, a stored SleeveStyle of 0 checks no sleeve button, even
            ' when slot 0 exists.
            If SleeveBtns(udtStyle.SleeveStyle) IsNot Nothing And udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
            ' The sleeve seam, hem shape, cuff, length option and godet groups each use their own
            ' udtStyle field, guarded against empty slots only.
            If SleeveSeamBtns(udtStyle.SleeveSeam) IsNot Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If SleeveHemShapeBtns(udtStyle.SleeveHemShape) IsNot Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If SleeveCuffBtns(udtStyle.SleeveCuff) IsNot Nothing Then SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            If SleeveLengthBtns(udtStyle.SleeveLenOption) IsNot Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If SleeveGodetBtns(udtStyle.SleeveGodetStyle) IsNot Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True
            ' The crotch panel checkbox follows the same existence guard as the other checkboxes.
            If chkCrotchPanel IsNot Nothing Then chkCrotchPanel.Checked = udtStyle.CrotchPanel

            ' The neck and shoulder helpers run after the neck, shoulder and sleeve values are all
            ' in place.
            SetComboNeckPoint()
            SetComboShoulderPoint()

            ' Both enabling calls come after every pocket combo and size is filled and before
            ' SetStyleOptions. The pant and skirt loaders keep the same order. The accessories
            ' loader does not call them and enables its two pockets itself.
            EnablePocketSettings()
            EnableLowerPockets()

            SetStyleOptions("Style")
            gbLoadStyle = False
        Catch excError As Exception
            gbLoadStyle = False
            Dim ErrorCurrentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorCurrentMethod, excError)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the pant controls. It first loads the pant-crotch spins, then picks which stretch
    ''' field to show by the style's name. After that come the measurement combos, radio groups, the
    ''' eight pockets and the skort settings. It ends with the pocket-enabling calls and
    ''' SetStyleOptions.
    ''' </summary>
    Friend Sub LoadPantControls()
        Try
            gbLoadStyle = True

            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString

            ' The choice is made on the text form of the lower style, udtStyleText.LStyle, matched
            ' against these eight exact names. "Thong" shows PantyStretchType, while any other
            ' name, such as one not listed, shows StretchType in the same combo.
            Select Case udtStyleText.LStyle
                Case "Briefs", "Hip Huggers", "Bikinis", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants"
                    cmbStretch.SelectedIndex = udtSetting.PantyStretchType
                Case Else
                    cmbStretch.SelectedIndex = udtSetting.StretchType
            End Select

            ' The crotch panel, lower darts and leotard leg cut are set before the measurement
            ' combos. LDartBtns is set again from the same field further down, with the same
            ' result.
            If chkCrotchPanel IsNot Nothing Then chkCrotchPanel.Checked = udtStyle.CrotchPanel
            If LDartBtns(udtStyle.LDarts) IsNot Nothing Then LDartBtns(udtStyle.LDarts).Checked = True
            If LeotardLegCutBtns(udtStyle.LeotardLegStyle) IsNot Nothing Then LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True

            ' The waist and seam placement combos follow the common scaling. A RoundUnits of 0
            ' shows whole numbers that are still rounded half to even.
            cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFCrotchExt.Text = Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBCrotchExt.Text = Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipShape.Text = Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLowWaist.Text = Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHemWidth.Text = Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPanelWidth.Text = Math.Round(udtSetting.PantPanelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The pant length and hem circumference are whole units through CInt. A PantsFinLength
            ' of 30.5 with dUnits 1 shows "30", and 31.5 shows "32".
            cmbPantLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
            cmbWaistband.Text = Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' cmbFlare reads PantFlare as a whole number. The skirt loader fills its cmbFlare from
            ' the same PantFlare field.
            cmbFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString
            cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbKneeDepth.Text = Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbKneeWidth.Text = Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLYokeDepth.Text = Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBDartPosition.Text = Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' No chest ease is loaded here, only the waist, hip and crotch ease.
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbLPocketHeight.Text = Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLPocketWidth.Text = Math.Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' In the pant and skirt loaders StyleBtns is indexed by LStyle, while the upper-body
            ' loaders index it by UStyle. The array is the same, but the stored field differs.
            If StyleBtns(udtStyle.LStyle) IsNot Nothing Then StyleBtns(udtStyle.LStyle).Checked = True
            If WaistBtns(udtStyle.LWaist) IsNot Nothing Then WaistBtns(udtStyle.LWaist).Checked = True
            If LClosureBtns(udtStyle.LClosure) IsNot Nothing Then LClosureBtns(udtStyle.LClosure).Checked = True
            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            If LDartBtns(udtStyle.LDarts) IsNot Nothing Then LDartBtns(udtStyle.LDarts).Checked = True
            If PantLegStyleBtns(udtStyle.PantLegStyle) IsNot Nothing Then PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            If HemBtns(udtStyle.HemlineTreatment) IsNot Nothing Then HemBtns(udtStyle.HemlineTreatment).Checked = True
            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If PantLengthBtns(udtStyle.PantLenOption) IsNot Nothing Then PantLengthBtns(udtStyle.PantLenOption).Checked = True
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' PantyLegBtns is keyed by LeotardLegStyle, the same field that already checked
            ' LeotardLegCutBtns above.
            If PantyLegBtns(udtStyle.LeotardLegStyle) IsNot Nothing Then PantyLegBtns(udtStyle.LeotardLegStyle).Checked = True

            ' The eight pocket combos load by list position, exactly as in the activewear loader.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' Pocket heights and widths are scaled per pocket. Their enabled state is settled by
            ' the two calls at the end.
            cmbPocketHeight(1).Text = Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(2).Text = Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(3).Text = Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(4).Text = Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(5).Text = Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(6).Text = Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(7).Text = Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(8).Text = Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPocketWidth(1).Text = Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(2).Text = Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(3).Text = Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(4).Text = Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(5).Text = Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(6).Text = Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(7).Text = Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(8).Text = Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' WildCut and SkortPanel are copied only when their checkboxes exist.
            If chkWildCut IsNot Nothing Then chkWildCut.Checked = udtStyle.WildCut
            ' A stored skort shows its panel and opens the shapes on its own shape.
            If chkSkort IsNot Nothing Then chkSkort.Checked = udtStyle.SkortPanel
            ' The call runs whether SkortPanel is True or False. It comes before the wrap shape
            ' button is checked.
            AllFormSettings.EnableSkirtWrapShape(udtStyle.SkortPanel)
            ' The wrap shape button is checked after EnableSkirtWrapShape has run for the stored
            ' SkortPanel value.
            If WrapShapeBtns(udtStyle.SkirtWrapShape) IsNot Nothing Then WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True

            ' The pocket-enabling calls run after the skort settings and before SetStyleOptions.
            EnablePocketSettings()
            EnableLowerPockets()

            SetStyleOptions("Style")
            gbLoadStyle = False
        Catch excError As Exception
            gbLoadStyle = False
            Dim ErrorCurrentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorCurrentMethod, excError)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the skirt controls with a subset of the pant loader's fields. There are no crotch
    ''' spins, no crotch ease and no skort settings, but there is a skirt length option group. The
    ''' stretch combo always reads StretchType here.
    ''' </summary>
    Friend Sub LoadSkirtControls()
        Try
            gbLoadStyle = True

            ' Unlike the pant loader, no style name is checked, so the panty stretch value is
            ' never shown by this loader.
            cmbStretch.SelectedIndex = udtSetting.StretchType

            cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfDrop.Text = Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbDrop.Text = Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSsDrop.Text = Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLowWaist.Text = Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLYokeDepth.Text = Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHemWidth.Text = Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The panel width reads PantPanelWidth, the same field the pant loader uses for its
            ' cmbPanelWidth.
            cmbPanelWidth.Text = Math.Round(udtSetting.PantPanelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The skirt length is FinLength scaled and rounded to a whole number by CInt. It
            ' ignores RoundUnits, so 22.4 with dUnits 1 shows "22".
            cmbSkirtLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
            cmbWaistband.Text = Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString
            cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBDartPosition.Text = Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Only the waist and hip ease are loaded for skirts.
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Pocket size, opening, depth and bag are converted like the other measurements.
            cmbLPocketHeight.Text = Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLPocketWidth.Text = Math.Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The radio groups are checked from their stored indexes. SkirtLengthBtns uses
            ' SkirtLenOption, which only this loader reads.
            If StyleBtns(udtStyle.LStyle) IsNot Nothing Then StyleBtns(udtStyle.LStyle).Checked = True
            If WaistBtns(udtStyle.LWaist) IsNot Nothing Then WaistBtns(udtStyle.LWaist).Checked = True
            If LClosureBtns(udtStyle.LClosure) IsNot Nothing Then LClosureBtns(udtStyle.LClosure).Checked = True
            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            If HemBtns(udtStyle.HemlineTreatment) IsNot Nothing Then HemBtns(udtStyle.HemlineTreatment).Checked = True
            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If SkirtLengthBtns(udtStyle.SkirtLenOption) IsNot Nothing Then SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True

            ' All eight pocket combos load by stored list position, even when a skirt uses fewer
            ' pockets.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            cmbPocketHeight(1).Text = Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(2).Text = Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(3).Text = Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(4).Text = Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(5).Text = Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(6).Text = Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(7).Text = Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(8).Text = Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPocketWidth(1).Text = Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(2).Text = Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(3).Text = Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(4).Text = Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(5).Text = Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(6).Text = Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(7).Text = Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(8).Text = Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Pocket enabling runs after all pocket values are in place, as in the pant and
            ' activewear loaders.
            EnablePocketSettings()
            EnableLowerPockets()

            SetStyleOptions("Style")
            gbLoadStyle = False
        Catch excError As Exception
            gbLoadStyle = False
            Dim ErrorCurrentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorCurrentMethod, excError)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the swimwear controls. It loads the neck and arm spins, the bodice and leg measurement
    ''' combos, two stretch combos and the bodice, neckline, leg, skirt and panty groups, then calls
    ''' SetStyleOptions. It calls no neck, shoulder or pocket helper.
    ''' </summary>
    Friend Sub LoadSwimwearControls()
        Try
            gbLoadStyle = True

            ' The neck and armhole spin fields get their raw stored values, exactly as in the
            ' activewear loader.
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' The seam, neck, crotch, strap and waist combos use the common scale and round.
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchWidth.Text = Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbStrapWidth.Text = Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRaiseWaist.Text = Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString()
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            ' The armhole here reads ArmDropSetting, as the sloper loader does, not Armdrop.
            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLength.Text = Math.Round(udtSetting.FinLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The centre front and back extensions are scaled and rounded, the same as in
            ' activewear.
            cmbCfExtension.Text = Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbExtension.Text = Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The shoulder combos are filled, but no helper reads them afterwards in this loader.
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Both stretch combos are filled at once: cmbStretch from StretchType and
            ' cmbPantyStretch from PantyStretchType. The pant loader instead picks one of the two
            ' for a single combo.
            cmbStretch.SelectedIndex = udtSetting.StretchType
            cmbPantyStretch.SelectedIndex = udtSetting.PantyStretchType

            ' The swimwear radio groups are each indexed by their stored field. SkirtBtns reads
            ' LStyle, and PantyBtns reads PantyStyle.
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            If BodiceStyleBtns(udtStyle.BodiceStyle) IsNot Nothing Then BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then FNeckBtns(udtStyle.FNeckline).Checked = True
            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then BNeckBtns(udtStyle.BNeckline).Checked = True
            If LeotardLegCutBtns(udtStyle.LeotardLegStyle) IsNot Nothing Then LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
            If SkirtBtns(udtStyle.LStyle) IsNot Nothing Then SkirtBtns(udtStyle.LStyle).Checked = True
            If PantyBtns(udtStyle.PantyStyle) IsNot Nothing Then PantyBtns(udtStyle.PantyStyle).Checked = True
            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            ' UFDartBtns is indexed by the Styleline field in this loader, whereas the activewear
            ' loader indexes it by FDarts.
            If UFDartBtns(udtStyle.Styleline) IsNot Nothing Then UFDartBtns(udtStyle.Styleline).Checked = True
            If ULengthBtns(udtStyle.ULength) IsNot Nothing Then ULengthBtns(udtStyle.ULength).Checked = True
            If LDartBtns(udtStyle.LDarts) IsNot Nothing Then LDartBtns(udtStyle.LDarts).Checked = True
            ' The crotch panel is copied only if the checkbox exists.
            If chkCrotchPanel IsNot Nothing Then chkCrotchPanel.Checked = udtStyle.CrotchPanel

            SetStyleOptions("Style")
            gbLoadStyle = False
        Catch excError As Exception
            gbLoadStyle = False
            Dim ErrorCurrentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrorCurrentMethod, excError)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the accessory controls. It loads the seam allowance, the udtAccess dimensions, the
    ''' style button and pockets 1 and 5 only. It enables those two pockets' size combos itself
    ''' instead of calling the pocket-enabling helpers.
    ''' </summary>
    Friend Sub LoadAccessoriesControls()
        Try
            gbLoadStyle = True

            ' The seam allowance comes from udtSetting, while every other dimension below comes
            ' from udtAccess.
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The seven udtAccess dimensions use the same scale and round as the garment loaders.
            ' A Length of 10 with dUnits 2.54 shows "25.4".
            cmbALength.Text = Math.Round(udtAccess.Length * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbAWidth.Text = Math.Round(udtAccess.Width * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbAHeight.Text = Math.Round(udtAccess.Height * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbADepth.Text = Math.Round(udtAccess.Depth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbACircum.Text = Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbOpenHeight.Text = Math.Round(udtAccess.OpenHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbOpenWidth.Text = Math.Round(udtAccess.OpenWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(1).Text = Math.Round(udtSetting.UPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(1).Text = Math.Round(udtSetting.UPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The accessory style button is indexed by UStyle.
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True

            ' Only pocket combos 1 and 5 are read here. The other six keep whatever they already
            ' showed.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5

            ' Pocket 1 and 5 heights and widths are set from their numbered PktHeight and PktWidth
            ' fields.
            cmbPocketHeight(1).Text = Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(5).Text = Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPocketWidth(1).Text = Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(5).Text = Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' A choice above 0 enables that pocket's height and width combos. A choice of 0 leaves
            ' their Enabled state as it was, because nothing here disables them. For example,
            ' Pocket1 2 enables both pocket 1 combos, while Pocket5 0 changes nothing for pocket
            ' 5.
            If udtStyle.Pocket1 > 0 Then
                cmbPocketHeight(1).Enabled = True
                cmbPocketWidth(1).Enabled = True
            End If
            If udtStyle.Pocket5 > 0 Then
                cmbPocketHeight(5).Enabled = True
                cmbPocketWidth(5).Enabled = True
            End If

            ' The enabling above runs first, so the pocket controls are already enabled when
            ' SetStyleOptions runs.
            SetStyleOptions("Style")
            gbLoadStyle = False
        Catch excError As Exception
            gbLoadStyle = False
            Dim ErrorCurrentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' As in every loader, the flag is lowered before GeneralError gets this method's name
            ' and the exception. No control filled before the failure is rolled back.
            GeneralError(ErrorCurrentMethod, excError)
        End Try
    End Sub
End Module
