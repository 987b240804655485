' Event handlers that copy editor values into the shared udtSetting and call UpdateStyle
' afterwards. Four handlers store front and back crotch height and width and set gbCrotchToolFlag.
' Four store front and back chest level and width and set gbArmholeFlag. Two reset buttons zero
' one side's chest values and clear the armhole flag. Each toolbar item is sent to
' GarmentToolbars. Every handler does nothing while bIsLoading is True.
Imports TelroMex.modGlobals
Imports TelroMex.modDraw
Imports TelroMex.modStructures

Partial Public Class frmMSlopers

    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    Private Sub btnFPantUpDown_Click(sender As System.Object, e As System.EventArgs) Handles seFPantUpDown.Click
        ' While bIsLoading is True the click is ignored, so udtSetting and the flag stay unchanged
        ' and UpdateStyle is not called.
        If bIsLoading = False Then

            udtSetting.FCrotchHeight = seFPantUpDown.Value
            ' The flag is set before UpdateStyle runs, so that call already sees it as True; none
            ' of these handlers sets it back to False.
            gbCrotchToolFlag = True
            UpdateStyle()
        End If
    End Sub

    Private Sub btnBPantUpDown_Click(sender As System.Object, e As System.EventArgs) Handles seBPantUpDown.Click
        If bIsLoading = False Then

            udtSetting.BCrotchHeight = seBPantUpDown.Value
            gbCrotchToolFlag = True
            UpdateStyle()
        End If
    End Sub

    Private Sub btnFPantLeftRight_Click(sender As System.Object, e As System.EventArgs) Handles seFPantLeftRight.Click
        If bIsLoading = False Then

            udtSetting.FCrotchWidth = seFPantLeftRight.Value
            gbCrotchToolFlag = True
            UpdateStyle()
        End If
    End Sub

    Private Sub btnBPantLeftRight_Click(sender As System.Object, e As System.EventArgs) Handles seBPantLeftRight.Click
        If bIsLoading = False Then

            udtSetting.BCrotchWidth = seBPantLeftRight.Value
            gbCrotchToolFlag = True
            UpdateStyle()
        End If
    End Sub

    Private Sub btnFArmReset_Click(sender As System.Object, e As System.EventArgs) Handles btnFArmReset.Click
        If bIsLoading = False Then

            ' Both the stored values and the two editors are set to 0, so the editors show the
            ' same values as the settings after the reset.
            udtSetting.FChestLevel = 0
            udtSetting.FChestWidth = 0
            seFArmUpDown.Value = 0
            seFArmLeftRight.Value = 0
            ' Front and back handlers share this one flag, so either reset clears it even while
            ' the other side still holds nonzero chest values.
            gbArmholeFlag = False
            UpdateStyle()
        End If
    End Sub

    Private Sub btnBArmReset_Click(sender As System.Object, e As System.EventArgs) Handles btnBArmReset.Click
        If bIsLoading = False Then

            udtSetting.BChestLevel = 0
            udtSetting.BChestWidth = 0
            seBArmUpDown.Value = 0
            seBArmLeftRight.Value = 0
            gbArmholeFlag = False
            UpdateStyle()
        End If
    End Sub


    Private Sub seFArmUpDown_Click(sender As System.Object, e As System.EventArgs) Handles seFArmUpDown.Click
        If bIsLoading = False Then

            udtSetting.FChestLevel = seFArmUpDown.Value
            gbArmholeFlag = True
            UpdateStyle()
        End If
    End Sub

    Private Sub seFArmLeftRight_Click(sender As System.Object, e As System.EventArgs) Handles seFArmLeftRight.Click
        If bIsLoading = False Then

            udtSetting.FChestWidth = seFArmLeftRight.Value
            gbArmholeFlag = True
            UpdateStyle()
        End If
    End Sub

    Private Sub seBArmUpDown_Click(sender As System.Object, e As System.EventArgs) Handles seBArmUpDown.Click
        If bIsLoading = False Then

            udtSetting.BChestLevel = seBArmUpDown.Value
            gbArmholeFlag = True
            UpdateStyle()
        End If
    End Sub

    Private Sub seBArmLeftRight_Click(sender As System.Object, e As System.EventArgs) Handles seBArmLeftRight.Click
        If bIsLoading = False Then

            udtSetting.BChestWidth = seBArmLeftRight.Value
            gbArmholeFlag = True
            UpdateStyle()
        End If
    End Sub

    ' ***** Toolbar
    Private Sub ToolbarButtons(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbHome.ItemClick,
        tbCharts.ItemClick,
        tbZoomAll.ItemClick,
        tbZoomWin.ItemClick,
        tbFullScreen.ItemClick,
        tbDecimal.ItemClick,
        tbEase.ItemClick,
        tbSave.ItemClick,
        tbPrint.ItemClick,
        tbHelp.ItemClick,
        tbDefaults.ItemClick


        ' The clicked item's Tag is passed on unchanged, and GarmentToolbars chooses the action
        ' from it. A new toolbar item needs both a Tag and an entry in the Handles list above.
        GarmentToolbars(e.Item.Tag)


    End Sub
End Class
