' Drives the swimwear pattern form: it sets up the form, responds to its style buttons and setting
' combo boxes, and refreshes its HTML tabs. On load the form registers itself and its three CAD
' views in module globals and sets garment type 12. Unless a saved style is being loaded, it also
' resets the structures and loads defaults, then fills combos and applies style options. Option
' buttons copy the clicked control's Tag and Text into udtStyle/udtStyleText and call
' SetSwimwearStyleOptions with a section key. Combo handlers write udtSetting values and call
' EnableSettingsByStyle. The shared bIsLoading flag makes most combo handlers ignore changes while
' the form is loading.
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports System.IO

Partial Public Class frmSwimwear
	Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code "
#End Region

	'[Encore 2] Swimwear fixes
#Region "Swimwear"

	''' <summary>
	''' Setup runs only when gbHideForm is False; the zoom and overlay-caption steps run either way.
	''' The Finally block resets the load flags even when setup throws.
	''' </summary>
	Private Sub frmSwimwear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Try
			If modGlobals.gbHideForm = False Then
				' Set before the combo boxes are filled so the SelectedIndexChanged handlers that
				' test bIsLoading do not overwrite udtSetting with values raised during filling.
				Me.bIsLoading = True
				'load user look and feel
				Me.LookAndFeel.SetSkinStyle(modStructures.udtGlobal.SkinName)
				'[Encore 2] Fix form background in disco mode
				modStructures.udtGlobal.InterfaceStyle = 1

				'Set the toolbar & menu flag - used to enable tools
				modGlobals.gsFormFlag = Me.Name
				modGlobals.gsHelpFlag = Me.Name

				'[VELSANIA6] add garment type to form title
				Me.Text = "Swimwear"

				'Set the global active cad control
				modGlobals.gActiveCAD = Me.CAD1

				'Set the globals for the draw front and back with CAD2 & CAD3.
				'These are temporary globals until a better solution is created.
				modGlobals.gsDrawFrontCAD = Me.CAD2
				modGlobals.gsDrawBackCAD = Me.CAD3

				modGlobals.gsFormFlag = Me.Name
				' Garment type 12 is also passed to the fit-defaults HTML page by the tab handler
				' below.
				modGlobals.giGarmentType = 12

				'[VELSANIA6]
				modGlobals.giComponentFlag = 1

				LoadSwimwearControlArrays()

				' When a style is being loaded, the structures are left as they are; only a fresh
				' form resets them and reads the fit and design defaults for garment type 12.
				If modGlobals.gbLoadStyle = False Then
					'Set global garment type flag
					modDefaultsStructures.udtDefault.GarmentType = 12

					' Clears the structures first so the two defaults loads below fill an empty
					' state.
					ResetStructures()

					'call the pattern making defaults db function 
					LoadFitDefaultsRecord(udtDefault.GarmentType)

					'call the design defaults db function
					LoadDesignDefaultsRecord(udtDefault.GarmentType)
				End If

				LoadSwimwearComboBoxes()

				'Default garment view buttons
				LoadDrawingSymbolFiles()

				SetSwimwearStyleOptions("Style")

				'[VELSANIA3] - show styleline options & rotation
				grpStyleline.Visible = (Not gbToddlerChart)

			End If

			'Zoom all in each window
			CAD1.DelayZoomAllTool(50)
			CAD2.DelayZoomAllTool(50)
			CAD3.DelayZoomAllTool(50)

			'Set overlay flag
			If modStructures.udtGlobal.ShowSloper = False Then
				' ShowSloper is Boolean, so exactly one branch sets the caption and glyph; the
				' caption offers the opposite of the current overlay state.
				Me.tbSloper.Caption = "Show Overlay"
				Me.tbSloper.Glyph = My.Resources.ShowSloper
			ElseIf modStructures.udtGlobal.ShowSloper = True Then
				Me.tbSloper.Caption = "Hide Overlay"
				Me.tbSloper.Glyph = My.Resources.HideSloper
			End If

		Catch ex As Exception
			' Cursors are reset before reporting so the error is not shown under a busy cursor;
			' GeneralError receives this method's name.
			Me.Cursor = System.Windows.Forms.Cursors.Default
			frmMain.Cursor = System.Windows.Forms.Cursors.Default
			Dim sProcName As String
			sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		Finally
			' Clearing gbLoadStyle and gbHideForm here means the next load runs full setup with
			' defaults. Clearing bIsLoading re-enables the guarded combo handlers.
			Me.Cursor = System.Windows.Forms.Cursors.Default
			frmMain.Cursor = System.Windows.Forms.Cursors.Default
			Me.CAD1.DelayZoomAllTool(50)
			Me.CAD2.DelayZoomAllTool(50)
			Me.CAD3.DelayZoomAllTool(50)
			gbLoadStyle = False
			gbHideForm = False
			Me.bIsLoading = False
		End Try

	End Sub


	''' <summary>
	''' Reissues the delayed zoom-all on all three CAD views so each drawing refits after the window
	''' size changes.
	''' </summary>
	Private Sub frmSwimwear_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
		'Zoom all in each window
		CAD1.DelayZoomAllTool(50)
		CAD2.DelayZoomAllTool(50)
		CAD3.DelayZoomAllTool(50)
	End Sub

	''' <summary>
	''' Selected lengths are collected only while gbSaveClickedFlag is True and gbWDFConvertFlag is
	''' False; other selections are ignored here.
	''' </summary>
	Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
		If modGlobals.gbSaveClickedFlag = True And gbWDFConvertFlag = False Then
			GetSelectedLengths()
		End If
	End Sub

	''' <summary>
	''' The first page does nothing. The other three pages each run their HTML routine under
	''' gsSystemPath\Contents\HTML, then navigate their browser only if the file exists, so a
	''' missing file leaves the browser unchanged.
	''' </summary>
	Private Sub tabPatterns_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged

		Dim sProcName As String

		Dim sFilename As String
		sFilename = ""

		Try

			If e.Page Is tabPatterns.TabPages(0) Then

			ElseIf e.Page Is tabPatterns.TabPages(1) Then
				'HTML Summary page
				sFilename = gsSystemPath & "\Contents\HTML\Summary.htm"
				' Runs before the existence check, so the check sees whatever state this call
				' leaves the file in.
				HTMLDesignSettings()
				If File.Exists(sFilename) Then
					Me.webSummary.Navigate(sFilename)
				End If
			ElseIf e.Page Is tabPatterns.TabPages(2) Then
				'Fit Defaults
				sFilename = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
				' Uses the current giGarmentType, which the load sets to 12.
				GarmentDefaultSettingsHTML(modGlobals.giGarmentType)
				If File.Exists(sFilename) Then
					Me.webFitDefaults.Navigate(sFilename)
				End If
			ElseIf e.Page Is tabPatterns.TabPages(3) Then
				'HTM Sizing Charts page
				sFilename = gsSystemPath & "\Contents\HTML\Dimensions.htm"
				GarmentMeasurementsHTML()
				If File.Exists(sFilename) = True Then
					Me.webDimensions.Navigate(sFilename)
				End If
			End If
		Catch ex As Exception
			sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		End Try


	End Sub

	'Bodice Style Options
	Private Sub optBodiceStyle1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBodiceStyle1.Click, optBodiceStyle2.Click, optBodiceStyle3.Click, optBodiceStyle4.Click
		' Each button's Tag holds its integer style code; a Tag that cannot convert to Int32
		' throws here, with no handler in this method. Text is kept alongside for display.
		udtStyle.BodiceStyle = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, System.Int32)
		udtStyleText.BodiceStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetSwimwearStyleOptions("BodiceStyle")
	End Sub

	''' <summary>
	''' Same pattern as the bodice buttons, storing UStyle and applying the "Style" section.
	''' </summary>
	Private Sub optStyle1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStyle1.Click, optStyle2.Click, optStyle3.Click
		udtStyle.UStyle = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, System.Int32)
		udtStyleText.UStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetSwimwearStyleOptions("Style")
	End Sub

	''' <summary>
	''' Same pattern for the styleline buttons, applying the "Styleline" section.
	''' </summary>
	Private Sub optFDarts(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStyleline2.Click, optStyleline1.Click, optStyleline3.Click
		udtStyle.Styleline = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, System.Int32)
		udtStyleText.Styleline = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetSwimwearStyleOptions("Styleline")
	End Sub

	''' <summary>
	''' Same pattern for the leg-cut buttons, stored as LeotardLegStyle.
	''' </summary>
	Private Sub optLegCut1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLegCut1.Click, optLegCut2.Click, optLegCut3.Click, optLegCut4.Click, optLegCut5.Click
		udtStyle.LeotardLegStyle = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, System.Int32)
		udtStyleText.LeotardLegStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetSwimwearStyleOptions("LeotardLegStyle")
	End Sub


	'Panty Style Options
	Private Sub PantyBtns_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPanties1.Click, optPanties2.Click, optPanties3.Click, optPanties4.Click, optPanties5.Click
		' Same pattern for the panty buttons, stored as LStyle under the "PantyStyle" key.
		udtStyle.LStyle = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, System.Int32)
		udtStyleText.LStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
		SetSwimwearStyleOptions("PantyStyle")
	End Sub

