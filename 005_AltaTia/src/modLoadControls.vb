' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports DevExpress.XtraEditors
Imports System.Math
Imports System.Reflection

Partial Module modLoadControls

    Friend Sub LoadSloperControls()
        ' loads the slopers style controls

        Try

            ' Set before any control is written and held for the whole load, so anything that
            ' reads it sees a load in progress while the values below are assigned.
            gbLoadStyle = True

            ' These twelve take the stored setting as it is, with no unit conversion and no
            ' rounding, unlike the combo boxes below.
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


            ' Each length is scaled to the display unit, then rounded to RoundUnits decimals, e.g.
            ' 1.5 * 2.54 = 3.81, which shows as 3.8 with RoundUnits = 1. Math.Round sends
            ' midpoints to the even digit, and ToString uses the current culture's decimal
            ' separator.
            cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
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
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFDartPosition.Text = Math.Round(udtSetting.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBDartPosition.Text = Math.Round(udtSetting.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchEase.Text = Math.Round(udtSetting.CrotchEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The saved style number is used directly as the index. The check covers only an empty
            ' slot, not an index outside the range, and such an index ends in the Catch.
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
            ' WildCut is applied only when the check box exists, so the load goes on when it is
            ' absent.
            If IsNothing(chkWildCut) = False Then
                chkWildCut.Checked = udtStyle.WildCut
            End If


            ' The dependent lists are refreshed only after all values and options above are set.
            SetComboShoulderPoint()
            SetComboNeckPoint()
            SetComboNeckSplit()

            ' set the style options
            SetStyleOptions("Style")

            gbLoadStyle = False

        Catch ex As Exception
            gbLoadStyle = False
            ' Passes this method's name to the shared handler, so the error report names
            ' LoadSloperControls.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
            Exit Sub
        End Try

    End Sub

    '******************************************************************************
    ' Description: Initializes style general settings controls
    ' Parameters: none
    '
    ' Returns: none
    '******************************************************************************
    Friend Sub LoadBlouseControls()
        Try
            ' This flag is raised before any control is filled and cleared after
            ' SetStyleOptions returns or when loading fails. Code that checks gbLoadStyle can then tell loading apart
            ' from user edits.
            gbLoadStyle = True
            ' The screen's handlers skip while its lists are written, as during its Load.
            frmBlouses.bIsLoading = True

            ' These spin edits get the raw stored values, with no dUnits scaling or rounding,
            ' unlike the combo boxes below.
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' Stored sizes are multiplied by dUnits and rounded to RoundUnits decimals, with
            ' midpoints going to the even digit. Example: with dUnits 2 and RoundUnits 1, 1.26
            ' shows as 2.5 and 1.125 shows as 2.2. ToString uses the current culture's decimal
            ' separator.
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHemWidth.Text = Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFacings.Text = Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' CInt rounds to a whole number and ignores RoundUnits, using round-half-to-even. With
            ' dUnits 1, 2.5 shows as 2 and 3.5 as 4. A result outside the Integer range raises
            ' OverflowException, which the Catch block handles.
            cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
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
            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Cb is rounded to a whole number before FinLength is added, and the sum is rounded
            ' again after scaling. Example: Cb 15.6 becomes 16, plus FinLength 2.3 gives 18.3;
            ' with dUnits 1 the box shows 18.
            cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
            cmbBeltWidth.Text = Math.Round(udtSetting.BeltWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'yoke
            cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBYokeDepth.Text = Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'extension
            cmbCfExtension.Text = Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbExtension.Text = Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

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

            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'collars
            cmbCollarPoints.Text = Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchWidth.Text = Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' NotchAngle is shown as stored, without dUnits scaling or rounding.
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
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            cmbSleevePleatWidth.Text = Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The cap ease label shows gdCapDiff, a value held outside the style settings. It is
            ' scaled and rounded like the sizes.
            lblCapEase.Text = Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'attachments
            cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleGathers.Text = Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFHemDepth.Text = Math.Round(udtSetting.FrontHemDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbYokeGathers.Text = Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The yoke check boxes are tested for Nothing before use, so a form without them still
            ' loads.
            If chkFYoke IsNot Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If chkBYoke IsNot Nothing Then chkBYoke.Checked = udtStyle.BYoke

            ' Each option array is indexed by the stored style value. A Nothing entry means that
            ' value has no button, so nothing is checked. A value past the array bounds throws
            ' IndexOutOfRangeException, and the Catch block reports it.
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then FNeckBtns(udtStyle.FNeckline).Checked = True
            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then BNeckBtns(udtStyle.BNeckline).Checked = True
            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True

            ' Closure values above 8 fall back to the first button instead of indexing the array.
            ' Values from 0 to 8 index directly, and a negative value throws.
            If udtStyle.UClosure > 8 Then
                UClosureBtns(0).Checked = True
            Else
                If UClosureBtns(udtStyle.UClosure) IsNot Nothing Then UClosureBtns(udtStyle.UClosure).Checked = True
            End If
            If BClosureBtns(udtStyle.BClosure) IsNot Nothing Then BClosureBtns(udtStyle.BClosure).Checked = True
            If UFDartBtns(udtStyle.FDarts) IsNot Nothing Then UFDartBtns(udtStyle.FDarts).Checked = True
            If UBDartBtns(udtStyle.BDarts) IsNot Nothing Then UBDartBtns(udtStyle.BDarts).Checked = True

            If FTorsoDartBtns(udtStyle.NumFTorsoDarts) IsNot Nothing Then FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
            If BTorsoDartBtns(udtStyle.NumBTorsoDarts) IsNot Nothing Then BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True

            If HemShapeBtns(udtStyle.HemShape) IsNot Nothing Then HemShapeBtns(udtStyle.HemShape).Checked = True
            If HemBtns(udtStyle.HemlineTreatment) IsNot Nothing Then HemBtns(udtStyle.HemlineTreatment).Checked = True
            If HemSweepBtns(udtStyle.HemlineSweep) IsNot Nothing Then HemSweepBtns(udtStyle.HemlineSweep).Checked = True

            If GodetStyleBtns(udtStyle.GodetStyle) IsNot Nothing Then GodetStyleBtns(udtStyle.GodetStyle).Checked = True
            If MidriffBtns(udtStyle.MidriffStyle) IsNot Nothing Then MidriffBtns(udtStyle.MidriffStyle).Checked = True

            'kimono
            If KimonoStyleBtns(udtStyle.KimonoStyle) IsNot Nothing Then KimonoStyleBtns(udtStyle.KimonoStyle).Checked = True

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

            ' Only front necklines 11 and 12 touch the collar notch or shawl groups, and
            ' NotchShape feeds whichever group applies. For any other neckline these buttons keep
            ' their previous state.
            If udtStyle.FNeckline = 11 Then
                If CollarNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarNotchBtns(udtStyle.NotchShape).Checked = True
            ElseIf udtStyle.FNeckline = 12 Then

                If Not CollarShawlBtns(udtStyle.ShawlType) Is Nothing Then CollarShawlBtns(udtStyle.ShawlType).Checked = True
                If Not CollarShawlNotchBtns(udtStyle.NotchShape) Is Nothing Then CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
            End If

            'pockets
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' Pocket slots use indices 1 through 8, matching Pocket1 through Pocket8. Index 0 is
            ' not set here.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' Pocket heights and widths follow the same 1 through 8 numbering as the pocket type
            ' combos above.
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

            ' VB And does not short-circuit, so SleeveBtns is indexed even when SleeveStyle is 0
            ' or less. A style of 0 never checks a sleeve button, and a negative value throws
            ' before the test can fail.
            If udtStyle.SleeveStyle > 0 And SleeveBtns(udtStyle.SleeveStyle) IsNot Nothing Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
            If SleeveSeamBtns(udtStyle.SleeveSeam) IsNot Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If SleeveHemShapeBtns(udtStyle.SleeveHemShape) IsNot Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If SleeveRaglanBtns(udtStyle.RaglanStyle) IsNot Nothing Then SleeveRaglanBtns(udtStyle.RaglanStyle).Checked = True
            If SleeveCuffBtns(udtStyle.SleeveCuff) IsNot Nothing Then SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            If SleevePlacketBtns(udtStyle.SleevePlacket) IsNot Nothing Then SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
            If SleeveLengthBtns(udtStyle.SleeveLenOption) IsNot Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If SleeveGodetBtns(udtStyle.SleeveGodetStyle) IsNot Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True

            ' These run only after every size and option button above has been filled in.
            SetComboShoulderPoint()
            SetComboNeckPoint()
            SetComboNeckSplit()

            ' The pocket settings are refreshed after the pocket types, heights and widths are all
            ' loaded. SetStyleOptions still runs while gbLoadStyle is True.
            EnablePocketSettings()
            frmBlouses.bIsLoading = False
            SetStyleOptions("Style")
            gbLoadStyle = False
        Catch ex As Exception
            ' The exception goes to GeneralError with this method's name instead of being thrown
            ' to the caller.
            Dim ThisMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            gbLoadStyle = False
            GeneralError(ThisMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the current udtSetting, udtMeas and udtStyle values into the dress editing controls.
    ''' Nothing is written back to those structures here. Any exception is passed to GeneralError
    ''' and not rethrown, so the caller is never told a load stopped partway.
    ''' </summary>
    Friend Sub LoadDressControls()

        Try

            ' Stays True while every control below is filled and while the refresh calls at the
            ' end run. It is set back to False by the last line of the Try, or in the Catch when
            ' any step throws.
            gbLoadStyle = True
            ' The screen's handlers skip while its lists are written, as during its Load.
            frmDresses.bIsLoading = True

            'General Setting Edit controls

            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            ' These neck and armhole values go in as stored, with no unit conversion or rounding,
            ' unlike the measurement combos below.
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' Every measurement is stored in one scale and shown in the user's units. It is
            ' multiplied by dUnits, then rounded to RoundUnits decimal places. For example, 1.23
            ' with dUnits 2 and RoundUnits 1 gives 2.46, shown as "2.5". Math.Round sends exact
            ' midpoints to the even digit, so 0.125 at 2 places shows as "0.12".
            cmbSeams.Text = Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHemWidth.Text = Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFacings.Text = Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbHipDepth.Text = Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' CInt drops all decimals regardless of RoundUnits and also rounds midpoints to even:
            ' 2.5 shows as "2", 3.5 as "4". A product outside the Integer range throws
            ' OverflowException, which ends the load in the Catch.
            cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString

            'pleats on style edit screen 

            chkCfBoxPleat.Checked = udtStyle.CFBoxPleat
            chkCbBoxPleat.Checked = udtStyle.CbBoxPleat
            chkFKickPleat.Checked = udtStyle.FKickPleat
            chkBKickPleat.Checked = udtStyle.BKickPleat
            chkSfBoxPleat.Checked = udtStyle.SsBoxPleat


            'general pattern options
            cmbKickPleat.Text = Round(udtSetting.KickPleatHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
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
            cmbArmhole.Text = Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFYokeDepth.Text = Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBYokeDepth.Text = Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCfExtension.Text = Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbExtension.Text = Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderDartPos.Text = Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbShoulderHeight.Text = Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderLength.Text = Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbShoulderPoint.Text = Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbBTorsoDartPosition.Text = Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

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


            cmbSideArmPoint.Text = Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbRaiseWaistline.Text = Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Whole number through CInt, with the same rounding and overflow rule as
            ' cmbFlareDepth.
            cmbBlousing.Text = CInt(udtSetting.Blousing * udtGlobal.dUnits).ToString

            'collar variables
            cmbCollarPoints.Text = Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollarSpread.Text = Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollar.Text = Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbNotchWidth.Text = Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchDepth.Text = Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Shown as stored, with no dUnits scaling.
            cmbNotchAngle.Text = udtSetting.NotchAngle.ToString
            cmbPeakDepth.Text = Round(udtSetting.PeakDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'sleeve variables

            cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffWidth.Text = Round(udtSetting.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCuffLength.Text = Round(udtSetting.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveHemCir.Text = Round(udtSetting.SleeveHemCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveCapHeight.Text = Round(udtSetting.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbSleeveGathers.Text = Round(udtSetting.SleeveGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Whole number through CInt, like cmbFlareDepth.
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            cmbSleevePleatWidth.Text = Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Taken from the global gdCapDiff rather than udtSetting, so it shows whatever that
            ' value held when this load ran.
            lblCapEase.Text = Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Skirt Detail Control Variables
            cmbYokeGathers.Text = Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Only these two checkboxes are tested for Nothing. Every other control here is used
            ' directly.
            If chkFYoke IsNot Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If chkBYoke IsNot Nothing Then chkBYoke.Checked = udtStyle.BYoke

            '****************
            'Style Buttons

            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then
                StyleBtns(udtStyle.UStyle).Checked = True
            End If

            ' Each style value is used directly as an index into its button array. The IsNot
            ' Nothing test covers only empty slots. A value outside the array bounds throws
            ' IndexOutOfRangeException, which skips every later line, including the refresh calls.
            ' When a slot is empty, that group keeps its previous selection.
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then _
                FNeckBtns(udtStyle.FNeckline).Checked = True

            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then _
                BNeckBtns(udtStyle.BNeckline).Checked = True

            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then _
                WaistFitBtns(udtStyle.WaistFit).Checked = True

            ' Any closure value above 8 falls back to button 0, so values 0 to 8 are the only ones
            ' that select their own button. A negative value still indexes the array.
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
            ' Notch and shawl buttons are set only for front necklines 11 and 12. For any other
            ' neckline, those groups keep whatever was checked before.
            If udtStyle.FNeckline = 11 Then '  notched
                If CollarNotchBtns(udtStyle.NotchShape) IsNot Nothing Then
                    CollarNotchBtns(udtStyle.NotchShape).Checked = True
                End If
            ElseIf udtStyle.FNeckline = 12 Then  ' open shawl
                If CollarShawlBtns(udtStyle.ShawlType) IsNot Nothing Then
                    CollarShawlBtns(udtStyle.ShawlType).Checked = True
                End If
                ' The same NotchShape value drives both the notched-collar and shawl-notch groups.
                If CollarShawlNotchBtns(udtStyle.NotchShape) IsNot Nothing Then
                    CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
                End If
            End If

            '****************
            'Combo and text boxes

            If LPockets(udtStyle.LPocket) IsNot Nothing Then
                LPockets(udtStyle.LPocket).Checked = True
            End If

            ' Pocket values are list positions, not measurements, so they are not scaled. Slots 1
            ' to 8 are filled here, and element 0 of each pocket array is not touched.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' Pocket heights and widths use the same scale-and-round rule as the other
            ' measurements, slot for slot with cmbPocket.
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


            ' A sleeve style of 0 never checks a button, so the group keeps its earlier selection.
            ' And evaluates both operands, so SleeveBtns is indexed before the > 0 test is
            ' applied.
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

            ' Finished length and hem flare are whole numbers through CInt, so RoundUnits does not
            ' apply to them.
            cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
            cmbButton.Text = Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

            cmbPleatWidth.Text = Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' A count, shown as stored with no unit conversion.
            cmbNumPleats.Text = udtStyle.NumPleats.ToString
            cmbGodetHeight.Text = Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbGodetWidth.Text = Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbRuffleWidth.Text = Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbRuffleGathers.Text = Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbFHemDepth.Text = Round(udtSetting.FrontHemDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLPocketHeight.Text = Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbLPocketWidth.Text = Round(udtSetting.LPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbPktOpen.Text = Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktDepth.Text = Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPktBag.Text = Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbYokeGathers.Text = Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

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


            ' These run only after every control above has been filled, and while gbLoadStyle is
            ' still True. An exception earlier in the Try skips all of them.
            Call SetComboShoulderPoint()
            Call SetComboNeckPoint()
            Call SetComboNeckSplit()
            Call EnablePocketSettings()
            Call EnableLowerPockets()
            frmDresses.bIsLoading = False
            Call SetStyleOptions("Style")
            gbLoadStyle = False


        Catch ff As Exception
            gbLoadStyle = False
            ' Passes this method's own name to GeneralError so the report identifies where the
            ' load failed.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ff)
        End Try

    End Sub

    Friend Sub LoadJacketControls()
        Try

            ' This flag stays True while every control below is filled and through the Set and
            ' Enable calls, and it is lowered at the end or when the load fails. Code that reads gbLoadStyle during
            ' the load sees True.
            gbLoadStyle = True
            ' The screen's handlers skip while its lists are written, as during its Load.
            frmJackets.bIsLoading = True

            'Measurements
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            ' Like the line above, these neck and arm offsets are shown exactly as stored, without
            ' the unit factor or rounding.
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString

            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString

            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString

            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' Stored settings are multiplied by dUnits and rounded to RoundUnits decimal places
            ' for display. For example, with a factor of 2 and RoundUnits 1, a stored 1.26 gives
            ' 2.52 and shows as 2.5. Math.Round drops trailing zeros, so 3.0 shows as 3.

            'Bodice
            cmbButton.Text = Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbNeckWidth.Text = Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString


            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Length
            cmbLength.Text = (CInt(((CInt(udtMeas.Cb)) + (udtSetting.FinLength)) * udtGlobal.dUnits)).ToString

            ' Flare, like the length line above, is shown as a whole number and ignores
            ' RoundUnits. The length line also rounds Cb to a whole number before FinLength is
            ' added. CInt rounds halves to even, so Cb 15.5 becomes 16 and 2.5 becomes 2. For
            ' example, Cb 15.6 becomes 16, plus FinLength 1.3 gives 17.3, and times a factor of 2
            ' gives 34.6, shown as 35.
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

            cmbCfExtension.Text = Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCbExtension.Text = Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Back and Front
            'Shoulder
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
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' Flare depth is shown as a whole number in display units, so a scaled 3.4 shows as 3,
            ' whatever RoundUnits is.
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
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollarPoints.Text = Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            cmbNotchWidth.Text = Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The notch angle is shown as stored, with no unit factor or rounding.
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
            ' Sleeve flare is also shown as a whole number, the same as hem flare and flare depth.
            cmbSleeveFlare.Text = CInt(udtSetting.SleeveFlare * udtGlobal.dUnits).ToString
            cmbSleevePleatWidth.Text = Math.Round(udtSetting.SleevePleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Cap ease comes from the global gdCapDiff rather than from the saved settings, so it
            ' shows whatever value was last stored there.
            lblCapEase.Text = Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            'Yoke
            cmbYokeGathers.Text = Math.Round(udtSetting.YokeGathers * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' The yoke check boxes are only set when they exist.
            If chkFYoke IsNot Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If chkBYoke IsNot Nothing Then chkBYoke.Checked = udtStyle.BYoke

            'Select Jacket Radio buttons
            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            ' Each style value is used directly as an index into its button array. The IsNot
            ' Nothing test only skips slots that hold no button. An index outside the array
            ' throws, and the handler below ends the load there.
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then FNeckBtns(udtStyle.FNeckline).Checked = True
            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then BNeckBtns(udtStyle.BNeckline).Checked = True
            If YokeStyleBtns(udtStyle.YokeStyle) IsNot Nothing Then YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            If YokeSeamBtns(udtStyle.YokeSeam) IsNot Nothing Then YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            If WaistFitBtns(udtStyle.WaistFit) IsNot Nothing Then WaistFitBtns(udtStyle.WaistFit).Checked = True
            'Coding in a temporary test
            If udtStyle.UClosure > 8 Then
                ' Any UClosure above 8 selects button 0 instead. Values from 0 to 8 index the
                ' closure buttons directly.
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
            ' The notch shape goes to the notch group when FNeckline is 11 and to the shawl groups
            ' when it is 12. For any other neckline, all three groups keep their current
            ' selection.
            If udtStyle.FNeckline = 11 Then
                If CollarNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarNotchBtns(udtStyle.NotchShape).Checked = True
            ElseIf udtStyle.FNeckline = 12 Then
                If CollarShawlBtns(udtStyle.ShawlType) IsNot Nothing Then CollarShawlBtns(udtStyle.ShawlType).Checked = True
                If CollarShawlNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
            End If
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True


            ' SelectedIndex throws when the stored pocket value is outside -1 to Count-1. Slot 0
            ' of the pocket arrays is never touched here; slots 1 to 8 map to Pocket1 through
            ' Pocket8.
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

            ' A SleeveStyle of 0 never selects a sleeve button. And evaluates both sides, so the
            ' array is indexed even when the style is 0.
            If SleeveBtns(udtStyle.SleeveStyle) IsNot Nothing And udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
            If SleeveSeamBtns(udtStyle.SleeveSeam) IsNot Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If SleeveHemShapeBtns(udtStyle.SleeveHemShape) IsNot Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If SleeveRaglanBtns(udtStyle.RaglanStyle) IsNot Nothing Then SleeveRaglanBtns(udtStyle.RaglanStyle).Checked = True
            If SleeveCuffBtns(udtStyle.SleeveCuff) IsNot Nothing Then SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            If SleevePlacketBtns(udtStyle.SleevePlacket) IsNot Nothing Then SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
            If SleeveLengthBtns(udtStyle.SleeveLenOption) IsNot Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If SleeveGodetBtns(udtStyle.SleeveGodetStyle) IsNot Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True

            PeplumBtns(udtStyle.PeplumStyle).Checked = True


            ' These calls run after every value is loaded, so they work from the final style and
            ' setting values. They also run before gbLoadStyle is lowered.
            SetComboShoulderPoint()
            SetComboNeckPoint()
            SetComboNeckSplit()
            EnablePocketSettings()
            frmJackets.bIsLoading = False
            SetStyleOptions("Style")

            gbLoadStyle = False
        Catch ex As Exception
            ' A failure on any line above stops the load at that point. Controls already filled
            ' keep their new values, and later ones keep what they had. The error is passed on
            ' with this method's name.
            gbLoadStyle = False
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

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

            ' The flag goes up before any control is touched, so the Text, Checked and
            ' SelectedIndex changes below reach event code that checks gbLoadStyle while it is
            ' True.
            gbLoadStyle = True

            'Scale and load jumpsuit ease controls'
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString()
            ' The spin edits for neck, arm and crotch placement get the stored value as it is,
            ' with no scaling by dUnits and no rounding.
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString()

            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString()
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString()

            seFArmUpDown.Text = udtSetting.FChestLevel.ToString()
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString()

            seBArmUpDown.Text = udtSetting.BChestLevel.ToString()
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString()

            ' Scaled values are the stored value times dUnits, rounded to RoundUnits decimals. For
            ' example, 1.5 * 2.54 = 3.81 becomes 3.8 with one decimal. Math.Round defaults to
            ' banker's rounding, so 2.25 to one decimal gives 2.2.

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

            cmbArmhole.Text = Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbNeckPoint.Text = Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            ' Cb is rounded to a whole number by CInt before FinLength is added, and the scaled
            ' sum is rounded again. For example, Cb 15.5 becomes 16, plus 2 is 18, times 2.54 is
            ' 45.72, shown as 46. A result outside the Int32 range throws OverflowException, which
            ' ends up in the Catch.
            cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString()
            cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString()

            'Darts controls..#3/4
            cmbFYokeDepth.Text = Math.Round(udtSetting.FYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBYokeDepth.Text = Math.Round(udtSetting.BYokeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbShoulderDartPos.Text = Math.Round(udtSetting.ShoulderDartPos * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbShoulderHeight.Text = Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbShoulderLength.Text = Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbShoulderPoint.Text = Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbBTorsoDartPosition.Text = Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            ' The pleat check boxes take the style flags directly; no unit conversion applies.
            chkFWaistPleats.Checked = udtStyle.FWaistPleats
            chkBWaistPleats.Checked = udtStyle.BWaistPleats
            cmbFLDartLength.Text = Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBLDartLength.Text = Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbFUDartLength.Text = Math.Round(udtSetting.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbBUDartLength.Text = Math.Round(udtSetting.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbChestEase.Text = Math.Round(udtSetting.ChestEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbWaistEase.Text = Math.Round(udtSetting.WaistEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbHipEase.Text = Math.Round(udtSetting.HipEase * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            'Open shoulder..#4/4
            cmbSideArmPoint.Text = Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbRaiseWaistline.Text = Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()

            cmbCollarPoints.Text = Math.Round(udtSetting.CollarPoint * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbCollarSpread.Text = Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbCollar.Text = Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbNotchWidth.Text = Math.Round(udtSetting.NotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            cmbNotchDepth.Text = Math.Round(udtSetting.NotchDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
            ' NotchAngle is shown as stored, neither scaled nor rounded.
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

            ' The cap ease label shows gdCapDiff, a module-level value, and not a field of
            ' udtSetting.
            lblCapEase.Text = Math.Round(gdCapDiff * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString()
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
            ' Each style index picks an element of its button array. An empty slot leaves the
            ' earlier selection checked. An index past the array bounds throws
            ' IndexOutOfRangeException, which skips the rest of the load and goes to GeneralError.
            If FNeckBtns(udtStyle.FNeckline) IsNot Nothing Then FNeckBtns(udtStyle.FNeckline).Checked = True
            If BNeckBtns(udtStyle.BNeckline) IsNot Nothing Then BNeckBtns(udtStyle.BNeckline).Checked = True

            ' These check boxes are tested for Nothing themselves, unlike the arrays, whose
            ' elements are tested.
            If chkFYoke IsNot Nothing Then chkFYoke.Checked = udtStyle.FYoke
            If chkBYoke IsNot Nothing Then chkBYoke.Checked = udtStyle.BYoke

            If YokeStyleBtns(udtStyle.YokeStyle) IsNot Nothing Then YokeStyleBtns(udtStyle.YokeStyle).Checked = True
            If YokeSeamBtns(udtStyle.YokeSeam) IsNot Nothing Then YokeSeamBtns(udtStyle.YokeSeam).Checked = True
            ' Any closure value above 8 falls back to the first closure button instead of indexing
            ' the array.
            If udtStyle.UClosure > 8 Then
                UClosureBtns(0).Checked = True
            Else
                If UClosureBtns(udtStyle.UClosure) IsNot Nothing Then UClosureBtns(udtStyle.UClosure).Checked = True
            End If

            If BClosureBtns(udtStyle.BClosure) IsNot Nothing Then BClosureBtns(udtStyle.BClosure).Checked = True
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
            ' Only FNeckline 11 loads the notch shape into CollarNotchBtns. Only 12 loads the
            ' shawl type and its notch shape into the shawl groups. Any other neckline leaves both
            ' groups as they were.
            If udtStyle.FNeckline = 11 Then
                If CollarNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarNotchBtns(udtStyle.NotchShape).Checked = True
            ElseIf udtStyle.FNeckline = 12 Then
                If CollarShawlBtns(udtStyle.ShawlType) IsNot Nothing Then CollarShawlBtns(udtStyle.ShawlType).Checked = True
                If CollarShawlNotchBtns(udtStyle.NotchShape) IsNot Nothing Then CollarShawlNotchBtns(udtStyle.NotchShape).Checked = True
            End If
            If LPockets(udtStyle.LPocket) IsNot Nothing Then LPockets(udtStyle.LPocket).Checked = True
            ' The pocket combos are used from index 1 to 8, and element 0 is not touched here.
            ' Each stored pocket value is used directly as SelectedIndex, so it must fall inside
            ' that combo's item range.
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

            ' A SleeveStyle of 0 checks no sleeve button, so the sleeve selection already on the
            ' form stays as it is.
            If SleeveBtns(udtStyle.SleeveStyle) IsNot Nothing And udtStyle.SleeveStyle > 0 Then SleeveBtns(udtStyle.SleeveStyle).Checked = True
            If SleeveSeamBtns(udtStyle.SleeveSeam) IsNot Nothing Then SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            If SleeveHemShapeBtns(udtStyle.SleeveHemShape) IsNot Nothing Then SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            If SleeveRaglanBtns(udtStyle.RaglanStyle) IsNot Nothing Then SleeveRaglanBtns(udtStyle.RaglanStyle).Checked = True
            If SleeveCuffBtns(udtStyle.SleeveCuff) IsNot Nothing Then SleeveCuffBtns(udtStyle.SleeveCuff).Checked = True
            If SleevePlacketBtns(udtStyle.SleevePlacket) IsNot Nothing Then SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
            If SleeveLengthBtns(udtStyle.SleeveLenOption) IsNot Nothing Then SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
            If SleeveGodetBtns(udtStyle.SleeveGodetStyle) IsNot Nothing Then SleeveGodetBtns(udtStyle.SleeveGodetStyle).Checked = True
            If PantStyleBtns(udtStyle.LStyle) IsNot Nothing Then PantStyleBtns(udtStyle.LStyle).Checked = True
            If CrotchCutBtns(udtStyle.CrotchCut) IsNot Nothing Then CrotchCutBtns(udtStyle.CrotchCut).Checked = True
            If PantLegStyleBtns(udtStyle.PantLegStyle) IsNot Nothing Then PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            If HemBtns(udtStyle.PantsHemline) IsNot Nothing Then HemBtns(udtStyle.PantsHemline).Checked = True

            'Combo arrays (for big drop-down boxes)
            SetComboShoulderPoint()
            ' These combo refreshes run after every value and style button above is loaded, and
            ' while gbLoadStyle is still True.
            SetComboNeckPoint()
            SetComboNeckSplit()

            'Jumpsuit
            EnablePocketSettings()
            ' The pocket enabling runs after the pocket combos, heights and widths have been
            ' loaded.
            EnableLowerPockets()

            ' SetStyleOptions also runs while gbLoadStyle is still True.
            SetStyleOptions("Style")

            ' The flag is cleared here when every step above completes. The Catch path also
            ' resets it.
            gbLoadStyle = False
        Catch ex As Exception
            gbLoadStyle = False
            ' The method name reported is the current method's, so the error report names
            ' LoadJumpsuitControls. The exception is handled here and does not reach the caller.
            Dim stMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, ex)
        End Try

    End Sub

    Friend Sub LoadPantControls()
        Try

            ' Stays set while every control below is filled and is cleared after
            ' SetStyleOptions has run, or when any step fails.
            gbLoadStyle = True

            'General settings
            seFPantUpDown.Text = udtSetting.FCrotchHeight.ToString

            seFPantLeftRight.Text = udtSetting.FCrotchWidth.ToString

            seBPantUpDown.Text = udtSetting.BCrotchHeight.ToString

            seBPantLeftRight.Text = udtSetting.BCrotchWidth.ToString

            ' Stored values are multiplied by dUnits and rounded to RoundUnits decimals. With a
            ' factor of 2.54 and one decimal, 1.5 becomes 3.81 and shows as 3.8. Math.Round rounds
            ' halves to even, so 0.25 shows as 0.2.
            cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString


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

            ' CInt gives a whole number with no decimals, and it also rounds halves to even: 40.5
            ' shows as 40 and 41.5 as 42. A result too large for Integer throws and is reported by
            ' the catch below.
            cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString

            ' Whole numbers only, as for the length above.
            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString

            cmbWaistband.Text = Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' Whole numbers only, as for the length above.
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
                ' A Nothing entry for the saved choice leaves that group unticked instead of
                ' failing the whole load.
                StyleBtns(udtStyle.LStyle).Checked = True
            End If

            If WaistBtns(udtStyle.LWaist) IsNot Nothing Then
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

            ' Pocket slots are numbered 1 to 8. Unlike the option buttons, these combos have no
            ' Nothing check, so all eight must exist. Each saved index must also be valid for its
            ' list.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

            ' Pocket heights and widths get the same unit conversion and rounding as the general
            ' measurements.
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

            ' Each check box is set only when it exists, and otherwise the saved flag is ignored.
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

            EnableLowerPockets()

            ' Called last, after the pocket setup and before the flag is cleared.
            SetStyleOptions("Style")

            gbLoadStyle = False
        Catch ex As Exception
            ' The name of this method is passed to the error report, so a failure is logged as
            ' coming from LoadPantControls.
            Dim StrObjName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            gbLoadStyle = False
            GeneralError(StrObjName, ex)
        End Try
    End Sub

    Friend Sub LoadSkirtControls()
        Try

            ' gbLoadStyle stays True for the whole load and is set back to False after the last
            ' step succeeds, or in the Catch if any step throws.
            gbLoadStyle = True
            ' The screen's handlers skip while its lists are written, as during its Load.
            frmSkirts.bIsLoading = True

            'set default spinners
            CType(cmbSeams, TextEdit).Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbHemWidth, TextEdit).Text = (Math.Round(udtSetting.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbFacings, TextEdit).Text = (Math.Round(udtSetting.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbHipDepth, TextEdit).Text = (Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' CInt rounds to a whole display unit, and half values go to the even number. A depth
            ' of 25 with a dUnits of 2.54 gives 63.5, which shows as 64.
            CType(cmbFlareDepth, TextEdit).Text = (CInt(udtSetting.FlareDepth * udtGlobal.dUnits)).ToString
            'set default check boxes
            chkCfBoxPleat.Checked = udtStyle.CFBoxPleat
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
            ' Length is shown as a whole number, the same way as FlareDepth.
            CType(cmbSkirtLength, TextEdit).Text = (CInt(udtSetting.FinLength * udtGlobal.dUnits)).ToString
            CType(cmbWaistband, TextEdit).Text = (Math.Round(udtSetting.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbButton, TextEdit).Text = (Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Flare is shown as a whole number, the same way as FlareDepth.
            CType(cmbFlare, TextEdit).Text = (CInt(udtSetting.HemFlare * udtGlobal.dUnits)).ToString
            CType(cmbPleatWidth, TextEdit).Text = (Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' NumPleats is a count, so it is not scaled by dUnits.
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

            ' Pocket slots run from 1 to 8. Each stored PocketN value becomes the combo's
            ' SelectedIndex, so it must be a valid index for that combo.
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(2).SelectedIndex = udtStyle.Pocket2
            cmbPocket(3).SelectedIndex = udtStyle.Pocket3
            cmbPocket(4).SelectedIndex = udtStyle.Pocket4
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            cmbPocket(6).SelectedIndex = udtStyle.Pocket6
            cmbPocket(7).SelectedIndex = udtStyle.Pocket7
            cmbPocket(8).SelectedIndex = udtStyle.Pocket8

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

            ' The belt loop check box may not be there, so it is set only when it exists.
            If chkBeltLoops IsNot Nothing Then chkBeltLoops.Checked = udtStyle.BeltLoops

            ' These run after the pocket choices and sizes are filled in, so the enabled states
            ' match the loaded values.
            EnablePocketSettings()
            EnableLowerPockets()

            frmSkirts.bIsLoading = False
            ' This runs after every editor and button holds the loaded style.
            SetStyleOptions("Style")

            gbLoadStyle = False

        Catch ex As Exception
            gbLoadStyle = False
            ' The name reported is this method's own name, LoadSkirtControls.
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the swimwear page: neck and chest spin values, body measurements, the stretch type,
    ''' and the style, bodice, leg cut, panty and styleline buttons.
    ''' </summary>
    Friend Sub LoadSwimwearControls()
        Try
            gbLoadStyle = True

            ' Spin values go in unconverted.
            seFNeckUpDown.Text = udtSetting.FNeckHeight.ToString
            seFNeckLeftRight.Text = udtSetting.FNeckWidth.ToString
            seBNeckUpDown.Text = udtSetting.BNeckHeight.ToString
            seBNeckLeftRight.Text = udtSetting.BNeckWidth.ToString
            seFArmUpDown.Text = udtSetting.FChestLevel.ToString
            seFArmLeftRight.Text = udtSetting.FChestWidth.ToString
            seBArmUpDown.Text = udtSetting.BChestLevel.ToString
            seBArmLeftRight.Text = udtSetting.BChestWidth.ToString

            ' Converted to display units and rounded to RoundUnits places.
            cmbSeams.Text = Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbFNeckDepth.Text = Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbBNeckDepth.Text = Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbCrotchWidth.Text = Math.Round(udtSetting.CrotchWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbStrapWidth.Text = Math.Round(udtSetting.StrapWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            ' CDbl does no rounding, so this shows the full converted Double.
            cmbHipDepth.Text = CDbl(udtSetting.HipDepth * udtGlobal.dUnits).ToString()
            cmbHipDepth.Text = Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

            ' The stretch value is used directly as the item index and must be valid for the combo.
            cmbStretch.SelectedIndex = udtSetting.StretchType

            If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
            If BodiceStyleBtns(udtStyle.BodiceStyle) IsNot Nothing Then BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
            If LeotardLegCutBtns(udtStyle.LeotardLegStyle) IsNot Nothing Then LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True
            ' The panty buttons keep their pick in LStyle, as the screen's panty handler sets it.
            If PantyBtns(udtStyle.LStyle) IsNot Nothing Then PantyBtns(udtStyle.LStyle).Checked = True
            ' On this page UFDartBtns is indexed by Styleline, whereas the activewear loader
            ' indexes it by FDarts.
            If UFDartBtns(udtStyle.Styleline) IsNot Nothing Then UFDartBtns(udtStyle.Styleline).Checked = True

            ' The swimwear screen sets its options through its own dispatch, as its Load does.
            SetSwimwearStyleOptions("Style")
            gbLoadStyle = False
        Catch excError As Exception
            gbLoadStyle = False
            Dim ErrorCurrentMethod = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Reports the failure under "LoadSwimwearControls".
            GeneralError(ErrorCurrentMethod, excError)
        End Try
    End Sub

    Friend Sub LoadAccessoriesControls()
        Try

            ' The flag is raised the same way as in LoadSkirtControls and is cleared when the load
            ' ends, in the Catch too.
            gbLoadStyle = True
            ' The screen's size and pocket handlers skip while its lists are written, as during its Load.
            frmAccessories.bIsLoading = True

            'set default spinners
            CType(cmbSeams, TextEdit).Text = (Math.Round(udtSetting.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            ' Accessory sizes come from udtAccess, but the seam allowance comes from udtSetting,
            ' as on the skirt screen. All are scaled by dUnits and rounded to RoundUnits.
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
            ' The sizes come first: a pocket choice reads both pockets' size lists.
            CType(cmbPocketHeight(1), TextEdit).Text = (Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(5), TextEdit).Text = (Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(1), TextEdit).Text = (Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(5), TextEdit).Text = (Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketHeight(1), TextEdit).Text = (Math.Round(udtSetting.UPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            CType(cmbPocketWidth(1), TextEdit).Text = (Math.Round(udtSetting.UPocketWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            cmbPocket(1).SelectedIndex = udtStyle.Pocket1
            cmbPocket(5).SelectedIndex = udtStyle.Pocket5
            ' A pocket value above 0 enables its size editors. At 0, their enabled state is left
            ' as it was before this method ran.
            If udtStyle.Pocket1 > 0 Then
                cmbPocketHeight(1).Enabled = True
                cmbPocketWidth(1).Enabled = True
            End If
            If udtStyle.Pocket5 > 0 Then
                cmbPocketHeight(5).Enabled = True
                cmbPocketWidth(5).Enabled = True
            End If
            frmAccessories.bIsLoading = False
            ' This runs after the pocket selections and sizes are in place.
            SetStyleOptions("Style")

            gbLoadStyle = False

        Catch ex As Exception
            gbLoadStyle = False
            ' The name reported is LoadAccessoriesControls.
            Dim sProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
