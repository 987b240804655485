' Fills the skirt and accessory editing controls from the style, setting and accessory records
' held in module-level state. Each stored measurement is multiplied by udtGlobal.dUnits and
' rounded to udtGlobal.RoundUnits decimal places before its text is written into a DevExpress
' TextEdit. Each stored option index picks which button in a button array to check. Both loaders
' set gbLoadStyle to True while they run and finish with SetStyleOptions("Style"). Any exception
' clears the flag and is passed to GeneralError with the method's name instead of being rethrown.
Imports System.Reflection
Imports DevExpress.XtraEditors

Partial Module modLoadControls
    ''' <summary>
    ''' Pushes every skirt value from udtSetting and udtStyle into the form in one pass: spinners,
    ''' check boxes, option buttons, the eight pocket slots and belt loops. Only then does it call
    ''' the enabling methods and SetStyleOptions, so those calls run after every value has been
    ''' written. Because one Try covers the whole body, a throw partway through leaves the later
    ''' controls holding their previous contents.
    ''' </summary>
    Friend Sub LoadSkirtControls()
        Try

            ' gbLoadStyle stays True for the whole load and is set back to False after the last
            ' step succeeds, or in the Catch if any step throws.
            gbLoadStyle = True

            'set default spinners
            CType(cmbSeams, TextEdit).Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Every measurement spinner follows the same conversion: stored value times dUnits,
            ' rounded by Math.Round to RoundUnits decimals. For example, HemWidth 1.5 with dUnits
            ' 2.54 and RoundUnits 1 gives 3.81, which is shown as 3.8. Math.Round uses
            ' round-half-to-even by default, so an exact midpoint goes to the even digit.
            CType(cmbHemWidth, TextEdit).Text = (Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbFacings, TextEdit).Text = (Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbHipDepth, TextEdit).Text = (Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' FlareDepth uses CInt instead of Math.Round, so it is always shown as a whole number.
            ' For example, 1.1 times 2.54 is 2.794, shown as 3. CInt also rounds halves to even,
            ' so 2.5 becomes 2, and a result outside the Integer range throws and ends up in the
            ' Catch.
            CType(cmbFlareDepth, TextEdit).Text = (CInt(udtSetting.FlareDepth * udtGlobal.dUnits)).ToString
            'set default check boxes
            chkCfBoxPleat.Checked = udtStyle.CFBoxPleat
            ' The check boxes take the Boolean style flags as they are, with no unit conversion.
            chkCbBoxPleat.Checked = udtStyle.CbBoxPleat
            chkFKickPleat.Checked = udtStyle.FKickPleat
            chkBKickPleat.Checked = udtStyle.BKickPleat
            chkSfBoxPleat.Checked = udtStyle.SsBoxPleat
            CType(cmbKickPleat, TextEdit).Text = (Math.Round(udtSetting.KickPleatHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbLYokeDepth, TextEdit).Text = (Math.Round(udtSetting.LYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbSsMove, TextEdit).Text = (Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbCfDrop, TextEdit).Text = (Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbCbDrop, TextEdit).Text = (Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbSsDrop, TextEdit).Text = (Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbLowWaist, TextEdit).Text = (Math.Round(udtSetting.LowWaist * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Like FlareDepth, finished length and hem flare go through CInt, so these three
            ' spinners never show decimals, whatever RoundUnits is.
            CType(cmbLength, TextEdit).Text = (CInt(udtSetting.FinLength * udtGlobal.dUnits)).ToString
            CType(cmbWaistband, TextEdit).Text = (Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbButton, TextEdit).Text = (Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbFlare, TextEdit).Text = (CInt(udtSetting.HemFlare * udtGlobal.dUnits)).ToString
            CType(cmbPleatWidth, TextEdit).Text = (Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The number of pleats is a count rather than a length, so it is written without the
            ' unit factor or any rounding.
            CType(cmbNumPleats, TextEdit).Text = udtStyle.NumPleats.ToString
            CType(cmbGodetHeight, TextEdit).Text = (Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbGodetWidth, TextEdit).Text = (Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbRuffleWidth, TextEdit).Text = (Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbRuffleGathers, TextEdit).Text = (Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbFHemDepth, TextEdit).Text = (Math.Round(udtSetting.FrontHemDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbFLDartLength, TextEdit).Text = (Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbBLDartLength, TextEdit).Text = (Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbFDartPosition, TextEdit).Text = (Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbBDartPosition, TextEdit).Text = (Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbWaistEase, TextEdit).Text = (Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbHipEase, TextEdit).Text = (Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbLPocketHeight, TextEdit).Text = (Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbLPocketWidth, TextEdit).Text = (Math.Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPktOpen, TextEdit).Text = (Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPktDepth, TextEdit).Text = (Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPktBag, TextEdit).Text = (Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

            'set default options
            If StyleBtns(udtStyle.LStyle) IsNot Nothing Then StyleBtns(udtStyle.LStyle).Checked = True
            ' The style value is used directly as an index into its button array. The IsNot
            ' Nothing test skips slots that hold no button. An index beyond the array bounds still
            ' throws, and the remaining controls are then left unloaded.
            If WaistBtns(udtStyle.LWaist) IsNot Nothing Then WaistBtns(udtStyle.LWaist).Checked = True
            If LClosureBtns(udtStyle.LClosure) IsNot Nothing Then LClosureBtns(udtStyle.LClosure).Checked = True
            If InsetBtns(udtStyle.InsetPleats) IsNot Nothing Then InsetBtns(udtStyle.InsetPleats).Checked = True
            If SkirtYokeBtns(udtStyle.LYoke) IsNot Nothing Then SkirtYokeBtns(udtStyle.LYoke).Checked = True
            If SkirtLengthBtns(udtStyle.SkirtLenOption) IsNot Nothing Then SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True
            If HemSweepBtns(udtStyle.HemlineSweep) IsNot Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            If HemBtns(udtStyle.HemlineTreatment) IsNot Nothing Then HemBtns(udtStyle.HemlineTreatment).Checked = True
            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If TierBtns(udtStyle.NumTiers) IsNot Nothing Then TierBtns(udtStyle.NumTiers).Checked = True
            If GoreBtns(udtStyle.NumGores) IsNot Nothing Then GoreBtns(udtStyle.NumGores).Checked = True
            If WrapShapeBtns(udtStyle.SkirtWrapShape) IsNot Nothing Then WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
            If SkirtFlounceBtns(udtStyle.SkirtFlounce) IsNot Nothing Then SkirtFlounceBtns(udtStyle.SkirtFlounce).Checked = True
            If HemShapeBtns(udtStyle.HemShape) IsNot Nothing Then HemShapeBtns(udtStyle.HemShape).Checked = True
            If FWaistDartBtns(udtStyle.NumFWaistDarts) IsNot Nothing Then FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
            If BWaistDartBtns(udtStyle.NumBWaistDarts) IsNot Nothing Then BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True

            ' Pocket slots are addressed 1 through 8 in cmbPocket, cmbPocketHeight and
            ' cmbPocketWidth. Each stored pocket choice becomes the combo's SelectedIndex
            ' unchanged, so a stored 0 selects the first list entry.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' Pocket heights and widths use the same unit conversion and rounding as the spinners
            ' above.
            CType(cmbPocketHeight(1), TextEdit).Text = (Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(2), TextEdit).Text = (Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(3), TextEdit).Text = (Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(4), TextEdit).Text = (Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(5), TextEdit).Text = (Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(6), TextEdit).Text = (Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(7), TextEdit).Text = (Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(8), TextEdit).Text = (Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

            CType(cmbPocketWidth(1), TextEdit).Text = (Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(2), TextEdit).Text = (Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(3), TextEdit).Text = (Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(4), TextEdit).Text = (Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(5), TextEdit).Text = (Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(6), TextEdit).Text = (Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(7), TextEdit).Text = (Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(8), TextEdit).Text = (Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

            ' This is the only control in the method that is tested for Nothing before use.
            ' Without it, the belt-loop flag is simply not shown.
            If chkBeltLoops IsNot Nothing Then chkBeltLoops.Checked = udtStyle.BeltLoops

            ' These two calls come after every pocket choice and size has been written.
            EnablePocketSettings()
            EnableLowerPockets()

            ' Called last, while gbLoadStyle is still True.
            SetStyleOptions("Style")

            ' The flag is cleared only once every step, including SetStyleOptions, has finished
            ' without throwing.
            gbLoadStyle = False

        Catch ex As Exception
            ' The flag is cleared before the error is reported, so a failed load does not leave
            ' gbLoadStyle set.
            gbLoadStyle = False
            ' Reflection gives the running method's name, here LoadSkirtControls, so GeneralError
            ' can report where the failure happened.
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the seam allowance and the accessory dimensions from udtAccess. It checks the style
    ''' button chosen by udtStyle.UStyle and loads only pocket slots 1 and 5. Unlike the skirt
    ''' loader, it enables pocket size controls itself instead of calling the enabling methods.
    ''' </summary>
    Friend Sub LoadAccessoriesControls()
        Try

            ' The flag is raised the same way as in LoadSkirtControls and is cleared when the load
            ' ends, in the Catch too.
            gbLoadStyle = True

            'set default spinners
            CType(cmbSeams, TextEdit).Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The accessory dimensions come from udtAccess, not udtSetting, but use the same
            ' conversion: value times dUnits, rounded to RoundUnits decimals.
            CType(cmbALength, TextEdit).Text = (Math.Round(udtAccess.Length * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbAWidth, TextEdit).Text = (Math.Round(udtAccess.Width * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbAHeight, TextEdit).Text = (Math.Round(udtAccess.Height * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbADepth, TextEdit).Text = (Math.Round(udtAccess.Depth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbACircum, TextEdit).Text = (Math.Round(udtAccess.Circum * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbOpenHeight, TextEdit).Text = (Math.Round(udtAccess.OpenHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbOpenWidth, TextEdit).Text = (Math.Round(udtAccess.OpenWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

            'set default options
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True

            'Uniform Mods
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            ' Only slots 1 and 5 are touched here. The other pocket combos and size boxes keep
            ' whatever they already held.
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            CType(cmbPocketHeight(1), TextEdit).Text = (Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(5), TextEdit).Text = (Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(1), TextEdit).Text = (Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(5), TextEdit).Text = (Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Slot 1's height and width are written a second time, from UPocketHeight and
            ' UPocketWidth. Because the later write wins, these are the values left in slot 1's
            ' controls.
            CType(cmbPocketHeight(1), TextEdit).Text = (Math.Round(udtSetting.UPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(1), TextEdit).Text = (Math.Round(udtSetting.UPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' The size boxes for slot 1 are enabled only when a pocket is chosen, meaning an index
            ' above 0. Nothing here disables them, so with 0 they keep their existing Enabled
            ' state. Slot 5 below works the same way.
            If udtStyle.Pocket1 > 0 Then
                cmbPocketHeight(1).Enabled = True
                cmbPocketWidth(1).Enabled = True
            End If
            If udtStyle.Pocket5 > 0 Then
                cmbPocketHeight(5).Enabled = True
                cmbPocketWidth(5).Enabled = True
            End If
            ' As in the skirt loader, option refresh runs last, while the flag is still True.
            SetStyleOptions("Style")

            gbLoadStyle = False

        Catch ex As Exception
            ' Clears the flag on failure, then reports under the name LoadAccessoriesControls.
            gbLoadStyle = False
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
