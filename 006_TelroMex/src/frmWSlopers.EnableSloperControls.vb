' Sets up the sloper form for the chosen garment style. It reads udtStyleText.UStyle and first
' passes 1 or 2 to ChangeFinishedSheathLength. It then writes that style's defaults into udtStyle,
' udtStyleText and udtSetting, and enables, disables or checks the editing controls that apply.
' Shared defaults are applied before the style switch, so each case only overrides what differs
' from them. Controls a case does not mention keep whatever state an earlier call or event left
' them in, so the result can depend on which style was shown before. Any exception is reported
' through GeneralError with this method's name instead of being thrown.
Imports DevExpress.Utils.Frames
Imports PLUSManaged
Imports TelroMex.modControlArrays

Partial Public Class frmWSlopers
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Call this after udtStyleText.UStyle holds the new style; the method reads it twice and never
    ''' changes it. The order matters: the blanket disables and enables at the top must run before
    ''' the second Select, so that a case such as Leotard or Bra can turn its own controls back on
    ''' afterwards.
    ''' </summary>
    Private Sub EnableSloperControls()

        ' Everything sits in one Try. A failure midway leaves the controls already changed in
        ' their new state and the rest untouched; nothing is rolled back.
        Try
            ' The four leotard leg style buttons and the crotch panel box are turned off for every
            ' style here; only the Leotard case below turns them on again.
            LeotardLegStyleBtns(1).Enabled = False
            LeotardLegStyleBtns(2).Enabled = False
            LeotardLegStyleBtns(3).Enabled = False
            LeotardLegStyleBtns(4).Enabled = False
            chkCrotchPanel.Enabled = False

            ' The waist fit buttons and the hip ease, waist ease and hip depth combos start
            ' enabled. Of the cases below, only Bra disables those three combos again.
            WaistFitBtns(1).Enabled = True
            WaistFitBtns(2).Enabled = True
            WaistFitBtns(3).Enabled = True
            cmbHipEase.Enabled = True
            cmbWaistEase.Enabled = True
            cmbHipDepth.Enabled = True
            ' The pant hem combo is off by default and is re-enabled only by the Slacks and Knit
            ' Pants cases.
            cmbPantHemMove.Enabled = False
            ' The bra shape options and the mastectomy box are off by default; only the Bra case
            ' enables them.
            optBraShape0.Enabled = False
            optBraShape1.Enabled = False
            optBraShape2.Enabled = False
            optBraShape3.Enabled = False
            optBraShape4.Enabled = False
            chkMastectomy.Enabled = False

            ' This first switch only chooses the argument for ChangeFinishedSheathLength: 2 for
            ' Skirt and Knit Skirt, and 1 for every other value, including a style the second
            ' switch does not list.
            Select Case udtStyleText.UStyle
                Case "Skirt", "Knit Skirt"
                    'knit skirt
                    ChangeFinishedSheathLength(2)
                ' For example, a UStyle of "Slacks" or "Bra" lands here and passes 1, while "Knit
                ' Skirt" took the branch above and passed 2. An unlisted style also lands here,
                ' then matches no case below, so only the defaults at the top apply to it.
                Case Else
                    ChangeFinishedSheathLength(1)
            End Select


            'lengths
            Select Case udtStyleText.UStyle
                ' Sheath writes fitted, back zipper, jewel neck, straight hem and tapered sleeve
                ' values into udtStyle, with labels in udtStyleText. It enables every neck,
                ' shoulder, side point and bodice dart combo, and allows waist darts 1 or 2 per
                ' side, with 1 preselected.
                Case "Sheath"
                    'regular
                    udtStyle.ArmholeType = 1
                    ' Numbers and labels are written in pairs, such as ULength 1 with "Waist
                    ' Length". If you change a value, change its label in every case that writes
                    ' both.
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    ' Checking the first waist fit option and disabling the second matches
                    ' WaistFit 1. Neither optWaistFit3 nor the Enabled state of optWaistFit1 is
                    ' touched here, so both keep their prior state.
                    optWaistFit1.Checked = True
                    optWaistFit2.Enabled = False
                    udtStyle.UClosure = 4
                    udtStyle.LClosure = 4
                    udtStyleText.UClosure = "Back Zipper"
                    udtStyleText.LClosure = "Back Zipper"

                    ' FDarts and BDarts are both 1, but only the front label is written.
                    ' udtStyleText.BDarts keeps whatever an earlier style stored there.
                    udtStyle.FDarts = 1
                    udtStyle.BDarts = 1
                    udtStyleText.FDarts = "Side/Waist Dart"

                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Jewel"
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Darted"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    'open the sleeve sloper
                    udtStyle.SleeveStyle = 2
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"

                    ' Every case calls both of these. EnableArmShape gets True only in Sheath,
                    ' Princess Sheath, Dress, Knit Sheath, Leotard and Bodysuit, and
                    ' EnableCrotchShape gets True only in Slacks and Knit Pants.
                    EnableArmShape(True)
                    EnableCrotchShape(False)

                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbNeckPoint.Enabled = True

                    ' Length is editable and inseam length is not for the sheath, dress and skirt
                    ' cases. Slacks, Knit Pants and Bodysuit reverse this, and Leotard and Bra
                    ' turn both off.
                    cmbLength.Enabled = True
                    cmbInseamLength.Enabled = False
                    cmbFUDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True

                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbBShoulderDartLen.Enabled = True
                    ' Front dart position stays off in all four sheath and dress cases while back
                    ' dart position is on. Only Skirt and Slacks enable both dart positions.
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbSideArmPoint.Enabled = True
                    cmbSideWaistPoint.Enabled = True
                    cmbSideHipPoint.Enabled = True
                    cmbDartOverride.Enabled = True

                    cmbArmhole.Enabled = True
                    ' Front and back waist darts allow options 1 and 2 here, whereas Princess
                    ' Sheath, Strapless Sheath and Dress allow only option 1. Option 1 is then
                    ' checked, and the torso dart count is set to 1 to match.
                    optFWaistDarts1.Enabled = True
                    optFWaistDarts2.Enabled = True
                    optFWaistDarts3.Enabled = False
                    optFWaistDarts1.Checked = True
                    optBWaistDarts1.Enabled = True
                    optBWaistDarts2.Enabled = True
                    optBWaistDarts3.Enabled = False
                    optBWaistDarts1.Checked = True
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                    'counter strain on empire for one dart
                    cmbChestEase.Enabled = True
                    ' Crotch ease, wild cut, side seam move, the three drops, crotch extensions,
                    ' hip shape and low waist are enabled only by Skirt, Slacks, Knit Pants and
                    ' Knit Skirt, in varying subsets. This case turns them all off.
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = False
                    ' Sheath and Dress are the only cases that leave back dart options 0 and 1
                    ' enabled, with 1 checked. Options 2 to 4 are not touched by this case.
                    optBDarts0.Enabled = True
                    optBDarts1.Enabled = True
                    optBDarts1.Checked = True

                ' Princess Sheath repeats the Sheath values except that it leaves ULength and its
                ' label unchanged. It also allows only one waist dart per side and disables back
                ' dart options 0 and 1 after checking option 1.
                Case "Princess Sheath"
                    'regular
                    udtStyle.ArmholeType = 1
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    optWaistFit1.Checked = True
                    optWaistFit2.Enabled = False
                    udtStyle.UClosure = 4
                    udtStyle.LClosure = 4
                    udtStyleText.UClosure = "Back Zipper"
                    udtStyleText.LClosure = "Back Zipper"

                    udtStyle.FDarts = 1
                    udtStyle.BDarts = 1
                    udtStyleText.FDarts = "Side/Waist Dart"

                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Jewel"
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Darted"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"

                    'open the sleeve sloper
                    udtStyle.SleeveStyle = 2
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"

                    EnableArmShape(True)
                    EnableCrotchShape(False)

                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbNeckPoint.Enabled = True

                    cmbLength.Enabled = True
                    cmbInseamLength.Enabled = False
                    cmbFUDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True

                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbBShoulderDartLen.Enabled = True
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbSideArmPoint.Enabled = True
                    cmbSideWaistPoint.Enabled = True
                    cmbSideHipPoint.Enabled = True
                    cmbDartOverride.Enabled = True

                    cmbArmhole.Enabled = True
                    optFWaistDarts1.Enabled = True
                    optFWaistDarts2.Enabled = False
                    optFWaistDarts3.Enabled = False
                    optFWaistDarts1.Checked = True
                    udtStyle.NumFTorsoDarts = 1
                    optBWaistDarts1.Enabled = True
                    optBWaistDarts2.Enabled = False
                    optBWaistDarts3.Enabled = False
                    optBWaistDarts1.Checked = True
                    udtStyle.NumBTorsoDarts = 1
                    ' Option 1 is checked before the back dart options are disabled further down.
                    ' That fixes the choice at 1, and it cannot be changed from the form while
                    ' this style is shown.
                    optBDarts1.Checked = True
                    'counter strain on empire for one dart

                    cmbChestEase.Enabled = True
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = False
                    optBDarts0.Enabled = False
                    optBDarts1.Enabled = False

                ' Strapless Sheath sets no armhole type, neckline, sleeve or ULength values, and
                ' writes FDarts 8 and BDarts 5 without their labels. It disables the neck,
                ' shoulder and upper dart combos, but keeps the lower dart lengths, back dart
                ' position, armhole and side points editable.
                Case "Strapless Sheath"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    optWaistFit1.Checked = True
                    optWaistFit2.Enabled = False
                    udtStyle.UClosure = 4
                    udtStyle.LClosure = 4
                    udtStyleText.UClosure = "Back Zipper"
                    udtStyleText.LClosure = "Back Zipper"

                    udtStyle.FDarts = 8
                    udtStyle.BDarts = 5
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Darted"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"

                    EnableArmShape(False)
                    EnableCrotchShape(False)

                    cmbLength.Enabled = True
                    cmbInseamLength.Enabled = False
                    cmbFNeckDepth.Enabled = False
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
                    cmbNeckPoint.Enabled = False

                    cmbFUDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbBShoulderDartLen.Enabled = False
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = True
                    cmbShoulderLength.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbArmhole.Enabled = True
                    cmbSideArmPoint.Enabled = True
                    cmbSideWaistPoint.Enabled = True
                    cmbSideHipPoint.Enabled = True

                    ' Dart override is locked for this style. A nonzero setting is cleared to 0
                    ' and the combo text is rewritten to "0", so the form shows the value in use;
                    ' for example, an override of 2 becomes 0. A setting already at 0 is left as
                    ' is, and the combo text is not touched.
                    cmbDartOverride.Enabled = False
                    If udtSetting.DartOverride <> 0 Then
                        udtSetting.DartOverride = 0
                        cmbDartOverride.Text = "0"
                    End If
                    optFWaistDarts1.Enabled = True
                    optFWaistDarts2.Enabled = False
                    optFWaistDarts3.Enabled = False
                    optFWaistDarts1.Checked = True
                    ' This case writes NumFWaistDarts and NumBWaistDarts, where the other sheath
                    ' and dress cases write NumFTorsoDarts and NumBTorsoDarts. Here the torso
                    ' counts keep whatever values they held before.
                    udtStyle.NumFWaistDarts = 1
                    optBWaistDarts1.Enabled = True
                    optBWaistDarts2.Enabled = False
                    optBWaistDarts3.Enabled = False
                    optBWaistDarts1.Checked = True
                    udtStyle.NumBWaistDarts = 1
                    optBDarts1.Checked = True
                    'counter strain on empire for one dart

                    cmbChestEase.Enabled = True

                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    ' cmbLowWaist is not set in this case, so it keeps its state from before the
                    ' call, as do back dart options 2 to 4.
                    cmbHipShape.Enabled = False

                    optBDarts0.Enabled = False
                    optBDarts1.Enabled = False
                ' Dress writes the same style values as Sheath, including ULength, but allows only
                ' one waist dart per side. Back dart options 0 and 1 stay enabled, with 1 checked.
                Case "Dress"
                    'regular
                    udtStyle.ArmholeType = 1
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    optWaistFit1.Checked = True
                    optWaistFit2.Enabled = False
                    udtStyle.UClosure = 4
                    udtStyle.LClosure = 4
                    udtStyleText.UClosure = "Back Zipper"
                    udtStyleText.LClosure = "Back Zipper"

                    udtStyle.FDarts = 1
                    udtStyle.BDarts = 1
                    udtStyleText.FDarts = "Side/Waist Dart"

                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Jewel"
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Darted"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    'open the sleeve sloper
                    udtStyle.SleeveStyle = 2
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"

                    EnableArmShape(True)
                    EnableCrotchShape(False)


                    cmbLength.Enabled = True
                    cmbInseamLength.Enabled = False
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbNeckPoint.Enabled = True

                    cmbFUDartLength.Enabled = True
                    cmbBUDartLength.Enabled = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbBShoulderDartLen.Enabled = True
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = True
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbSideArmPoint.Enabled = True
                    cmbSideWaistPoint.Enabled = True
                    cmbSideHipPoint.Enabled = True
                    cmbDartOverride.Enabled = True

                    cmbArmhole.Enabled = True
                    optFWaistDarts1.Enabled = True
                    optFWaistDarts2.Enabled = False
                    optFWaistDarts3.Enabled = False
                    optFWaistDarts1.Checked = True
                    udtStyle.NumFTorsoDarts = 1
                    optBWaistDarts1.Enabled = True
                    optBWaistDarts2.Enabled = False
                    optBWaistDarts3.Enabled = False
                    optBWaistDarts1.Checked = True
                    udtStyle.NumBTorsoDarts = 1
                    optBDarts1.Checked = True
                    'counter strain on empire for one dart
                    cmbChestEase.Enabled = True
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False

                    cmbLowWaist.Enabled = False
                    optBDarts0.Enabled = True
                    optBDarts1.Enabled = True
                ' Skirt writes only a few values: style 1 with the label "Skirt", a straight
                ' sweep, a fitted waist and a 1.5 waistband width in udtSetting. It then locks all
                ' three waist fit options with option 1 checked.
                Case "Skirt"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Skirt"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    optWaistFit1.Checked = True
                    ' Disabling after checking keeps option 1 selected while no other fit can be
                    ' picked for this style. Slacks, Leotard and Bodysuit apply the same lock.
                    optWaistFit1.Enabled = False
                    optWaistFit2.Enabled = False
                    optWaistFit3.Enabled = False
                    udtSetting.WaistbandWidth = 1.5


                    EnableArmShape(False)
                    EnableCrotchShape(False)
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False

                    ' Every neck, shoulder, upper dart, side point, override and armhole combo is
                    ' turned off. The front and back lower dart lengths and both dart positions
                    ' stay editable.
                    cmbLength.Enabled = True
                    cmbInseamLength.Enabled = False
                    cmbFNeckDepth.Enabled = False
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
                    cmbNeckPoint.Enabled = False
                    cmbFUDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbBShoulderDartLen.Enabled = False
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbSideArmPoint.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False
                    cmbDartOverride.Enabled = False
                    cmbArmhole.Enabled = False
                    ' All three front and back waist dart options are enabled without changing
                    ' which one is checked, so the selection carried over from the previous style
                    ' stays.
                    optFWaistDarts1.Enabled = True
                    optFWaistDarts2.Enabled = True
                    optFWaistDarts3.Enabled = True
                    optBWaistDarts1.Enabled = True
                    optBWaistDarts2.Enabled = True
                    optBWaistDarts3.Enabled = True
                    cmbChestEase.Enabled = False
                    ' Side seam move, the three drops and low waist are on, but the crotch
                    ' extensions and hip shape stay off. That is the split between Skirt and the
                    ' Slacks case.
                    cmbSsMove.Enabled = True
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = True

                    ' All five back dart options are disabled and none is checked here, so the
                    ' option last checked for an earlier style remains checked.
                    optBDarts0.Enabled = False
                    optBDarts1.Enabled = False
                    optBDarts2.Enabled = False
                    optBDarts3.Enabled = False
                    optBDarts4.Enabled = False
                ' Slacks writes style 1 as "Classic", leg style 1 as "Slim Cut", a 1.5 waistband
                ' and a fitted waist. It enables the crotch group and every pant combo, and locks
                ' waist fit to option 1.
                Case "Slacks"
                    'classic
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Classic"

                    ' The leg style value is written while the leotard leg buttons stay disabled
                    ' from the top of the method. Leotard writes the same number 1 with the label
                    ' "Hip Cut".
                    udtStyle.LeotardLegStyle = 1
                    udtStyleText.LeotardLegStyle = "Slim Cut"

                    udtSetting.WaistbandWidth = 1.5

                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"

                    EnableCrotchShape(True)
                    EnableArmShape(False)
                    optWaistFit1.Checked = True
                    optWaistFit1.Enabled = False
                    optWaistFit2.Enabled = False
                    optWaistFit3.Enabled = False
                    cmbCrotchEase.Enabled = True
                    chkWildCut.Enabled = True
                    cmbPantHemMove.Enabled = True

                    ' Length gives way to inseam length. Crotch ease, wild cut, pant hem, the
                    ' drops, crotch extensions, hip shape and low waist are all enabled.
                    cmbLength.Enabled = False
                    cmbInseamLength.Enabled = True
                    cmbSsMove.Enabled = True
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbBCrotchExt.Enabled = True
                    cmbHipShape.Enabled = True
                    cmbLowWaist.Enabled = True

                    cmbFNeckDepth.Enabled = False
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
                    cmbNeckPoint.Enabled = False

                    cmbFUDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    cmbBShoulderDartLen.Enabled = False
                    ' Unlike Knit Pants, Slacks keeps the lower dart lengths, both dart positions
                    ' and all six waist dart options enabled.
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbSideArmPoint.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False
                    cmbDartOverride.Enabled = False
                    cmbArmhole.Enabled = False
                    optFWaistDarts1.Enabled = True
                    optFWaistDarts2.Enabled = True
                    optFWaistDarts3.Enabled = True
                    optBWaistDarts1.Enabled = True
                    optBWaistDarts2.Enabled = True
                    optBWaistDarts3.Enabled = True

                    cmbChestEase.Enabled = False

                    optBDarts0.Enabled = False
                    optBDarts1.Enabled = False
                    optBDarts2.Enabled = False
                    optBDarts3.Enabled = False
                    optBDarts4.Enabled = False

                ' Knit Sheath uses ArmholeType 2 and zeroes the torso dart counts and both dart
                ' types, storing an empty front label and "No Darts" for the back. All three waist
                ' fit options stay free, with option 1 checked.
                Case "Knit Sheath"
                    udtStyle.ArmholeType = 2
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    optWaistFit1.Checked = True
                    optWaistFit1.Enabled = True
                    optWaistFit2.Enabled = True
                    optWaistFit3.Enabled = True
                    udtStyle.NumFTorsoDarts = 0
                    udtStyle.NumBTorsoDarts = 0
                    udtStyle.UClosure = 4
                    udtStyle.LClosure = 4
                    udtStyleText.UClosure = "Back Zipper"
                    udtStyleText.LClosure = "Back Zipper"

                    udtStyle.FDarts = 0
                    udtStyle.BDarts = 0
                    ' The empty front label with "No Darts" for the back is the same pair that
                    ' Leotard and Bodysuit write.
                    udtStyleText.FDarts = ""
                    udtStyleText.BDarts = "No Darts"

                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Jewel"
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Darted"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    'open the sleeve sloper
                    udtStyle.SleeveStyle = 2
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    EnableArmShape(True)
                    EnableCrotchShape(False)

                    cmbLength.Enabled = True
                    cmbInseamLength.Enabled = False
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbNeckPoint.Enabled = True

                    ' With no darts, every dart length, dart position, the override and all waist
                    ' dart options are disabled. The neck, shoulder, side point and armhole combos
                    ' stay editable.
                    cmbFUDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = False
                    cmbBLDartLength.Enabled = False
                    cmbBShoulderDartLen.Enabled = False
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbSideArmPoint.Enabled = True
                    cmbSideWaistPoint.Enabled = True
                    cmbSideHipPoint.Enabled = True
                    cmbDartOverride.Enabled = False
                    cmbArmhole.Enabled = True
                    optFWaistDarts1.Enabled = False
                    optFWaistDarts2.Enabled = False
                    optFWaistDarts3.Enabled = False
                    optBWaistDarts1.Enabled = False
                    optBWaistDarts2.Enabled = False
                    optBWaistDarts3.Enabled = False

                    optBDarts0.Checked = True
                    cmbChestEase.Enabled = True
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = False

                    ' Option 0 is checked both before and here. Back dart options 1 to 4 are
                    ' disabled, but optBDarts0.Enabled is not set by this case and keeps its
                    ' earlier state.
                    optBDarts0.Checked = True
                    optBDarts1.Enabled = False
                    optBDarts2.Enabled = False
                    optBDarts3.Enabled = False
                    optBDarts4.Enabled = False

                ' Knit Pants matches Slacks for the crotch and pant combos, but labels the style
                ' "Knits Pants" and writes WaistFit 1 without its label. It leaves waist fit open
                ' with option 1 checked, zeroes the torso dart counts, and disables every dart
                ' combo and waist dart option.
                Case "Knit Pants"
                    'classic
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Knits Pants"
                    udtStyle.LeotardLegStyle = 1
                    udtStyleText.LeotardLegStyle = "Slim Cut"

                    udtSetting.WaistbandWidth = 1.5

                    udtStyle.WaistFit = 1
                    optWaistFit1.Checked = True
                    optWaistFit1.Enabled = True
                    optWaistFit2.Enabled = True
                    optWaistFit3.Enabled = True

                    udtStyle.NumFTorsoDarts = 0
                    udtStyle.NumBTorsoDarts = 0

                    EnableArmShape(False)
                    EnableCrotchShape(True)
                    cmbCrotchEase.Enabled = True
                    chkWildCut.Enabled = True
                    cmbPantHemMove.Enabled = True

                    cmbLength.Enabled = False
                    cmbInseamLength.Enabled = True
                    cmbSsMove.Enabled = True
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True
                    cmbFCrotchExt.Enabled = True
                    cmbBCrotchExt.Enabled = True
                    cmbHipShape.Enabled = True
                    cmbLowWaist.Enabled = True

                    cmbFNeckDepth.Enabled = False
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
                    cmbNeckPoint.Enabled = False

                    cmbFUDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = False
                    cmbBLDartLength.Enabled = False
                    cmbBShoulderDartLen.Enabled = False
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbSideArmPoint.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False
                    cmbDartOverride.Enabled = False
                    cmbArmhole.Enabled = False
                    optFWaistDarts1.Enabled = False
                    optFWaistDarts2.Enabled = False
                    optFWaistDarts3.Enabled = False
                    optBWaistDarts1.Enabled = False
                    optBWaistDarts2.Enabled = False
                    optBWaistDarts3.Enabled = False

                    cmbChestEase.Enabled = False
                    EnableArmShape(False)
                    optBDarts0.Enabled = False
                    optBDarts1.Enabled = False
                    optBDarts2.Enabled = False
                    optBDarts3.Enabled = False
                    optBDarts4.Enabled = False

                ' Knit Skirt matches Skirt for length, side seam move, drops and low waist. It
                ' disables the lower dart lengths, dart positions and waist dart options, and
                ' leaves waist fit open with option 1 checked and no WaistFit label written.
                Case "Knit Skirt"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Knit Skirt"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    udtStyle.WaistFit = 1
                    optWaistFit1.Checked = True
                    optWaistFit1.Enabled = True
                    optWaistFit2.Enabled = True
                    optWaistFit3.Enabled = True
                    ' The 1.5 waistband width goes into udtSetting, not udtStyle; Skirt, Slacks
                    ' and Knit Pants write the same value.
                    udtSetting.WaistbandWidth = 1.5

                    udtStyle.NumFTorsoDarts = 0
                    udtStyle.NumBTorsoDarts = 0

                    EnableArmShape(False)

                    EnableCrotchShape(False)
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False

                    cmbLength.Enabled = True
                    cmbInseamLength.Enabled = False
                    cmbFNeckDepth.Enabled = False
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
                    cmbNeckPoint.Enabled = False
                    cmbFUDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = False
                    cmbBLDartLength.Enabled = False
                    cmbBShoulderDartLen.Enabled = False
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbSideArmPoint.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False
                    cmbDartOverride.Enabled = False
                    cmbArmhole.Enabled = False
                    optFWaistDarts1.Enabled = False
                    optFWaistDarts2.Enabled = False
                    optFWaistDarts3.Enabled = False
                    optBWaistDarts1.Enabled = False
                    optBWaistDarts2.Enabled = False
                    optBWaistDarts3.Enabled = False

                    cmbChestEase.Enabled = False
                    cmbSsMove.Enabled = True
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = True

                    EnableArmShape(False)
                    optBDarts0.Enabled = False
                    optBDarts1.Enabled = False
                    optBDarts2.Enabled = False
                    optBDarts3.Enabled = False
                    optBDarts4.Enabled = False

                ' Leotard is the only case that re-enables the four leg style buttons and the
                ' crotch panel box. It first checks the first leg option and writes leg style 1 as
                ' "Hip Cut".
                Case "Leotard"
                    'regular
                    udtStyle.ArmholeType = 2
                    optLeotardLeg1.Checked = True
                    udtStyle.LeotardLegStyle = 1
                    udtStyleText.LeotardLegStyle = "Hip Cut"


                    LeotardLegStyleBtns(1).Enabled = True
                    LeotardLegStyleBtns(2).Enabled = True
                    LeotardLegStyleBtns(3).Enabled = True
                    LeotardLegStyleBtns(4).Enabled = True
                    chkCrotchPanel.Enabled = True

                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    optWaistFit1.Checked = True
                    udtStyle.UClosure = 4
                    udtStyle.LClosure = 4
                    udtStyleText.UClosure = "Back Zipper"
                    udtStyleText.LClosure = "Back Zipper"

                    udtStyle.FDarts = 0
                    udtStyle.BDarts = 0
                    udtStyleText.FDarts = ""
                    udtStyleText.BDarts = "No Darts"

                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Jewel"
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Darted"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    'open the sleeve sloper
                    udtStyle.SleeveStyle = 2
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    optBDarts0.Checked = True
                    EnableArmShape(True)
                    EnableCrotchShape(False)

                    ' Both length and inseam length are off for this style, and waist fit is
                    ' locked to option 1 further down.
                    cmbLength.Enabled = False
                    cmbInseamLength.Enabled = False
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbNeckPoint.Enabled = True

                    cmbFUDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = False
                    cmbBLDartLength.Enabled = False
                    cmbBShoulderDartLen.Enabled = False
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbSideArmPoint.Enabled = True
                    cmbSideWaistPoint.Enabled = True
                    cmbSideHipPoint.Enabled = True
                    cmbDartOverride.Enabled = False
                    cmbArmhole.Enabled = True
                    optFWaistDarts1.Enabled = False
                    optFWaistDarts2.Enabled = False
                    optFWaistDarts3.Enabled = False
                    optBWaistDarts1.Enabled = False
                    optBWaistDarts2.Enabled = False
                    optBWaistDarts3.Enabled = False

                    cmbChestEase.Enabled = True
                    optWaistFit1.Enabled = False
                    optWaistFit2.Enabled = False
                    optWaistFit3.Enabled = False
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False

                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = False

                    ' optBDarts0 is checked and then disabled together with options 1 to 4, so the
                    ' form cannot move this style off option 0.
                    optBDarts0.Checked = True
                    optBDarts0.Enabled = False
                    optBDarts1.Enabled = False
                    optBDarts2.Enabled = False
                    optBDarts3.Enabled = False
                    optBDarts4.Enabled = False

                ' Bodysuit writes the same values as Leotard except that it uses ArmholeType 1,
                ' writes no leg style and leaves inseam length editable. Its leg buttons and
                ' crotch panel stay disabled from the top.
                Case "Bodysuit"

                    udtStyle.ArmholeType = 1
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
                    optWaistFit1.Checked = True
                    udtStyle.UClosure = 4
                    udtStyle.LClosure = 4
                    udtStyleText.UClosure = "Back Zipper"
                    udtStyleText.LClosure = "Back Zipper"

                    udtStyle.FDarts = 0
                    udtStyle.BDarts = 0
                    udtStyleText.FDarts = ""
                    udtStyleText.BDarts = "No Darts"

                    udtStyle.FNeckline = 1
                    udtStyleText.FNeckline = "Jewel"
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Darted"
                    udtStyle.HemlineSweep = 1
                    udtStyleText.HemlineSweep = "Straight"
                    'open the sleeve sloper
                    udtStyle.SleeveStyle = 2
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    optBDarts0.Checked = True
                    EnableArmShape(True)
                    EnableCrotchShape(False)


                    cmbLength.Enabled = False
                    cmbInseamLength.Enabled = True
                    cmbFNeckDepth.Enabled = True
                    cmbBNeckDepth.Enabled = True
                    cmbNeckWidth.Enabled = True
                    cmbNeckPoint.Enabled = True

                    cmbFUDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = False
                    cmbBLDartLength.Enabled = False
                    cmbBShoulderDartLen.Enabled = False
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
                    cmbShoulderLength.Enabled = True
                    cmbShoulderPoint.Enabled = True
                    cmbShoulderHeight.Enabled = True
                    cmbSideArmPoint.Enabled = True
                    cmbSideWaistPoint.Enabled = True
                    cmbSideHipPoint.Enabled = True
                    cmbDartOverride.Enabled = False
                    cmbArmhole.Enabled = True
                    optFWaistDarts1.Enabled = False
                    optFWaistDarts2.Enabled = False
                    optFWaistDarts3.Enabled = False
                    optBWaistDarts1.Enabled = False
                    optBWaistDarts2.Enabled = False
                    optBWaistDarts3.Enabled = False

                    cmbChestEase.Enabled = True
                    optWaistFit1.Enabled = False
                    optWaistFit2.Enabled = False
                    optWaistFit3.Enabled = False
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = False

                    ' optBDarts0 is checked, but its Enabled state is not set by this case, so it
                    ' keeps its earlier state.
                    optBDarts0.Checked = True

                    optBDarts1.Enabled = False
                    optBDarts2.Enabled = False
                    optBDarts3.Enabled = False
                    optBDarts4.Enabled = False

                ' Bra writes nothing to udtStyle, udtStyleText or udtSetting. It only disables the
                ' other controls, including the hip ease, waist ease and hip depth combos enabled
                ' at the top, and turns on the bra shape options and the mastectomy box.
                Case "Bra"
                    'regular
                    optBDarts0.Checked = True
                    EnableArmShape(False)
                    EnableCrotchShape(False)

                    cmbLength.Enabled = False
                    cmbInseamLength.Enabled = False
                    cmbFNeckDepth.Enabled = False
                    cmbBNeckDepth.Enabled = False
                    cmbNeckWidth.Enabled = False
                    cmbNeckPoint.Enabled = False

                    cmbFUDartLength.Enabled = False
                    cmbBUDartLength.Enabled = False
                    cmbFLDartLength.Enabled = False
                    cmbBLDartLength.Enabled = False
                    cmbBShoulderDartLen.Enabled = False
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
                    cmbShoulderLength.Enabled = False
                    cmbShoulderPoint.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    cmbSideArmPoint.Enabled = False
                    cmbSideWaistPoint.Enabled = False
                    cmbSideHipPoint.Enabled = False
                    cmbDartOverride.Enabled = False
                    cmbArmhole.Enabled = False
                    optFWaistDarts1.Enabled = False
                    optFWaistDarts2.Enabled = False
                    optFWaistDarts3.Enabled = False
                    optBWaistDarts1.Enabled = False
                    optBWaistDarts2.Enabled = False
                    optBWaistDarts3.Enabled = False

                    cmbChestEase.Enabled = False
                    cmbHipEase.Enabled = False
                    cmbWaistEase.Enabled = False
                    cmbHipDepth.Enabled = False
                    optWaistFit1.Enabled = False
                    optWaistFit2.Enabled = False
                    optWaistFit3.Enabled = False
                    cmbCrotchEase.Enabled = False
                    chkWildCut.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = False

                    optBDarts0.Checked = True
                    optBDarts1.Enabled = False
                    optBDarts2.Enabled = False
                    optBDarts3.Enabled = False
                    optBDarts4.Enabled = False
                    ' The waist fit options are disabled a second time with no other change. No
                    ' option is checked, so the waist fit option selected for the previous style
                    ' stays selected.
                    optWaistFit1.Enabled = False
                    optWaistFit2.Enabled = False
                    optWaistFit3.Enabled = False

                    optBraShape0.Enabled = True
                    optBraShape1.Enabled = True
                    optBraShape2.Enabled = True
                    optBraShape3.Enabled = True
                    optBraShape4.Enabled = True
                    chkMastectomy.Enabled = True

            End Select

        Catch ex As Exception
            ' The current method's name is found by reflection and passed with the exception to
            ' GeneralError. The method then ends without rethrowing, so callers see no failure.
            Dim Name As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(Name, ex)
        End Try

    End Sub

End Class
