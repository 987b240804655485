''' <summary>
''' Copies the current jumpsuit pattern state from shared globals into the form's controls. Numeric
''' settings from udtSetting, and a few body measurements from udtMeas, are multiplied by
''' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimals before being written as text.
''' Style choices in udtStyle pick a radio button from matching button arrays, or set check boxes
''' and pocket combo indexes. The shared flag gbLoadStyle is raised for the whole load so change
''' handlers that test it stay idle, and it is lowered on both the normal and the error path. Helper
''' routines for combo lists, pocket enabling and style options run only after every value is in
''' place.
''' </summary>
Module modLoadControls
    ''' <summary>
    ''' The statements in this Sub only read udtSetting, udtMeas, udtStyle, udtGlobal and gdCapDiff,
    ''' so those must already hold the values to display. None of them is range-checked here before
    ''' use.
    ''' </summary>
    Friend Sub LoadJumpsuitControls()
        '************************************************************
        'Purpose: Refresh all jumpsuit form controls
        'Inputs:
        '   gbLoadStyle = True so code under forms' events
        '       checking this won't be executed
        'Outputs: Populates jumpsuit measurement boxes
        'Calls: SetComboShoulderPoint,
        '       SetComboNeckPoint, SetComboNeckSplit,
        '       EnablePocketSettings, EnableLowerPockets,
        '       SetStyleOptions
        '************************************************************

        Try

            ' Raised before the first assignment because setting Text, Checked or SelectedIndex
            ' fires the controls' change events at once. A handler reached before this line would
            ' act on a half-loaded form.
            gbLoadStyle = True

            'Scale and load jumpsuit ease controls'
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString()
            ' The neck, arm and crotch spin-edit values in this block are written exactly as
            ' stored, with no dUnits scaling or rounding, unlike the combo boxes.
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString()

            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString()
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString()

            seFArmUpDown.Text = udtSetting.FChestLevel.ToString()
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString()

            seBArmUpDown.Text = udtSetting.BChestLevel.ToString()
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString()

            ' Pattern used for most boxes below: the stored value times dUnits, rounded to
            ' RoundUnits decimals. With dUnits 2 and RoundUnits 1, a stored 1.37 becomes 2.74 and
            ' shows as 2.7.
            cmbBraSize.Text = Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbFCrotchExt.Text = Math.Round(udtSetting.FCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBCrotchExt.Text = Math.Round(udtSetting.BCrotchExt * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbHipShape.Text = Math.Round(udtSetting.HipShape * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString()
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString()
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString()
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString()

            'Fullness controls..#1/4
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbHemWidth.Text = Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbFacings.Text = Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            ' These two come from the measurement record udtMeas rather than the settings record,
            ' but are scaled and rounded the same way as the settings.
            cmbDartPtVert.Text = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbDartPtHorz.Text = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbSleeveHemWidth.Text = Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbSleeveElbowCir.Text = Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbSleeveElbowDepth.Text = Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            'Measurements/shape controls..#2/4
            cmbLapelWidth.Text = Math.Round(udtSetting.LapelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbLapelAngle.Text = Math.Round(udtSetting.LapelAngle * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbNotchPoint.Text = Math.Round(udtSetting.NotchPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbButton.Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbNeckSplit.Text = Math.Round(udtSetting.NeckSplit * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            ' Length is built differently. CInt first rounds Cb to a whole number, the
            ' finished-length setting is added, and the sum is scaled and rounded to an integer
            ' again. With Cb 15.6, FinLength 2.3 and dUnits 1 this gives 16 + 2.3 = 18.3, shown as
            ' 18. CInt rounds halves to the even integer, so 2.5 gives 2.
            cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString()
            ' Flare values go through CInt, so they show whole numbers whatever RoundUnits holds.
            ' HemFlare 1.5 with dUnits 1 shows 2.
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString()

            'Darts controls..#3/4
            cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBYokeDepth.Text = Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBShoulderDartLen.Text = Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbShoulderDartPos.Text = Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbBTorsoDartPosition.Text = Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            ' The pleat check boxes take their Boolean straight from udtStyle.
            chkFWaistPleats.Checked = udtStyle.FWaistPleats
            chkBWaistPleats.Checked = udtStyle.BWaistPleats
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            'Open shoulder..#4/4
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbRaiseWaistline.Text = Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbCollarPoints.Text = Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbNotchWidth.Text = Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            ' NotchAngle is shown as stored, neither scaled by dUnits nor rounded, unlike the
            ' other notch values around it.
            cmbNotchAngle.Text = udtSetting.NotchAngle.ToString()
            cmbPeakDepth.Text = Math.Round(udtSetting.PeakDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbLPocketHeight.Text = Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbLPocketWidth.Text = Math.Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbSleeveCuffWidth.Text = Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbSleeveCuffLength.Text = Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbSleeveCapHeight.Text = Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbSleeveGathers.Text = Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString()
            cmbSleevePleatWidth.Text = Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            ' Cap ease is a label fed from the global gdCapDiff rather than udtSetting, and it
            ' gets the same scale-and-round treatment.
            lblCapEase.Text = Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString()
            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString()
            cmbPantFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString()
            cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbYokeGathers.Text = Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            'Load style settings
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            ' Each style value is used as an index into its button array. A slot holding Nothing
            ' is skipped, which leaves whatever button was checked before. If the lookup itself
            ' throws, control jumps to the Catch and every later control keeps its old value.
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then FNeckBtns(udtStyle.FNeckline).Checked = True
            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then BNeckBtns(udtStyle.BNeckline).Checked = True

            ' The yoke check boxes are guarded against Nothing in the same way as the button
            ' slots.
            If chkFYoke IsNot Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If chkBYoke IsNot Nothing Then chkBYoke.Checked = udtStyle.BYoke

            If YokeStyleBtns(udtStyle.YokeStyle) IsNot Nothing Then YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            If YokeSeamBtns(udtStyle.YokeSeam) IsNot Nothing Then YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            ' Closure values above 8 fall back to button 0, while 0 through 8 index the array
            ' directly. UClosure 10 checks button 0; UClosure 3 checks button 3.
            If udtStyle.UClosure > 8 Then
                UClosureBtns(0).Checked = True
            Else
                If UClosureBtns(udtStyle.UClosure) IsNot Nothing Then UClosureBtns(udtStyle.UClosure).Checked = True
            End If

            If BClosureBtns(udtStyle.BClosure) IsNot Nothing Then BClosureBtns(udtStyle.BClosure).Checked = True
            ' Dart counts such as NumFTorsoDarts act as indexes, so the number of darts picks the
            ' button: a count of 2 checks slot 2.
            If UFDartBtns(udtStyle.FDarts) IsNot Nothing Then UFDartBtns(udtStyle.FDarts).Checked = True
            If FTorsoDartBtns(udtStyle.NumFTorsoDarts) IsNot Nothing Then FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
            If BTorsoDartBtns(udtStyle.NumBTorsoDarts) IsNot Nothing Then BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
            If FWaistDartBtns(udtStyle.NumFWaistDarts) IsNot Nothing Then FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
            If BWaistDartBtns(udtStyle.NumBWaistDarts) IsNot Nothing Then BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            If UBDartBtns(udtStyle.BDarts) IsNot Nothing Then UBDartBtns(udtStyle.BDarts).Checked = True
            If KimonoStyleBtns(udtStyle.KimonoStyle) IsNot Nothing Then KimonoStyleBtns(udtStyle.KimonoStyle).Checked = True
            If FDartStyleBtns(udtStyle.FDartShape) IsNot Nothing Then FDartStyleBtns(udtStyle.FDartShape).Checked = True
            If BDartStyleBtns(udtStyle.BDartShape) IsNot Nothing Then BDartStyleBtns(udtStyle.BDartShape).Checked = True

            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If ULengthBtns(udtStyle.ULength) IsNot Nothing Then ULengthBtns(udtStyle.ULength).Checked = True
            If PantLengthBtns(udtStyle.PantLenOption) IsNot Nothing Then PantLengthBtns(udtStyle.PantLenOption).Checked = True
            If CollarRollBtns(udtStyle.CollarRollType) IsNot Nothing Then CollarRollBtns(udtStyle.CollarRollType).Checked = True
            If CollarBtns(udtStyle.CollarStyle) IsNot Nothing Then CollarBtns(udtStyle.CollarStyle).Checked = True
            If CollarStyleBtns(udtStyle.CollarStyleLine) IsNot Nothing Then CollarStyleBtns(udtStyle.CollarStyleLine).Checked = True
            If LapelBtns(udtStyle.LapelStyle) IsNot Nothing Then LapelBtns(udtStyle.LapelStyle).Checked = True
            If LapelShapeBtns(udtStyle.LapelShape) IsNot Nothing Then LapelShapeBtns(udtStyle.LapelShape).Checked = True
            ' The notch and shawl groups depend on the front neckline. Value 11 uses
            ' CollarNotchBtns with NotchShape. Value 12 uses the shawl type plus
            ' CollarShawlNotchBtns with that same NotchShape. Any other neckline leaves both
            ' groups untouched.
            If udtStyle.FNeckline = 11 Then
                If CollarNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarNotchBtns(udtStyle.NotchShape).Checked = True
            ElseIf udtStyle.FNeckline = 12 Then
                If CollarShawlBtns(udtStyle.ShawlType) IsNot Nothing Then CollarShawlBtns(udtStyle.ShawlType).Checked = True
                If CollarShawlNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
            End If
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' Pocket slots run from 1 to 8, pairing Pocket1..Pocket8 with
            ' cmbPocket(1)..cmbPocket(8). For a standard ComboBox, SelectedIndex -1 clears the
            ' choice and a value past the item count throws, which sends control to the Catch.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            'Scale and load control settings
            cmbPocketHeight(1).Text = Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketHeight(2).Text = Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketHeight(3).Text = Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketHeight(4).Text = Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketHeight(5).Text = Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketHeight(6).Text = Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketHeight(7).Text = Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketHeight(8).Text = Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbPocketWidth(1).Text = Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketWidth(2).Text = Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketWidth(3).Text = Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketWidth(4).Text = Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketWidth(5).Text = Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketWidth(6).Text = Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketWidth(7).Text = Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbPocketWidth(8).Text = Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            ' The > 0 test excludes sleeve style 0, so that value leaves the sleeve buttons as
            ' they were.
            If SleeveBtns(udtStyle.SleeveStyle) IsNot Nothing And udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
            If SleeveSeamBtns(udtStyle.SleeveSeam) IsNot Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If SleeveHemShapeBtns(udtStyle.SleeveHemShape) IsNot Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If SleeveRaglanBtns(udtStyle.RaglanStyle) IsNot Nothing Then SleeveRaglanBtns(udtStyle.RaglanStyle).Checked = True
            If SleeveCuffBtns(udtStyle.SleeveCuff) IsNot Nothing Then SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            If SleevePlacketBtns(udtStyle.SleevePlacket) IsNot Nothing Then SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
            If SleeveLengthBtns(udtStyle.SleeveLenOption) IsNot Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If SleeveGodetBtns(udtStyle.SleeveGodetStyle) IsNot Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True
            ' The pant and crotch choices use the same guarded indexing as the upper-body groups.
            If PantStyleBtns(udtStyle.LStyle) IsNot Nothing Then PantStyleBtns(udtStyle.LStyle).Checked = True
            If CrotchCutBtns(udtStyle.CrotchCut) IsNot Nothing Then CrotchCutBtns(udtStyle.CrotchCut).Checked = True
            If PantLegStyleBtns(udtStyle.PantLegStyle) IsNot Nothing Then PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            If HemBtns(udtStyle.PantsHemline) IsNot Nothing Then HemBtns(udtStyle.PantsHemline).Checked = True

            'Combo arrays (for big drop-down boxes)
            SetComboShoulderPoint()
            SetComboNeckPoint()
            SetComboNeckSplit()

            'Jumpsuit
            EnablePocketSettings()
            EnableLowerPockets()

            ' This runs before gbLoadStyle is cleared, so any change events it causes are also
            ' ignored by handlers that test the flag.
            SetStyleOptions("Style")

            ' The flag is cleared here when every step above completes. The Catch path also
            ' resets it.
            gbLoadStyle = False
        Catch ex As Exception
            ' Cleared first on the error path so a failure part way through does not leave the
            ' flag set and the form's handlers idle. Controls already written keep their new
            ' values.
            gbLoadStyle = False
            ' GetCurrentMethod().Name yields "LoadJumpsuitControls", which is passed with the
            ' exception to GeneralError.
            Dim stMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, ex)
        End Try

    End Sub
End Module
