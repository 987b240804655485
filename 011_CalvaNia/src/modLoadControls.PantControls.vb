' Fills the pant-style page of the form from the stored settings and style choices. Each
' measurement in udtSetting is multiplied by udtGlobal.dUnits and put into its text box or combo
' box. Each index in udtStyle picks the button to check in its array, or the item to select in its
' combo box. Once every control is filled, EnablePocketSettings, EnableLowerPockets and
' SetStyleOptions("Style") run while gbLoadStyle is still True. The flag is cleared on both the
' normal and the error path.
Partial Module modLoadControls

    ''' <summary>
    ''' Reads udtSetting, udtStyle and udtGlobal and writes only to controls and gbLoadStyle. It
    ''' returns nothing, and failures are passed to GeneralError rather than thrown.
    ''' </summary>
    Friend Sub LoadPantControls()
        ' A failure stops the remaining steps, but any controls filled before it keep their new
        ' values.
        Try

            ' Stays set while every control below is filled and is cleared after
            ' SetStyleOptions has run, or when any step fails.
            gbLoadStyle = True

            'General settings
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString

            ' Like the front crotch height above, the four crotch offsets are written as stored,
            ' with no dUnits scaling and no rounding.
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString

            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString

            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString

            ' Each scaled value is rounded to udtGlobal.RoundUnits decimals with Math.Round's
            ' default midpoint-to-even rule. For example, 1.5 * 2.54 = 3.81 becomes "3.8" when
            ' RoundUnits is 1, and 1.25 with RoundUnits 1 becomes 1.2, not 1.3.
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

            cmbFacings.Text = Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Length, hem circumference and flare go through CInt instead of Math.Round, so they
            ' always show whole numbers, whatever RoundUnits is. CInt also rounds halves to even:
            ' 40.5 becomes 40 and 41.5 becomes 42.
            cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString

            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString

            cmbWaistband.Text = Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPantFlare.Text = CInt(udtSetting.PantFlare * udtGlobal.dUnits).ToString

            cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbKneeDepth.Text = Math.Round(udtSetting.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbKneeWidth.Text = Math.Round(udtSetting.KneeCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbLYokeDepth.Text = Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbBDartPosition.Text = Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPleatWidth.Text = Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbLPocketHeight.Text = Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbLPocketWidth.Text = Math.Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPktOpen.Text = Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPktDepth.Text = Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPktBag.Text = Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'General Styles
            If StyleBtns(udtStyle.LStyle) IsNot Nothing Then
                ' The style value is used directly as the array index. An empty slot is skipped.
                ' An index past the end of the array throws, which jumps to Catch and leaves the
                ' later controls unfilled.
                StyleBtns(udtStyle.LStyle).Checked = True
            End If

            If WaistBtns(udtStyle.LWaist) IsNot Nothing Then
                ' The same index-and-check pattern repeats for each group below, each with its own
                ' button array and udtStyle field.
                WaistBtns(udtStyle.LWaist).Checked = True
            End If

            If LClosureBtns(udtStyle.LClosure) IsNot Nothing Then
                LClosureBtns(udtStyle.LClosure).Checked = True
            End If

            If CrotchCutBtns(udtStyle.CrotchCut) IsNot Nothing Then
                CrotchCutBtns(udtStyle.CrotchCut).Checked = True
            End If

            If LDartBtns(udtStyle.LDarts) IsNot Nothing Then
                LDartBtns(udtStyle.LDarts).Checked = True
            End If

            If FWaistDartBtns(udtStyle.NumFWaistDarts) IsNot Nothing Then
                ' The dart arrays are indexed by the number of darts itself, so that count must
                ' stay within the array's bounds.
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
            End If

            If BWaistDartBtns(udtStyle.NumBWaistDarts) IsNot Nothing Then
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            End If

            If PantLegStyleBtns(udtStyle.PantLegStyle) IsNot Nothing Then
                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End If

            If HemBtns(udtStyle.PantsHemline) IsNot Nothing Then
                HemBtns(udtStyle.PantsHemline).Checked = True
            End If

            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then
                GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            End If

            If PantLengthBtns(udtStyle.PantLenOption) IsNot Nothing Then
                PantLengthBtns(udtStyle.PantLenOption).Checked = True
            End If

            If LPockets(udtStyle.LPocket) IsNot Nothing Then
                LPockets(udtStyle.LPocket).Checked = True
            End If

            ' Pocket slots 1 to 8 map one-to-one onto Pocket1 to Pocket8, and index 0 is not
            ' touched here. A ComboBox throws if SelectedIndex is below -1 or at or beyond its
            ' item count, so each stored value must fit that combo's list.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' Each slot's height is scaled and rounded the same way as the general measurements.
            cmbPocketHeight(1).Text = Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(2).Text = Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(3).Text = Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(4).Text = Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(5).Text = Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(6).Text = Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(7).Text = Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketHeight(8).Text = Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Widths follow the same slot numbering as the heights, so PktWidth3 belongs to the
            ' same pocket as PktHeight3 and cmbPocket(3).
            cmbPocketWidth(1).Text = Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(2).Text = Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(3).Text = Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(4).Text = Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(5).Text = Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(6).Text = Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(7).Text = Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(8).Text = Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Unlike the button arrays, these check boxes are tested for Nothing before use, so a
            ' missing check box is skipped instead of raising an error.
            If chkWildCut IsNot Nothing Then
                chkWildCut.Checked = udtStyle.WildCut
            End If

            If chkBeltLoops IsNot Nothing Then
                chkBeltLoops.Checked = udtStyle.BeltLoops
            End If

            If chkSkortPanel IsNot Nothing Then
                chkSkortPanel.Checked = udtStyle.SkortPanel
            End If

            'Sets pocket options and lower pockets seperately
            EnablePocketSettings()

            ' These calls come after every value and button has been set, so they work from the
            ' loaded state and not from what the form showed before.
            EnableLowerPockets()

            ' This runs while gbLoadStyle is still True, so anything it triggers can see that a
            ' load is in progress.
            SetStyleOptions("Style")

            ' The flag is cleared only after SetStyleOptions returns, which keeps the whole
            ' refresh inside the load window.
            gbLoadStyle = False
        Catch ex As Exception
            ' Reflection gives the name of this method, LoadPantControls, which is passed to
            ' GeneralError to identify where the failure happened.
            Dim StrObjName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The flag is reset before the error is reported, so it does not stay True after a
            ' failed load, whatever GeneralError does.
            gbLoadStyle = False
            GeneralError(StrObjName, ex)
        End Try
    End Sub

End Module
