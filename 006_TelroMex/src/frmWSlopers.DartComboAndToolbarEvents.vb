' Each dart and bust-cup combo handler below divides the selected text by udtGlobal.dUnits, stores
' the result in udtSetting and calls UpdateStyle, doing nothing while bIsLoading is True; toolbar
' clicks all funnel through one handler keyed by the clicked item's Tag.
Partial Public Class frmWSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmbFDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFDartPosition.SelectedIndexChanged

        If bIsLoading = False Then

            ' The combo text is converted to a number for the division, so with dUnits of 2 a
            ' choice of "3" stores 1.5; text that is not numeric raises a conversion error here.
            udtSetting.FDartPosition = cmbFDartPosition.Text / udtGlobal.dUnits
            UpdateStyle()

        End If
    End Sub

    Private Sub cmbBDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBDartPosition.SelectedIndexChanged

        If bIsLoading = False Then

            ' One back choice sets both BTorsoDartPosition and BDartPosition to the same value.
            udtSetting.BTorsoDartPosition = cmbBDartPosition.Text / udtGlobal.dUnits
            udtSetting.BDartPosition = cmbBDartPosition.Text / udtGlobal.dUnits
            UpdateStyle()

        End If

    End Sub

    Private Sub cmbBShoulderDart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBShoulderDart.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BShoulderDartLength = cmbBShoulderDart.Text / udtGlobal.dUnits
            UpdateStyle()

        End If

    End Sub

    Private Sub cmbBraSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBustCupAdj.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BustCupAdj = cmbBustCupAdj.Text / udtGlobal.dUnits
            UpdateStyle()

        End If

    End Sub

    Private Sub ToolbarButtons(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbHome.ItemClick, tbCharts.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick,
        tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick, tbDefaults.ItemClick

        ' All eleven buttons share this path; GarmentToolbars decides the action from the item's
        ' Tag.
        GarmentToolbars(e.Item.Tag)

    End Sub

End Class