#End Region

#Region "Combo Boxes"

	Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged
		' Unlike the other combos, this has no bIsLoading check and no division by dUnits, so it
		' fires during filling and stores the number exactly as shown.
		udtSetting.SeamAll = CType(cmbSeams.Text, System.Double)
		EnableSettingsByStyle("Seams")
	End Sub

	Private Sub cmbStrapWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStrapWidth.SelectedIndexChanged
		If Not bIsLoading = True Then
			' The shown value is divided by udtGlobal.dUnits before storing; for example text "3"
			' with dUnits 2 stores 1.5. Non-numeric text makes the CType throw.
			udtSetting.StrapWidth = CType(cmbStrapWidth.Text, System.Double) / udtGlobal.dUnits
			EnableSettingsByStyle("")
		End If
	End Sub

	Private Sub cmbCrotchWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCrotchWidth.SelectedIndexChanged
		If Not bIsLoading = True Then
			udtSetting.CrotchWidth = CType(cmbCrotchWidth.Text, System.Double) / udtGlobal.dUnits
			EnableSettingsByStyle("")
		End If
	End Sub

	Private Sub cmbFNeckDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
		If Not bIsLoading = True Then
			udtSetting.FNeckDepth = CType(cmbFNeckDepth.Text, System.Double) / udtGlobal.dUnits
			EnableSettingsByStyle("")
		End If
	End Sub


	Private Sub cmbBNeckDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
		If Not bIsLoading = True Then
			udtSetting.BNeckDepth = CType(cmbBNeckDepth.Text, System.Double) / udtGlobal.dUnits
			EnableSettingsByStyle("")
		End If
	End Sub

	''' <summary>
	''' Has no Handles clause, so it runs only if attached with AddHandler. It reads the combo
	''' through modControlArrays.
	''' </summary>
	Private Sub cmbNeckWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Not bIsLoading = True Then
			udtSetting.NeckWidth = CType(modControlArrays.cmbNeckWidth.Text, System.Double) / udtGlobal.dUnits
			EnableSettingsByStyle("")
		End If
	End Sub

	''' <summary>
	''' Also has no Handles clause. It passes "NeckPoint" rather than an empty key to
	''' EnableSettingsByStyle.
	''' </summary>
	Private Sub cmbNeckPoint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If Not bIsLoading = True Then
			udtSetting.NeckPoint = CType(modControlArrays.cmbNeckPoint.Text, System.Double) / udtGlobal.dUnits
			EnableSettingsByStyle("NeckPoint")
		End If
	End Sub

	Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStretch.SelectedIndexChanged
		If Not bIsLoading = True Then
			' Stores the list position rather than a parsed number, so the setting depends on the
			' order of the combo items; no selection gives -1.
			udtSetting.StretchType = cmbStretch.SelectedIndex
			udtStyleText.StretchFactor = cmbStretch.Text
			EnableSettingsByStyle("StretchType")
		End If
	End Sub

#End Region

#Region "Summary Page"

#End Region

End Class
