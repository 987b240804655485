' Drives the accessories design screen: loading sets the form's look, the shared garment state and
' the three CAD views, applies default style and pocket values on a first visit, and builds the
' controls and drawing. The handlers after it copy user choices from combos and buttons into the
' shared udtStyle, udtStyleText, udtSetting and udtAccess records, dividing sizes by
' udtGlobal.dUnits. They then ask SetStyleOptions or EnableSettingsByStyle to refresh the screen.
' bIsLoading is True for the whole load, and most combo handlers check it, so events raised while
' controls are filled do not overwrite the shared records. Toolbar and garment menu clicks are
' passed on using each item's Tag.
Partial Public Class frmAccessories
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmAccessories_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try

            'Load Style settings

            If gbHideForm = False Then

                ' Set only when the form is not hidden, and cleared in Finally whatever happens,
                ' so the combo handlers that check it ignore every change made while the setup
                ' routines below run.
                bIsLoading = True

                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                ' The form name stored here is what mnuGarments_ItemClick copies into
                ' gsPrevFormLoadedFlag before switching to another garment type.
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                'Set styles to open in front cad

                Me.Text = "Accessories"

                ' CAD1 becomes the active view, while CAD2 and CAD3 are held as the front and back
                ' drawing targets.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                ' Garment type 9 is this form's own type, which is why the garment menu handler
                ' calls ChangeGarmentType only for other values.
                giGarmentType = 9
                giComponentFlag = pComponentFlag.Styles

                ' With no saved style being loaded, the style defaults to number 1 and every
                ' pocket and flap slot to index 0. Slots 1 to 4 read "No Pocket" and slots 5 to 8
                ' read "No Flap", matching the handlers below that treat slot 1 as a pocket and
                ' slot 5 as a flap.
                If gbLoadStyle = False Then
                    'First time visit to a screen

                    'Silouette and points
                    udtStyle.UStyle = 1
                    udtStyleText.UStyle = "Sun Hat"

                    'Pockets
                    udtStyle.LPocket = 0
                    udtStyle.Pocket1 = 0
                    udtStyle.Pocket2 = 0
                    udtStyle.Pocket3 = 0
                    udtStyle.Pocket4 = 0
                    udtStyle.Pocket5 = 0
                    udtStyle.Pocket6 = 0
                    udtStyle.Pocket7 = 0
                    udtStyle.Pocket8 = 0

                    'Flaps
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


                ' These setup calls run in this order while bIsLoading is still True.
                Call LoadAccessoriesControlArrays()

                Call AccessoriesFactorySettings()

                Call LoadAccessoriesComboBoxes()

                gbArmholeFlag = False
                gbCrotchToolFlag = False

                Call LoadDrawingSymbolFiles()

                Call SetStyleOptions("Style")

                ' Draws straight away when a saved style has pocket slot 1 in use, or whenever
                ' flap slot 5 is in use, whether or not a style was loaded.
                If (gbLoadStyle = True And udtStyle.Pocket1 > 0) Or (udtStyle.Pocket5 > 0) Then

                    'Draw Accessories
                    gActiveCAD = CAD3
                    ' The drawing is done with CAD3 as the active view, and CAD1 is made active
                    ' again afterwards so the later style handlers work on it as they expect.
                    Call DrawPocket()

                    gActiveCAD = CAD1

                End If

            End If

            'Manage Garment and Size charts
            btnFitGarments.Enabled = gbChildChart
            ' These run even when the form is hidden: the child chart buttons follow gbChildChart,
            ' Swimwear is available only when no infant chart is active, and Infants and Toddlers
            ' follow their own chart flags.
            btnBlouses.Enabled = gbChildChart
            btnDresses.Enabled = gbChildChart
            btnJackets.Enabled = gbChildChart
            btnJumpsuits.Enabled = gbChildChart
            btnPants.Enabled = gbChildChart
            btnSkirts.Enabled = gbChildChart
            btnSwimwear.Enabled = Not gbInfantChart
            btnInfants.Enabled = gbInfantChart
            btnToddlers.Enabled = gbToddlerChart

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            ' Runs on success, on error and on a hidden load alike. It restores the cursors,
            ' re-zooms all three views, and clears gbLoadStyle and gbHideForm so the next load
            ' starts from defaults with the form visible.
            Cursor = Cursors.Default

            frmMain.Cursor = Cursors.Default
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)

            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmAccessories_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Every resize re-runs the delayed zoom-all on the three views so the drawings are
        ' refitted to the new size.
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        ' Get the current selection - used for Change Details and adjust length
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then GetSelectedLengths()

    End Sub

    ''' <summary>
    ''' Only the second tab does any work: the summary HTML is written first, then it is shown in
    ''' webSummary if the file exists, so the page reflects the current settings.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Dim sPath As String = ""

        Try
            If e.Page Is tabPatterns.TabPages(0) Then
                'Pattern Layouts
            ElseIf e.Page Is tabPatterns.TabPages(1) Then
                'Design Settings
                sPath = gsSystemPath & "\Contents\HTML\Summary.htm"

                Call AccesoriesDesignSettingsHTML()

                If System.IO.File.Exists(sPath) = True Then
                    Me.webSummary.Navigate(sPath)
                End If

            End If

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged
        ' The seam allowance is stored as typed, without the dUnits division the other size combos
        ' apply. This handler also has no bIsLoading check, so it runs during load as well.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        Call EnableSettingsByStyle("Seams")
    End Sub

    Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbLength.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' Displayed values are converted to stored units by dividing by udtGlobal.dUnits; for
        ' example, with dUnits of 2 a chosen 30 is stored as 15.
        udtAccess.Length = CDbl(cmbLength.Text) / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHeight_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbHeight.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtAccess.Height = CDbl(cmbHeight.Text) / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub

    Private Sub cmbDepth_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbDepth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtAccess.Depth = CDbl(cmbDepth.Text) / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub

    Private Sub cmbWidth_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbWidth.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtAccess.Width = CDbl(cmbWidth.Text) / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub

    Private Sub cmbDiameter_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbDiameter.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtAccess.Diameter = CDbl(cmbDiameter.Text) / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCircum_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbCircum.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        udtAccess.Circum = CDbl(cmbCircum.Text) / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the size handlers above, storing into udtAccess.OpenHeight.
    ''' </summary>
    Private Sub cmbOpenHeight_SelectedIndexChanged(sender As Object, e As System.EventArgs)
        If bIsLoading = True Then Exit Sub

        udtAccess.OpenHeight = CDbl(cmbOpenHeight.Text) / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub

    Private Sub cmbOpenWidth_SelectedIndexChanged(sender As Object, e As System.EventArgs)
        If bIsLoading = True Then Exit Sub

        udtAccess.OpenWidth = CDbl(cmbOpenWidth.Text) / udtGlobal.dUnits
        Call EnableSettingsByStyle("")
    End Sub

