' Fills the dress editing controls from the current settings, measurements and style records, then
' refreshes the dependent options. Length-type values are multiplied by udtGlobal.dUnits and
' rounded with Round from System.Math, which is imported here. Style choices check one button from
' an indexed array, picked by the stored code. gbLoadStyle is raised for the whole fill and
' lowered at the end, and the refresh helpers run only after every control holds its value. Any
' exception skips the rest of the fill and goes to GeneralError instead of reaching the caller.
Imports System.Math

Partial Module modLoadControls

    ''' <summary>
    ''' Takes no arguments: every value comes from the module-level records udtSetting, udtMeas,
    ''' udtStyle and udtGlobal plus gdCapDiff. Every target control is reached by name, so an
    ''' unguarded control that is Nothing throws and ends the fill in the Catch.
    ''' </summary>
    Friend Sub LoadDressControls()

        ' Steps run top to bottom with no per-control recovery. The first one that throws leaves
        ' every later control holding its previous value and skips the refresh calls at the end.
        Try

            ' Stays True while every control below is filled and while the refresh calls at the
            ' end run. It is set back to False by the last line of the Try, or in the Catch when
            ' any step throws.
            gbLoadStyle = True

            'General Setting Edit controls

            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            ' The neck and arm edits take the stored number as is, with no dUnits scaling or
            ' rounding, unlike the combo boxes from cmbBraSize on.
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' Each stored value is multiplied by dUnits and rounded to RoundUnits decimals before
            ' display; for example 1.5 with dUnits 2.54 and RoundUnits 1 gives about 3.81, shown
            ' as 3.8. Math.Round sends halves to the even digit, so 0.125 at two places shows
            ' 0.12. ToString uses the current culture's decimal separator.
            cmbBraSize.Text = Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSeams.Text = Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHemWidth.Text = Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFacings.Text = Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Both dart point positions come from the measurement record udtMeas, not from
            ' udtSetting, but are scaled and rounded the same way.
            cmbDartPtVert.Text = Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartPtHorz.Text = Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' CInt replaces Round here, so this shows a whole number whatever RoundUnits is. CInt
            ' also rounds halves to even, so 2.5 shows 2 and 3.5 shows 4. A product beyond the
            ' Integer range throws OverflowException into the Catch.
            cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString

            'pleats on style edit screen 

            chkCfBoxPleat.Checked = udtStyle.CFBoxPleat
            ' Pleat flags are Boolean style choices copied straight to the check boxes with no
            ' unit conversion.
            chkCbBoxPleat.Checked = udtStyle.CbBoxPleat
            chkFKickPleat.Checked = udtStyle.FKickPleat
            chkBKickPleat.Checked = udtStyle.BKickPleat
            chkSfBoxPleat.Checked = udtStyle.SsBoxPleat


            'general pattern options
            cmbKickPleat.Text = Round(udtSetting.KickPleatHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Kick pleat height and skirt yoke depth use the same dUnits scaling and rounding as
            ' the other length values.
            cmbLYokeDepth.Text = Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            '****************
            ' other unit variables

            cmbSleeveHemWidth.Text = Round(udtSetting.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveElbowCir.Text = Round(udtSetting.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveElbowDepth.Text = Round(udtSetting.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'lapel variables
            cmbLapelWidth.Text = Round(udtSetting.LapelWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLapelAngle.Text = Round(udtSetting.LapelAngle * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchPoint.Text = Round(udtSetting.NotchPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Neck, shoulder and yoke variables

            cmbFNeckDepth.Text = Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckSplit.Text = Round(udtSetting.NeckSplit * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbArmhole.Text = Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFYokeDepth.Text = Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBYokeDepth.Text = Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfExtension.Text = Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbExtension.Text = Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBShoulderDartLen.Text = Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderDartPos.Text = Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbShoulderHeight.Text = Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbBTorsoDartPosition.Text = Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The waist pleat check boxes sit among the length values, but like the pleat flags
            ' above they take Booleans from udtStyle unscaled.
            chkFWaistPleats.Checked = udtStyle.FWaistPleats
            chkBWaistPleats.Checked = udtStyle.BWaistPleats

            cmbFLDartLength.Text = Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBLDartLength.Text = Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbFUDartLength.Text = Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBUDartLength.Text = Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Ease variables

            cmbChestEase.Text = Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbDartOverride.Text = Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbSideArmPoint.Text = Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideWaistPoint.Text = Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideHipPoint.Text = Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbRaiseWaistline.Text = Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Blousing, like the flare depth, is shown as a whole number through CInt rather than
            ' rounded to RoundUnits.
            cmbBlousing.Text = CInt(udtSetting.Blousing * udtGlobal.dUnits).ToString

            'collar variables
            cmbCollarPoints.Text = Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollarSpread.Text = Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollar.Text = Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbNotchWidth.Text = Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchDepth.Text = Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The notch angle is shown exactly as stored, with neither dUnits scaling nor
            ' rounding.
            cmbNotchAngle.Text = udtSetting.NotchAngle.ToString
            cmbPeakDepth.Text = Round(udtSetting.PeakDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'sleeve variables

            cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffWidth.Text = Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffLength.Text = Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveHemCir.Text = Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCapHeight.Text = Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveGathers.Text = Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            cmbSleevePleatWidth.Text = Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The cap ease label shows gdCapDiff, a module-level value rather than a udtSetting
            ' field, so it reflects whatever that variable holds when this runs.
            lblCapEase.Text = Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Skirt Detail Control Variables
            cmbYokeGathers.Text = Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' These two check boxes are tested for Nothing first, so the fill goes on when they
            ' are absent; the other directly named controls have no such guard.
            If chkFYoke IsNot Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If chkBYoke IsNot Nothing Then chkBYoke.Checked = udtStyle.BYoke

            '****************
            'Style Buttons

            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then
                StyleBtns(udtStyle.UStyle).Checked = True
            End If

            ' Each button array is indexed by the stored style code, and the matching slot is
            ' checked. An empty slot is skipped by the IsNot Nothing test, but a code outside the
            ' array bounds throws IndexOutOfRangeException before the test finishes and ends the
            ' fill. Nothing here unchecks the other slots, so clearing them is left to the
            ' controls themselves.
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then _
                FNeckBtns(udtStyle.FNeckline).Checked = True

            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then _
                BNeckBtns(udtStyle.BNeckline).Checked = True

            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then _
                WaistFitBtns(udtStyle.WaistFit).Checked = True

            ' Closure codes above 8 fall back to slot 0, which is checked without a Nothing test;
            ' for example UClosure 9 checks UClosureBtns(0), while 8 checks UClosureBtns(8) if
            ' present. A negative code passes this test and indexes the array directly.
            If udtStyle.UClosure > 8 Then
                UClosureBtns(0).Checked = True
            Else
                If UClosureBtns(udtStyle.UClosure) IsNot Nothing Then _
                    UClosureBtns(udtStyle.UClosure).Checked = True
            End If

            If BClosureBtns(udtStyle.BClosure) IsNot Nothing Then _
                BClosureBtns(udtStyle.BClosure).Checked = True

            If YokeStyleBtns(udtStyle.YokeStyle) IsNot Nothing Then _
                YokeStyleBtns(udtStyle.YokeStyle).Checked = True

            If YokeSeamBtns(udtStyle.YokeSeam) IsNot Nothing Then _
                YokeSeamBtns(udtStyle.YokeSeam).Checked = True

            If SkirtLengthBtns(udtStyle.SkirtLenOption) IsNot Nothing Then _
                SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True

            If ULengthBtns(udtStyle.ULength) IsNot Nothing Then _
                ULengthBtns(udtStyle.ULength).Checked = True

            ' Tier and gore counts index their arrays directly, so a stored count of 3 checks slot
            ' 3.
            If TierBtns(udtStyle.NumTiers) IsNot Nothing Then _
                TierBtns(udtStyle.NumTiers).Checked = True

            If GoreBtns(udtStyle.NumGores) IsNot Nothing Then _
                GoreBtns(udtStyle.NumGores).Checked = True

            If WrapShapeBtns(udtStyle.SkirtWrapShape) IsNot Nothing Then _
                WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True

            If SkirtFlounceBtns(udtStyle.SkirtFlounce) IsNot Nothing Then _
                SkirtFlounceBtns(udtStyle.SkirtFlounce).Checked = True

            If UFDartBtns(udtStyle.FDarts) IsNot Nothing Then _
                UFDartBtns(udtStyle.FDarts).Checked = True

            If UBDartBtns(udtStyle.BDarts) IsNot Nothing Then _
                UBDartBtns(udtStyle.BDarts).Checked = True

            If FTorsoDartBtns(udtStyle.NumFTorsoDarts) IsNot Nothing Then _
                FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True

            If BTorsoDartBtns(udtStyle.NumBTorsoDarts) IsNot Nothing Then _
                BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True

            If FWaistDartBtns(udtStyle.NumFWaistDarts) IsNot Nothing Then _
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True

            If BWaistDartBtns(udtStyle.NumBWaistDarts) IsNot Nothing Then _
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True

            'skirt

            If HemShapeBtns(udtStyle.HemShape) IsNot Nothing Then _
                HemShapeBtns(udtStyle.HemShape).Checked = True

            ' Godet, midriff, kimono and dart-shape groups likewise check only the slot named by
            ' their code.
            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then _
                GodetStyleBtns(udtStyle.GodetStyle).Checked = True

            If MidriffBtns(udtStyle.MidriffStyle) IsNot Nothing Then _
                MidriffBtns(udtStyle.MidriffStyle).Checked = True

            If KimonoStyleBtns(udtStyle.KimonoStyle) IsNot Nothing Then _
                KimonoStyleBtns(udtStyle.KimonoStyle).Checked = True

            If FDartStyleBtns(udtStyle.FDartShape) IsNot Nothing Then _
                FDartStyleBtns(udtStyle.FDartShape).Checked = True

            If BDartStyleBtns(udtStyle.BDartShape) IsNot Nothing Then _
                BDartStyleBtns(udtStyle.BDartShape).Checked = True

            'Collar
            If CollarBtns(udtStyle.CollarStyle) IsNot Nothing Then
                ' The collar and lapel groups use block If statements but keep the same guard and
                ' indexing.
                CollarBtns(udtStyle.CollarStyle).Checked = True
            End If

            If CollarStyleBtns(udtStyle.CollarStyleLine) IsNot Nothing Then
                CollarStyleBtns(udtStyle.CollarStyleLine).Checked = True
            End If

            If CollarRollBtns(udtStyle.CollarRollType) IsNot Nothing Then
                CollarRollBtns(udtStyle.CollarRollType).Checked = True
            End If

            If LapelBtns(udtStyle.LapelStyle) IsNot Nothing Then
                LapelBtns(udtStyle.LapelStyle).Checked = True
            End If

            If LapelShapeBtns(udtStyle.LapelShape) IsNot Nothing Then
                LapelShapeBtns(udtStyle.LapelShape).Checked = True
            End If
            ' Notch and shawl buttons are set only for neckline codes 11 and 12. NotchShape
            ' indexes CollarNotchBtns for 11 and CollarShawlNotchBtns for 12, and for any other
            ' neckline both groups keep whatever they showed before.
            If udtStyle.FNeckline = 11 Then '  notched
                If CollarNotchBtns(udtStyle.NotchShape) IsNot Nothing Then
                    CollarNotchBtns(udtStyle.NotchShape).Checked = True
                End If
            ElseIf udtStyle.FNeckline = 12 Then  ' open shawl
                If CollarShawlBtns(udtStyle.ShawlType) IsNot Nothing Then
                    CollarShawlBtns(udtStyle.ShawlType).Checked = True
                End If
                If CollarShawlNotchBtns(udtStyle.NotchShape) IsNot Nothing Then
                    CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
                End If
            End If

            '****************
            'Combo and text boxes

            If LPockets(udtStyle.LPocket) IsNot Nothing Then
                LPockets(udtStyle.LPocket).Checked = True
            End If

            ' The pocket combos use slots 1 to 8 of cmbPocket and leave slot 0 untouched. Setting
            ' SelectedIndex to -1 clears the selection, while a value below -1, or at or past the
            ' item count, makes the combo throw ArgumentOutOfRangeException.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' Heights and widths for the same eight pockets use indexes 1 to 8 and the usual
            ' dUnits scaling and rounding.
            cmbPocketHeight(1).Text = Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(2).Text = Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(3).Text = Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(4).Text = Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(5).Text = Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(6).Text = Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(7).Text = Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(8).Text = Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPocketWidth(1).Text = Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(2).Text = Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(3).Text = Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(4).Text = Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(5).Text = Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(6).Text = Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(7).Text = Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(8).Text = Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString


            ' Unlike the other groups, sleeve style 0 is never checked here: the extra test leaves
            ' all sleeve buttons as they were when SleeveStyle is 0. Both conditions are
            ' evaluated, so the array is still indexed when the code is 0.
            If SleeveBtns(udtStyle.SleeveStyle) IsNot Nothing And udtStyle.SleeveStyle > 0 Then
                SleeveBtns(udtStyle.SleeveStyle).Checked = True
            End If

            If SleeveSeamBtns(udtStyle.SleeveSeam) IsNot Nothing Then
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If

            If SleeveHemShapeBtns(udtStyle.SleeveHemShape) IsNot Nothing Then _
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True

            If SleeveRaglanBtns(udtStyle.RaglanStyle) IsNot Nothing Then _
                SleeveRaglanBtns(udtStyle.RaglanStyle).Checked = True

            If SleeveCuffBtns(udtStyle.SleeveCuff) IsNot Nothing Then _
                SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True

            If SleevePlacketBtns(udtStyle.SleevePlacket) IsNot Nothing Then _
                SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True

            If SleeveLengthBtns(udtStyle.SleeveLenOption) IsNot Nothing Then _
                SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True

            If SleeveGodetBtns(udtStyle.SleeveGodetStyle) IsNot Nothing Then _
                SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True

            ' Finished length and hem flare go through CInt and show whole numbers, while the
            ' button width between them keeps RoundUnits decimals.
            cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
            cmbButton.Text = Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

            cmbPleatWidth.Text = Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The pleat count is a plain number from udtStyle and is not scaled.
            cmbNumPleats.Text = udtStyle.NumPleats.ToString
            cmbGodetHeight.Text = Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbGodetWidth.Text = Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbRuffleWidth.Text = Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleGathers.Text = Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbFHemDepth.Text = Round(udtSetting.FrontHemDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLPocketHeight.Text = Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLPocketWidth.Text = Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Pocket opening, depth and bag depth are single settings, separate from the eight
            ' indexed pockets above.
            cmbPktOpen.Text = Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktDepth.Text = Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktBag.Text = Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbYokeGathers.Text = Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The skirt, inset, yoke and hem groups follow the same checked-slot pattern, indexed
            ' by udtStyle codes.
            If DressSkirtBtns(udtStyle.LStyle) IsNot Nothing Then _
                DressSkirtBtns(udtStyle.LStyle).Checked = True

            If InsetBtns(udtStyle.InsetPleats) IsNot Nothing Then _
                InsetBtns(udtStyle.InsetPleats).Checked = True

            If SkirtYokeBtns(udtStyle.LYoke) IsNot Nothing Then _
                SkirtYokeBtns(udtStyle.LYoke).Checked = True

            If HemSweepBtns(udtStyle.HemlineSweep) IsNot Nothing Then _
                HemSweepBtns(udtStyle.HemlineSweep).Checked = True

            If HemBtns(udtStyle.HemlineTreatment) IsNot Nothing Then _
                HemBtns(udtStyle.HemlineTreatment).Checked = True


            ' These refresh calls run only after every control holds its loaded value and while
            ' gbLoadStyle is still True, so anything they read from the controls sees the new
            ' values. SetStyleOptions receives the string key "Style".
            Call SetComboShoulderPoint()
            Call SetComboNeckPoint()
            Call SetComboNeckSplit()
            Call EnablePocketSettings()
            Call EnableLowerPockets()
            Call SetStyleOptions("Style")
            gbLoadStyle = False


        Catch ff As Exception
            gbLoadStyle = False
            ' The current method's name, here LoadDressControls, is passed with the exception to
            ' GeneralError. The Sub then returns normally, so the caller is not told that the fill
            ' stopped part way.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ff)
        End Try

    End Sub

End Module
