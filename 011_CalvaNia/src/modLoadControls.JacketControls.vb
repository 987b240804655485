' Fills the jacket form's controls from the shared records udtSetting, udtMeas, udtStyle and
' udtGlobal, plus the global gdCapDiff. Most sizes are multiplied by udtGlobal.dUnits and rounded
' to udtGlobal.RoundUnits decimals before being written as text, while a few fields are shown
' unscaled or cut to whole numbers. Each enumerated style choice is shown by checking the radio
' button at that index in a matching button array, and pocket choices go into indexed combo boxes.
' After every value is placed, the shoulder, neck and pocket setup routines and SetStyleOptions
' run, all while gbLoadStyle is raised. Any exception stops the load where it is and is passed to
' GeneralError.
Partial Module modLoadControls
    ''' <summary>
    ''' Only reads the shared records and writes control properties. If an exception is raised
    ''' partway, the controls already filled keep their new values and the rest keep whatever they
    ''' showed before.
    ''' </summary>
    Friend Sub LoadJacketControls()
        Try

            ' This flag stays True while every control below is filled and through the Set and
            ' Enable calls, and it is lowered at the end or when the load fails. Code that reads gbLoadStyle during
            ' the load sees True.
            gbLoadStyle = True

            'Measurements
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            ' These spin-edit pairs take the stored numbers as they are, with no dUnits scaling or
            ' rounding, unlike the combo boxes further down.
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString

            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString

            ' The front and back arm spin-edits are fed from the chest level and chest width
            ' fields, not from arm fields.
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString

            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' From here on, most fields use one pattern: the stored value is multiplied by dUnits
            ' and rounded to RoundUnits decimals. With dUnits 2 and RoundUnits 1, a stored 1.26
            ' becomes 2.52 and shows as 2.5. Math.Round rounds exact halves to even by default.
            cmbBraSize.Text = Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Bodice
            cmbButton.Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbNeckSplit.Text = Math.Round(udtSetting.NeckSplit * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Length
            cmbLength.Text = (CInt(((CInt(udtMeas.Cb)) + (udtSetting.FinLength)) * udtGlobal.dUnits)).ToString

            ' CInt always gives a whole number here. HemFlare 1.3 with dUnits 2 gives 2.6, which
            ' shows as 3.
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

            cmbCfExtension.Text = Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbExtension.Text = Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Back and Front
            'Shoulder
            cmbBShoulderDartLen.Text = Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderDartPos.Text = Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBTorsoDartPosition.Text = Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Lower Darts
            chkFWaistPleats.Checked = udtStyle.FWaistPleats
            chkBWaistPleats.Checked = udtStyle.BWaistPleats
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHemWidth.Text = Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbFacings.Text = Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Vertical Hip and Curves
            cmbDartPtVert.Text = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartPtHorz.Text = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Shown as a whole number through CInt, like the hem flare above.
            cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString

            'Pleats
            chkCbBoxPleat.Checked = udtStyle.CbBoxPleat
            chkBKickPleat.Checked = udtStyle.BKickPleat
            chkSfBoxPleat.Checked = udtStyle.SsBoxPleat
            chkBeltBack.Checked = udtStyle.BeltedBack
            chkBeltFront.Checked = udtStyle.BeltedFront
            cmbKickPleat.Text = Math.Round(udtSetting.KickPleatHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBeltWidth.Text = Math.Round(udtSetting.BeltWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Sleeves
            cmbSleeveHemWidth.Text = Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveElbowCir.Text = Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveElbowDepth.Text = Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Style Options
            cmbLapelWidth.Text = Math.Round(udtSetting.LapelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLapelAngle.Text = Math.Round(udtSetting.LapelAngle * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchPoint.Text = Math.Round(udtSetting.NotchPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollarPoints.Text = Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbNotchWidth.Text = Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The notch angle is written exactly as stored, with no dUnits factor and no rounding.
            cmbNotchAngle.Text = udtSetting.NotchAngle.ToString
            cmbPeakDepth.Text = Math.Round(udtSetting.PeakDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLPocketHeight.Text = Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLPocketWidth.Text = Math.Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffWidth.Text = Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffLength.Text = Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCapHeight.Text = Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveGathers.Text = Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Sleeve flare is cut to a whole number by CInt, so it ignores RoundUnits.
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            cmbSleevePleatWidth.Text = Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' This label shows the module-level gdCapDiff rather than a settings field, so its
            ' value depends on whatever last set gdCapDiff before this load.
            lblCapEase.Text = Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Yoke
            cmbYokeGathers.Text = Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The yoke check boxes are tested for Nothing, so the load goes on when they don't
            ' exist.
            If chkFYoke IsNot Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If chkBYoke IsNot Nothing Then chkBYoke.Checked = udtStyle.BYoke

            'Select Jacket Radio buttons
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then FNeckBtns(udtStyle.FNeckline).Checked = True
            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then BNeckBtns(udtStyle.BNeckline).Checked = True
            If YokeStyleBtns(udtStyle.YokeStyle) IsNot Nothing Then YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            If YokeSeamBtns(udtStyle.YokeSeam) IsNot Nothing Then YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            'Coding in a temporary test
            If udtStyle.UClosure > 8 Then
                UClosureBtns(0).Checked = True
            Else
                If UClosureBtns(udtStyle.UClosure) IsNot Nothing Then
                    UClosureBtns(udtStyle.UClosure).Checked = True
                End If
            End If
            If BClosureBtns(udtStyle.BClosure) IsNot Nothing Then BClosureBtns(udtStyle.BClosure).Checked = True
            If UFDartBtns(udtStyle.FDarts) IsNot Nothing Then UFDartBtns(udtStyle.FDarts).Checked = True
            If FTorsoDartBtns(udtStyle.NumFTorsoDarts) IsNot Nothing Then FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
            If BTorsoDartBtns(udtStyle.NumBTorsoDarts) IsNot Nothing Then BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True

            If UBDartBtns(udtStyle.BDarts) IsNot Nothing Then UBDartBtns(udtStyle.BDarts).Checked = True
            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If HemShapeBtns(udtStyle.HemShape) IsNot Nothing Then HemShapeBtns(udtStyle.HemShape).Checked = True
            If HemSweepBtns(udtStyle.HemlineSweep) IsNot Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            If KimonoStyleBtns(udtStyle.KimonoStyle) IsNot Nothing Then KimonoStyleBtns(udtStyle.KimonoStyle).Checked = True

            If FDartStyleBtns(udtStyle.FDartShape) IsNot Nothing Then FDartStyleBtns(udtStyle.FDartShape).Checked = True
            If BDartStyleBtns(udtStyle.BDartShape) IsNot Nothing Then BDartStyleBtns(udtStyle.BDartShape).Checked = True

            If CbStyleBtns(udtStyle.CbBackStyle) IsNot Nothing Then CbStyleBtns(udtStyle.CbBackStyle).Checked = True
            If JacketLengthBtns(udtStyle.SheathLenOption) IsNot Nothing Then JacketLengthBtns(udtStyle.SheathLenOption).Checked = True
            If LiningBtns(udtStyle.Lining) IsNot Nothing Then LiningBtns(udtStyle.Lining).Checked = True
            If MidriffBtns(udtStyle.MidriffStyle) IsNot Nothing Then MidriffBtns(udtStyle.MidriffStyle).Checked = True
            If CollarRollBtns(udtStyle.CollarRollType) IsNot Nothing Then CollarRollBtns(udtStyle.CollarRollType).Checked = True
            If CollarBtns(udtStyle.CollarStyle) IsNot Nothing Then CollarBtns(udtStyle.CollarStyle).Checked = True
            If CollarStyleBtns(udtStyle.CollarStyleLine) IsNot Nothing Then CollarStyleBtns(udtStyle.CollarStyleLine).Checked = True

            If LapelBtns(udtStyle.LapelStyle) IsNot Nothing Then LapelBtns(udtStyle.LapelStyle).Checked = True
            If LapelShapeBtns(udtStyle.LapelShape) IsNot Nothing Then LapelShapeBtns(udtStyle.LapelShape).Checked = True
            ' Notch buttons are only set for FNeckline 11, and the shawl buttons only for 12. For
            ' any other neckline, both sets keep their current state.
            If udtStyle.FNeckline = 11 Then
                If CollarNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarNotchBtns(udtStyle.NotchShape).Checked = True
            ElseIf udtStyle.FNeckline = 12 Then
                If CollarShawlBtns(udtStyle.ShawlType) IsNot Nothing Then CollarShawlBtns(udtStyle.ShawlType).Checked = True
                ' NotchShape feeds both the plain notch buttons and the shawl notch buttons,
                ' depending on the neckline branch taken.
                If CollarShawlNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
            End If
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True


            ' The pocket combos are read from index 1 to 8. Setting SelectedIndex to -1 clears the
            ' selection, and a value past the item count raises ArgumentOutOfRangeException, which
            ' ends the load through the Catch block.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' The eight pocket heights and the eight widths below line up by index with the eight
            ' pocket combos above.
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

            ' And evaluates both sides, so the array is indexed even when SleeveStyle is 0. A
            ' SleeveStyle of 0 leaves every sleeve style button as it was.
            If SleeveBtns(udtStyle.SleeveStyle) IsNot Nothing And udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
            If SleeveSeamBtns(udtStyle.SleeveSeam) IsNot Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If SleeveHemShapeBtns(udtStyle.SleeveHemShape) IsNot Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If SleeveRaglanBtns(udtStyle.RaglanStyle) IsNot Nothing Then SleeveRaglanBtns(udtStyle.RaglanStyle).Checked = True
            If SleeveCuffBtns(udtStyle.SleeveCuff) IsNot Nothing Then SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            If SleevePlacketBtns(udtStyle.SleevePlacket) IsNot Nothing Then SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
            If SleeveLengthBtns(udtStyle.SleeveLenOption) IsNot Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If SleeveGodetBtns(udtStyle.SleeveGodetStyle) IsNot Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True

            ' No Nothing check is made here. An empty slot raises an exception, which goes to the
            ' Catch block before the setup calls below can run.
            PeplumBtns(udtStyle.PeplumStyle).Checked = True


            ' These setup calls come after every control has been filled and before the flag is
            ' lowered, so they run with the loaded values in place and with gbLoadStyle still
            ' True.
            SetComboShoulderPoint()
            SetComboNeckPoint()
            SetComboNeckSplit()
            EnablePocketSettings()
            ' SetStyleOptions receives the literal "Style" as its only argument.
            SetStyleOptions("Style")

            ' The flag is lowered only after the setup calls have returned.
            gbLoadStyle = False
        Catch ex As Exception
            ' The flag is lowered on failure too, so an aborted load doesn't leave gbLoadStyle set
            ' to True for later code.
            gbLoadStyle = False
            ' The current method's name, LoadJacketControls, is passed to GeneralError along with
            ' the exception, so the report names where it failed.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
End Module
