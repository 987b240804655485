' Sets up and runs the infants design screen. Load points the shared globals at this form's three
' views, sets garment type 13 and component flag 1, and reads the fit and design defaults unless a
' saved style is being loaded. It then fills the lists and draws through SetStyleOptions("Style").
' After that, each handler writes one value into the shared style structures and redraws. Option
' buttons store their Tag number in udtStyle and their caption in udtStyleText, then call
' SetInfantStyleOptions with a key. Combo boxes store their text, divided by udtGlobal.dUnits, in
' udtSetting and call EnableSettingsByStyle. bIsLoading keeps the combo, check, spin and reset
' handlers quiet while the screen is built.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' The infants screen: the style drafted from the chart in CAD1, the front and back sketches in CAD2
''' and CAD3; each option sets the style and redraws.
''' </summary>
Partial Public Class frmInfants

    ' Raised by the screen's Load and by its controls loader while they write the lists.
    Friend bIsLoading As Boolean = True

    ''' <summary>
    ''' Load runs its setup only when gbHideForm is not set. The status bar, the garment menu and
    ''' the Finally block run in both cases.
    ''' </summary>
    Private Sub frmInfants_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Any exception goes to GeneralError with this method's name. The Finally block still
        ' restores the cursors, zooms the views and clears the one-shot flags.
        Try
            ' When gbHideForm is set, the whole setup is skipped.
            If Not gbHideForm Then
                ' Every handler checks bIsLoading, so the setup below does not redraw part way.
                bIsLoading = True

                ' The skin is read from udtGlobal.SkinName on every load, the same way the Full
                ' Screen form does it.
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                ' The layout sizes this screen to its content (AutoSize, GrowAndShrink); shown maximized in
                ' the main window it keeps the window's size, so the docked panels are not shrunk away.
                Me.AutoSize = False
                udtGlobal.InterfaceStyle = 1
                ' gsFormFlag names the screen on show. mnuGarments_ItemClick copies it into
                ' gsPrevFormLoadedFlag, which is the value the Full Screen form's Done button
                ' passes to ShowForm to come back.
                gsFormFlag = Me.Name
                ' The help key is the form's Name, as it is on the Full Screen form.
                gsHelpFlag = Me.Name

                ' The shared view globals are pointed at this form's three views before any loader
                ' or the first draw below runs. optStyle_Click sets gActiveCAD back to CAD1 before
                ' it redraws.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                ' The garment type must be set before the defaults records are read.
                giGarmentType = 13
                ' udtDefault.GarmentType is the key passed to LoadFitDefaultsRecord and
                ' LoadDesignDefaultsRecord. mnuGarments_ItemClick treats a giGarmentType of 13 as
                ' this screen.
                udtDefault.GarmentType = 13
                ' Component flag 1 is the garment itself. tabAll_SelectedPageChanged uses 1 for
                ' the garment tabs, 2 for the collar, 3 for the sleeve and 4 for the pocket.
                giComponentFlag = 1

                ' The control arrays are built before the combo boxes and symbol files are loaded.
                LoadInfantControlArrays()

                ' A loaded style keeps its own settings instead of the defaults.
                If Not gbLoadStyle Then
                    ' ResetStructures runs before the two records are read, so the records for
                    ' garment type 13 are the last values written. When gbLoadStyle is set, none
                    ' of these three calls run and the loaded style's values stay.
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                End If

                ' These loaders run while bIsLoading is True. Any SelectedIndexChanged they set
                ' off hits the bIsLoading test and returns without writing udtSetting or
                ' redrawing.
                LoadInfantComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()
                LoadEaseComboBoxes()

                LoadDrawingSymbolFiles()

                ' Sets the controls of the style and draws it.
                SetStyleOptions("Style")
            End If

            ' This runs even when gbHideForm skipped the setup, so the status bar always shows
            ' udtStyle.StyleName as it stands after Load.
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
            frmMain.sbStyleName.Visibility = BarItemVisibility.Always

            ' The garment menu offers the screens of the chart's age (as frmAccessories does).
            btnFitGarments.Enabled = gbChildChart
            ' The child garment screens are offered only when gbChildChart is set. Each of these
            ' items carries its garment type in its Tag, which mnuGarments_ItemClick reads.
            btnBlouses.Enabled = gbChildChart
            btnDresses.Enabled = gbChildChart
            btnJackets.Enabled = gbChildChart
            btnJumpsuits.Enabled = gbChildChart
            btnPants.Enabled = gbChildChart
            btnSkirts.Enabled = gbChildChart
            ' Accessories is enabled for every chart. Swimwear is enabled for every chart except
            ' the infant chart.
            btnAccessories.Enabled = True
            btnSwimwear.Enabled = Not gbInfantChart
            ' Infants is enabled by gbInfantChart and Toddlers by gbToddlerChart, so the menu only
            ' offers the screens that match the chart in use.
            btnInfants.Enabled = gbInfantChart
            btnToddlers.Enabled = gbToddlerChart

        Catch ex As Exception
            ' The error is reported and Load carries on into Finally. The form stays open with
            ' whatever part of the setup had finished.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' The cursors are reset whatever happened above, so a failed load does not leave a
            ' wait cursor on either form.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            ' Each view is given a 50 delay before zoom-all, the same value Resize uses, so all
            ' three views are fitted once loading ends.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            ' gbLoadStyle and gbHideForm are one-shot flags. They are cleared after every load,
            ' whether setup ran, was skipped or threw. The next opening reads the defaults and
            ' builds the screen unless a caller sets the flags again.
            gbLoadStyle = False
            gbHideForm = False
            ' bIsLoading is cleared last, so the combo, check and spin handlers start responding
            ' only after everything above has finished.
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Each resize schedules a fresh zoom-all on all three views with the same 50 delay that Load
    ''' uses.
    ''' </summary>
    Private Sub frmInfants_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    ''' <summary>
    ''' GetSelectedLengths runs only when both tests pass: Save has been clicked and no WDF
    ''' conversion is in progress.
    ''' </summary>
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        ' Lengths are collected only after Save has been clicked, and never while a WDF conversion runs.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then GetSelectedLengths()
    End Sub

    ''' <summary>
    ''' Each branch first writes its HTML file and then navigates only if that file exists. If the
    ''' file is missing, the browser stays on whatever page it showed before.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Try
            ' Each page is written when shown, so changes made since the last visit appear.
            If e.Page Is tabSummary Then
                ' The summary is written from the current infant style settings each time the
                ' Summary page is shown.
                InfantHTMLDesignSettings()
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\Summary.htm") Then webSummary.Navigate(gsSystemPath & "\Contents\HTML\Summary.htm")
            ElseIf e.Page Is tabDefaults Then
                ' The defaults page is written for giGarmentType, which is 13 on this screen.
                GarmentDefaultSettingsHTML(giGarmentType)
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\PMDefaults.htm") Then webFitDefaults.Navigate(gsSystemPath & "\Contents\HTML\PMDefaults.htm")
            ElseIf e.Page Is tabDimensions Then
                ' The dimensions page is written from the infant garment measurements each time it
                ' is shown.
                InfantGarmentMeasurementsHTML()
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\Dimensions.htm") Then webDimensions.Navigate(gsSystemPath & "\Contents\HTML\Dimensions.htm")
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switching tabs changes giComponentFlag before the redraw, so the draw works on the component
    ''' that matches the tab.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            ' While loading, tab changes neither change the component flag nor redraw.
            If bIsLoading Then Exit Sub
            ' The sleeve, collar and pocket tabs draw their component; the other tabs draw the garment.
            Select Case True
                ' Select Case True takes the first Case that is true. A sleeve, collar or pocket
                ' tab always sets its flag and redraws. Any other tab redraws only when the flag
                ' is not already 1. For example, moving from the sleeve tab (flag 3) to a garment
                ' tab sets the flag to 1 and redraws with "". Moving between two garment tabs
                ' matches no Case and does nothing.
                Case e.Page Is tabSleeve
                    giComponentFlag = 3
                    SetInfantStyleOptions("SleeveTab")
                Case e.Page Is tabCollar
                    giComponentFlag = 2
                    SetInfantStyleOptions("CollarTab")
                Case e.Page Is tabPocket
                    giComponentFlag = 4
                    SetInfantStyleOptions("PocketTab")
                Case giComponentFlag <> 1
                    giComponentFlag = 1
                    SetInfantStyleOptions("")
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' All twelve toolbar items share this handler. Each item's Tag must hold a string that
    ''' GarmentToolbars recognises.
    ''' </summary>
    Private Sub ToolbarButtons(sender As Object, e As ItemClickEventArgs) _
        Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, _
        tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, _
        tbPrint.ItemClick, tbHelp.ItemClick
        ' Each toolbar item's Tag selects the action in GarmentToolbars.
        GarmentToolbars(CType(e.Item.Tag, String))
    End Sub

    ''' <summary>
    ''' All eleven garment menu items share this handler. Their Tags hold the garment type numbers.
    ''' </summary>
    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJackets.ItemClick, _
        btnJumpsuits.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick, _
        btnSwimwear.ItemClick, btnInfants.ItemClick, btnToddlers.ItemClick
        ' CInt needs each item's Tag to hold a whole number. The value is written into
        ' giGarmentType before the test below.
        giGarmentType = CInt(e.Item.Tag)
        ' The screen on show is the one ChangeGarmentType unloads.
        gsPrevFormLoadedFlag = gsFormFlag
        ' Picking this form's own garment type again keeps this form.
        If giGarmentType <> 13 Then ChangeGarmentType()
    End Sub

#Region "Style options and settings"

    ''' <summary>
    ''' Unlike the combo, check and spin handlers, the option handlers do not test bIsLoading. Each
    ''' one writes the option and redraws on every click. For example, a button whose Tag is "6"
    ''' sets UClosure to 6.
    ''' </summary>
    Private Sub optClosure_Click(sender As Object, e As EventArgs) _
        Handles optClosure0.Click, optClosure1.Click, optClosure3.Click, optClosure6.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.UClosure = CType(CType(sender, CheckEdit).Tag, Integer)
        ' The caption is stored next to the number, so udtStyleText always names the option that
        ' udtStyle holds.
        udtStyleText.UClosure = CType(sender, CheckEdit).Text
        SetInfantStyleOptions("Closure")
    End Sub

    ''' <summary>
    ''' The collar options feed SetInfantStyleOptions with the "Collar" key. The collar tab itself
    ''' is drawn through the "CollarTab" key from tabAll_SelectedPageChanged.
    ''' </summary>
    Private Sub optCollar_Click(sender As Object, e As EventArgs) _
        Handles optCollar0.Click, optCollar2.Click, optCollar5.Click, optCollar8.Click, optCollar9.Click, _
        optCollar12.Click, optCollar13.Click, optCollar14.Click, optCollar15.Click, optCollar16.Click, _
        optCollar19.Click, optCollar22.Click, optCollar29.Click, optCollar35.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.CollarStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.CollarStyle = CType(sender, CheckEdit).Text
        SetInfantStyleOptions("Collar")
    End Sub

    ''' <summary>
    ''' The front neckline options use the same Tag/caption pattern as the other option handlers and
    ''' the "FNeck" key.
    ''' </summary>
    Private Sub optFNeck_Click(sender As Object, e As EventArgs) _
        Handles optFNeck1.Click, optFNeck2.Click, optFNeck3.Click, optFNeck5.Click, optFNeck6.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.FNeckline = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.FNeckline = CType(sender, CheckEdit).Text
        SetInfantStyleOptions("FNeck")
    End Sub

    ''' <summary>
    ''' The hem treatment options use the same Tag/caption pattern and the "HemTreatment" key.
    ''' </summary>
    Private Sub optHem_Click(sender As Object, e As EventArgs) _
        Handles optHem0.Click, optHem1.Click, optHem2.Click, optHem8.Click, optHem12.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.HemlineTreatment = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.HemlineTreatment = CType(sender, CheckEdit).Text
        SetInfantStyleOptions("HemTreatment")
    End Sub

    ''' <summary>
    ''' There are only two skirt styles, and both are written to udtStyle.LStyle.
    ''' </summary>
    Private Sub optSkirt_Click(sender As Object, e As EventArgs) _
        Handles optSkirt1.Click, optSkirt2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LStyle = CType(sender, CheckEdit).Text
        SetInfantStyleOptions("SkirtStyle")
    End Sub

    ''' <summary>
    ''' The lower pocket options write udtStyle.LPocket and redraw with the "LPocket" key.
    ''' </summary>
    Private Sub optLPocket_Click(sender As Object, e As EventArgs) _
        Handles optLPocket0.Click, optLPocket1.Click, optLPocket2.Click, optLPocket3.Click, optLPocket4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LPocket = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LPocket = CType(sender, CheckEdit).Text
        SetInfantStyleOptions("LPocket")
    End Sub

    ''' <summary>
    ''' The sleeve style options redraw with the "SleeveStyle" key, whichever tab is showing.
    ''' </summary>
    Private Sub optSleeve_Click(sender As Object, e As EventArgs) _
        Handles optSleeve0.Click, optSleeve2.Click, optSleeve4.Click, optSleeve7.Click, optSleeve8.Click, _
        optSleeve13.Click, optSleeve25.Click, optSleeve28.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveStyle = CType(sender, CheckEdit).Text
        SetInfantStyleOptions("SleeveStyle")
    End Sub

    ''' <summary>
    ''' The cuff options write udtStyle.SleeveCuff and redraw with the "SleeveCuff" key.
    ''' </summary>
    Private Sub optSlvCuff_Click(sender As Object, e As EventArgs) _
        Handles optSlvCuff0.Click, optSlvCuff1.Click, optSlvCuff5.Click, optSlvCuff8.Click, optSlvCuff10.Click, _
        optSlvCuff20.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveCuff = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveCuff = CType(sender, CheckEdit).Text
        SetInfantStyleOptions("SleeveCuff")
    End Sub

    ''' <summary>
    ''' All twenty style options share this handler. It is the only option handler that resets the
    ''' active view and renames the style.
    ''' </summary>
    Private Sub optStyle_Click(sender As Object, e As EventArgs) _
        Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click, optStyle5.Click, optStyle6.Click, _
        optStyle7.Click, optStyle8.Click, optStyle9.Click, optStyle10.Click, optStyle11.Click, _
        optStyle12.Click, optStyle13.Click, optStyle14.Click, optStyle15.Click, optStyle16.Click, _
        optStyle17.Click, optStyle18.Click, optStyle19.Click, optStyle20.Click
        ' gActiveCAD is set back to CAD1 before the redraw, so the style is drafted in the main
        ' view even if another view was active.
        gActiveCAD = CAD1
        ' The Tag is the option number and the caption its name.
        udtStyle.UStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.UStyle = CType(sender, CheckEdit).Text
        ' The picked style names the style, as SetStyleOptions("Style") does for the other screens.
        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle
        SetInfantStyleOptions("Style")
        ' The status bar is updated after the redraw, so it shows the name that was just set or
        ' kept.
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
    End Sub

    ''' <summary>
    ''' The underarm seam has two options, both written to udtStyle.SleeveSeam.
    ''' </summary>
    Private Sub optUnderarmSeam_Click(sender As Object, e As EventArgs) _
        Handles optUnderarmSeam1.Click, optUnderarmSeam2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveSeam = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveSeam = CType(sender, CheckEdit).Text
        SetInfantStyleOptions("SleeveSeam")
    End Sub

    Private Sub chkShoulderPlacket_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkShoulderPlacket.CheckedChanged
        ' These two checks change with CheckedChanged, which is also raised when code sets
        ' Checked, so they return at once while loading.
        If bIsLoading Then Exit Sub
        ' The check state is stored as a Boolean and redrawn with no key.
        udtStyle.ShoulderPlacket = chkShoulderPlacket.Checked
        SetInfantStyleOptions("")
    End Sub

    Private Sub chkLapShoulder_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkLapShoulder.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.LappedShoulder = chkLapShoulder.Checked
        SetInfantStyleOptions("")
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSeams.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Seam allowance is stored as shown, as on the other design screens.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        ' The seam change is passed on with the "Seams" key.
        EnableSettingsByStyle("Seams")
    End Sub

    Private Sub cmbHem_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHem.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Shown values are divided by udtGlobal.dUnits before being stored. For example, with
        ' dUnits = 2, a shown 3 is stored as 1.5.
        udtSetting.HemWidth = CDbl(cmbHem.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbButton_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbButton.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ButtonWidth = CDbl(cmbButton.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Front neck depth uses the "FNeckDepth" key, while back neck depth passes "".
        udtSetting.FNeckDepth = CDbl(cmbFNeckDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("FNeckDepth")
    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BNeckDepth = CDbl(cmbBNeckDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckWidth = CDbl(cmbNeckWidth.Text) / udtGlobal.dUnits
        ' Neck width and neck point each pass their own key to EnableSettingsByStyle.
        EnableSettingsByStyle("NeckWidth")
    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckPoint = CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckPoint")
    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbArmhole.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ArmDropSetting = CDbl(cmbArmhole.Text) / udtGlobal.dUnits
        ' Armdrop takes the new armhole setting as well, so both fields hold the same converted
        ' value.
        udtSetting.Armdrop = udtSetting.ArmDropSetting
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The bodice length is shown with the centre back length added.
        udtSetting.FinLength = CInt(cmbLength.Text) / udtGlobal.dUnits - udtMeas.Cb
        EnableSettingsByStyle("ComboLength")
    End Sub

    Private Sub cmbPantLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPantLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The outer CInt also rounds the result to a whole number, using banker's rounding. For
        ' example, a shown 25 with dUnits = 2 gives 12.5, which is stored as 12.
        udtSetting.PantsFinLength = CInt(CInt(cmbPantLength.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSkirtGathers_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSkirtGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Skirt gathers is converted by dUnits like the other lengths and redrawn with no key.
        udtSetting.SkirtGathers = CDbl(cmbSkirtGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollar_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCollar.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Collar width redraws with no key, whichever tab is showing.
        udtSetting.CollarWidth = CDbl(cmbCollar.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLPocketHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Lower pocket height and width are stored separately, each converted by dUnits.
        udtSetting.LPocketHeight = CDbl(cmbLPocketHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLPocketWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLPocketWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LPocketWidth = CDbl(cmbLPocketWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Sleeve length is the only sleeve setting that passes its own key, "SleeveLength".
        udtSetting.SleeveLength = CDbl(cmbSleeveLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("SleeveLength")
    End Sub

    Private Sub cmbSleeveHemCir_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveHemCir.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Sleeve hem circumference, cuff width, cuff length, cap height and gathers all convert by
        ' dUnits and pass "".
        udtSetting.SleeveHemCir = CDbl(cmbSleeveHemCir.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveCuffWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveCuffWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCuffWidth = CDbl(cmbSleeveCuffWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveCuffLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveCuffLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCuffLength = CDbl(cmbSleeveCuffLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveCapHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveCapHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCapHeight = CDbl(cmbSleeveCapHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveGathers_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveGathers = CDbl(cmbSleeveGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbRuffleWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbRuffleWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
        ' Ruffle width passes the "RuffleWidth" key. Ruffle gathers passes "".
        EnableSettingsByStyle("RuffleWidth")
    End Sub

    Private Sub cmbRuffleGathers_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbRuffleGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFNeckUpDown_Click(sender As Object, e As EventArgs) _
        Handles seFNeckUpDown.Click
        If bIsLoading Then Exit Sub
        ' Spin values are stored unconverted, unlike the combo values. gbNeckFlag marks the
        ' neckline as moved until a neck reset clears it.
        udtSetting.FNeckHeight = seFNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFNeckLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seFNeckLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FNeckWidth = seFNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBNeckUpDown_Click(sender As Object, e As EventArgs) _
        Handles seBNeckUpDown.Click
        If bIsLoading Then Exit Sub
        ' The back neck spins share gbNeckFlag with the front neck spins.
        udtSetting.BNeckHeight = seBNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBNeckLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seBNeckLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckWidth = seBNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFArmUpDown_Click(sender As Object, e As EventArgs) _
        Handles seFArmUpDown.Click
        If bIsLoading Then Exit Sub
        ' The armhole spins set gbArmholeFlag, which the armhole resets clear.
        udtSetting.FChestLevel = seFArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFArmLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seFArmLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestWidth = seFArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBArmUpDown_Click(sender As Object, e As EventArgs) _
        Handles seBArmUpDown.Click
        If bIsLoading Then Exit Sub
        ' The back armhole spins share gbArmholeFlag with the front armhole spins.
        udtSetting.BChestLevel = seBArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBArmLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seBArmLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestWidth = seBArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnFNeckReset_Click(sender As Object, e As EventArgs) _
        Handles btnFNeckReset.Click
        If bIsLoading Then Exit Sub
        ' The settings and the spin editors are both zeroed. The spin handlers react to Click, not
        ' to a change of Value, so setting Value here does not run them again.
        udtSetting.FNeckHeight = 0
        udtSetting.FNeckWidth = 0
        seFNeckUpDown.Value = 0
        seFNeckLeftRight.Value = 0
        ' gbNeckFlag is cleared by either neck reset, even if the other neckline still holds a
        ' move.
        gbNeckFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBNeckReset_Click(sender As Object, e As EventArgs) _
        Handles btnBNeckReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckHeight = 0
        udtSetting.BNeckWidth = 0
        seBNeckUpDown.Value = 0
        seBNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) _
        Handles btnFArmReset.Click
        If bIsLoading Then Exit Sub
        ' An armhole reset zeroes both chest level and chest width along with their spin editors.
        udtSetting.FChestLevel = 0
        udtSetting.FChestWidth = 0
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
        ' gbArmholeFlag is cleared by either armhole reset, even if the other side still holds a
        ' move.
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBArmReset_Click(sender As Object, e As EventArgs) _
        Handles btnBArmReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestLevel = 0
        udtSetting.BChestWidth = 0
        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmdCap_Click(sender As Object, e As EventArgs) _
        Handles cmdCapUp.Click, cmdCapDown.Click, cmdCapReset.Click
        ' All three cap buttons share this handler. A sender that is neither Up nor Down is
        ' treated as Reset.
        If bIsLoading Then Exit Sub
        ' Up and Down step the sleeve cap ease by 0.1; Reset puts it back to 0.
        SetCapEase(If(sender Is cmdCapUp, 0.1, If(sender Is cmdCapDown, -0.1, 0)))
    End Sub

    Private Sub cmbPktOpen_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktOpen.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PktOpen = CDbl(cmbPktOpen.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPktDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PktDepth = CDbl(cmbPktDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPktBag_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktBag.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BagDepth = CDbl(cmbPktBag.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPocket_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket3.SelectedIndexChanged, _
        cmbPocket4.SelectedIndexChanged, cmbPocket5.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, _
        cmbPocket7.SelectedIndexChanged, cmbPocket8.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Array.IndexOf gives the sender's position in the cmbPocket array, or -1 if the sender is
        ' not in it. SetPocketStyle receives that position.
        SetPocketStyle(Array.IndexOf(cmbPocket, sender))
    End Sub

    Private Sub cmbPktSize_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktHeight1.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged, cmbPktHeight3.SelectedIndexChanged, _
        cmbPktHeight4.SelectedIndexChanged, cmbPktWidth1.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged, _
        cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Heights and widths 1 to 4 share the "PktSize" key, and 5 to 8 share "FlapSize". Neither
        ' handler writes udtSetting itself.
        EnableSettingsByStyle("PktSize")
    End Sub

    Private Sub cmbFlapSize_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktHeight5.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight7.SelectedIndexChanged, _
        cmbPktHeight8.SelectedIndexChanged, cmbPktWidth5.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged, _
        cmbPktWidth7.SelectedIndexChanged, cmbPktWidth8.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The flap size combos pass only the "FlapSize" key.
        EnableSettingsByStyle("FlapSize")
    End Sub

    Private Sub cmbFCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFCrotchExt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The front and back crotch extensions are stored separately, each converted by dUnits.
        udtSetting.FCrotchExt = CDbl(cmbFCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBCrotchExt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchExt = CDbl(cmbBCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCrotchEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCrotchEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Crotch ease is converted by dUnits and redrawn with no key.
        udtSetting.CrotchEase = CDbl(cmbCrotchEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Chest ease changes the armhole, so the same two refitted values as in cmbArmhole are
        ' zeroed after it.
        udtSetting.ChestEase = CDbl(cmbEase.Text) / udtGlobal.dUnits
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFPantUpDown_Click(sender As Object, e As EventArgs) _
        Handles seFPantUpDown.Click
        If bIsLoading Then Exit Sub
        ' The crotch spins store their values unconverted and set gbCrotchToolFlag, which the pant
        ' resets clear.
        udtSetting.FCrotchHeight = seFPantUpDown.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFPantLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seFPantLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FCrotchWidth = seFPantLeftRight.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBPantUpDown_Click(sender As Object, e As EventArgs) _
        Handles seBPantUpDown.Click
        If bIsLoading Then Exit Sub
        ' The back crotch spins share gbCrotchToolFlag with the front crotch spins.
        udtSetting.BCrotchHeight = seBPantUpDown.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBPantLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seBPantLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchWidth = seBPantLeftRight.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnFPantReset_Click(sender As Object, e As EventArgs) _
        Handles btnFPantReset.Click
        If bIsLoading Then Exit Sub
        ' A pant reset zeroes both the settings and the spin editors. Setting Value does not run
        ' the Click handlers.
        udtSetting.FCrotchHeight = 0
        udtSetting.FCrotchWidth = 0
        seFPantUpDown.Value = 0
        seFPantLeftRight.Value = 0
        ' Either pant reset clears gbCrotchToolFlag for both sides.
        gbCrotchToolFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBPantReset_Click(sender As Object, e As EventArgs) _
        Handles btnBPantReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchHeight = 0
        udtSetting.BCrotchWidth = 0
        seBPantUpDown.Value = 0
        seBPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbWaistband_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbWaistband.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Waistband width is converted by dUnits like the other widths.
        udtSetting.WaistbandWidth = CDbl(cmbWaistband.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCrotchWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmbCrotchWidth.SelectedIndexChanged
        If Not bIsLoading = True Then
            ' This is written as Not bIsLoading = True, which means the same as the bIsLoading
            ' test in the other handlers. CType to Double converts the text the same way CDbl
            ' does.
            udtSetting.CrotchWidth = CType(cmbCrotchWidth.Text, System.Double) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmbStretch.SelectedIndexChanged
        If Not bIsLoading = True Then
            ' The stored StretchType is the list position, so reordering the combo items changes
            ' what saved settings mean.
            udtSetting.StretchType = cmbStretch.SelectedIndex
            ' The caption is kept in udtStyleText.StretchFactor next to the index, and the change
            ' is passed on with the "StretchType" key.
            udtStyleText.StretchFactor = cmbStretch.Text
            EnableSettingsByStyle("StretchType")
        End If
    End Sub

#End Region

End Class
