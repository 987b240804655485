' Stores the garment style choices and fit settings that the user picks on the activewear form.
' Each option group is a set of CheckEdit controls. Their Click handler turns the clicked
' control's Tag into an integer code in udtStyle, copies its caption into the same field of
' udtStyleText, and then calls SetStyleOptions, usually with a key naming the group. The combo and
' check-box handlers instead write into udtSetting or udtStyle, usually after dividing the entered
' value by udtGlobal.dUnits, and then call EnableSettingsByStyle. Those handlers do nothing while
' bIsLoading is True; the Click handlers have no such guard.
Option Explicit On
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmActivewear
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Handles every closure option control. Each sender must be a CheckEdit, or the CType cast
	''' throws before any field changes.
	''' </summary>
	Private Sub optClosure(ByVal sender As Object, ByVal e As System.EventArgs) Handles optClosure0.Click,
																						optClosure1.Click,
																						optClosure2.Click,
																						optClosure3.Click,
																						optClosure4.Click,
																						optClosure7.Click

		With udtStyle
			' CInt of the Tag gives the option's code: a Tag of "4" gives 4, a Tag left as Nothing
			' gives 0, and non-numeric Tag text raises InvalidCastException.
			.UClosure = CInt(CType(sender, CheckEdit).Tag)
			' The lower closure always takes the same code as the upper one, so one click sets
			' both; only the "UClosure" key is passed on.
			.LClosure = .UClosure
		End With

		' The caption goes into the matching field of udtStyleText, so the code record and the
		' wording record for the closure are updated together.
		udtStyleText.UClosure = CType(sender, CheckEdit).Text

		' The key tells SetStyleOptions which group just changed; the same key-after-assignment
		' pattern repeats in the option handlers below.
		SetStyleOptions("UClosure")

	End Sub


	''' <summary>
	''' A single handler serves all 42 collar controls; the Tag, not the control's name, decides the
	''' stored CollarStyle code.
	''' </summary>
	Private Sub optCollar(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCollar0.Click,
																						optCollar1.Click,
																						optCollar2.Click,
																						optCollar3.Click,
																						optCollar4.Click,
																						optCollar5.Click,
																						optCollar6.Click,
																						optCollar7.Click,
																						optCollar8.Click,
																						optCollar9.Click,
																						optCollar10.Click,
																						optCollar11.Click,
																						optCollar12.Click,
																						optCollar13.Click,
																						optCollar14.Click,
																						optCollar15.Click,
																						optCollar16.Click,
																						optCollar17.Click,
																						optCollar18.Click,
																						optCollar19.Click,
																						optCollar20.Click,
																						optCollar21.Click,
																						optCollar22.Click,
																						optCollar23.Click,
																						optCollar24.Click,
																						optCollar25.Click,
																						optCollar26.Click,
																						optCollar27.Click,
																						optCollar28.Click,
																						optCollar29.Click,
																						optCollar30.Click,
																						optCollar31.Click,
																						optCollar32.Click,
																						optCollar33.Click,
																						optCollar34.Click,
																						optCollar35.Click,
																						optCollar36.Click,
																						optCollar37.Click,
																						optCollar38.Click,
																						optCollar39.Click,
																						optCollar40.Click,
																						optCollar41.Click

		udtStyle.CollarStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.CollarStyle = CType(sender, CheckEdit).Text

		SetStyleOptions("CollarStyle")

	End Sub

	''' <summary>
	''' Collar line, godet, sleeve godet, lower darts and back style call SetStyleOptions with no
	''' key, unlike most groups in this file.
	''' </summary>
	Private Sub optCollarLine(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCollarLine1.Click, optCollarLine2.Click, optCollarLine3.Click
		udtStyle.CollarStyleLine = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.CollarStyleLine = CType(sender, CheckEdit).Text
		SetStyleOptions()
	End Sub

	Private Sub optGodetStyle(ByVal sender As Object, ByVal e As System.EventArgs) Handles optGodetStyle1.Click, optGodetStyle2.Click, optGodetStyle3.Click
		udtStyle.GodetStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.GodetStyle = CType(sender, CheckEdit).Text
		SetStyleOptions()
	End Sub

	''' <summary>
	''' Front dart choices come from six controls numbered from 0. The Tag still sets the code, so a
	''' control's number need not match its code.
	''' </summary>
	Private Sub optFDarts(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFDarts0.Click, optFDarts1.Click, optFDarts2.Click, optFDarts3.Click, optFDarts4.Click, optFDarts5.Click
		udtStyle.FDarts = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.FDarts = CType(sender, CheckEdit).Text
		SetStyleOptions("FDarts")
	End Sub

	Private Sub optLPocket(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLPocket0.Click, optLPocket1.Click, optLPocket2.Click, optLPocket3.Click, optLPocket4.Click, optLPocket5.Click, optLPocket6.Click, optLPocket7.Click, optLPocket8.Click, optLPocket9.Click, optLPocket10.Click
		udtStyle.LPocket = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.LPocket = CType(sender, CheckEdit).Text
		SetStyleOptions("LPocket")
	End Sub

	''' <summary>
	''' FNeck35 sits outside the 1 to 17 run of the other neckline controls but is handled the same
	''' way through its Tag.
	''' </summary>
	Private Sub optFNeck(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFNeck1.Click, optFNeck2.Click, optFNeck3.Click, optFNeck4.Click, optFNeck5.Click, optFNeck6.Click, optFNeck7.Click, optFNeck8.Click, optFNeck9.Click, optFNeck10.Click, optFNeck11.Click, optFNeck12.Click, optFNeck13.Click, optFNeck14.Click, optFNeck15.Click, optFNeck16.Click, optFNeck17.Click, optFNeck35.Click
		udtStyle.FNeckline = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.FNeckline = CType(sender, CheckEdit).Text
		SetStyleOptions("FNeck")
	End Sub

	Private Sub optSleeveGodet(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSleeveGodet1.Click, optSleeveGodet2.Click, optSleeveGodet3.Click
		udtStyle.SleeveGodetStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.SleeveGodetStyle = CType(sender, CheckEdit).Text
		SetStyleOptions()
	End Sub

	Private Sub optSlvLength(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSlvLength1.Click, optSlvLength2.Click, optSlvLength3.Click, optSlvLength4.Click
		udtStyle.SleeveLenOption = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.SleeveLenOption = CType(sender, CheckEdit).Text
		SetStyleOptions("SleeveLength")
	End Sub

	''' <summary>
	''' The code goes into UStyle, but the key passed on is "Style", not the field name.
	''' </summary>
	Private Sub optStyleBtns(ByVal sender As Object, ByVal e As System.EventArgs) Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click, optStyle5.Click, optStyle6.Click, optStyle7.Click, optStyle8.Click, optStyle9.Click, optStyle10.Click, optStyle11.Click, optStyle12.Click, optStyle13.Click, optStyle14.Click
		udtStyle.UStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.UStyle = CType(sender, CheckEdit).Text
		SetStyleOptions("Style")
	End Sub

	Private Sub optBNeck(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBNeck1.Click, optBNeck2.Click, optBNeck3.Click, optBNeck4.Click, optBNeck5.Click, optBNeck6.Click, optBNeck7.Click
		udtStyle.BNeckline = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.BNeckline = CType(sender, CheckEdit).Text
		SetStyleOptions("BNeck")
	End Sub

	Private Sub optSleeveHemShape(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSleeveHemShape1.Click, optSleeveHemShape2.Click, optSleeveHemShape3.Click, optSleeveHemShape4.Click, optSleeveHemShape5.Click, optSleeveHemShape6.Click, optSleeveHemShape7.Click, optSleeveHemShape8.Click
		udtStyle.SleeveHemShape = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.SleeveHemShape = CType(sender, CheckEdit).Text
		SetStyleOptions("SleeveHemShape")
	End Sub

	Private Sub optSlvCuff(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSlvCuff0.Click, optSlvCuff1.Click, optSlvCuff2.Click, optSlvCuff3.Click, optSlvCuff4.Click, optSlvCuff5.Click, optSlvCuff6.Click, optSlvCuff7.Click, optSlvCuff8.Click, optSlvCuff9.Click, optSlvCuff10.Click, optSlvCuff11.Click, optSlvCuff12.Click, optSlvCuff13.Click, optSlvCuff14.Click, optSlvCuff15.Click, optSlvCuff16.Click, optSlvCuff17.Click, optSlvCuff18.Click, optSlvCuff19.Click
		udtStyle.SleeveCuff = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.SleeveCuff = CType(sender, CheckEdit).Text
		SetStyleOptions("SleeveCuffs")
	End Sub

	''' <summary>
	''' The Handles list is not in numeric order and skips no behaviour for that; each control is
	''' told apart only by its Tag and caption.
	''' </summary>
	Private Sub optSlvStyle(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSleeve40.Click, optSleeve29.Click, optSleeve23.Click, optSleeve25.Click, optSleeve0.Click, optSleeve1.Click, optSleeve2.Click, optSleeve3.Click, optSleeve4.Click, optSleeve5.Click, optSleeve6.Click, optSleeve7.Click, optSleeve8.Click, optSleeve9.Click, optSleeve10.Click, optSleeve11.Click, optSleeve12.Click, optSleeve13.Click, optSleeve14.Click, optSleeve15.Click, optSleeve16.Click, optSleeve17.Click, optSleeve18.Click, optSleeve19.Click, optSleeve20.Click, optSleeve21.Click, optSleeve22.Click, optSleeve24.Click, optSleeve26.Click, optSleeve27.Click, optSleeve28.Click
		udtStyle.SleeveStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.SleeveStyle = CType(sender, CheckEdit).Text
		SetStyleOptions("SleeveStyle")
		' The label is filled only after SetStyleOptions returns, so it shows gdCapDiff as it
		' stands after that call. Math.Round rounds half to even, so 0.25 shows as "0.2" and 0.35
		' as "0.4".
		lblCapEase.Text = (Math.Round(gdCapDiff, 1)).ToString
	End Sub

	Private Sub optUnderarmSeam(ByVal sender As Object, ByVal e As System.EventArgs) Handles optUnderarmSeam1.Click, optUnderarmSeam2.Click, optUnderarmSeam3.Click, optUnderarmSeam4.Click, optUnderarmSeam5.Click, optUnderarmSeam6.Click
		udtStyle.SleeveSeam = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.SleeveSeam = CType(sender, CheckEdit).Text
		SetStyleOptions("SleeveSeam")
	End Sub

	''' <summary>
	''' Body length is stored in ULength, with three controls whose Tags give the codes.
	''' </summary>
	Private Sub optBodLength_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBodLength0.Click, optBodLength1.Click, optBodLength2.Click
		udtStyle.ULength = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.ULength = CType(sender, CheckEdit).Text
		SetStyleOptions("ULength")
	End Sub

	Private Sub optLegCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLegCut1.Click, optLegCut2.Click, optLegCut3.Click, optLegCut4.Click, optLegCut5.Click
		udtStyle.PantLegStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.PantLegStyle = CType(sender, CheckEdit).Text
		SetStyleOptions("PantLegStyle")
	End Sub

	Private Sub optPantLength_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPantLength1.Click, optPantLength2.Click, optPantLength3.Click, optPantLength4.Click, optPantLength5.Click
		udtStyle.PantLenOption = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.PantLenOption = CType(sender, CheckEdit).Text
		SetStyleOptions("PantLength")
	End Sub

	Private Sub optSkirtLength1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSkirtLength1.Click, optSkirtLength2.Click, optSkirtLength3.Click, optSkirtLength4.Click, optSkirtLength5.Click
		udtStyle.SkirtLenOption = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.SkirtLenOption = CType(sender, CheckEdit).Text
		SetStyleOptions("SkirtLength")
	End Sub

	Private Sub optSheathLength1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSheathLength1.Click, optSheathLength2.Click, optSheathLength3.Click, optSheathLength4.Click, optSheathLength5.Click, optSheathLength6.Click
		udtStyle.SheathLenOption = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.SheathLenOption = CType(sender, CheckEdit).Text
		SetStyleOptions("SheathLength")
	End Sub

	''' <summary>
	''' The three length combos store nothing themselves; they only pass a key naming the combo to
	''' EnableSettingsByStyle. The bIsLoading check keeps list filling during form load from
	''' starting that call.
	''' </summary>
	Private Sub cmbPantLength_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPantLength.SelectedIndexChanged
		If Not bIsLoading Then EnableSettingsByStyle("PantComboLength")
	End Sub

	Private Sub cmbLength_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLength.SelectedIndexChanged
		If Not bIsLoading Then EnableSettingsByStyle("SheathComboLength")
	End Sub

	Private Sub cmbSkirtLength_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSkirtLength.SelectedIndexChanged
		If Not bIsLoading Then EnableSettingsByStyle("SkirtComboLength")
	End Sub

	Private Sub cmbFCrotchExt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFCrotchExt.SelectedIndexChanged
		If Not bIsLoading Then
			' The combo text is converted to Double by implicit conversion before the division, so
			' it must read as a number; empty or non-numeric text raises an InvalidCastException.
			' With a dUnits of 2, a text of "5" stores 2.5.
			udtSetting.FCrotchExt = cmbFCrotchExt.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbBCrotchExt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBCrotchExt.SelectedIndexChanged
		If Not bIsLoading Then
			' Same conversion as the front crotch extension, stored in BCrotchExt.
			udtSetting.BCrotchExt = cmbBCrotchExt.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbHemCir_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHemCir.SelectedIndexChanged
		If Not bIsLoading Then
			' Unlike most combos, this value is rounded twice with CInt, which rounds halves to
			' even. With a dUnits of 2, a text of "25" gives 25 / 2 = 12.5, which becomes 12, and
			' a text of "27" gives 13.5, which becomes 14.
			udtSetting.PantHemCir = CInt(CInt(cmbHemCir.Text) / udtGlobal.dUnits)
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbKneeWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKneeWidth.SelectedIndexChanged
		If Not bIsLoading Then
			' The knee width combo feeds KneeCir, not a field named for width.
			udtSetting.KneeCir = cmbKneeWidth.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbKneeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKneeDepth.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.KneeDepth = cmbKneeDepth.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbCuffWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCuffWidth.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.PantCuffWidth = cmbCuffWidth.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbRuffleGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRuffleGathers.SelectedIndexChanged
		If Not bIsLoading Then
			' Both ruffle fields are read from their combos whichever one changed, so the pair in
			' udtSetting always matches what both combos show.
			udtSetting.RuffleWidth = cmbRuffleWidth.Text / udtGlobal.dUnits
			udtSetting.RuffleGathers = cmbRuffleGathers.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbRuffleWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRuffleWidth.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.RuffleWidth = cmbRuffleWidth.Text / udtGlobal.dUnits
			udtSetting.RuffleGathers = cmbRuffleGathers.Text / udtGlobal.dUnits
			' Only a width change passes the "RuffleWidth" key; a gathers change calls
			' EnableSettingsByStyle with no key.
			EnableSettingsByStyle("RuffleWidth")
		End If
	End Sub

	Private Sub cmbCrotchEase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCrotchEase.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.CrotchEase = cmbCrotchEase.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	''' <summary>
	''' Hem treatment controls are listed out of order, with 0 and 8 last; the order of the Handles
	''' list does not matter.
	''' </summary>
	Private Sub optHem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHem1.Click,
																						optHem2.Click,
																						optHem3.Click,
																						optHem4.Click,
																						optHem5.Click,
																						optHem6.Click,
																						optHem7.Click,
																						optHem0.Click,
																						optHem8.Click

		udtStyle.HemlineTreatment = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.HemlineTreatment = CType(sender, CheckEdit).Text
		SetStyleOptions("HemTreatment")
	End Sub

	Private Sub cmbPktOpen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktOpen.SelectedIndexChanged
		If Not bIsLoading Then
			' Pocket opening, depth and bag depth each follow the same divide-then-refresh
			' pattern, one udtSetting field per combo.
			udtSetting.PktOpen = cmbPktOpen.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbPktDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktDepth.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.PktDepth = cmbPktDepth.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbPktBag_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktBag.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.BagDepth = cmbPktBag.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStretch.SelectedIndexChanged
		If Not bIsLoading Then
			' The stretch type is the list position, not a converted value: the first item gives
			' 0, and no selection gives -1. The caption text goes to StretchFactor in
			' udtStyleText.
			udtSetting.StretchType = cmbStretch.SelectedIndex
			udtStyleText.StretchFactor = cmbStretch.Text
			' Unlike the other combos, stretch changes go through SetStyleOptions with a key
			' rather than EnableSettingsByStyle.
			SetStyleOptions("StretchType")
		End If
	End Sub

	Private Sub cmbCollarBandWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCollarBandWidth.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.CollarBandWidth = cmbCollarBandWidth.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub chkCollarBand_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCollarBand.CheckedChanged
		If Not bIsLoading Then
			udtStyle.CollarBand = chkCollarBand.Checked
			' The band width and height combos can be edited only while the collar band box is
			' checked; unchecking disables both but leaves their values in place.
			cmbCollarBandWidth.Enabled = udtStyle.CollarBand
			cmbCollarBandHeight.Enabled = udtStyle.CollarBand
			EnableSettingsByStyle()
		End If
	End Sub

	''' <summary>
	''' WaistFit code 3 is the one that chkCasing forces below, with the caption "Unfitted".
	''' </summary>
	Private Sub optWaistFit(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
		udtStyle.WaistFit = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.WaistFit = CType(sender, CheckEdit).Text
		SetStyleOptions("WaistFit")
	End Sub

	''' <summary>
	''' This handler also takes optLeotardLegCut6, whose name differs from the rest of the group;
	''' like them, it stores the code from its Tag into LeotardLegStyle.
	''' </summary>
	Private Sub optLeotardLegStyle1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLeotardLegCut6.Click, optLeotardLegStyle1.Click, optLeotardLegStyle2.Click, optLeotardLegStyle3.Click, optLeotardLegStyle4.Click, optLeotardLegStyle5.Click

		udtStyle.LeotardLegStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.LeotardLegStyle = CType(sender, CheckEdit).Text
		SetStyleOptions("LeotardLegStyle")
	End Sub

	Private Sub cmbShoulderLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.ShoulderLength = cmbShoulderLength.Text / udtGlobal.dUnits
			' Shoulder length goes through SetStyleOptions, while shoulder height and point below
			' go through EnableSettingsByStyle.
			SetStyleOptions("ShoulderLength")
		End If
	End Sub

	Private Sub cmbShoulderHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.ShoulderHeight = cmbShoulderHeight.Text / udtGlobal.dUnits
			EnableSettingsByStyle("ShoulderHeight")
		End If
	End Sub

	Private Sub cmbShoulderPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.ShoulderPoint = cmbShoulderPoint.Text / udtGlobal.dUnits
			EnableSettingsByStyle("ShoulderPoint")
		End If
	End Sub

	Private Sub cmbDartOverride_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDartOverride.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.DartOverride = cmbDartOverride.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	''' <summary>
	''' The handler's name mentions a front shoulder dart, but it is wired to cmbShoulderDartPos and
	''' fills ShoulderDartPos.
	''' </summary>
	Private Sub cmbFShoulderDart_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderDartPos.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.ShoulderDartPos = cmbShoulderDartPos.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbFUDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFUDartLength.SelectedIndexChanged
		If Not bIsLoading Then
			' The four dart length combos each fill one udtSetting field: front upper, front
			' lower, back upper and back lower.
			udtSetting.UFDartLength = cmbFUDartLength.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbFLDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.LFDartLength = cmbFLDartLength.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbBUDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBUDartLength.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.UBDartLength = cmbBUDartLength.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbBLDartLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBLDartLength.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.LBDartLength = cmbBLDartLength.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub cmbBTorsoDartPosition_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBTorsoDartPos.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.BTorsoDartPosition = cmbBTorsoDartPos.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	''' <summary>
	''' Skirt style shares udtStyle.LStyle with the pant style group further down. Only the key,
	''' "SkirtStyle" or "PantStyle", tells SetStyleOptions which group set it, so equal Tag codes in
	''' the two groups give the same LStyle value.
	''' </summary>
	Private Sub optSkirt(ByVal sender As Object, ByVal e As System.EventArgs) Handles optSkirt0.Click,
																						optSkirt1.Click,
																						optSkirt2.Click,
																						optSkirt3.Click,
																						optSkirt4.Click,
																						optSkirt5.Click,
																						optSkirt6.Click,
																						optSkirt7.Click

		udtStyle.LStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.LStyle = CType(sender, CheckEdit).Text
		SetStyleOptions("SkirtStyle")
	End Sub

	Private Sub optBodiceStyle1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBodiceStyle1.Click,
																											optBodiceStyle2.Click,
																											optBodiceStyle3.Click,
																											optBodiceStyle4.Click,
																											optBodiceStyle5.Click,
																											optBodiceStyle6.Click,
																											optBodiceStyle7.Click

		udtStyle.BodiceStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.BodiceStyle = CType(sender, CheckEdit).Text
		SetStyleOptions("BodiceStyle")
	End Sub

	Private Sub chkCasing_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCasing.CheckedChanged
		If Not bIsLoading Then
			udtStyle.Casing = chkCasing.Checked
			' Checking Casing forces the waist fit to the third button, code 3 with the text
			' "Unfitted". The fields are set here directly, not left to optWaistFit. Unchecking
			' Casing leaves the waist fit as it was.
			If udtStyle.Casing Then
				WaistFitBtns(3).Checked = True
				udtStyle.WaistFit = 3
				udtStyleText.WaistFit = "Unfitted"
			End If
			' SetStyleOptions runs after the casing and any forced waist fit are both stored, and
			' it is called with no key.
			SetStyleOptions()
		End If
	End Sub

	Private Sub optHemSweep(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHemSweep1.Click, optHemSweep2.Click

		' Only two sweep controls exist; their Tags give the HemlineSweep codes.
		udtStyle.HemlineSweep = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.HemlineSweep = CType(sender, CheckEdit).Text
		SetStyleOptions("HemSweep")
	End Sub

	Private Sub cmbFlare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFlare.SelectedIndexChanged
		If Not bIsLoading Then
			' The combo is read through TextEdit and rounded twice with CInt, as for the pant hem.
			' With a dUnits of 2, a text of "7" stores 4, because 3.5 rounds to the even 4.
			udtSetting.HemFlare = CInt(CInt(CType(cmbFlare, TextEdit).Text) / udtGlobal.dUnits)
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub optPStyle1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPStyle1.Click,
																								optPStyle2.Click,
																								optPStyle3.Click,
																								optPStyle4.Click,
																								optPStyle5.Click,
																								optPStyle6.Click,
																								optPStyle7.Click

		' Writes the same LStyle field as the skirt group; see the note on optSkirt.
		udtStyle.LStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.LStyle = CType(sender, CheckEdit).Text
		SetStyleOptions("PantStyle")
	End Sub

	Private Sub cmbCbExtension_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCbExtension.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.CbExtension = cmbCbExtension.Text / udtGlobal.dUnits
			' The back and front extension combos pass their own keys, "CbExtension" and
			' "CfExtension", unlike most setting combos.
			EnableSettingsByStyle("CbExtension")
		End If
	End Sub

	Private Sub cmbCfExtension_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCfExtension.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.CfExtension = cmbCfExtension.Text / udtGlobal.dUnits
			EnableSettingsByStyle("CfExtension")
		End If
	End Sub

	Private Sub optLDarts(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLDarts0.Click, optLDarts1.Click, optLDarts2.Click

		' Lower darts offer three codes, 0 to 2 by their control names, and refresh with no key.
		udtStyle.LDarts = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.LDarts = CType(sender, CheckEdit).Text
		SetStyleOptions()
	End Sub

	Private Sub chkCrotchPanel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCrotchPanel.CheckedChanged
		If Not bIsLoading Then
			' The crotch panel flag is stored as the box's Boolean state before the refresh.
			udtStyle.CrotchPanel = chkCrotchPanel.Checked
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub optHemShape1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHemShape1.Click, optHemShape2.Click
		udtStyle.HemShape = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.HemShape = CType(sender, CheckEdit).Text
		SetStyleOptions("HemShape")
	End Sub

	Private Sub cmbCrotchWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCrotchWidth.SelectedIndexChanged
		If Not bIsLoading Then
			udtSetting.CrotchWidth = cmbCrotchWidth.Text / udtGlobal.dUnits
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub optCbBack1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optCbBack1.Click, optCbBack2.Click

		' Back style has two controls and, like the other keyless groups, calls SetStyleOptions
		' without naming the group.
		udtStyle.CbBackStyle = CInt(CType(sender, CheckEdit).Tag)
		udtStyleText.CbBackStyle = CType(sender, CheckEdit).Text
		SetStyleOptions()
	End Sub

	Private Sub chkPantGusset_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPantGusset.CheckedChanged
		If Not bIsLoading Then
			' The pant and sleeve gusset boxes each store their checked state in udtStyle and then
			' refresh through EnableSettingsByStyle with no key; both are skipped while loading.
			udtStyle.PantGusset = chkPantGusset.Checked
			EnableSettingsByStyle()
		End If
	End Sub

	Private Sub chkSleeveGusset_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSleeveGusset.CheckedChanged
		If Not bIsLoading Then
			udtStyle.SleeveGusset = chkSleeveGusset.Checked
			EnableSettingsByStyle()
		End If
	End Sub
End Class
