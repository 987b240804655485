' Event handlers on the swimwear form copy values from its combo box and spin editors into fields
' of udtSetting, raise or clear the armhole and neck flags, and then call
' EnableSettingsByStyle("") so the form reacts to the change. Each input handler does nothing
' while bIsLoading is True, so values set during loading are not written back into udtSetting.
' Toolbar clicks and garment menu clicks both dispatch on the clicked item's Tag: toolbar items go
' to GarmentToolbars, while garment items update the global garment state and may call
' ChangeGarmentType.
#Region " Imports Statements "
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars

#End Region

Partial Public Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Global Variables "

#End Region

#Region "   Form Level Input Controls "

    ''' <summary>
    ''' Runs on each selection change, but only copies the width after loading has finished.
    ''' </summary>
    Private Sub cmbRuffleWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRuffleWidth.SelectedIndexChanged
        If bIsLoading = False Then
            ' The combo text is converted implicitly to a number before the division, so text such
            ' as "1.5" with dUnits of 2 stores 0.75. Text that cannot be read as a number makes
            ' the conversion throw instead of storing a value.
            udtSetting.RuffleWidth = cmbRuffleWidth.Text / udtGlobal.dUnits
            Call EnableSettingsByStyle("")
        End If

    End Sub

    ''' <summary>
    ''' Clears both front chest offsets and puts the two front armhole spin editors back to zero, so
    ''' the form and udtSetting agree again.
    ''' </summary>
    Private Sub btnFArmReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFArmReset.Click

        If bIsLoading = False Then
            udtSetting.FChestLevel = 0
            udtSetting.FChestWidth = 0
            ' The editor values are set in code here, and these handlers only listen to Click, so
            ' zeroing the editors does not re-enter the spin handlers below.
            seFArmUpDown.Value = 0
            seFArmLeftRight.Value = 0
            ' Clearing the flag marks the front armhole as unadjusted. It is shared with the back
            ' armhole handlers, so either reset clears it for both sides.
            gbArmholeFlag = False
            Call EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub btnBArmReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBArmReset.Click

        If bIsLoading = False Then
            udtSetting.BChestLevel = 0
            udtSetting.BChestWidth = 0
            seBArmUpDown.Value = 0
            seBArmLeftRight.Value = 0
            gbArmholeFlag = False
            Call EnableSettingsByStyle("")
        End If

    End Sub

    ''' <summary>
    ''' Each armhole spin handler reads the editor's Value at the moment of the click and stores it
    ''' in one udtSetting field. Any armhole edit sets the shared flag to True.
    ''' </summary>
    Private Sub seFArmUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFArmUpDown.Click

        If bIsLoading = False Then
            ' Up/down on the front armhole maps to FChestLevel, and left/right maps to
            ' FChestWidth, as in the next handler.
            udtSetting.FChestLevel = seFArmUpDown.Value
            gbArmholeFlag = True
            Call EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub seFArmLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFArmLeftRight.Click

        If bIsLoading = False Then
            udtSetting.FChestWidth = seFArmLeftRight.Value
            gbArmholeFlag = True
            Call EnableSettingsByStyle("")
        End If

    End Sub

    ''' <summary>
    ''' The back armhole handlers mirror the front ones, writing BChestLevel and BChestWidth
    ''' instead.
    ''' </summary>
    Private Sub seBArmUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBArmUpDown.Click

        If bIsLoading = False Then
            udtSetting.BChestLevel = seBArmUpDown.Value
            gbArmholeFlag = True
            Call EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub seBArmLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBArmLeftRight.Click

        If bIsLoading = False Then
            udtSetting.BChestWidth = seBArmLeftRight.Value
            gbArmholeFlag = True
            Call EnableSettingsByStyle("")
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the armhole resets, but for the front neck height and width. It clears
    ''' gbNeckFlag rather than gbArmholeFlag.
    ''' </summary>
    Private Sub btnFNeckReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFNeckReset.Click

        If bIsLoading = False Then
            udtSetting.FNeckHeight = 0
            udtSetting.FNeckWidth = 0
            seFNeckUpDown.Value = 0
            seFNeckLeftRight.Value = 0
            ' gbNeckFlag is shared by the front and back neck handlers, so resetting one side also
            ' clears the flag set by edits on the other side.
            gbNeckFlag = False
            Call EnableSettingsByStyle("")
        End If


    End Sub

    Private Sub btnBNeckReset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBNeckReset.Click

        If bIsLoading = False Then
            udtSetting.BNeckHeight = 0
            udtSetting.BNeckWidth = 0
            seBNeckUpDown.Value = 0
            seBNeckLeftRight.Value = 0
            gbNeckFlag = False
            Call EnableSettingsByStyle("")
        End If


    End Sub

    ''' <summary>
    ''' Although the name begins with btn, the Handles clause ties this handler to the seFNeckUpDown
    ''' spin editor. Up/down stores the neck height.
    ''' </summary>
    Private Sub btnFNeckUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFNeckUpDown.Click

        If bIsLoading = False Then
            udtSetting.FNeckHeight = seFNeckUpDown.Value
            gbNeckFlag = True
            Call EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub btnBNeckUpDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBNeckUpDown.Click

        If bIsLoading = False Then
            udtSetting.BNeckHeight = seBNeckUpDown.Value
            gbNeckFlag = True
            Call EnableSettingsByStyle("")
        End If

    End Sub

    ''' <summary>
    ''' Left/right on a neck spin editor stores the neck width. Any neck edit sets gbNeckFlag to
    ''' True.
    ''' </summary>
    Private Sub btnFNeckLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFNeckLeftRight.Click

        If bIsLoading = False Then
            udtSetting.FNeckWidth = seFNeckLeftRight.Value
            gbNeckFlag = True
            Call EnableSettingsByStyle("")
        End If

    End Sub

    Private Sub btnBNeckLeftRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seBNeckLeftRight.Click


        If bIsLoading = False Then
            udtSetting.BNeckWidth = seBNeckLeftRight.Value
            gbNeckFlag = True
            Call EnableSettingsByStyle("")
        End If

    End Sub

    ''' <summary>
    ''' A single handler serves all twelve toolbar items, so adding a button only needs a new
    ''' Handles entry and a Tag value that GarmentToolbars recognises.
    ''' </summary>
    Private Sub ToolbarButtons(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbHelp.ItemClick, _
                                                                                                                tbSave.ItemClick, _
                                                                                                                tbPrint.ItemClick, _
                                                                                                                tbEase.ItemClick, _
                                                                                                                tbDecimal.ItemClick, _
                                                                                                                tbFullScreen.ItemClick, _
                                                                                                                tbZoomWin.ItemClick, _
                                                                                                                tbZoomAll.ItemClick, _
                                                                                                                tbDefaults.ItemClick, _
                                                                                                                tbSloper.ItemClick, _
                                                                                                                tbCharts.ItemClick, _
                                                                                                                tbHome.ItemClick

        ' Tag is passed as an Object, so GarmentToolbars receives whatever value is stored on the
        ' clicked item.
        GarmentToolbars(e.Item.Tag)

    End Sub

    ''' <summary>
    ''' Serves all eleven garment menu buttons. Each button's Tag carries its garment type number.
    ''' </summary>
    Private Sub mnuGarments_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFitGarments.ItemClick, _
                                                                                                                                                    btnBlouses.ItemClick, _
                                                                                                                                                        btnDresses.ItemClick, _
                                                                                                                                                            btnJackets.ItemClick, _
                                                                                                                                                                btnJumpsuits.ItemClick, _
                                                                                                                                                                    btnPants.ItemClick, _
                                                                                                                                                                        btnInfants.ItemClick, _
                                                                                                                                                                            btnSkirts.ItemClick, _
                                                                                                                                                                                btnAccessories.ItemClick, _
                                                                                                                                                                                    btnToddlers.ItemClick, _
                                                                                                                                                                                        btnSwimwear.ItemClick

        ' The garment type is stored before the check, so giGarmentType holds 12 even when
        ' ChangeGarmentType is skipped.
        giGarmentType = e.Item.Tag
        ' The current form flag is saved as the previous one before ChangeGarmentType can run, so
        ' it still shows the form that was active when the click arrived.
        gsPrevFormLoadedFlag = gsFormFlag
        'If the menu tab is "home/fit garments", there's no reason to call ChangeGarmentType(),
        '   and it can cause an error by calling it, so we ignore it
        If giGarmentType <> 12 Then
            ' Reached for every garment Tag except 12. For example, a Tag of 3 triggers the
            ' change, while 12 leaves only the two global assignments above.
            Call ChangeGarmentType()
        End If

    End Sub

#End Region

End Class
