Imports DevExpress.XtraEditors

Public Class frmAccessories

    Dim bIsLoading As Boolean = True

    ''' <summary>
    ''' Sets the form up as the other design screens do: control arrays, then (for a new style) the
    ''' defaults of garment type 9, where ResetStructures picks the Bath Wrap and its factory sizes,
    ''' the lists, the drawing symbols and the style options, which draw the accessory.
    ''' </summary>
    Private Sub frmAccessories_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Not gbHideForm Then
                bIsLoading = True
                LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                giGarmentType = 9
                giComponentFlag = iAccessoriesComponent.iBackgrnd
                LoadAccessoriesControlArrays()
                If Not gbLoadStyle Then
                    udtDefault.GarmentType = 9
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()
                End If
                LoadAccessoriesComboBoxes()
                LoadDrawingSymbolFiles()
                If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True
                ' A style opened from the catalog shows its options in the buttons and boxes.
                If gbLoadStyle Then LoadAccessoriesControls() Else SetStyleOptions("Style")
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmAccessories_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then
            GetSelectedLengths()
        End If
    End Sub

    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        GetFrontSymbolName()
    End Sub

    ''' <summary>
    ''' The Tag is the style number (StyleBtns index), the caption the name the drafting code
    ''' selects on. EnableAccessories writes the new style's sizes into the size boxes, so their
    ''' handlers are held off until the style is drawn.
    ''' </summary>
    Private Sub optStyle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click, optStyle5.Click, optStyle6.Click, optStyle7.Click, optStyle8.Click, optStyle9.Click, optStyle10.Click, optStyle11.Click, optStyle12.Click, optStyle13.Click, optStyle14.Click, optStyle15.Click, optStyle16.Click, optStyle17.Click, optStyle18.Click
        udtStyle.UStyle = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.UStyle = CType(sender, CheckEdit).Text
        bIsLoading = True
        Try
            SetStyleOptions("Style")
        Finally
            bIsLoading = False
        End Try
    End Sub

    ' The size boxes: udtAccess holds base units, the boxes show them times dUnits.
    Private Sub cmbSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLength.SelectedIndexChanged, cmbWidth.SelectedIndexChanged, cmbDepth.SelectedIndexChanged, cmbHeight.SelectedIndexChanged, cmbCircum.SelectedIndexChanged, cmbOpenHeight.SelectedIndexChanged, cmbOpenWidth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        Dim dValue As Double = CDbl(CType(sender, ComboBoxEdit).Text) / udtGlobal.dUnits
        Select Case True
            Case sender Is cmbLength : udtAccess.Length = dValue
            Case sender Is cmbWidth : udtAccess.Width = dValue
            Case sender Is cmbDepth : udtAccess.Depth = dValue
            Case sender Is cmbHeight : udtAccess.Height = dValue
            Case sender Is cmbCircum : udtAccess.Circum = dValue
            Case sender Is cmbOpenHeight : udtAccess.OpenHeight = dValue
            Case sender Is cmbOpenWidth : udtAccess.OpenWidth = dValue
        End Select
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")
    End Sub

    ''' <summary>
    ''' The pocket (slot 1) and flap (slot 5) are drawn on CAD3: UpdateStyle draws the pocket for
    ''' the pocket flag and then sets the flag back, so the next change draws the accessory again.
    ''' </summary>
    Private Sub cmbPocket_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPocket1.SelectedIndexChanged, cmbPocket5.SelectedIndexChanged
        Dim dHeight As Double = 0.0
        Dim dWidth As Double = 0.0

        If bIsLoading = True Then Exit Sub

        udtStyle.Pocket1 = cmbPocket1.SelectedIndex
        udtStyleText.Pocket1 = cmbPocket1.Text
        udtStyle.Pocket5 = cmbPocket5.SelectedIndex
        udtStyleText.Pocket5 = cmbPocket5.Text

        bIsLoading = True
        Try
            If sender Is cmbPocket1 Then
                GetDefaultPocketSizes(cmbPocket1.Text, dHeight, dWidth)
                udtSetting.UPocketHeight = dHeight
                udtSetting.UPocketWidth = dWidth
                cmbPktHeight1.Text = Math.Round(dHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                cmbPktWidth1.Text = Math.Round(dWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            Else
                GetDefaultFlapSizes(cmbPocket5.Text, dHeight, dWidth)
                udtSetting.UFLapHeight = dHeight
                udtSetting.UFlapWidth = dWidth
                cmbPktHeight5.Text = Math.Round(dHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                cmbPktWidth5.Text = Math.Round(dWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            End If
        Finally
            bIsLoading = False
        End Try

        giComponentFlag = iAccessoriesComponent.iPocket
        SetStyleOptions("")
    End Sub

    Private Sub cmbPktSize_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbPktHeight1.SelectedIndexChanged, cmbPktWidth1.SelectedIndexChanged, cmbPktHeight5.SelectedIndexChanged, cmbPktWidth5.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        Dim dValue As Double = CDbl(CType(sender, ComboBoxEdit).Text) / udtGlobal.dUnits
        Select Case True
            Case sender Is cmbPktHeight1 : udtSetting.UPocketHeight = dValue
            Case sender Is cmbPktWidth1 : udtSetting.UPocketWidth = dValue
            Case sender Is cmbPktHeight5 : udtSetting.UFLapHeight = dValue
            Case sender Is cmbPktWidth5 : udtSetting.UFlapWidth = dValue
        End Select
        ' No size key: the pocket and flap size keys read slots 2 to 8, which this screen has not.
        giComponentFlag = iAccessoriesComponent.iPocket
        EnableSettingsByStyle("")
    End Sub

    Private Sub ToolbarButtons(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbHome.ItemClick, tbCharts.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbEase.ItemClick, tbHelp.ItemClick
        GarmentToolbars(CStr(e.Item.Tag))
    End Sub

End Class
