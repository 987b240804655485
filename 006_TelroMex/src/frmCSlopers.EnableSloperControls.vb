' Sets up the sloper form for the garment style held in udtStyleText.UStyle. It picks a
' finished-sheath mode, resets the leotard and crotch-panel controls to a shared default, then in
' one Select Case writes that style's starting values into udtStyle, udtStyleText and udtSetting
' and turns each measurement combo and option button on or off. udtStyle carries numeric codes and
' udtStyleText the matching captions, so the two are written side by side, and a change to one
' should be mirrored in the other. The arm-shape and crotch-shape groups are switched as whole
' groups through modEnableSettings. Any exception stops the remaining steps, leaves the changes
' already made in place, and is passed to GeneralError.
Imports CADEngineCameo.NET
Partial Public Class frmCSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Must be called after udtStyleText.UStyle holds the chosen style, because both Select Case
    ''' blocks read it. The method takes no arguments and returns nothing, so all of its work shows
    ''' up as changed fields in udtStyle, udtStyleText and udtSetting and as changed control states
    ''' on the form.
    ''' </summary>
    Private Sub EnableSloperControls()
        ' Because the whole body is wrapped, a failure in any assignment or helper call abandons
        ' the rest of the setup instead of reaching the caller. Controls and fields already
        ' changed before the failure keep their new values.
        Try

            ' The argument is 2 for the two skirt styles and 1 for every other value, including a
            ' UStyle that matches no case below. This call runs before the per-style block, so if
            ' it leaves a value in udtSetting.FinLength, that value is replaced in the cases that
            ' assign FinLength (Top, Dress, Skirt, Knit Shirt, Knit Skirt).
            Select Case udtStyleText.UStyle
                Case "Skirt", "Knit Skirt"
                    ChangeFinishedSheathLength(2)
                Case Else
                    ChangeFinishedSheathLength(1)
            End Select

            'disable control as default
            optLeotardLeg1.Enabled = False
            ' The leotard leg options, the crotch-panel check box and the crotch-width combo start
            ' disabled for every style, and only the Leotard case turns them back on. If UStyle
            ' matches none of the cases in the second Select Case, these defaults are the only
            ' changes made, and every other control keeps the Enabled state left by an earlier
            ' call.
            optLeotardLeg2.Enabled = False
            optLeotardLeg3.Enabled = False
            optLeotardLeg4.Enabled = False
            chkCrotchPanel.Enabled = False
            ' The crotch-panel flag is set to True for every style before the per-style block
            ' runs, and no case below changes it. The check box's own Checked value is not written
            ' anywhere in this method.
            udtStyle.CrotchPanel = True
            cmbCrotchWidth.Enabled = False

            ' Nothing resets the remaining controls between calls, so each case has to set every
            ' control it cares about. Controls a case leaves out keep the state from the style
            ' applied before; cmbWaistEase and cmbHipEase, for example, are set only by Dress.
            ' There is no Case Else, so an unknown style changes nothing past this point.
            Select Case udtStyleText.UStyle
                Case "Top"
                    With udtStyle
                        ' Codes and captions are written in pairs. ULength 1 goes with "Waist
                        ' Length", and UClosure and LClosure 4 go with "Back Zipper", the same
                        ' pairing Dress, Knit Shirt and Bodysuit use. Leotard instead pairs 3 with
                        ' "Front Zipper".
                        .ULength = 1		'Length
                        udtStyleText.ULength = "Waist Length"
                        .WaistFit = 1		'Waist Fit
                        udtStyleText.WaistFit = "Fitted"
                        .UClosure = 4		'Upper-Body Closure
                        .LClosure = 4		'Lower-Body Closure
                        udtStyleText.UClosure = "Back Zipper"
                        udtStyleText.LClosure = "Back Zipper"
                        .FDarts = 0		'Front-dart Stitching
                        .BDarts = 0		'Back-dart Stitching
                        udtStyleText.FDarts = "None"
                        .FNeckline = 1	'Front Neckline Type
                        udtStyleText.FNeckline = "Jewel"
                        .BNeckline = 1	'Back Neckline Type
                        udtStyleText.BNeckline = "Jewel"
                        .HemShape = 1	'Hem style
                        udtStyleText.HemShape = "Straight"
                        .LStyle = 1
                        udtStyleText.LStyle = "Darted"
                        .HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        ' A top takes its finished length from the hip depth already held in
                        ' udtSetting, so FinLength follows whatever HipDepth holds at this moment.
                        ' Dress uses KneeDepth instead.
                        udtSetting.FinLength = udtSetting.HipDepth
                        ' ArmholeType 1 is shared by Top, Dress, Knit Shirt and Bodysuit. Leotard
                        ' is the only case that sets 2.
                        .ArmholeType = 1
                        .SleeveStyle = 2
                        .SleeveSeam = 1
                        udtStyleText.SleeveSeam = "Tapered"
                        .SleeveHemShape = 1
                        udtStyleText.SleeveHemShape = "Straight"

                        ' Upper-body styles switch the arm-shape group on and the crotch-shape
                        ' group off. Only Slacks and Knit Pants pass True to EnableCrotchShape.
                        modEnableSettings.EnableArmShape(True)
                        modEnableSettings.EnableCrotchShape(False)

                        '''''''''''''''''''''''''''''''''''''''''''''''
                        'Enable Controls
                        cmbFNeckDepth.Enabled = True
                        ' For a top, the neck, shoulder, side-arm, armhole, length and chest-ease
                        ' inputs are enabled. Dart position and length, inseam, crotch, drop, hip
                        ' and low-waist inputs are disabled.
                        cmbBNeckDepth.Enabled = True
                        cmbNeckWidth.Enabled = True
                        cmbNeckPoint.Enabled = True
                        cmbFDartPosition.Enabled = False
                        cmbBDartPosition.Enabled = False
                        cmbFLDartLength.Enabled = False
                        cmbBLDartLength.Enabled = False
                        cmbShoulderLength.Enabled = True
                        cmbShoulderHeight.Enabled = True
                        cmbShoulderPoint.Enabled = True
                        cmbLength.Enabled = True
                        cmbInseamLength.Enabled = False
                        cmbSideArmPoint.Enabled = True
                        cmbArmhole.Enabled = True
                        ' The first front and back waist-dart options are checked before all six
                        ' dart options are disabled. As a result, a top shows the first choice
                        ' selected in each group, and the user cannot change it.
                        optFWaistDarts1.Checked = True
                        optFWaistDarts1.Enabled = False
                        optFWaistDarts2.Enabled = False
                        optFWaistDarts3.Enabled = False
                        optBWaistDarts1.Checked = True
                        optBWaistDarts1.Enabled = False
                        optBWaistDarts2.Enabled = False
                        optBWaistDarts3.Enabled = False
                        ' WaistFit 1 and its "Fitted" caption repeat the values written at the
                        ' start of this case, so the stored code and the checked optWaistFit1
                        ' agree.
                        optWaistFit1.Checked = True
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        ' Only optWaistFit1 and optWaistFit3 are switched in any case of this
                        ' method. No waist-fit option with a 2 suffix is touched here.
                        optWaistFit1.Enabled = True
                        optWaistFit3.Enabled = True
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
                        cmbHipDepth.Enabled = False
                        cmbLowWaist.Enabled = False
                    End With
                Case "Dress"

                    ' Dress writes the same codes and captions as Top. It differs in the finished
                    ' length, and it enables the dart position and length combos plus the
                    ' waist-ease, hip-ease and hip-depth combos.
                    With udtStyle
                        .ULength = 1		'Length
                        udtStyleText.ULength = "Waist Length"
                        .WaistFit = 1		'Waist Fit
                        udtStyleText.WaistFit = "Fitted"
                        .UClosure = 4		'Upper-Body Closure
                        .LClosure = 4		'Lower-Body Closure
                        udtStyleText.UClosure = "Back Zipper"
                        udtStyleText.LClosure = "Back Zipper"
                        .FDarts = 0		'Front-dart Stitching
                        .BDarts = 0		'Back-dart Stitching
                        udtStyleText.FDarts = "None"
                        .FNeckline = 1	'Front Neckline Type
                        udtStyleText.FNeckline = "Jewel"
                        .BNeckline = 1	'Back Neckline Type
                        udtStyleText.BNeckline = "Jewel"
                        .HemShape = 1	'Hem style
                        udtStyleText.HemShape = "Straight"
                        .LStyle = 1
                        udtStyleText.LStyle = "Darted"
                        .HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        ' The dress length starts at the knee-depth measurement currently in
                        ' udtSetting, while Top and Knit Shirt use HipDepth.
                        udtSetting.FinLength = udtSetting.KneeDepth
                        .ArmholeType = 1
                        .SleeveStyle = 2
                        .SleeveSeam = 1
                        udtStyleText.SleeveSeam = "Tapered"
                        .SleeveHemShape = 1
                        udtStyleText.SleeveHemShape = "Straight"

                        modEnableSettings.EnableArmShape(True)
                        modEnableSettings.EnableCrotchShape(False)

                        '''''''''''''''''''''''''''''''''''''''''''''''
                        'Enable Controls
                        cmbFNeckDepth.Enabled = True
                        cmbBNeckDepth.Enabled = True
                        cmbNeckWidth.Enabled = True
                        cmbNeckPoint.Enabled = True
                        cmbFDartPosition.Enabled = True
                        cmbBDartPosition.Enabled = True
                        cmbFLDartLength.Enabled = True
                        cmbBLDartLength.Enabled = True
                        cmbShoulderLength.Enabled = True
                        cmbShoulderHeight.Enabled = True
                        cmbShoulderPoint.Enabled = True
                        cmbLength.Enabled = True
                        cmbInseamLength.Enabled = False
                        cmbSideArmPoint.Enabled = True
                        cmbArmhole.Enabled = True
                        ' Unlike Top, the dart options are disabled without checking the first
                        ' choice. Whichever front and back waist-dart options an earlier style
                        ' left checked stay checked.
                        optFWaistDarts1.Enabled = False
                        optFWaistDarts2.Enabled = False
                        optFWaistDarts3.Enabled = False
                        optBWaistDarts1.Enabled = False
                        optBWaistDarts2.Enabled = False
                        optBWaistDarts3.Enabled = False
                        optWaistFit1.Checked = True
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        optWaistFit1.Enabled = True
                        optWaistFit3.Enabled = True
                        cmbChestEase.Enabled = True
                        ' cmbWaistEase and cmbHipEase are assigned only in this case. After
                        ' switching from Dress to another style they remain enabled, since neither
                        ' the defaults nor any other case turns them off.
                        cmbWaistEase.Enabled = True
                        cmbHipEase.Enabled = True
                        cmbCrotchEase.Enabled = False
                        chkWildCut.Enabled = False
                        cmbSsMove.Enabled = False
                        cmbCfDrop.Enabled = False
                        cmbCbDrop.Enabled = False
                        cmbSsDrop.Enabled = False
                        cmbFCrotchExt.Enabled = False
                        cmbBCrotchExt.Enabled = False
                        cmbHipShape.Enabled = False
                        ' Hip depth is enabled for the dress, as it is for Skirt, Slacks, Knit
                        ' Pants and Knit Skirt. Top, Leotard and Knit Shirt disable it, and
                        ' Bodysuit leaves it as it was.
                        cmbHipDepth.Enabled = True
                        cmbLowWaist.Enabled = False
                    End With

                Case "Leotard"
                    With udtStyle
                        ' Leotard uses closure code 3 with the "Front Zipper" caption and leg
                        ' style 1 with "Hip Cut". Otherwise its codes and captions match Top's.
                        udtStyleText.UStyle = "Leotard"
                        .ULength = 1		'Length
                        udtStyleText.ULength = "Waist Length"
                        .WaistFit = 1		'Waist Fit
                        udtStyleText.WaistFit = "Fitted"
                        .UClosure = 3
                        .LClosure = 3
                        udtStyleText.UClosure = "Front Zipper"
                        udtStyleText.LClosure = "Front Zipper"
                        .FDarts = 0		'Front-dart Stitching
                        .BDarts = 0		'Back-dart Stitching
                        udtStyleText.FDarts = "None"
                        .FNeckline = 1	'Front Neckline Type
                        udtStyleText.FNeckline = "Jewel"
                        .BNeckline = 1	'Back Neckline Type
                        udtStyleText.BNeckline = "Jewel"
                        .HemShape = 1	'Hem style
                        udtStyleText.HemShape = "Straight"
                        .LStyle = 1
                        udtStyleText.LStyle = "Darted"
                        .HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        .LeotardLegStyle = 1
                        udtStyleText.LeotardLegStyle = "Hip Cut"
                        ' The finished length stays at whatever value udtSetting already holds,
                        ' unlike Top and Dress, which derive it from HipDepth or KneeDepth.
                        udtSetting.FinLength = udtSetting.FinLength
                        cmbLength.Enabled = False 'user can't change the length
                        cmbInseamLength.Enabled = False 'user can't change the length
                        ' Leotard is the only style in this method that sets ArmholeType to 2.
                        .ArmholeType = 2
                        .SleeveStyle = 2
                        .SleeveSeam = 1
                        udtStyleText.SleeveSeam = "Tapered"
                        .SleeveHemShape = 1
                        udtStyleText.SleeveHemShape = "Straight"


                        modEnableSettings.EnableArmShape(True)
                        modEnableSettings.EnableCrotchShape(False)


                        ' Reopens the crotch-width combo that the defaults at the top of the
                        ' method disabled; no other case does so.
                        cmbCrotchWidth.Enabled = True

                        ' Checking the first leg option and writing LeotardLegStyle 1 together
                        ' keeps the radio group and the stored code in step. Only then are all
                        ' four leg options and the crotch-panel check box re-enabled.
                        optLeotardLeg1.Checked = True
                        udtStyle.LeotardLegStyle = 1
                        optLeotardLeg1.Enabled = True
                        optLeotardLeg2.Enabled = True
                        optLeotardLeg3.Enabled = True
                        optLeotardLeg4.Enabled = True
                        chkCrotchPanel.Enabled = True
                        ' The waist fit is forced to the first option and both waist-fit options
                        ' are then disabled, so in this case the leotard is stored as Fitted and
                        ' shown that way.
                        optWaistFit1.Checked = True
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        optWaistFit1.Enabled = False
                        optWaistFit3.Enabled = False

                        '''''''''''''''''''''''''''''''''''''''''''''''
                        'Enable Controls
                        cmbFNeckDepth.Enabled = True
                        cmbBNeckDepth.Enabled = True
                        cmbNeckWidth.Enabled = True
                        cmbNeckPoint.Enabled = True
                        cmbFDartPosition.Enabled = False
                        cmbBDartPosition.Enabled = False
                        cmbFLDartLength.Enabled = False
                        cmbBLDartLength.Enabled = False
                        cmbShoulderHeight.Enabled = True
                        cmbShoulderLength.Enabled = True
                        cmbShoulderPoint.Enabled = True
                        ' The side-arm-point combo is disabled, and both its displayed text and
                        ' the stored setting are set to zero, so the locked combo shows the value
                        ' in force. Top, Dress, Knit Shirt and Bodysuit re-enable the combo later
                        ' but do not write its value, so it stays at zero until the user changes
                        ' it.
                        cmbSideArmPoint.Enabled = False
                        cmbArmhole.Enabled = True
                        cmbSideArmPoint.Text = "0"
                        udtSetting.SideArmPoint = 0
                        optFWaistDarts1.Enabled = False
                        optFWaistDarts2.Enabled = False
                        optFWaistDarts3.Enabled = False
                        optBWaistDarts1.Enabled = False
                        optBWaistDarts2.Enabled = False
                        optBWaistDarts3.Enabled = False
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
                        cmbHipDepth.Enabled = False
                    End With

                Case "Skirt"

                    ' Skirt writes only lower-body codes. Neckline, closure, sleeve and length
                    ' codes in udtStyle and udtStyleText keep whatever values the previous style
                    ' left.
                    With udtStyle
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        .LStyle = 1
                        udtStyleText.LStyle = "Skirt"
                        .HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        ' One front and one back waist dart are stored here, and the first option
                        ' of each dart group is checked below, so the counts and the visible
                        ' choices start out matching.
                        .NumFWaistDarts = 1
                        .NumBWaistDarts = 1
                        ' WaistbandWidth is set to 1.5 for Skirt, Slacks, Knit Pants and Knit
                        ' Skirt. No case resets it, so it stays 1.5 after switching back to an
                        ' upper-body style.
                        udtSetting.WaistbandWidth = 1.5
                        udtSetting.FinLength = udtSetting.KneeDepth

                        ' Both shape groups are switched off for Skirt and Knit Skirt. Every other
                        ' style enables exactly one of them.
                        modEnableSettings.EnableArmShape(False)
                        modEnableSettings.EnableCrotchShape(False)

                        cmbCrotchEase.Enabled = False
                        chkWildCut.Enabled = False
                        optWaistFit1.Checked = True
                        ' For the woven skirt the waist fit is fixed at the first option. Knit
                        ' Skirt instead leaves both waist-fit options enabled.
                        optWaistFit1.Enabled = False
                        optWaistFit3.Enabled = False
                        cmbLength.Enabled = True
                        cmbInseamLength.Enabled = False
                        cmbFNeckDepth.Enabled = False
                        cmbBNeckDepth.Enabled = False
                        cmbNeckWidth.Enabled = False
                        cmbNeckPoint.Enabled = False
                        cmbFDartPosition.Enabled = True
                        cmbBDartPosition.Enabled = True
                        cmbFLDartLength.Enabled = True
                        cmbBLDartLength.Enabled = True
                        cmbShoulderHeight.Enabled = False
                        cmbShoulderLength.Enabled = False
                        cmbShoulderPoint.Enabled = False
                        cmbSideArmPoint.Enabled = False
                        cmbArmhole.Enabled = False
                        optFWaistDarts1.Checked = True
                        optFWaistDarts1.Enabled = True
                        optFWaistDarts2.Enabled = True
                        optFWaistDarts3.Enabled = True
                        optBWaistDarts1.Checked = True
                        optBWaistDarts1.Enabled = True
                        optBWaistDarts2.Enabled = True
                        optBWaistDarts3.Enabled = True
                        cmbChestEase.Enabled = False
                        ' The skirt enables cmbSsMove, cmbCfDrop, cmbCbDrop and cmbSsDrop, plus
                        ' low waist and hip depth. The crotch extensions and hip shape stay off,
                        ' because only the two pant styles enable them.
                        cmbSsMove.Enabled = True
                        cmbCfDrop.Enabled = True
                        cmbCbDrop.Enabled = True
                        cmbSsDrop.Enabled = True
                        cmbFCrotchExt.Enabled = False
                        cmbBCrotchExt.Enabled = False
                        cmbHipShape.Enabled = False
                        cmbLowWaist.Enabled = True
                        cmbHipDepth.Enabled = True

                    End With

                Case "Slacks"
                    ' Slacks stores leg style 1 with the "Slim Cut" caption, the same pairing Knit
                    ' Pants and Bodysuit use, whereas Leotard pairs code 1 with "Hip Cut".
                    With udtStyle
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        .LStyle = 1
                        udtStyleText.LStyle = "Slacks"
                        .LeotardLegStyle = 1
                        udtStyleText.LeotardLegStyle = "Slim Cut"
                        udtSetting.WaistbandWidth = 1.5

                        ' Crotch ease and chkWildCut are enabled only by Slacks and Knit Pants;
                        ' every other case disables them.
                        cmbCrotchEase.Enabled = True
                        chkWildCut.Enabled = True
                        optWaistFit1.Checked = True
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        optWaistFit1.Enabled = False
                        optWaistFit3.Enabled = False

                        ' Here the arm group goes off and the crotch group comes on, the reverse
                        ' of the upper-body styles.
                        modEnableSettings.EnableArmShape(False)
                        modEnableSettings.EnableCrotchShape(True)

                        cmbLength.Enabled = False 'user can't change the length
                        ' The length is entered through the inseam combo rather than cmbLength.
                        ' FinLength is not assigned in this case, so it keeps its previous value.
                        cmbInseamLength.Enabled = True
                        cmbSsMove.Enabled = True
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
                        cmbFDartPosition.Enabled = True
                        cmbBDartPosition.Enabled = True
                        cmbFLDartLength.Enabled = True
                        cmbBLDartLength.Enabled = True
                        cmbShoulderHeight.Enabled = False
                        cmbShoulderLength.Enabled = False
                        cmbShoulderPoint.Enabled = False
                        cmbSideArmPoint.Enabled = False
                        cmbArmhole.Enabled = False
                        ' The dart options are enabled but none is checked, and NumFWaistDarts and
                        ' NumBWaistDarts are not written. The selection and counts carried over
                        ' from the previous style stay until the user changes them.
                        optFWaistDarts1.Enabled = True
                        optFWaistDarts2.Enabled = True
                        optFWaistDarts3.Enabled = True
                        optBWaistDarts1.Enabled = True
                        optBWaistDarts2.Enabled = True
                        optBWaistDarts3.Enabled = True
                        cmbChestEase.Enabled = False

                    End With

                Case "Knit Shirt"
                    ' Knit Shirt takes the same codes, captions, finished length and control
                    ' states as Top. The one difference is that it disables the waist-dart options
                    ' without checking the first ones.
                    udtStyleText.UStyle = "Knit Shirt"
                    With udtStyle
                        .ULength = 1		'Length
                        udtStyleText.ULength = "Waist Length"
                        .WaistFit = 1		'Waist Fit
                        udtStyleText.WaistFit = "Fitted"
                        .UClosure = 4		'Upper-Body Closure
                        .LClosure = 4		'Lower-Body Closure
                        udtStyleText.UClosure = "Back Zipper"
                        udtStyleText.LClosure = "Back Zipper"
                        .FDarts = 0		'Front-dart Stitching
                        .BDarts = 0		'Back-dart Stitching
                        udtStyleText.FDarts = "None"
                        .FNeckline = 1	'Front Neckline Type
                        udtStyleText.FNeckline = "Jewel"
                        .BNeckline = 1	'Back Neckline Type
                        udtStyleText.BNeckline = "Jewel"
                        .HemShape = 1	'Hem style
                        udtStyleText.HemShape = "Straight"
                        .LStyle = 1
                        udtStyleText.LStyle = "Darted"
                        .HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        modEnableSettings.EnableArmShape(True)
                        modEnableSettings.EnableCrotchShape(False)

                        ' As with Top, the finished length comes from HipDepth. Here it is set
                        ' after the shape groups are switched rather than before.
                        udtSetting.FinLength = udtSetting.HipDepth
                        optWaistFit1.Checked = True
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        optWaistFit1.Enabled = True
                        optWaistFit3.Enabled = True
                        .ArmholeType = 1
                        .SleeveStyle = 2
                        .SleeveSeam = 1
                        udtStyleText.SleeveSeam = "Tapered"
                        .SleeveHemShape = 1
                        udtStyleText.SleeveHemShape = "Straight"

                        cmbFNeckDepth.Enabled = True
                        cmbBNeckDepth.Enabled = True
                        cmbNeckWidth.Enabled = True
                        cmbNeckPoint.Enabled = True
                        cmbFDartPosition.Enabled = False
                        cmbBDartPosition.Enabled = False
                        cmbFLDartLength.Enabled = False
                        cmbBLDartLength.Enabled = False
                        cmbShoulderLength.Enabled = True
                        cmbShoulderHeight.Enabled = True
                        cmbShoulderPoint.Enabled = True
                        cmbSideArmPoint.Enabled = True
                        cmbArmhole.Enabled = True
                        optFWaistDarts1.Enabled = False
                        optFWaistDarts2.Enabled = False
                        optFWaistDarts3.Enabled = False
                        optBWaistDarts1.Enabled = False
                        optBWaistDarts2.Enabled = False
                        optBWaistDarts3.Enabled = False
                        cmbChestEase.Enabled = True
                        cmbLength.Enabled = True
                        cmbInseamLength.Enabled = False
                        cmbCrotchEase.Enabled = False
                        chkWildCut.Enabled = False
                        cmbSsMove.Enabled = False
                        cmbCfDrop.Enabled = False
                        cmbCbDrop.Enabled = False
                        cmbSsDrop.Enabled = False
                        cmbFCrotchExt.Enabled = False
                        cmbBCrotchExt.Enabled = False
                        cmbHipShape.Enabled = False
                        cmbHipDepth.Enabled = False
                        cmbLowWaist.Enabled = False

                    End With

                Case "Knit Pants"

                    ' Knit Pants matches Slacks in codes, waistband width, shape groups and
                    ' crotch, drop and hip inputs. It differs in leaving the waist-fit options
                    ' enabled and in disabling the dart position, dart length and waist-dart
                    ' options.
                    udtStyleText.UStyle = "Knit Pants"
                    With udtStyle
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        .LStyle = 1
                        udtStyleText.LStyle = "Knit Pants"
                        .LeotardLegStyle = 1
                        udtStyleText.LeotardLegStyle = "Slim Cut"
                        udtSetting.WaistbandWidth = 1.5

                        modEnableSettings.EnableArmShape(False)
                        modEnableSettings.EnableCrotchShape(True)

                        cmbCrotchEase.Enabled = True
                        chkWildCut.Enabled = True
                        ' As with Slacks, cmbLength is off, the inseam combo takes the length, and
                        ' FinLength is not assigned in this case.
                        cmbLength.Enabled = False
                        cmbInseamLength.Enabled = True
                        optWaistFit1.Checked = True
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        optWaistFit1.Enabled = True
                        optWaistFit3.Enabled = True
                        cmbSsMove.Enabled = True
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
                        cmbFDartPosition.Enabled = False
                        cmbBDartPosition.Enabled = False
                        cmbFLDartLength.Enabled = False
                        cmbBLDartLength.Enabled = False
                        cmbShoulderHeight.Enabled = False
                        cmbShoulderLength.Enabled = False
                        cmbShoulderPoint.Enabled = False
                        cmbSideArmPoint.Enabled = False
                        cmbArmhole.Enabled = False
                        optFWaistDarts1.Enabled = False
                        optFWaistDarts2.Enabled = False
                        optFWaistDarts3.Enabled = False
                        optBWaistDarts1.Enabled = False
                        optBWaistDarts2.Enabled = False
                        optBWaistDarts3.Enabled = False
                        cmbChestEase.Enabled = False
                    End With

                Case "Knit Skirt"
                    udtStyleText.UStyle = "Knit Skirt"
                    ' Knit Skirt follows Skirt for finished length, waistband width and the drop,
                    ' low-waist and hip-depth combos. It differs in enabling the waist-fit
                    ' options, disabling the dart combos and dart options, and not writing
                    ' NumFWaistDarts or NumBWaistDarts.
                    With udtStyle
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        .LStyle = 1
                        udtStyleText.LStyle = "Knit Skirt"
                        .HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        udtSetting.WaistbandWidth = 1.5

                        ' The finished length starts at the knee depth, the same source Skirt and
                        ' Dress use.
                        udtSetting.FinLength = udtSetting.KneeDepth

                        modEnableSettings.EnableArmShape(False)
                        modEnableSettings.EnableCrotchShape(False)

                        cmbCrotchEase.Enabled = False
                        chkWildCut.Enabled = False
                        optWaistFit1.Checked = True
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        optWaistFit1.Enabled = True
                        optWaistFit3.Enabled = True
                        cmbLength.Enabled = True
                        cmbInseamLength.Enabled = False
                        cmbFNeckDepth.Enabled = False
                        cmbBNeckDepth.Enabled = False
                        cmbNeckWidth.Enabled = False
                        cmbNeckPoint.Enabled = False
                        cmbFDartPosition.Enabled = False
                        cmbBDartPosition.Enabled = False
                        cmbFLDartLength.Enabled = False
                        cmbBLDartLength.Enabled = False
                        cmbShoulderHeight.Enabled = False
                        cmbShoulderLength.Enabled = False
                        cmbShoulderPoint.Enabled = False
                        cmbSideArmPoint.Enabled = False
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
                        cmbHipDepth.Enabled = True
                    End With


                Case "Bodysuit"
                    ' Bodysuit combines the upper-body codes and captions with the "Slim Cut" leg
                    ' style. Like the pant styles, it leaves FinLength unassigned.
                    With udtStyle
                        .ArmholeType = 1
                        .ULength = 1		'Length
                        udtStyleText.ULength = "Waist Length"
                        .WaistFit = 1		'Waist Fit
                        udtStyleText.WaistFit = "Fitted"
                        optWaistFit1.Checked = True
                        udtStyleText.UStyle = "Bodysuit"
                        .LStyle = 1
                        udtStyleText.LStyle = "Bodysuit"

                        .LeotardLegStyle = 1
                        udtStyleText.LeotardLegStyle = "Slim Cut"

                        .UClosure = 4		'Upper-Body Closure
                        .LClosure = 4		'Lower-Body Closure
                        udtStyleText.UClosure = "Back Zipper"
                        udtStyleText.LClosure = "Back Zipper"
                        .FDarts = 0		'Front-dart Stitching
                        .BDarts = 0		'Back-dart Stitching
                        udtStyleText.FDarts = ""
                        udtStyleText.BDarts = "No Darts"
                        .FNeckline = 1	'Front Neckline Type
                        udtStyleText.FNeckline = "Jewel"
                        .BNeckline = 1	'Back Neckline Type
                        udtStyleText.BNeckline = "Jewel"
                        .HemShape = 1	'Hem style
                        udtStyleText.HemShape = "Straight"
                        .LStyle = 1
                        udtStyleText.LStyle = "Darted"
                        .HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"


                        .SleeveStyle = 2
                        .SleeveSeam = 1
                        udtStyleText.SleeveSeam = "Tapered"
                        .SleeveHemShape = 1
                        udtStyleText.SleeveHemShape = "Straight"

                        ' The arm group is enabled and the crotch group disabled. Even so, the
                        ' front and back crotch-extension combos are enabled further down, and
                        ' they are the only crotch inputs this case turns on.
                        modEnableSettings.EnableArmShape(True)
                        modEnableSettings.EnableCrotchShape(False)

                        '''''''''''''''''''''''''''''''''''''''''''''''
                        'Enable Controls
                        cmbLength.Enabled = False
                        ' cmbInseamLength is enabled while cmbLength is off, the same split used
                        ' by Slacks and Knit Pants.
                        cmbInseamLength.Enabled = True
                        optWaistFit1.Checked = True
                        .WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        optWaistFit1.Enabled = False
                        optWaistFit3.Enabled = False
                        cmbFNeckDepth.Enabled = True
                        cmbBNeckDepth.Enabled = True
                        cmbNeckWidth.Enabled = True
                        cmbNeckPoint.Enabled = True
                        cmbFLDartLength.Enabled = False
                        cmbBLDartLength.Enabled = False
                        cmbFDartPosition.Enabled = False
                        cmbBDartPosition.Enabled = False
                        cmbShoulderLength.Enabled = True
                        cmbShoulderPoint.Enabled = True
                        cmbShoulderHeight.Enabled = True
                        cmbSideArmPoint.Enabled = True
                        cmbArmhole.Enabled = True
                        optFWaistDarts1.Enabled = False
                        optFWaistDarts2.Enabled = False
                        optFWaistDarts3.Enabled = False
                        optBWaistDarts1.Enabled = False
                        optBWaistDarts2.Enabled = False
                        optBWaistDarts3.Enabled = False
                        cmbChestEase.Enabled = True
                        optWaistFit1.Enabled = False
                        optWaistFit3.Enabled = False
                        cmbCrotchEase.Enabled = False
                        chkWildCut.Enabled = False
                        cmbSsMove.Enabled = False
                        cmbCfDrop.Enabled = False
                        cmbCbDrop.Enabled = False
                        cmbSsDrop.Enabled = False
                        cmbFCrotchExt.Enabled = True
                        cmbBCrotchExt.Enabled = True
                        ' cmbHipDepth is not set in this case, so it keeps the state left by the
                        ' previous style.
                        cmbHipShape.Enabled = False
                        cmbLowWaist.Enabled = False
                    End With
            End Select

        Catch ex As Exception
            ' The exception is handed to GeneralError together with this procedure's name and is
            ' not rethrown. Unless GeneralError itself throws, the caller continues normally, with
            ' the form left partly set up.
            Const cProcedure As String = "EnableSloperControls"
            Call GeneralError(cProcedure, ex)
        End Try
    End Sub

End Class
