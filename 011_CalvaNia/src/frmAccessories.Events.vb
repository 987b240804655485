' Event handlers for the accessories pattern screen. Loading sets the shared drawing globals,
' points them at the three CAD views, applies default style values, then fills the control arrays
' and combos before drawing any stored pocket. Combo and option handlers copy the user's choice
' into the shared udtStyle, udtAccess and udtSetting records, then call EnableSettingsByStyle or
' SetStyleOptions to redraw. bIsLoading stays True for the whole load, so those handlers return
' early and setup does not write back into the records. Toolbar and garment menu clicks pass the
' clicked item's Tag on to shared routines.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports CADEngine.NET

Partial Public Class frmAccessories
	Inherits DevExpress.XtraEditors.XtraForm

	Private Sub frmAccessories_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
		Try
			' Exit Sub inside Try still runs the Finally block, so even a hidden load clears
			' gbLoadStyle and gbHideForm and restores the cursors.
			If gbHideForm = True Then Exit Sub

			' While this is True, every SelectedIndexChanged handler below returns at once, so
			' presetting combos during load leaves the records unchanged.
			bIsLoading = True

			Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
			udtGlobal.InterfaceStyle = 1

			'Setup the form flag to match the formname
			gsFormFlag = Me.Name
			gsHelpFlag = Me.Name

			'Setup the Toolbars for this form
			gActiveCAD = CAD1
			' CAD1 is the working view, CAD2 is kept as the front drawing and CAD3 as the back
			' drawing; later code swaps gActiveCAD to reach CAD3.
			gsDrawFrontCAD = CAD2
			gsDrawBackCAD = CAD3

			'Set the Garment type flag to match the form
			giGarmentType = 9

			giComponentFlag = 1  'Sets the drawing flag to the set of controls that are going to be used at startup for the form

			' These defaults apply only to a fresh screen; when a style is being loaded its stored
			' values are kept. Slots 1 to 4 and LPocket are pockets and slots 5 to 8 are flaps,
			' which is why their captions differ.
			If gbLoadStyle = False Then
				udtStyle.UStyle = 1
				udtStyleText.UStyle = "Bath Wrap"
				udtStyle.LPocket = 0	'Default to no pocket
				udtStyle.Pocket1 = 0	'Default to no pocket
				udtStyle.Pocket2 = 0
				udtStyle.Pocket3 = 0
				udtStyle.Pocket4 = 0
				udtStyle.Pocket5 = 0
				udtStyle.Pocket6 = 0
				udtStyle.Pocket7 = 0
				udtStyle.Pocket8 = 0
				udtStyleText.LPocket = "No Pocket"
				udtStyleText.Pocket1 = "No Pocket"
				udtStyleText.Pocket2 = "No Pocket"
				udtStyleText.Pocket3 = "No Pocket"
				udtStyleText.Pocket4 = "No Pocket"
				udtStyleText.Pocket5 = "No Flap"
				udtStyleText.Pocket6 = "No Flap"
				udtStyleText.Pocket7 = "No Flap"
				udtStyleText.Pocket8 = "No Flap"
			End If

			' Control arrays must exist before settings and combos are filled, because later steps
			' index cmbPocketHeight and cmbPocketWidth.
			LoadAccessoriesControlArrays()
			AccessoriesFactorySettings()
			LoadAccessoriesComboBoxes()

			gbArmholeFlag = False
			gbCrotchToolFlag = False

			'Load drawing and image files into temp files
			LoadDrawingSymbolFiles()

			SetStyleOptions("Style")

			' And binds tighter than Or, so this draws when a loaded style has Pocket1 above zero,
			' or whenever Pocket5 is above zero. The pocket is drawn on CAD3, then CAD1 is made
			' active again.
			If gbLoadStyle And udtStyle.Pocket1 > 0 Or udtStyle.Pocket5 > 0 Then
				gActiveCAD = CAD3
				DrawPocket()
				gActiveCAD = CAD1
			End If

		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		Finally
			Me.Cursor = Cursors.Default
			frmMain.Cursor = Cursors.Default 'Main form hourglass off
			' Each view zooms to fit after a 50 delay, giving the form time to finish laying out.
			CAD1.DelayZoomAllTool(50)
			CAD2.DelayZoomAllTool(50)
			CAD3.DelayZoomAllTool(50)
			gbLoadStyle = False
			gbHideForm = False
			bIsLoading = False
		End Try
	End Sub

	Private Sub frmAccessories_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
		CAD1.DelayZoomAllTool(50)
		CAD2.DelayZoomAllTool(50)
		CAD3.DelayZoomAllTool(50)
	End Sub

	Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeams.SelectedIndexChanged
		If bIsLoading = True Then Exit Sub
		' The seam value is stored as typed, with no division by dUnits, unlike the size combos
		' below.
		udtSetting.SeamAll = CDbl(cmbSeams.Text)
		EnableSettingsByStyle("Seams")
	End Sub

	Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLength.SelectedIndexChanged
		If bIsLoading = True Then Exit Sub
		' Displayed sizes are converted back by dividing by dUnits. For example, with dUnits 2.54,
		' picking 25.4 stores 10.
		udtAccess.Length = CDbl(cmbLength.Text) / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHeight.SelectedIndexChanged
		If bIsLoading = True Then Exit Sub
		udtAccess.Height = CDbl(cmbHeight.Text) / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDepth.SelectedIndexChanged
		If bIsLoading = True Then Exit Sub
		udtAccess.Depth = CDbl(cmbDepth.Text) / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWidth.SelectedIndexChanged
		If bIsLoading = True Then Exit Sub
		udtAccess.Width = CDbl(cmbWidth.Text) / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbCircum_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCircum.SelectedIndexChanged
		If bIsLoading = True Then Exit Sub
		udtAccess.Circum = CDbl(cmbCircum.Text) / udtGlobal.dUnits
		EnableSettingsByStyle("")
	End Sub

	Private Sub optStyleBtns(sender As Object, e As EventArgs) _
		Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click, optStyle5.Click, optStyle6.Click, optStyle7.Click, optStyle8.Click,
				optStyle9.Click, optStyle10.Click, optStyle11.Click, optStyle12.Click, optStyle13.Click, optStyle14.Click, optStyle15.Click, optStyle16.Click,
				optStyle17.Click, optStyle18.Click, optStyle19.Click, optStyle20.Click, optStyle21.Click, optStyle22.Click, optStyle23.Click
		gActiveCAD = CAD1
		' Each option button's Tag holds its style number and its Text holds the caption kept in
		' udtStyleText. CAD1 is made active before the redraw.
		udtStyle.UStyle = CType(CType(sender, CheckEdit).Tag, Integer)
		udtStyleText.UStyle = CType(sender, CheckEdit).Text
		EnableAccessories()
		SetStyleOptions("Style")
	End Sub

	Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
		' Selection only collects lengths while a save is in progress and no WDF conversion is
		' running.
		If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then GetSelectedLengths()
	End Sub

