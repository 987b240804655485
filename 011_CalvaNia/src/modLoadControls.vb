' Copies the stored sloper style settings into the form controls when the slopers styling view is
' loaded. LoadSloperControls reads from udtSetting, udtMeas, udtStyle and udtGlobal, and writes
' into spin edits, combo boxes, radio-button arrays and a check box. It raises gbLoadStyle for the
' whole load and lowers it on both the normal path and the error path. After the values are in
' place, it calls the combo helpers and SetStyleOptions to finish the setup.
Partial Module modLoadControls

#Region "Slopers Styling"

    Friend Sub LoadSloperControls()
        ' loads the slopers style controls

        Try

            ' The flag stays True for every control write below and is cleared only at the end or
            ' in the Catch, so it is never left set once this routine returns.
            gbLoadStyle = True

            ' The neck, crotch and chest offsets go into the spin edits as raw stored numbers,
            ' with no unit scaling or rounding, unlike the combo values below.
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString
            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString


            ' Each combo shows the stored value times udtGlobal.dUnits, rounded to RoundUnits
            ' decimals. For example, with dUnits 2.54 and RoundUnits 1, a stored 0.5 shows as 1.27
            ' rounded to "1.3". Math.Round uses round-half-to-even by default, so exact midpoints
            ' go to the even digit.
            cmbBraSize.Text = Math.Round(udtSetting.BustCupAdj * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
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
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The two dart point combos read the bust measurements from udtMeas rather than from
            ' udtSetting.
            cmbDartPtVert.Text = Math.Round(udtMeas.BustDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartPtHorz.Text = Math.Round(udtMeas.BustPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckSplit.Text = Math.Round(udtSetting.NeckSplit * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBShoulderDartLen.Text = Math.Round(udtSetting.BShoulderDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBDartPosition.Text = Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbDartOverride.Text = Math.Round(udtSetting.DartOverride * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideWaistPoint.Text = Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideHipPoint.Text = Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The stored style numbers are used directly as indexes into the button arrays. Empty
            ' slots are skipped, so no button is checked for them. An index outside an array's
            ' bounds throws, and the Catch below handles it, which ends the load early.
            If IsNothing(StyleBtns(udtStyle.UStyle)) = False Then
                StyleBtns(udtStyle.UStyle).Checked = True
            End If
            If IsNothing(FWaistDartBtns(udtStyle.NumFWaistDarts)) = False Then
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
            End If
            If IsNothing(BWaistDartBtns(udtStyle.NumBWaistDarts)) = False Then
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            End If
            If IsNothing(UBDartBtns(udtStyle.BDarts)) = False Then
                UBDartBtns(udtStyle.BDarts).Checked = True
            End If
            ' The wild cut box is set only when the control exists.
            If IsNothing(chkWildCut) = False Then
                chkWildCut.Checked = udtStyle.WildCut
            End If


            ' These helpers run after all the text values have been written and while gbLoadStyle
            ' is still True.
            SetComboShoulderPoint()
            SetComboNeckPoint()
            SetComboNeckSplit()

            ' set the style options
            SetStyleOptions("Style")

            gbLoadStyle = False

        Catch ex As Exception
            ' The flag is reset before the error is reported, so a failed load does not leave the
            ' form in loading mode.
            gbLoadStyle = False
            ' The name of the current method is passed to GeneralError so that the report
            ' identifies where the failure happened.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
            Exit Sub
        End Try

    End Sub

#End Region

End Module
