' Copies the current garment data into the style editing controls: lengths and sizes from
' udtSetting and udtMeas, option choices from udtStyle, and display scaling from udtGlobal. Each
' length is multiplied by udtGlobal.dUnits and then rounded to udtGlobal.RoundUnits decimal
' places, or to a whole number, before it becomes control text. Each enumerated style value is
' used as an index into an indexed set of option buttons, and the button at that index is checked.
' After every field is filled, the routine refreshes the dependent shoulder and neck combos, the
' pocket settings and the style options, in that order. gbLoadStyle stays raised for the whole
' sequence, and any exception is passed to GeneralError.
Partial Module modLoadControls

    '******************************************************************************
    ' Description: Initializes style general settings controls
    ' Parameters: none
    '
    ' Returns: none
    '******************************************************************************
    Friend Sub LoadBlouseControls()
        ' Everything up to SetStyleOptions runs inside one Try, so a failure at any step skips
        ' every later control and goes straight to the Catch block.
        Try
            ' This flag is raised before any control is filled and cleared after
            ' SetStyleOptions returns or when loading fails. Code that checks gbLoadStyle can then tell loading apart
            ' from user edits.
            gbLoadStyle = True

            ' These eight neck and chest offsets are shown as their stored values. Unlike the
            ' combo fields below, they get no dUnits scaling and no rounding.
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' Each length is stored in one base unit and scaled only for display. For example, a
            ' stored 1.5 with dUnits 2.54 and RoundUnits 1 gives Math.Round(3.81, 1), which is
            ' 3.8.
            cmbBraSize.Text = Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString 'cup adjustment
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHemWidth.Text = Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFacings.Text = Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Both dart point fields read body measurements from udtMeas rather than style
            ' settings from udtSetting.
            cmbDartPtVert.Text = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartPtHorz.Text = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' CInt rounds to a whole number and ignores RoundUnits. A value exactly halfway goes
            ' to the even integer, so 2.5 becomes 2 and 3.5 becomes 4.
            cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
            ' Each box pleat flag is copied straight from udtStyle, with no conversion.
            chkCfBoxPleat.Checked = udtStyle.CFBoxPleat
            chkCbBoxPleat.Checked = udtStyle.CbBoxPleat
            chkSfBoxPleat.Checked = udtStyle.SsBoxPleat

            'Collar
            cmbLapelWidth.Text = Math.Round(udtSetting.LapelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLapelAngle.Text = Math.Round(udtSetting.LapelAngle * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchPoint.Text = Math.Round(udtSetting.NotchPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbButton.Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckSplit.Text = Math.Round(udtSetting.NeckSplit * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Cb is rounded to a whole number before FinLength is added, so its fraction is lost
            ' before scaling. For example, Cb 15.6 becomes 16. Adding FinLength 2.3 gives 18.3,
            ' and with dUnits 2.54 that becomes 46.482, which CInt shows as 46.
            cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            ' Hem flare is shown as a whole number, as flare depth is.
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
            cmbBeltWidth.Text = Math.Round(udtSetting.BeltWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'yoke
            cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBYokeDepth.Text = Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'extension
            cmbCfExtension.Text = Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbExtension.Text = Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbBShoulderDartLen.Text = Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderDartPos.Text = Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbBTorsoDartPosition.Text = Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            chkFWaistPleats.Checked = udtStyle.FWaistPleats
            chkBWaistPleats.Checked = udtStyle.BWaistPleats
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'collars
            cmbCollarPoints.Text = Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchWidth.Text = Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' NotchAngle is shown as stored, with no dUnits scaling or rounding.
            cmbNotchAngle.Text = udtSetting.NotchAngle.ToString
            cmbPeakDepth.Text = Math.Round(udtSetting.PeakDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Pocket Size
            cmbLPocketHeight.Text = Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLPocketWidth.Text = Math.Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Sleeve
            cmbSleeveHemWidth.Text = Math.Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveElbowCir.Text = Math.Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveElbowDepth.Text = Math.Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveLength.Text = Math.Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffWidth.Text = Math.Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffLength.Text = Math.Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveHemCir.Text = Math.Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCapHeight.Text = Math.Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveGathers.Text = Math.Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Sleeve flare is shown as a whole number, like the other flare fields, and ignores
            ' RoundUnits.
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            cmbSleevePleatWidth.Text = Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The cap ease shown here comes from the global gdCapDiff, not from udtSetting. It
            ' shows whatever that global held when this routine ran, converted the same way as the
            ' lengths.
            lblCapEase.Text = Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'attachments
            cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFHemDepth.Text = Math.Round(udtSetting.FrontHemDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbYokeGathers.Text = Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The yoke check boxes are set only when the control reference is not Nothing.
            ' Otherwise they are skipped silently.
            If chkFYoke IsNot Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If chkBYoke IsNot Nothing Then chkBYoke.Checked = udtStyle.BYoke

            ' Each option group below follows one pattern: the stored style value is the index,
            ' and the button at that index is checked only if an element exists there. Nothing
            ' here unchecks the other buttons in a group. Any exception from an index lookup ends
            ' the fill in the Catch block.
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then FNeckBtns(udtStyle.FNeckline).Checked = True
            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then BNeckBtns(udtStyle.BNeckline).Checked = True
            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True

            ' A closure value above 8 falls back to button 0. Values up to 8 are looked up
            ' directly, so 9 checks button 0 and 5 checks UClosureBtns(5).
            If udtStyle.UClosure > 8 Then
                UClosureBtns(0).Checked = True
            Else
                If UClosureBtns(udtStyle.UClosure) IsNot Nothing Then UClosureBtns(udtStyle.UClosure).Checked = True
            End If
            ' BClosure gets no range fallback of its own; only the null test guards it.
            If BClosureBtns(udtStyle.BClosure) IsNot Nothing Then BClosureBtns(udtStyle.BClosure).Checked = True
            ' The upper dart counts, shown next, and the torso dart counts below select buttons by
            ' number. FDarts of 2, for example, checks UFDartBtns(2).
            If UFDartBtns(udtStyle.FDarts) IsNot Nothing Then UFDartBtns(udtStyle.FDarts).Checked = True
            If UBDartBtns(udtStyle.BDarts) IsNot Nothing Then UBDartBtns(udtStyle.BDarts).Checked = True

            If FTorsoDartBtns(udtStyle.NumFTorsoDarts) IsNot Nothing Then FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
            If BTorsoDartBtns(udtStyle.NumBTorsoDarts) IsNot Nothing Then BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True

            ' Hem shape, treatment and sweep are three independent groups, each indexed by its own
            ' udtStyle field.
            If HemShapeBtns(udtStyle.HemShape) IsNot Nothing Then HemShapeBtns(udtStyle.HemShape).Checked = True
            If HemBtns(udtStyle.HemlineTreatment) IsNot Nothing Then HemBtns(udtStyle.HemlineTreatment).Checked = True
            If HemSweepBtns(udtStyle.HemlineSweep) IsNot Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True

            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If MidriffBtns(udtStyle.MidriffStyle) IsNot Nothing Then MidriffBtns(udtStyle.MidriffStyle).Checked = True

            'kimono
            If KimonoStyleBtns(udtStyle.KimonoStyle) IsNot Nothing Then KimonoStyleBtns(udtStyle.KimonoStyle).Checked = True

            ' Dart shape buttons are set separately for front and back. They are indexed by
            ' FDartShape and BDartShape, not by the dart counts above.
            If FDartStyleBtns(udtStyle.FDartShape) IsNot Nothing Then FDartStyleBtns(udtStyle.FDartShape).Checked = True
            If BDartStyleBtns(udtStyle.BDartShape) IsNot Nothing Then BDartStyleBtns(udtStyle.BDartShape).Checked = True

            If YokeStyleBtns(udtStyle.YokeStyle) IsNot Nothing Then YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            If YokeSeamBtns(udtStyle.YokeSeam) IsNot Nothing Then YokeSeamBtns(udtStyle.YokeSeam).Checked = True

            'Collar
            If CollarRollBtns(udtStyle.CollarRollType) IsNot Nothing Then CollarRollBtns(udtStyle.CollarRollType).Checked = True
            If CollarBtns(udtStyle.CollarStyle) IsNot Nothing Then CollarBtns(udtStyle.CollarStyle).Checked = True
            If CollarStyleBtns(udtStyle.CollarStyleLine) IsNot Nothing Then CollarStyleBtns(udtStyle.CollarStyleLine).Checked = True
            If LapelBtns(udtStyle.LapelStyle) IsNot Nothing Then LapelBtns(udtStyle.LapelStyle).Checked = True
            If LapelShapeBtns(udtStyle.LapelShape) IsNot Nothing Then LapelShapeBtns(udtStyle.LapelShape).Checked = True

            ' The notch shape controls depend on the front neckline. A value of 11 uses
            ' CollarNotchBtns, 12 uses the shawl groups, and any other value touches neither
            ' group.
            If udtStyle.FNeckline = 11 Then
                If CollarNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarNotchBtns(udtStyle.NotchShape).Checked = True
            ElseIf udtStyle.FNeckline = 12 Then

                ' For the shawl neckline, NotchShape indexes CollarShawlNotchBtns instead of
                ' CollarNotchBtns, and ShawlType selects the shawl variant.
                If Not CollarShawlBtns(udtStyle.ShawlType) Is Nothing Then CollarShawlBtns(udtStyle.ShawlType).Checked = True
                If Not CollarShawlNotchBtns(udtStyle.NotchShape) Is Nothing Then CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
            End If

            'pockets
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' The pocket combos are addressed by slots 1 to 8, and the element at index 0 is not
            ' touched. Each SelectedIndex is assigned directly from the stored value, with no null
            ' or range guard.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' Per-slot pocket heights and widths use the same dUnits scaling and RoundUnits
            ' rounding as the other lengths.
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

            ' Because And does not short-circuit, SleeveBtns is indexed even when SleeveStyle is
            ' 0. A style of 0 still checks no sleeve button, because the first test fails.
            If udtStyle.SleeveStyle > 0 And SleeveBtns(udtStyle.SleeveStyle) IsNot Nothing Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
            ' The remaining sleeve groups have no zero test, so value 0 checks button 0 whenever
            ' it exists.
            If SleeveSeamBtns(udtStyle.SleeveSeam) IsNot Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If SleeveHemShapeBtns(udtStyle.SleeveHemShape) IsNot Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If SleeveRaglanBtns(udtStyle.RaglanStyle) IsNot Nothing Then SleeveRaglanBtns(udtStyle.RaglanStyle).Checked = True
            If SleeveCuffBtns(udtStyle.SleeveCuff) IsNot Nothing Then SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            If SleevePlacketBtns(udtStyle.SleevePlacket) IsNot Nothing Then SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
            If SleeveLengthBtns(udtStyle.SleeveLenOption) IsNot Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If SleeveGodetBtns(udtStyle.SleeveGodetStyle) IsNot Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True

            ' These refreshes run only after every field and option button above has been set, and
            ' while gbLoadStyle is still True.
            SetComboShoulderPoint()
            SetComboNeckPoint()
            SetComboNeckSplit()

            EnablePocketSettings()
            ' SetStyleOptions is called with "Style" as the last step before the flag drops, so it
            ' also runs under the loading flag.
            SetStyleOptions("Style")
            gbLoadStyle = False
        Catch ex As Exception
            ' The method name comes from reflection at run time, so the error report names this
            ' routine.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            gbLoadStyle = False
            ' Controls filled before the failing line keep their new values; nothing is rolled
            ' back.
            GeneralError(ThisMethod, ex)
        End Try
    End Sub

End Module
