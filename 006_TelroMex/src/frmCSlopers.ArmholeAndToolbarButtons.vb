' Writes each armhole spin editor's value into the matching front or back chest level or width in
' udtSetting, sets gbArmholeFlag and calls UpdateStyle, skipping all of this while bIsLoading is
' True; all toolbar clicks are passed to GarmentToolbars.
Partial Public Class frmCSlopers
	Inherits DevExpress.XtraEditors.XtraForm

	Private Sub seFArmUpDown_Click(sender As Object, e As EventArgs) Handles seFArmUpDown.Click
		' Clicks while bIsLoading is True leave udtSetting, gbArmholeFlag and the drawing
		' unchanged.
		If Not bIsLoading Then
			' The setting and flag are stored before UpdateStyle so the redraw uses the new
			' armhole value.
			udtSetting.FChestLevel = seFArmUpDown.Value
			gbArmholeFlag = True
			UpdateStyle()
		End If
	End Sub

	Private Sub seFArmLeftRight_Click(sender As Object, e As EventArgs) Handles seFArmLeftRight.Click
		If Not bIsLoading Then
			udtSetting.FChestWidth = seFArmLeftRight.Value
			gbArmholeFlag = True
			UpdateStyle()
		End If
	End Sub

	Private Sub seBArmUpDown_Click(sender As Object, e As EventArgs) Handles seBArmUpDown.Click
		' The back armhole handlers repeat the front pattern and write BChestLevel and BChestWidth
		' instead.
		If Not bIsLoading Then
			udtSetting.BChestLevel = seBArmUpDown.Value
			gbArmholeFlag = True
			UpdateStyle()
		End If
	End Sub

	Private Sub seBArmLeftRight_Click(sender As Object, e As EventArgs) Handles seBArmLeftRight.Click
		If Not bIsLoading Then
			udtSetting.BChestWidth = seBArmLeftRight.Value
			gbArmholeFlag = True
			UpdateStyle()
		End If
	End Sub

	''' <summary>
	''' One handler serves eleven toolbar items, so a new button needs only its ItemClick added here
	''' and a Tag that GarmentToolbars recognizes.
	''' </summary>
	Private Sub ToolbarButtons(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbHome.ItemClick, tbCharts.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick, tbDefaults.ItemClick
		' Each button's Tag string selects the action.
		GarmentToolbars(CStr(e.Item.Tag))

	End Sub
End Class
