' Sets which sloper inputs are usable for the garment style named in udtStyleText.UStyle, and
' loads that style's default construction codes. A fixed baseline of enabled states is applied
' first. A Select Case on the style name then overrides it, enabling or disabling combo boxes and
' option buttons and writing defaults into udtStyle, and for some styles into udtStyleText and
' udtSetting. EnableArmShape and EnableCrotchShape are always called with opposite flags, so
' either the upper-body group or the lower-body group is switched on. Any exception is reported
' through GeneralError, which receives the method's name.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Partial Public Class frmMSlopers
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Only the exact names "Shirt", "Slacks", "Knit Shirt", "Knit Pants", "Leotard" and "Jumpsuit"
	''' have a branch. Any other value matches no Case, so only the baseline below is applied and
	''' udtStyle, udtStyleText and udtSetting are left untouched. Calling the method again
	''' overwrites whatever style codes the user had chosen with the chosen style's defaults.
	''' </summary>
	Private Sub EnableSloperControls()

		Try
			' The baseline runs for every style, and a control that a Case does not mention keeps
			' it. For example, the "Shirt" case never touches cmbHipEase, so it stays disabled.
			' The four leotard leg options and chkCrotchPanel are re-enabled only by the "Leotard"
			' case.
			cmbHipEase.Enabled = False
			cmbWaistEase.Enabled = False
			cmbHipDepth.Enabled = True
			optLeotardLeg1.Enabled = False
			optLeotardLeg2.Enabled = False
			optLeotardLeg3.Enabled = False
			optLeotardLeg4.Enabled = False
			chkCrotchPanel.Enabled = False
			optWaistFit1.Enabled = True
			optWaistFit3.Enabled = True
			Select Case udtStyleText.UStyle
				Case "Shirt"
					' Tops turn on the arm-shape group and turn off the crotch-shape group. The
					' pants cases do the reverse.
					Call EnableArmShape(True)
					Call EnableCrotchShape(False)

					' These are numeric style codes written directly into udtStyle. The same block
					' appears in "Knit Shirt" and "Jumpsuit" with small differences (BDarts,
					' ArmholeType).
					udtStyle.UClosure = 3
					udtStyle.LClosure = 3
					udtStyle.FNeckline = 1
					udtStyle.BNeckline = 1
					udtStyle.BDarts = 1
					udtStyle.HemlineSweep = 1
					udtStyle.NumFTorsoDarts = 1
					udtStyle.NumBTorsoDarts = 1
					' The finished length is copied from the hip depth as it stands at this
					' moment. A later change to HipDepth does not reach FinLength unless this
					' method runs again.
					udtSetting.FinLength = udtSetting.HipDepth
					udtStyle.ArmholeType = 1
					udtStyle.SleeveStyle = 2
					udtStyle.SleeveSeam = 1
					udtStyle.SleeveHemShape = 1

					cmbFNeckDepth.Enabled = True
					cmbBNeckDepth.Enabled = True
					cmbNeckWidth.Enabled = True
					cmbNeckPoint.Enabled = True
					cmbCrotchWidth.Enabled = False
					cmbHipDepth.Enabled = False
					cmbLength.Enabled = True
					cmbInseamLength.Enabled = False
					cmbPantHemMove.Enabled = False
					cmbTummyAdj.Enabled = True
					cmbShoulderHeight.Enabled = True
					cmbShoulderLength.Enabled = True
					cmbShoulderPoint.Enabled = True
					cmbSideArmPoint.Enabled = True
					cmbArmhole.Enabled = True
					cmbDartWidth.Enabled = True
					cmbBShoulderDart.Enabled = True
					cmbChestEase.Enabled = True
					cmbWaistEase.Enabled = False
					cmbFLDartLength.Enabled = True
					cmbBLDartLength.Enabled = True
					cmbFUDartLength.Enabled = True
					cmbBUDartLength.Enabled = True
					cmbFDartPosition.Enabled = True
					cmbBDartPosition.Enabled = True
					cmbDartWidth.Enabled = True

					udtStyle.NumFTorsoDarts = 1
					udtStyle.NumBTorsoDarts = 1

					' The waist-dart options are disabled and then checked in code. Setting
					' Checked on a disabled control still works, so the one-dart choice is fixed
					' for this style and the user cannot change it.
					optFWaistDarts0.Enabled = False
					optFWaistDarts1.Enabled = False
					optFWaistDarts2.Enabled = False
					optFWaistDarts3.Enabled = False

					optBWaistDarts1.Enabled = False
					optBWaistDarts2.Enabled = False
					optBWaistDarts3.Enabled = False
					optFWaistDarts1.Checked = True
					optBWaistDarts1.Checked = True

					cmbCrotchEase.Enabled = False
					chkWildCut.Enabled = False
					' The back-dart options stay selectable, and option 1 is checked to match
					' udtStyle.BDarts = 1 set above.
					optBDarts0.Enabled = True
					optBDarts1.Enabled = True
					optBDarts1.Checked = True

					' Side-seam, drop, crotch-extension, hip-shape and low-waist inputs apply to
					' the lower-body pattern, so they are turned off for a shirt.
					cmbSsMove.Enabled = False
					cmbCfDrop.Enabled = False
					cmbCbDrop.Enabled = False
					cmbSsDrop.Enabled = False
					cmbFCrotchExt.Enabled = False
					cmbBCrotchExt.Enabled = False
					cmbHipShape.Enabled = False
					cmbLowWaist.Enabled = False

				Case "Slacks"
					' "Slacks" stores leg style code 1 with the text "Slim Cut" but does not set
					' udtStyleText.LStyle, unlike "Knit Pants".
					udtStyle.LStyle = 1
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Slim Cut"
					Call EnableArmShape(False)
					Call EnableCrotchShape(True)

					cmbWaistEase.Enabled = True
					cmbHipEase.Enabled = True
					cmbPantHemMove.Enabled = True
					cmbTummyAdj.Enabled = False

					cmbFLDartLength.Enabled = True
					cmbBLDartLength.Enabled = True
					cmbFUDartLength.Enabled = False
					cmbBUDartLength.Enabled = False

					cmbBShoulderDart.Enabled = False
					cmbShoulderLength.Enabled = False
					cmbShoulderHeight.Enabled = False
					cmbShoulderPoint.Enabled = False
					cmbSideArmPoint.Enabled = False
					cmbArmhole.Enabled = False
					cmbDartWidth.Enabled = False
					cmbFDartPosition.Enabled = True
					cmbBDartPosition.Enabled = True

					' The waist-fit options are disabled without being checked, so the previous
					' selection stays in place but is locked.
					optWaistFit1.Enabled = False
					optWaistFit3.Enabled = False

					' "Slacks" is the only case that enables the waist-dart count options. No
					' Checked value is set here, so the count the user last chose is kept.
					optFWaistDarts0.Enabled = True
					optFWaistDarts1.Enabled = True
					optFWaistDarts2.Enabled = True
					optFWaistDarts3.Enabled = True

					optBWaistDarts1.Enabled = True
					optBWaistDarts2.Enabled = True
					optBWaistDarts3.Enabled = True
					cmbCrotchEase.Enabled = True
					chkWildCut.Enabled = True

					' Pants are sized by inseam length rather than overall length, so the two
					' combos swap states compared with the tops.
					cmbLength.Enabled = False
					cmbInseamLength.Enabled = True
					cmbHipDepth.Enabled = True
					cmbCrotchWidth.Enabled = False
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
					cmbSideArmPoint.Enabled = False
					cmbArmhole.Enabled = False
					cmbChestEase.Enabled = False
					cmbWaistEase.Enabled = True
					optBDarts0.Enabled = False
					optBDarts1.Enabled = False
					cmbFNeckDepth.Enabled = False
					cmbBNeckDepth.Enabled = False
					cmbNeckWidth.Enabled = False
					cmbNeckPoint.Enabled = False

				' The torso dart counts are set to 1 here and overwritten with 0 further down.
				' After this case both NumFTorsoDarts and NumBTorsoDarts end at 0, matching the
				' disabled dart controls.
				Case "Knit Shirt"
					udtStyle.UClosure = 3
					udtStyle.LClosure = 3
					udtStyle.FNeckline = 1
					udtStyle.BNeckline = 1
					udtStyle.BDarts = 0
					udtStyle.HemlineSweep = 1
					udtStyle.NumFTorsoDarts = 1
					udtStyle.NumBTorsoDarts = 1
					udtSetting.FinLength = udtSetting.HipDepth
					udtStyle.ArmholeType = 2
					udtStyle.SleeveStyle = 2
					udtStyle.SleeveSeam = 1
					udtStyle.SleeveHemShape = 1

					Call EnableArmShape(True)
					Call EnableCrotchShape(False)

					cmbChestEase.Enabled = True
					cmbWaistEase.Enabled = True
					cmbHipEase.Enabled = True
					cmbFNeckDepth.Enabled = True
					cmbBNeckDepth.Enabled = True
					cmbNeckWidth.Enabled = True
					cmbNeckPoint.Enabled = True
					cmbLength.Enabled = True
					cmbInseamLength.Enabled = False
					cmbBShoulderDart.Enabled = False
					cmbPantHemMove.Enabled = False
					cmbTummyAdj.Enabled = False
					cmbCrotchWidth.Enabled = False
					cmbHipDepth.Enabled = True
					cmbShoulderHeight.Enabled = True
					cmbShoulderLength.Enabled = True
					cmbShoulderPoint.Enabled = True
					cmbSideArmPoint.Enabled = True
					cmbArmhole.Enabled = True
					' Every dart width, length and position input is disabled for this style,
					' consistent with BDarts = 0 and zero torso darts.
					cmbDartWidth.Enabled = False
					cmbFLDartLength.Enabled = False
					cmbBLDartLength.Enabled = False
					cmbFUDartLength.Enabled = False
					cmbBUDartLength.Enabled = False
					cmbFDartPosition.Enabled = False
					cmbBDartPosition.Enabled = False

					udtStyle.NumFTorsoDarts = 0
					udtStyle.NumBTorsoDarts = 0

					optFWaistDarts0.Enabled = False
					optFWaistDarts1.Enabled = False
					optFWaistDarts2.Enabled = False
					optFWaistDarts3.Enabled = False

					optBWaistDarts1.Enabled = False
					optBWaistDarts2.Enabled = False
					optBWaistDarts3.Enabled = False
					optFWaistDarts1.Checked = True
					optBWaistDarts1.Checked = True

					cmbCrotchEase.Enabled = False
					chkWildCut.Enabled = False
					' The back-dart options are locked with option 0 checked, mirroring
					' udtStyle.BDarts = 0 set at the top of this case.
					optBDarts0.Enabled = False
					optBDarts1.Enabled = False
					optBDarts0.Checked = True

					cmbSsMove.Enabled = False
					cmbCfDrop.Enabled = False
					cmbCbDrop.Enabled = False
					cmbSsDrop.Enabled = False
					cmbFCrotchExt.Enabled = False
					cmbBCrotchExt.Enabled = False
					cmbHipShape.Enabled = False
					cmbLowWaist.Enabled = False

				' This follows "Slacks" but also records "Knit Pants" as the LStyle text. It
				' disables all dart lengths, dart positions and waist-dart options, so only ease,
				' length and crotch inputs remain adjustable.
				Case "Knit Pants"
					udtStyle.LStyle = 1
					udtStyleText.LStyle = "Knit Pants"
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Slim Cut"
					Call EnableArmShape(False)
					Call EnableCrotchShape(True)

					cmbWaistEase.Enabled = True
					cmbHipEase.Enabled = True

					cmbFLDartLength.Enabled = False
					cmbBLDartLength.Enabled = False
					cmbFUDartLength.Enabled = False
					cmbBUDartLength.Enabled = False
					cmbBShoulderDart.Enabled = False
					cmbShoulderLength.Enabled = False
					cmbShoulderHeight.Enabled = False
					cmbShoulderPoint.Enabled = False
					cmbSideArmPoint.Enabled = False
					cmbArmhole.Enabled = False
					cmbDartWidth.Enabled = False
					cmbTummyAdj.Enabled = False
					cmbFDartPosition.Enabled = False
					cmbBDartPosition.Enabled = False

					optFWaistDarts0.Enabled = False
					optFWaistDarts1.Enabled = False
					optFWaistDarts2.Enabled = False
					optFWaistDarts3.Enabled = False

					optBWaistDarts1.Enabled = False
					optBWaistDarts2.Enabled = False
					optBWaistDarts3.Enabled = False

					cmbCrotchEase.Enabled = True
					chkWildCut.Enabled = True

					cmbLength.Enabled = False
					cmbInseamLength.Enabled = True
					cmbPantHemMove.Enabled = True
					cmbHipDepth.Enabled = True
					cmbCrotchWidth.Enabled = False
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
					cmbSideArmPoint.Enabled = False
					cmbArmhole.Enabled = False
					cmbChestEase.Enabled = False
					cmbWaistEase.Enabled = True
					optBDarts0.Enabled = False
					optBDarts1.Enabled = False
					cmbFNeckDepth.Enabled = False
					cmbBNeckDepth.Enabled = False
					cmbNeckWidth.Enabled = False
					cmbNeckPoint.Enabled = False

				' "Leotard" is the only case that writes display text into udtStyleText for most
				' style fields, alongside the numeric codes. It uses leg style code 1 with the
				' text "Hip Cut", whereas the pants cases pair code 1 with "Slim Cut".
				Case "Leotard"

					udtStyle.ArmholeType = 2
					Call EnableArmShape(True)
					Call EnableCrotchShape(False)
					' The leg options and the crotch-panel checkbox are enabled only in this case.
					' Option 1 is checked so the screen agrees with LeotardLegStyle = 1.
					optLeotardLeg1.Checked = True
					udtStyle.LeotardLegStyle = 1
					udtStyleText.LeotardLegStyle = "Hip Cut"
					optLeotardLeg1.Enabled = True
					optLeotardLeg2.Enabled = True
					optLeotardLeg3.Enabled = True
					optLeotardLeg4.Enabled = True
					chkCrotchPanel.Enabled = True

					udtStyle.ULength = 1
					udtStyleText.ULength = "Waist Length"
					' The waist fit is forced to code 1 with optWaistFit1 checked. The fit options
					' are disabled further down, so this value cannot be changed while the style
					' is "Leotard".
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
					udtStyle.SleeveStyle = 2
					udtStyle.SleeveSeam = 1
					udtStyleText.SleeveSeam = "Tapered"
					udtStyle.SleeveHemShape = 1
					udtStyleText.SleeveHemShape = "Straight"

					cmbWaistEase.Enabled = True
					cmbHipEase.Enabled = True
					' optBDarts0 is checked here and again near the end of the case, keeping the
					' back-dart selection at zero to match BDarts = 0.
					optBDarts0.Checked = True
					udtStyle.NumFTorsoDarts = 0
					udtStyle.NumBTorsoDarts = 0

					cmbLength.Enabled = False
					cmbInseamLength.Enabled = False
					cmbBShoulderDart.Enabled = False
					cmbPantHemMove.Enabled = False
					cmbTummyAdj.Enabled = False
					cmbFNeckDepth.Enabled = True
					cmbBNeckDepth.Enabled = True
					cmbNeckWidth.Enabled = True
					cmbNeckPoint.Enabled = True
					cmbFUDartLength.Enabled = False
					cmbBUDartLength.Enabled = False
					cmbFLDartLength.Enabled = False
					cmbBLDartLength.Enabled = False
					cmbFDartPosition.Enabled = False
					cmbBDartPosition.Enabled = False

					cmbShoulderLength.Enabled = True
					cmbShoulderPoint.Enabled = True
					cmbShoulderHeight.Enabled = True
					cmbSideArmPoint.Enabled = True
					cmbArmhole.Enabled = True
					' optFWaistDarts0 is not set in this case, so its enabled state carries over
					' from the designer or from the previous call of this method.
					optFWaistDarts1.Enabled = False
					optFWaistDarts2.Enabled = False
					optFWaistDarts3.Enabled = False
					optBWaistDarts1.Enabled = False
					optBWaistDarts2.Enabled = False
					optBWaistDarts3.Enabled = False
					cmbChestEase.Enabled = True
					cmbHipDepth.Enabled = False
					optWaistFit1.Enabled = False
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

					' The back-dart options are checked to 0 and then both disabled, so a leotard
					' always keeps no back darts.
					optBDarts0.Checked = True
					optBDarts0.Enabled = False
					optBDarts1.Enabled = False


				' "Jumpsuit" uses the same upper-body defaults as "Shirt". It differs in enabling
				' the inseam, pant hem move, hip ease and both crotch extensions, and in disabling
				' overall length and side arm point. The crotch-shape group is still switched off.
				Case "Jumpsuit"
					Call EnableArmShape(True)
					Call EnableCrotchShape(False)

					udtStyle.UClosure = 3
					udtStyle.LClosure = 3
					udtStyle.FNeckline = 1
					udtStyle.BNeckline = 1
					udtStyle.BDarts = 1
					udtStyle.HemlineSweep = 1
					udtStyle.NumFTorsoDarts = 1
					udtStyle.NumBTorsoDarts = 1
					udtSetting.FinLength = udtSetting.HipDepth
					udtStyle.ArmholeType = 1
					udtStyle.SleeveStyle = 2
					udtStyle.SleeveSeam = 1
					udtStyle.SleeveHemShape = 1

					cmbFNeckDepth.Enabled = True
					cmbBNeckDepth.Enabled = True
					cmbNeckWidth.Enabled = True
					cmbNeckPoint.Enabled = True
					cmbCrotchWidth.Enabled = False
					cmbHipDepth.Enabled = False
					cmbLength.Enabled = False
					cmbInseamLength.Enabled = True
					cmbBShoulderDart.Enabled = True
					cmbShoulderHeight.Enabled = True
					cmbShoulderLength.Enabled = True
					cmbShoulderPoint.Enabled = True
					cmbSideArmPoint.Enabled = False
					cmbArmhole.Enabled = True
					cmbDartWidth.Enabled = True
					cmbPantHemMove.Enabled = True
					cmbTummyAdj.Enabled = False
					cmbChestEase.Enabled = True
					cmbWaistEase.Enabled = False
					cmbHipEase.Enabled = True
					cmbFLDartLength.Enabled = True
					cmbBLDartLength.Enabled = True
					cmbFUDartLength.Enabled = True
					cmbBUDartLength.Enabled = True
					cmbFDartPosition.Enabled = True
					cmbBDartPosition.Enabled = True

					cmbDartWidth.Enabled = True
					udtStyle.NumFTorsoDarts = 1
					udtStyle.NumBTorsoDarts = 1

					optFWaistDarts0.Enabled = False
					optFWaistDarts1.Enabled = False
					optFWaistDarts2.Enabled = False
					optFWaistDarts3.Enabled = False

					optBWaistDarts1.Enabled = False
					optBWaistDarts2.Enabled = False
					optBWaistDarts3.Enabled = False
					optFWaistDarts1.Checked = True
					optBWaistDarts1.Checked = True

					cmbCrotchEase.Enabled = False
					chkWildCut.Enabled = False
					optBDarts0.Enabled = True
					optBDarts1.Enabled = True
					optBDarts1.Checked = True

					cmbSsMove.Enabled = False
					cmbCfDrop.Enabled = False
					cmbCbDrop.Enabled = False
					cmbSsDrop.Enabled = False
					' Only the front and back crotch extensions are enabled among the lower-body
					' inputs. The side-seam moves, drops, hip shape and low waist stay off.
					cmbFCrotchExt.Enabled = True
					cmbBCrotchExt.Enabled = True
					cmbHipShape.Enabled = False
					cmbLowWaist.Enabled = False

			End Select
		Catch ex As Exception
			' The method name is obtained through reflection for the error report. Controls and
			' style fields already changed before the exception are not restored, so the form can
			' be left in a partly updated state.
			Call GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
		End Try
	End Sub
End Class
