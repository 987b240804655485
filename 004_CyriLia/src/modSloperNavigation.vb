' Keeps a fitting-garment style selection consistent. It resets the style choices and turns the
' matching form controls on or off, both chosen by the exact text in udtStyleText.UStyle. Both
' routines read and write shared module-level state: the udtStyle values, their udtStyleText
' display strings, udtDefault, udtSetting and the form's controls. A UStyle value that matches
' none of the listed names makes ResetSloperStyles change nothing. EnableSloperControls then only
' does its unconditional disabling. Any exception is reported through GeneralError with the
' routine's name and is not rethrown.
Option Explicit On

Imports System.Reflection

Module modSloperNavigation

    ''' <summary>
    ''' Overwrites the style fields for the current fitting garment with fixed choices or udtDefault
    ''' values, so earlier selections don't carry over into that garment.
    ''' </summary>
    Friend Sub ResetSloperStyles()

        Try

            ' The match is an exact, case-sensitive string comparison, so an empty or differently
            ' spelled UStyle falls through and leaves every field untouched.
            Select Case udtStyleText.UStyle
                Case "Fitting Bra"
                    ' Waist fit is switched off here with a literal 1, where the other cases pass
                    ' udtDefault.WaistFit.
                    EnableWaistFit(False, 1)
                    ' Each enum value in udtStyle is written together with its display string in
                    ' udtStyleText, so the stored choice and the shown text stay in step; a change
                    ' to one should be mirrored in the other.
                    udtStyle.BraBackStyle = FittingBraBackStyles.Scoop
                    udtStyleText.BraBackStyle = "Scoop"
                    udtStyle.SleeveStyle = FittingSleeveStyles.NoSleeve
                    udtStyleText.SleeveStyle = "No Sleeve"
                    ' The cup shape returns to its default, and GetBraCupShapeText is called only
                    ' after that assignment. The same value then indexes BraCupShapeBtns to check
                    ' the matching button, so a default outside the button array's range would
                    ' throw and end up in the Catch below.
                    udtStyle.BraCupShape = udtDefault.BraCupShape
                    GetBraCupShapeText()
                    BraCupShapeBtns(udtStyle.BraCupShape).Checked = True
                ' Leotard and top share one reset list, so both start with no waistline, back
                ' zipper closures, jewel necklines, no skirt and a set-in tapered sleeve.
                Case "Fitting Leotard", "Fitting Top"
                    EnableWaistFit(True, udtDefault.WaistFit)
                    udtStyle.ULength = UWaistLengthTypes.None
                    udtStyleText.ULength = "No Waistline"
                    udtStyle.UClosure = UClosureTypes.BackZipper
                    udtStyleText.UClosure = "Back Zipper"
                    udtStyle.LClosure = UClosureTypes.BackZipper
                    udtStyleText.LClosure = "Back Zipper"
                    ' Darts are stored as a plain number, so 0 here is paired with the texts "No
                    ' Styleline" for the front and "No Darts" for the back.
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Styleline"
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                    udtStyle.FNeckline = NecklineStyles.Jewel
                    udtStyleText.FNeckline = "Jewel"
                    udtStyle.BNeckline = NecklineStyles.Jewel
                    udtStyleText.BNeckline = "Jewel"
                    udtStyle.LStyle = SkirtTypes.NoSkirt
                    udtStyleText.LStyle = "No Skirt"
                    udtStyle.HemlineSweep = HemlineSweepStyles.Straight
                    udtStyleText.HemlineSweep = "Straight"
                    udtStyle.LeotardLegStyle = LeotardLegStyles.HipCut
                    udtStyleText.LeotardLegStyle = "Hip Cut"
                    udtStyle.HemShape = HemlineStyles.Straight
                    udtStyleText.HemShape = "Straight"
                    ' ArmholeType is the one field in this case set without a display string
                    ' alongside it.
                    udtStyle.ArmholeType = ArmholeTypes.NonDrafted
                    udtStyle.SleeveStyle = FittingSleeveStyles.Set_In
                    udtStyleText.SleeveStyle = "Set In"
                    udtStyle.SleeveSeam = TaperStyles.Tapered
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = HemlineStyles.Straight
                    udtStyleText.SleeveHemShape = "Straight"
                    ' The finished length is a setting, not a style field, and it takes the
                    ' default short sheath length.
                    udtSetting.FinLength = udtDefault.SheathShortLen
                Case "Fitting Pants"
                    EnableWaistFit(True, udtDefault.WaistFit)
                    udtStyle.LStyle = SkirtTypes.Classic
                    udtStyleText.LStyle = "Classic"
                    udtStyle.PantLegStyle = PantLegStyles.Slim_Cut
                    udtStyleText.PantLegStyle = "Slim Cut"
                    ' WildCut is cleared both in udtStyle and on chkWildCut so that the stored
                    ' flag and the check box agree.
                    udtStyle.WildCut = False
                    chkWildCut.Checked = False
                    ' The waistband width is reset to a fixed 1.5 rather than to a value from
                    ' udtDefault.
                    udtSetting.WaistbandWidth = 1.5
            End Select

        Catch ex As Exception
            ' handle error conditions
            Dim stemp As String
            ' If an assignment throws partway through a case, the rest of that case is skipped,
            ' which leaves the style partly reset. The error is passed to GeneralError under this
            ' routine's name and execution continues after the Try.
            stemp = MethodBase.GetCurrentMethod.Name
            GeneralError(stemp, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the form's fitting controls on or off so that only those relevant to the current
    ''' garment can be edited.
    ''' </summary>
    Friend Sub EnableSloperControls()

        Try

            ' These six controls are disabled before the Select, so each case only has to enable
            ' the ones it uses. An unmatched UStyle therefore leaves them off and every other
            ' control as it was.
            chkMastectomy.Enabled = False
            cmbCrotchWidth.Enabled = False
            cmbPantHemMove.Enabled = False
            cmbSideArmPoint.Enabled = False
            cmbSideWaistPoint.Enabled = False
            cmbSideHipPoint.Enabled = False

            ' This uses the same exact-text match as ResetSloperStyles, so the names in both
            ' Select blocks must agree for the reset and the control state to line up.
            Select Case udtStyleText.UStyle
                Case "Fitting Bra"
                    EnableArmShape(False)
                    EnableCrotchShape(False)
                    EnableWaistFit(False, 1)
                    ' For the bra, the cup-shape group, the mastectomy check box and the dart
                    ' override are switched on, and the neck, shoulder, ease and lower-body
                    ' controls are switched off.
                    EnableBraCupShape(True)

                    chkMastectomy.Enabled = True
                    cmbFNeckDepth.Enabled = False
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
                    cmbNeckPoint.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbDartOverride.Enabled = True
                    cmbArmhole.Enabled = False
                    cmbChestEase.Enabled = False
                    cmbWaistEase.Enabled = False
                    cmbHipEase.Enabled = False
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbStretch.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = False
                ' The leotard re-enables the side arm, waist and hip point controls that were
                ' disabled above, and is the only case that turns on crotch width.
                Case "Fitting Leotard"
                    EnableArmShape(True)
                    EnableCrotchShape(False)
                    EnableBraCupShape(False)

                    cmbCrotchWidth.Enabled = True

                    ' The dart override is available only for the bra, so it is switched off here.
                    cmbDartOverride.Enabled = False

                    cmbStretch.Enabled = True

                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbNeckPoint.Enabled = True

                    cmbShoulderHeight.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True

                    cmbArmhole.Enabled = True
                    cmbSideArmPoint.Enabled = True

                    cmbSideWaistPoint.Enabled = True

                    cmbSideHipPoint.Enabled = True

                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = False
                    cmbHipDepth.Enabled = False
                ' The top matches the leotard's control set, except that crotch width keeps the
                ' disabled state set at the start of the routine.
                Case "Fitting Top"
                    EnableArmShape(True)
                    EnableBraCupShape(False)
                    EnableCrotchShape(False)


                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbNeckPoint.Enabled = True

                    cmbShoulderLength.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbShoulderPoint.Enabled = True

                    cmbSideArmPoint.Enabled = True

                    cmbSideWaistPoint.Enabled = True

                    cmbSideHipPoint.Enabled = True

                    cmbArmhole.Enabled = True
                    cmbDartOverride.Enabled = False
                    cmbStretch.Enabled = True
                    cmbChestEase.Enabled = True
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbLowWaist.Enabled = False
                ' The pants enable the crotch-shape group and every lower-body adjustment,
                ' including wild cut and the pant hem move, and switch off the neck, shoulder,
                ' armhole and dart controls.
                Case "Fitting Pants"
                    EnableArmShape(False)
                    EnableCrotchShape(True)
                    EnableBraCupShape(False)

                    cmbStretch.Enabled = True
                    cmbCrotchWidth.Enabled = False
                    cmbCrotchEase.Enabled = True
                    chkWildCut.Enabled = True
                    cmbSsMove.Enabled = True
                    cmbPantHemMove.Enabled = True
                    cmbPantHemMove.Enabled = True
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbBCrotchExt.Enabled = True
                    cmbHipShape.Enabled = True
                    cmbLowWaist.Enabled = True
                    cmbHipDepth.Enabled = True

                    cmbFNeckDepth.Enabled = False
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
                    cmbNeckPoint.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbDartOverride.Enabled = False
                    cmbArmhole.Enabled = False
                    ' Among the ease controls, only chest ease is disabled for pants; waist and
                    ' hip ease stay editable.
                    cmbChestEase.Enabled = False
                    cmbWaistEase.Enabled = True
                    cmbHipEase.Enabled = True
            End Select

        Catch ex As Exception
            ' handle error conditions
            Dim stemp As String
            ' As in ResetSloperStyles, a failure leaves the controls partly updated. The error
            ' goes to GeneralError with this routine's name.
            stemp = MethodBase.GetCurrentMethod.Name
            GeneralError(stemp, ex)
        End Try

    End Sub


End Module