#Region "Style Buttons"
    Private Sub optStyleBtns(sender As Object, e As System.EventArgs) Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click,
       optStyle5.Click, optStyle6.Click, optStyle7.Click, optStyle8.Click, optStyle9.Click, optStyle10.Click, optStyle11.Click, optStyle12.Click,
       optStyle13.Click, optStyle14.Click, optStyle15.Click, optStyle16.Click, optStyle17.Click, optStyle18.Click, optStyle19.Click, optStyle20.Click,
       optStyle21.Click, optStyle22.Click, optStyle23.Click


        gActiveCAD = CAD1
        ' Each style button's Tag holds its style number and its caption holds the style name, so
        ' one handler serves all 23 buttons.
        udtStyle.UStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.UStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        Call SetStyleOptions("Style")


    End Sub
#End Region

#Region "Pockets"
    Private Sub cmbPocket1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbPocket1.SelectedIndexChanged
        Dim g As Integer = 0
        Dim sType As String = ""
        Dim dPocketHeight As Double = 0.0#
        Dim dPocketWidth As Double = 0.0#

        If bIsLoading = True Then Exit Sub

        ' The combo's Tag gives its slot number, used both to pick the sType passed for default
        ' sizes and to index the cmbPocketHeight and cmbPocketWidth arrays.
        g = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        udtStyle.Pocket1 = cmbPocket1.SelectedIndex
        udtStyleText.Pocket1 = cmbPocket1.Text

        ' Index 0 is the "No Pocket" entry, which disables both size combos for this slot.
        Select Case udtStyle.Pocket1
            Case 0
                'No Pocket
                cmbPktHeight1.Enabled = False
                cmbPktWidth1.Enabled = False
            Case Else
                cmbPktHeight1.Enabled = True
                cmbPktWidth1.Enabled = True
        End Select

        ' sType is filled only when the Tag is 1; any other Tag passes an empty type.
        If g = 1 Then sType = cmbPocket1.Text

        ' --- Added 2/26/2009
        Call GetDefaultPocketSizes(sType, dPocketHeight, dPocketWidth)
        ' ---
        udtSetting.UPocketHeight = dPocketHeight
        udtSetting.UPocketWidth = dPocketWidth
        ' The default sizes from the call above go into the shared pocket record and into this
        ' slot's combos. Slots 1 and 5 are then re-read from their combos in stored units, keeping
        ' both PktHeight and PktWidth pairs in step.
        cmbPocketHeight(g).Text = dPocketHeight.ToString()
        cmbPocketWidth(g).Text = dPocketWidth.ToString()

        udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
        udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
        udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits

        ' --- Changed from ENTER 2/26/2009 to allow CHANGE
        giComponentFlag = pComponentFlag.Pockets
        ' The component flag is switched to Pockets before SetStyleOptions runs, so the flag is
        ' already in place during that call.
        Call SetStyleOptions("")
        ' ---

    End Sub

    Private Sub cmbFlap1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPocket5.SelectedIndexChanged
        Dim g As Integer = 0
        Dim sType As String = ""
        Dim dFlapHeight As Double = 0.0#
        Dim dFlapWidth As Double = 0.0#

        If bIsLoading = True Then Exit Sub

        ' Mirrors the pocket handler for flap slot 5: Tag 5 supplies the type for the default flap
        ' sizes, and index 0 ("No Flap") disables the slot 5 size combos.
        g = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        udtStyle.Pocket5 = cmbPocket5.SelectedIndex
        udtStyleText.Pocket5 = cmbPocket5.Text

        Select Case udtStyle.Pocket5
            Case 0
                'No Flap
                cmbPktHeight5.Enabled = False
                cmbPktWidth5.Enabled = False
            Case Else
                cmbPktHeight5.Enabled = True
                cmbPktWidth5.Enabled = True
        End Select

        If g = 5 Then sType = cmbPocket5.Text

        ' --- Added 2/26/2009
        Call GetDefaultFlapSizes(sType, dFlapHeight, dFlapWidth)
        ' ---
        udtSetting.UFLapHeight = dFlapHeight
        udtSetting.UFlapWidth = dFlapWidth
        cmbPocketHeight(g).Text = dFlapHeight.ToString()
        cmbPocketWidth(g).Text = dFlapWidth.ToString()

        udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
        udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
        udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits

        ' --- Changed from ENTER 2/26/2009 to allow CHANGE
        giComponentFlag = pComponentFlag.Pockets
        Call SetStyleOptions("")
        ' ---

    End Sub

    Private Sub cmbPktHeight(sender As Object, e As System.EventArgs) Handles cmbPktHeight1.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim g As Integer = 0
        g = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        ' A height change refreshes only the slot 1 values and then calls EnableSettingsByStyle,
        ' not SetStyleOptions, so default sizes are not reapplied.
        udtSetting.UPocketHeight = CDbl(cmbPocketHeight(g).Text) / udtGlobal.dUnits
        udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
        udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits

        giComponentFlag = pComponentFlag.Pockets
        Call EnableSettingsByStyle("")

    End Sub

    Private Sub cmbFlapHeight(sender As Object, e As System.EventArgs) Handles cmbPktHeight5.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        Dim g As Integer = 0
        g = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        ' Same as the pocket height handler but for the flap: UFLapHeight comes from the Tag slot,
        ' and slot 5 height and width are re-read in stored units.
        udtSetting.UFLapHeight = CDbl(cmbPocketHeight(g).Text) / udtGlobal.dUnits
        udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits

        giComponentFlag = pComponentFlag.Pockets
        Call EnableSettingsByStyle("")

    End Sub

    Private Sub cmbPktWidth(sender As Object, e As System.EventArgs) Handles cmbPktWidth1.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        Dim g As Integer = 0
        g = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        ' Width counterpart of the pocket height handler, also re-reading both slot 1 values.
        udtSetting.UPocketWidth = CDbl(cmbPocketWidth(g).Text) / udtGlobal.dUnits
        udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
        udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits

        giComponentFlag = pComponentFlag.Pockets
        Call EnableSettingsByStyle("")

    End Sub

    Private Sub cmbFlapWidth(sender As Object, e As System.EventArgs) Handles cmbPktWidth5.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        Dim g As Integer = 0
        g = CInt(CType(sender, DevExpress.XtraEditors.ComboBoxEdit).Tag)

        ' Width counterpart of the flap height handler, also re-reading both slot 5 values.
        udtSetting.UFlapWidth = CDbl(cmbPocketWidth(g).Text) / udtGlobal.dUnits
        udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits

        giComponentFlag = pComponentFlag.Pockets
        Call EnableSettingsByStyle("")

    End Sub

#End Region

#Region "Toolbar Buttons"
    Private Sub ToolbarButtons(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbHome.ItemClick, tbSave.ItemClick, tbCharts.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick,
          tbPrint.ItemClick, tbHelp.ItemClick, tbDefaults.ItemClick, tbSloper.ItemClick
        ' Each toolbar item's Tag string tells GarmentToolbars which action to perform.
        Call GarmentToolbars(CStr(e.Item.Tag))
    End Sub
#End Region

    Private Sub mnuGarments_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAccessories.ItemClick, btnBlouses.ItemClick,
          btnDresses.ItemClick, btnJackets.ItemClick, btnJumpsuits.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnSwimwear.ItemClick, btnInfants.ItemClick,
          btnFitGarments.ItemClick, btnToddlers.ItemClick

        ' The clicked item's Tag is the garment type. Choosing type 9, this form's own type, only
        ' records the current form as the previous one and does not reload anything.
        giGarmentType = CInt(e.Item.Tag)

        gsPrevFormLoadedFlag = gsFormFlag
        If giGarmentType <> 9 Then Call ChangeGarmentType()

    End Sub

End Class