#Region "Output Options"
	Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
		Dim sFilePath As String = ""
		Try
			' The first page needs no work. The summary page rebuilds its HTML first, so the
			' browser always shows current settings; if the file is missing, nothing is shown.
			If e.Page Is tabPatterns.TabPages(0) Then

			ElseIf e.Page Is tabPatterns.TabPages(1) Then		'Summary
				sFilePath = gsSystemPath & "\Contents\HTML\Summary.htm"

				AccesoriesDesignSettingsHTML()

				If IO.File.Exists(sFilePath) Then
					webSummary.Navigate(sFilePath)
				End If
			End If
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		End Try
	End Sub
#End Region

#Region "Pockets"
	Private Sub cmbPocket1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPocket1.SelectedIndexChanged
		Dim sPocket As String = ""
		Dim iItemIndex As Integer
		Dim dHeight, dWidth As Double
		dHeight = 0 : dWidth = 0
		If bIsLoading = True Then Exit Sub
		' The Tag picks the slot in the control arrays, so this handler relies on cmbPocket1's Tag
		' matching slot 1. For any other Tag, sPocket stays empty when the defaults are looked up.
		iItemIndex = CType(CType(sender, ComboBoxEdit).Tag, Integer)
		udtStyle.Pocket1 = cmbPocket1.SelectedIndex
		udtStyleText.Pocket1 = cmbPocket1.Text
		' Selection 0 is "No Pocket", so the size combos stay disabled until a real pocket is
		' chosen.
		Select Case CInt(udtStyle.Pocket1)				'Disables the interactive input controls
			Case 0
				cmbPktHeight1.Enabled = False
				cmbPktWidth1.Enabled = False
			Case Else
				cmbPktHeight1.Enabled = True
				cmbPktWidth1.Enabled = True
		End Select


		If iItemIndex = 1 Then
			sPocket = cmbPocket1.Text
		End If

		' dHeight and dWidth start at 0 and are read back after this call as the default size for
		' the chosen pocket.
		GetDefaultPocketSizes(sPocket, dHeight, dWidth)

		udtSetting.UPocketHeight = dHeight
		udtSetting.UPocketWidth = dWidth

		' Sizes are shown in display units and rounded. For example, a height of 6 with dUnits
		' 2.54 and RoundUnits 1 shows as 15.2.
		cmbPocketHeight(iItemIndex).Text = Math.Round(dHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
		cmbPocketWidth(iItemIndex).Text = Math.Round(dWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

		' Both the pocket slot (1) and the flap slot (5) are reread from their combo text, so both
		' stay in step with what is displayed. CDbl raises InvalidCastException on non-numeric
		' text, and nothing here catches it.
		udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
		udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
		udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits
		udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits

		' Component flag 4 selects the pocket controls for drawing, in place of the startup value
		' of 1.
		giComponentFlag = 4
		SetStyleOptions("")
	End Sub

	Private Sub cmbFlap1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPocket5.SelectedIndexChanged
		Dim sFlap As String = ""
		Dim iItemIndex As Integer
		Dim dHeight, dWidth As Double
		dHeight = 0 : dWidth = 0

		If bIsLoading = True Then Exit Sub
		iItemIndex = CType(CType(sender, ComboBoxEdit).Tag, Integer)
		' This mirrors the pocket handler for slot 5, storing the flap choice and its flap
		' defaults.
		udtStyle.Pocket5 = cmbPocket5.SelectedIndex
		udtStyleText.Pocket5 = cmbPocket5.Text

		Select Case CInt(udtStyle.Pocket5)				'Disables the interactive input controls
			Case 0
				cmbPktHeight5.Enabled = False
				cmbPktWidth5.Enabled = False
			Case Else
				cmbPktHeight5.Enabled = True
				cmbPktWidth5.Enabled = True
		End Select

		If iItemIndex = 5 Then
			sFlap = cmbPocket5.Text
		End If

		GetDefaultFlapSizes(sFlap, dHeight, dWidth)

		udtSetting.UFLapHeight = dHeight
		udtSetting.UFlapWidth = dWidth

		cmbPocketHeight(iItemIndex).Text = Math.Round(dHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
		cmbPocketWidth(iItemIndex).Text = Math.Round(dWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

		udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
		udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
		udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits
		udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits

		giComponentFlag = 4
		SetStyleOptions("")
	End Sub

	Private Sub cmbPktHeight(sender As Object, e As EventArgs) Handles cmbPktHeight1.SelectedIndexChanged	'Pocket1
		If bIsLoading = True Then Exit Sub
		Dim iItemIndex As Integer
		iItemIndex = CType(CType(sender, ComboBoxEdit).Tag, Integer)
		' The edited size goes into the working UPocketHeight, and slot 1's height and width are
		' refreshed together so neither goes stale.
		udtSetting.UPocketHeight = CDbl(cmbPocketHeight(iItemIndex).Text) / udtGlobal.dUnits
		udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
		udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits
		giComponentFlag = 4
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbFlapHeight(sender As Object, e As EventArgs) Handles cmbPktHeight5.SelectedIndexChanged
		If bIsLoading = True Then Exit Sub
		Dim iItemIndex As Integer
		iItemIndex = CType(CType(sender, ComboBoxEdit).Tag, Integer)
		' Same as the pocket height handler, but for the flap in slot 5.
		udtSetting.UFLapHeight = CDbl(cmbPocketHeight(iItemIndex).Text) / udtGlobal.dUnits
		udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
		udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits
		giComponentFlag = 4
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbPktWidth(sender As Object, e As EventArgs) Handles cmbPktWidth1.SelectedIndexChanged
		If bIsLoading = True Then Exit Sub
		Dim iItemIndex As Integer
		iItemIndex = CType(CType(sender, ComboBoxEdit).Tag, Integer)
		udtSetting.UPocketWidth = CDbl(cmbPocketWidth(iItemIndex).Text) / udtGlobal.dUnits
		udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
		udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits
		giComponentFlag = 4
		EnableSettingsByStyle("")
	End Sub

	Private Sub cmbFlapWidth(sender As Object, e As EventArgs) Handles cmbPktWidth5.SelectedIndexChanged
		If bIsLoading = True Then Exit Sub
		Dim iItemIndex As Integer
		iItemIndex = CType(CType(sender, ComboBoxEdit).Tag, Integer)
		udtSetting.UFlapWidth = CDbl(cmbPocketWidth(iItemIndex).Text) / udtGlobal.dUnits
		udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
		udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits
		giComponentFlag = 4
		EnableSettingsByStyle("")
	End Sub


#End Region

#Region "Toolbars"
	Private Sub ToolbarButtons(sender As System.Object, e As ItemClickEventArgs) Handles tbPrint.ItemClick, tbHelp.ItemClick, tbSave.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbHome.ItemClick, tbCharts.ItemClick
		' Each toolbar item's Tag string tells GarmentToolbars which action to run.
		GarmentToolbars(CType(e.Item.Tag, String))
	End Sub
#End Region

	Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) _
		Handles btnPants.ItemClick, btnJackets.ItemClick, btnBlouses.ItemClick, btnSkirts.ItemClick, btnDresses.ItemClick, btnSheaths.ItemClick, btnJumpsuits.ItemClick, btnAccessories.ItemClick, btnFitGarments.ItemClick
		' The item Tag holds the garment type number.
		giGarmentType = CInt(e.Item.Tag)
		' Picking Accessories (9) again keeps this form; any other type calls ChangeGarmentType.
		If giGarmentType <> 9 Then
			' The screen on show is the one ChangeGarmentType unloads.
			gsPrevFormLoadedFlag = gsFormFlag
			ChangeGarmentType()
		End If
	End Sub

End Class
