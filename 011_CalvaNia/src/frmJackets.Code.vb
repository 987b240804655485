' Runs the jackets design screen. Load prepares shared globals, default records and controls under
' the bIsLoading guard, then draws the chosen style once. After that, each option, check box,
' combo box, spin edit or button writes one field of the shared udtStyle, udtStyleText, udtSetting
' or udtMeas records. It then asks SetStyleOptions or EnableSettingsByStyle to redraw, passing a
' key that names what changed. giComponentFlag records which part the tabs and pocket boxes
' select: 1 the garment, 2 the collar, 3 the sleeve, 4 the pocket. Toolbar and garment menu clicks
' are routed by their Tag to shared routines, and Load's Finally always clears the one-shot
' gbLoadStyle and gbHideForm flags.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' The jackets screen: the style drafted from the chart in CAD1, the front and back sketches in CAD2
''' and CAD3; each option sets the style and redraws through SetStyleOptions.
''' </summary>
Partial Public Class frmJackets

    ''' <summary>
    ''' Starts True, so every guarded handler does nothing until Load has run. The only place it
    ''' becomes False is Load's Finally block, which runs even when setup throws, so a failed load
    ''' still leaves the controls responding to the user.
    ''' </summary>
    Private bIsLoading As Boolean = True

    ''' <summary>
    ''' All setup sits in one Try. An exception goes to GeneralError with this method's name, and
    ''' the Finally block restores both cursors, schedules a zoom-all on the three drawings and
    ''' clears the one-shot flags, whatever happened in between.
    ''' </summary>
    Private Sub frmJackets_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' When gbHideForm is set, the whole setup is skipped.
            If Not gbHideForm Then
                ' Every handler checks bIsLoading, so the setup below does not redraw part way.
                bIsLoading = True

                ' The skin name comes from the shared udtGlobal.SkinName, and InterfaceStyle is
                ' set to 1 each time this screen loads.
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                ' gsFormFlag holds this form's name; the garment menu handler below copies it into
                ' gsPrevFormLoadedFlag before switching garments. gsHelpFlag gets the same name.
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                ' Every load of this screen starts with gbPatternsSaved False, whether a style was
                ' loaded or not.
                gbPatternsSaved = False

                ' Initialize global variables
                gActiveCAD = CAD1
                ' CAD2 and CAD3 become the front and back drawing targets, and CAD1 becomes the
                ' active drawing, the same one optStyle_Click makes active again.
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                ' The garment type must be set before the defaults records are read, because they
                ' are loaded by udtDefault.GarmentType.
                giGarmentType = modGlobals.Garment.eJackets
                ' udtDefault.GarmentType keys the two default records read below, so both globals
                ' must hold the jackets value first.
                udtDefault.GarmentType = modGlobals.Garment.eJackets
                ' Component 1 is the whole garment, the value tabAll_SelectedPageChanged returns
                ' to when a tab other than sleeve, collar or pocket is picked.
                giComponentFlag = 1

                ' Runs before StyleBtns is indexed a few lines below and before any handler can
                ' look up the cmbPocket array.
                LoadJacketControlArrays()

                ' A loaded style keeps its own settings instead of the defaults.
                If Not gbLoadStyle Then
                    ' The order is ResetStructures, then the fit record, then the design record,
                    ' each read for the jackets garment type set above. A style opened with
                    ' gbLoadStyle set skips all three.
                    ResetStructures()
                    ' The fit defaults are read before the design defaults, so where both touch a
                    ' field the design record is applied last.
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                End If

                ' The style button of the current style is checked.
                If StyleBtns(udtStyle.UStyle) IsNot Nothing Then StyleBtns(udtStyle.UStyle).Checked = True

                ' The chart name in the main form's status bar is taken from udtMeas on every full
                ' load.
                frmMain.sbChartName.Caption = "Chart Name:  " & udtMeas.ChartName

                ' The pocket combos are filled while bIsLoading is still True, so their
                ' SelectedIndexChanged handlers exit at once and SetPocketStyle is not called
                ' during setup.
                LoadPocketComboBoxes()

                ' Loaded before the first draw, which SetStyleOptions("Style") makes further down.
                LoadDrawingSymbolFiles()

                ' The text height is set only on CAD1, while all three drawings are put in preview
                ' mode before anything is drawn.
                CAD1.SetTextHeight(-1, udtText.TextHeight)
                ' Preview mode is switched on for each drawing in turn, CAD1 first, then CAD2 and
                ' CAD3.
                CAD1.SetPreviewMode(True)
                CAD2.SetPreviewMode(True)
                CAD3.SetPreviewMode(True)

                ' Sets the controls of the style and draws it.
                SetStyleOptions("Style")
                ' The settings lists, over the ranges the Defaults or Historic screen gives the same settings.
                LoadSettingsComboBoxes(Me)
                ' A fresh screen shows its stored settings as OpenPatterns shows them after the defaults
                ' screen's Done (a style opened from the catalog gets them there).
                If Not gbLoadStyle Then LoadJacketControls()
            End If

            'Set SloperShow button view on MainForm
            If Not udtGlobal.ShowSloper Then
                ' The overlay button shows the action a click would take: with the overlay hidden
                ' it offers Show, with it shown it offers Hide. This block sits outside the
                ' gbHideForm test, so it runs on every load.
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            Else
                ' The Hide caption and glyph pair with udtGlobal.ShowSloper being True.
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If

            ' The style name is refreshed and made visible on every load, including one where
            ' gbHideForm skipped the setup.
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
            ' Visibility is forced to Always here, so the style name shows on the status bar
            ' whenever this screen has loaded.
            frmMain.sbStyleName.Visibility = BarItemVisibility.Always
        Catch ex As Exception
            ' The method name is looked up by reflection, so the error report names this handler
            ' without a hard-coded string.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        Finally
            ' Cursors go back to default on both this form and frmMain, so any busy cursor is
            ' cleared even when setup throws.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            ' DelayZoomAllTool(50) is asked of all three drawings after setup, once their contents
            ' are in place.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            ' gbLoadStyle and gbHideForm are one-shot flags. Clearing them here means the next
            ' load of this screen reads defaults and runs the full setup unless a caller sets them
            ' again first.
            gbLoadStyle = False
            gbHideForm = False
            ' Cleared last, after every step above, so no guarded handler acts while the form is
            ' still being prepared.
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Every resize re-zooms all three drawings with the same delay of 50 that Load uses.
    ''' </summary>
    Private Sub frmJackets_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    ''' <summary>
    ''' Switching pages regenerates the HTML each time, so the summary and dimensions pages reflect
    ''' the current settings. The browser is pointed at the file only when it exists; otherwise the
    ''' page keeps what it showed before. Other pages do nothing here.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Try
            ' The summary and dimensions pages are written when shown.
            If e.Page Is tabSummary Then
                HTMLDesignSettings()
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\Summary.htm") Then webSummary.Navigate(gsSystemPath & "\Contents\HTML\Summary.htm")
            ElseIf e.Page Is tabDimensions Then
                ' The dimensions page is written by GarmentMeasurementsHTML and the summary page
                ' by HTMLDesignSettings, each before its own Navigate.
                GarmentMeasurementsHTML()
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\Dimensions.htm") Then webDimensions.Navigate(gsSystemPath & "\Contents\HTML\Dimensions.htm")
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' All twelve toolbar buttons share this handler. The clicked item's Tag, read as a string,
    ''' picks the action in GarmentToolbars, so a new button needs a Tag that routine handles. A
    ''' button with no Tag passes Nothing.
    ''' </summary>
    Private Sub ToolbarButtons(sender As Object, e As ItemClickEventArgs) _
        Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, _
        tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick
        GarmentToolbars(CType(e.Item.Tag, String))
    End Sub

    ''' <summary>
    ''' The Tag holds the garment number; CInt converts it, so a Tag that is not numeric throws
    ''' here, outside any Try.
    ''' </summary>
    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJackets.ItemClick, btnJumpsuits.ItemClick, _
        btnPants.ItemClick, btnSheaths.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick
        ' giGarmentType is overwritten before the check. When the jackets entry is picked, it gets
        ' the same value back and ChangeGarmentType is not called, but gsPrevFormLoadedFlag is
        ' still refreshed.
        giGarmentType = CInt(e.Item.Tag)
        ' The screen on show is the one ChangeGarmentType unloads.
        gsPrevFormLoadedFlag = gsFormFlag
        ' Picking this form's own garment type again keeps this form.
        If giGarmentType <> modGlobals.Garment.eJackets Then ChangeGarmentType()
    End Sub

    ''' <summary>
    ''' Select Case True takes the first true case. Example: moving from the sleeve tab (flag 3) to
    ''' a garment tab, the last case sets 1 and redraws with an empty key; moving on to another
    ''' garment tab finds 1 already and draws nothing.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            ' Tab changes raised while Load is still running are ignored, so giComponentFlag keeps
            ' the 1 set there.
            If bIsLoading Then Exit Sub
            ' The sleeve, collar, pocket tabs draw their component; the other tabs draw the garment.
            Select Case True
                Case e.Page Is tabSleeve
                    ' Each component tab sets its flag before the redraw, so SetStyleOptions runs
                    ' with the component already current.
                    giComponentFlag = 3
                    SetStyleOptions("SleeveTab")
                Case e.Page Is tabCollar
                    giComponentFlag = 2
                    SetStyleOptions("CollarTab")
                Case e.Page Is tabPocket
                    giComponentFlag = 4
                    SetStyleOptions("PocketTab")
                Case giComponentFlag <> 1
                    giComponentFlag = 1
                    SetStyleOptions("")
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

#Region "Style options"

    ''' <summary>
    ''' Five options share this handler. Like every option handler in this region it has no
    ''' bIsLoading check, and it stores both the option number in udtStyle and the caption text in
    ''' udtStyleText.
    ''' </summary>
    Private Sub optBClosure_Click(sender As Object, e As EventArgs) _
        Handles optBClosure0.Click, optBClosure1.Click, optBClosure2.Click, optBClosure3.Click, optBClosure4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.BClosure = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.BClosure = CType(sender, CheckEdit).Text
        ' The key passed to SetStyleOptions names the option that changed; handlers that pass an
        ' empty key name no option.
        SetStyleOptions("BClosure")
    End Sub

    ''' <summary>
    ''' The dart shape is stored in BDartShape and redrawn with an empty key, as several shape and
    ''' detail options here are.
    ''' </summary>
    Private Sub optBDartStyle_Click(sender As Object, e As EventArgs) _
        Handles optBDartStyle0.Click, optBDartStyle1.Click, optBDartStyle2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.BDartShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.BDartShape = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Ten options, numbered 0 to 9, write BDarts and send the key "BDarts".
    ''' </summary>
    Private Sub optBDarts_Click(sender As Object, e As EventArgs) _
        Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click, optBDarts3.Click, optBDarts4.Click, optBDarts5.Click, _
        optBDarts6.Click, optBDarts7.Click, optBDarts8.Click, optBDarts9.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.BDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.BDarts = CType(sender, CheckEdit).Text
        SetStyleOptions("BDarts")
    End Sub

    ''' <summary>
    ''' Handles options 1 to 9 and 14, and the number stored is whatever each control's Tag holds,
    ''' not its name.
    ''' </summary>
    Private Sub optBNeck_Click(sender As Object, e As EventArgs) _
        Handles optBNeck1.Click, optBNeck2.Click, optBNeck3.Click, optBNeck4.Click, optBNeck5.Click, optBNeck6.Click, _
        optBNeck7.Click, optBNeck8.Click, optBNeck9.Click, optBNeck14.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.BNeckline = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.BNeckline = CType(sender, CheckEdit).Text
        SetStyleOptions("BNeck")
    End Sub

    ''' <summary>
    ''' Only the count goes into NumBTorsoDarts; unlike most options, nothing is written to
    ''' udtStyleText.
    ''' </summary>
    Private Sub optBTorsoDarts_Click(sender As Object, e As EventArgs) _
        Handles optBTorsoDarts0.Click, optBTorsoDarts1.Click, optBTorsoDarts2.Click, optBTorsoDarts3.Click, _
        optBTorsoDarts4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumBTorsoDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        ' The key matches the field name, NumBTorsoDarts.
        SetStyleOptions("NumBTorsoDarts")
    End Sub

    ''' <summary>
    ''' Two options share CbBackStyle, redrawn with an empty key.
    ''' </summary>
    Private Sub optCbBack_Click(sender As Object, e As EventArgs) _
        Handles optCbBack1.Click, optCbBack2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.CbBackStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.CbBackStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Handles options 0 to 8 and 15; the chosen number goes into UClosure with the key "UClosure".
    ''' </summary>
    Private Sub optClosure_Click(sender As Object, e As EventArgs) _
        Handles optClosure0.Click, optClosure1.Click, optClosure2.Click, optClosure3.Click, optClosure4.Click, _
        optClosure5.Click, optClosure6.Click, optClosure7.Click, optClosure8.Click, optClosure15.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.UClosure = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.UClosure = CType(sender, CheckEdit).Text
        SetStyleOptions("UClosure")
    End Sub

    ''' <summary>
    ''' Forty-four options, numbered 0 to 43 by name, all store CollarStyle and send the key
    ''' "CollarStyle".
    ''' </summary>
    Private Sub optCollar_Click(sender As Object, e As EventArgs) _
        Handles optCollar0.Click, optCollar1.Click, optCollar2.Click, optCollar3.Click, optCollar4.Click, optCollar5.Click, _
        optCollar6.Click, optCollar7.Click, optCollar8.Click, optCollar9.Click, optCollar10.Click, optCollar11.Click, _
        optCollar12.Click, optCollar13.Click, optCollar14.Click, optCollar15.Click, optCollar16.Click, _
        optCollar17.Click, optCollar18.Click, optCollar19.Click, optCollar20.Click, optCollar21.Click, _
        optCollar22.Click, optCollar23.Click, optCollar24.Click, optCollar25.Click, optCollar26.Click, _
        optCollar27.Click, optCollar28.Click, optCollar29.Click, optCollar30.Click, optCollar31.Click, _
        optCollar32.Click, optCollar33.Click, optCollar34.Click, optCollar35.Click, optCollar36.Click, _
        optCollar37.Click, optCollar38.Click, optCollar39.Click, optCollar40.Click, optCollar41.Click, _
        optCollar42.Click, optCollar43.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.CollarStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.CollarStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("CollarStyle")
    End Sub

    ''' <summary>
    ''' CollarStyleLine is redrawn with an empty key, unlike CollarStyle above.
    ''' </summary>
    Private Sub optCollarLine_Click(sender As Object, e As EventArgs) _
        Handles optCollarLine1.Click, optCollarLine2.Click, optCollarLine3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.CollarStyleLine = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.CollarStyleLine = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' FDartShape mirrors optBDartStyle_Click: three options and an empty key.
    ''' </summary>
    Private Sub optFDartStyle_Click(sender As Object, e As EventArgs) _
        Handles optFDartStyle0.Click, optFDartStyle1.Click, optFDartStyle2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.FDartShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.FDartShape = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Eighteen options, 0 to 17 by name, write FDarts with the key "FDarts".
    ''' </summary>
    Private Sub optFDarts_Click(sender As Object, e As EventArgs) _
        Handles optFDarts0.Click, optFDarts1.Click, optFDarts2.Click, optFDarts3.Click, optFDarts4.Click, optFDarts5.Click, _
        optFDarts6.Click, optFDarts7.Click, optFDarts8.Click, optFDarts9.Click, optFDarts10.Click, optFDarts11.Click, _
        optFDarts12.Click, optFDarts13.Click, optFDarts14.Click, optFDarts15.Click, optFDarts16.Click, _
        optFDarts17.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.FDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.FDarts = CType(sender, CheckEdit).Text
        SetStyleOptions("FDarts")
    End Sub

    ''' <summary>
    ''' Handles options 1 to 30 and 33 to 35, thirty-three in all, into FNeckline with the key
    ''' "FNeck".
    ''' </summary>
    Private Sub optFNeck_Click(sender As Object, e As EventArgs) _
        Handles optFNeck1.Click, optFNeck2.Click, optFNeck3.Click, optFNeck4.Click, optFNeck5.Click, optFNeck6.Click, _
        optFNeck7.Click, optFNeck8.Click, optFNeck9.Click, optFNeck10.Click, optFNeck11.Click, optFNeck12.Click, _
        optFNeck13.Click, optFNeck14.Click, optFNeck15.Click, optFNeck16.Click, optFNeck17.Click, optFNeck18.Click, _
        optFNeck19.Click, optFNeck20.Click, optFNeck21.Click, optFNeck22.Click, optFNeck23.Click, optFNeck24.Click, _
        optFNeck25.Click, optFNeck26.Click, optFNeck27.Click, optFNeck28.Click, optFNeck29.Click, optFNeck30.Click, _
        optFNeck33.Click, optFNeck34.Click, optFNeck35.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.FNeckline = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.FNeckline = CType(sender, CheckEdit).Text
        SetStyleOptions("FNeck")
    End Sub

    ''' <summary>
    ''' As with NumBTorsoDarts, only the count is stored and udtStyleText is left unchanged.
    ''' </summary>
    Private Sub optFTorsoDarts_Click(sender As Object, e As EventArgs) _
        Handles optFTorsoDarts0.Click, optFTorsoDarts1.Click, optFTorsoDarts2.Click, optFTorsoDarts3.Click, _
        optFTorsoDarts4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumFTorsoDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        SetStyleOptions("NumFTorsoDarts")
    End Sub

    ''' <summary>
    ''' GodetStyle is redrawn with an empty key.
    ''' </summary>
    Private Sub optGodetStyle_Click(sender As Object, e As EventArgs) _
        Handles optGodetStyle1.Click, optGodetStyle2.Click, optGodetStyle3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.GodetStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.GodetStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Ten options, 0 to 9, write HemlineTreatment; the key sent is "HemTreatment", not the field
    ''' name.
    ''' </summary>
    Private Sub optHem_Click(sender As Object, e As EventArgs) _
        Handles optHem0.Click, optHem1.Click, optHem2.Click, optHem3.Click, optHem4.Click, optHem5.Click, optHem6.Click, _
        optHem7.Click, optHem8.Click, optHem9.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.HemlineTreatment = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.HemlineTreatment = CType(sender, CheckEdit).Text
        SetStyleOptions("HemTreatment")
    End Sub

    ''' <summary>
    ''' Ten options, 1 to 10, write HemShape with the key "HemShape".
    ''' </summary>
    Private Sub optHemShape_Click(sender As Object, e As EventArgs) _
        Handles optHemShape1.Click, optHemShape2.Click, optHemShape3.Click, optHemShape4.Click, optHemShape5.Click, _
        optHemShape6.Click, optHemShape7.Click, optHemShape8.Click, optHemShape9.Click, optHemShape10.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.HemShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.HemShape = CType(sender, CheckEdit).Text
        SetStyleOptions("HemShape")
    End Sub

    ''' <summary>
    ''' Three options write HemlineSweep; the key is "HemSweep".
    ''' </summary>
    Private Sub optHemSweep_Click(sender As Object, e As EventArgs) _
        Handles optHemSweep1.Click, optHemSweep2.Click, optHemSweep3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.HemlineSweep = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.HemlineSweep = CType(sender, CheckEdit).Text
        SetStyleOptions("HemSweep")
    End Sub

    ''' <summary>
    ''' KimonoStyle takes one of two options and redraws with an empty key.
    ''' </summary>
    Private Sub optKimonoStyle_Click(sender As Object, e As EventArgs) _
        Handles optKimonoStyle1.Click, optKimonoStyle2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.KimonoStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.KimonoStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Twelve options, 0 to 11, write LPocket with the key "LPocket".
    ''' </summary>
    Private Sub optLPocket_Click(sender As Object, e As EventArgs) _
        Handles optLPocket0.Click, optLPocket1.Click, optLPocket2.Click, optLPocket3.Click, optLPocket4.Click, _
        optLPocket5.Click, optLPocket6.Click, optLPocket7.Click, optLPocket8.Click, optLPocket9.Click, _
        optLPocket10.Click, optLPocket11.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LPocket = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LPocket = CType(sender, CheckEdit).Text
        SetStyleOptions("LPocket")
    End Sub

    ''' <summary>
    ''' LapelStyle is sent with the key "LapelStyle", the same key optLapelShape_Click uses.
    ''' </summary>
    Private Sub optLapel_Click(sender As Object, e As EventArgs) _
        Handles optLapel1.Click, optLapel2.Click, optLapel3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LapelStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LapelStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("LapelStyle")
    End Sub

    ''' <summary>
    ''' The shape goes into LapelShape, but the key sent is "LapelStyle", so a shape change is
    ''' redrawn the same way as a lapel style change.
    ''' </summary>
    Private Sub optLapelShape_Click(sender As Object, e As EventArgs) _
        Handles optLapelShape1.Click, optLapelShape2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LapelShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LapelShape = CType(sender, CheckEdit).Text
        SetStyleOptions("LapelStyle")
    End Sub

    ''' <summary>
    ''' Lining takes one of two options, redrawn with an empty key.
    ''' </summary>
    Private Sub optLining_Click(sender As Object, e As EventArgs) _
        Handles optLining1.Click, optLining2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.Lining = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.Lining = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Four options write MidriffStyle with the key "MidriffStyle".
    ''' </summary>
    Private Sub optMidriffStyle_Click(sender As Object, e As EventArgs) _
        Handles optMidriffStyle1.Click, optMidriffStyle2.Click, optMidriffStyle3.Click, optMidriffStyle4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.MidriffStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.MidriffStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("MidriffStyle")
    End Sub

    ''' <summary>
    ''' This handler and optShawlNotchType_Click both write NotchShape and its text, so the last
    ''' option clicked in either group sets it. This one sends an empty key and the shawl one sends
    ''' "ShawlNotchShape".
    ''' </summary>
    Private Sub optNotchType_Click(sender As Object, e As EventArgs) _
        Handles optNotchType1.Click, optNotchType2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NotchShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.NotchShape = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Ten options write PeplumStyle with the key "PeplumStyle".
    ''' </summary>
    Private Sub optPeplum_Click(sender As Object, e As EventArgs) _
        Handles optPeplum1.Click, optPeplum2.Click, optPeplum3.Click, optPeplum4.Click, optPeplum5.Click, optPeplum6.Click, _
        optPeplum7.Click, optPeplum8.Click, optPeplum9.Click, optPeplum10.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.PeplumStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.PeplumStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("PeplumStyle")
    End Sub

    ''' <summary>
    ''' The placket options write SleevePlacket, redrawn with an empty key.
    ''' </summary>
    Private Sub optPlacket_Click(sender As Object, e As EventArgs) _
        Handles optPlacket0.Click, optPlacket1.Click, optPlacket2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleevePlacket = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleevePlacket = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Three options write RaglanStyle with the key "RaglanStyle".
    ''' </summary>
    Private Sub optRaglan_Click(sender As Object, e As EventArgs) _
        Handles optRaglan1.Click, optRaglan2.Click, optRaglan3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.RaglanStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.RaglanStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("RaglanStyle")
    End Sub

    ''' <summary>
    ''' Four roll types write CollarRollType, redrawn with an empty key.
    ''' </summary>
    Private Sub optRollType_Click(sender As Object, e As EventArgs) _
        Handles optRollType1.Click, optRollType2.Click, optRollType3.Click, optRollType4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.CollarRollType = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.CollarRollType = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Four options write ShawlType with the key "ShawlType".
    ''' </summary>
    Private Sub optShawl_Click(sender As Object, e As EventArgs) _
        Handles optShawl1.Click, optShawl2.Click, optShawl3.Click, optShawl4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.ShawlType = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.ShawlType = CType(sender, CheckEdit).Text
        SetStyleOptions("ShawlType")
    End Sub

    Private Sub optShawlNotchType_Click(sender As Object, e As EventArgs) _
        Handles optShawlNotchType1.Click, optShawlNotchType2.Click, optShawlNotchType3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NotchShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.NotchShape = CType(sender, CheckEdit).Text
        ' The shawl key is sent even though the stored field, NotchShape, is shared with
        ' optNotchType_Click.
        SetStyleOptions("ShawlNotchShape")
    End Sub

    ''' <summary>
    ''' Six options write SheathLenOption; the key sent is just "Length".
    ''' </summary>
    Private Sub optSheathLength_Click(sender As Object, e As EventArgs) _
        Handles optSheathLength1.Click, optSheathLength2.Click, optSheathLength3.Click, optSheathLength4.Click, _
        optSheathLength5.Click, optSheathLength6.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SheathLenOption = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SheathLenOption = CType(sender, CheckEdit).Text
        SetStyleOptions("Length")
    End Sub

    ''' <summary>
    ''' Forty-eight options, 0 to 47 by name, write SleeveStyle with the key "SleeveStyle".
    ''' </summary>
    Private Sub optSleeve_Click(sender As Object, e As EventArgs) _
        Handles optSleeve0.Click, optSleeve1.Click, optSleeve2.Click, optSleeve3.Click, optSleeve4.Click, optSleeve5.Click, _
        optSleeve6.Click, optSleeve7.Click, optSleeve8.Click, optSleeve9.Click, optSleeve10.Click, optSleeve11.Click, _
        optSleeve12.Click, optSleeve13.Click, optSleeve14.Click, optSleeve15.Click, optSleeve16.Click, _
        optSleeve17.Click, optSleeve18.Click, optSleeve19.Click, optSleeve20.Click, optSleeve21.Click, _
        optSleeve22.Click, optSleeve23.Click, optSleeve24.Click, optSleeve25.Click, optSleeve26.Click, _
        optSleeve27.Click, optSleeve28.Click, optSleeve29.Click, optSleeve30.Click, optSleeve31.Click, _
        optSleeve32.Click, optSleeve33.Click, optSleeve34.Click, optSleeve35.Click, optSleeve36.Click, _
        optSleeve37.Click, optSleeve38.Click, optSleeve39.Click, optSleeve40.Click, optSleeve41.Click, _
        optSleeve42.Click, optSleeve43.Click, optSleeve44.Click, optSleeve45.Click, optSleeve46.Click, _
        optSleeve47.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveStyle")
    End Sub

    ''' <summary>
    ''' SleeveGodetStyle is redrawn with an empty key.
    ''' </summary>
    Private Sub optSleeveGodet_Click(sender As Object, e As EventArgs) _
        Handles optSleeveGodet1.Click, optSleeveGodet2.Click, optSleeveGodet3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveGodetStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveGodetStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Eight options write SleeveHemShape with the key "SleeveHemShape".
    ''' </summary>
    Private Sub optSleeveHemShape_Click(sender As Object, e As EventArgs) _
        Handles optSleeveHemShape1.Click, optSleeveHemShape2.Click, optSleeveHemShape3.Click, optSleeveHemShape4.Click, _
        optSleeveHemShape5.Click, optSleeveHemShape6.Click, optSleeveHemShape7.Click, optSleeveHemShape8.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveHemShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveHemShape = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveHemShape")
    End Sub

    ''' <summary>
    ''' Twenty options, 0 to 19, write SleeveCuff; the key is the plural "SleeveCuffs".
    ''' </summary>
    Private Sub optSlvCuff_Click(sender As Object, e As EventArgs) _
        Handles optSlvCuff0.Click, optSlvCuff1.Click, optSlvCuff2.Click, optSlvCuff3.Click, optSlvCuff4.Click, _
        optSlvCuff5.Click, optSlvCuff6.Click, optSlvCuff7.Click, optSlvCuff8.Click, optSlvCuff9.Click, _
        optSlvCuff10.Click, optSlvCuff11.Click, optSlvCuff12.Click, optSlvCuff13.Click, optSlvCuff14.Click, _
        optSlvCuff15.Click, optSlvCuff16.Click, optSlvCuff17.Click, optSlvCuff18.Click, optSlvCuff19.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveCuff = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveCuff = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveCuffs")
    End Sub

    ''' <summary>
    ''' Four options write SleeveLenOption with the key "SleeveLength", the same key cmbSleeveLength
    ''' passes to EnableSettingsByStyle.
    ''' </summary>
    Private Sub optSlvLength_Click(sender As Object, e As EventArgs) _
        Handles optSlvLength1.Click, optSlvLength2.Click, optSlvLength3.Click, optSlvLength4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveLenOption = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveLenOption = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveLength")
    End Sub

    ''' <summary>
    ''' Thirty-four options, 1 to 34, choose the style. CAD1 is made the active drawing first, so
    ''' the style redraw happens there even if another drawing was active.
    ''' </summary>
    Private Sub optStyle_Click(sender As Object, e As EventArgs) _
        Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click, optStyle5.Click, optStyle6.Click, _
        optStyle7.Click, optStyle8.Click, optStyle9.Click, optStyle10.Click, optStyle11.Click, optStyle12.Click, _
        optStyle13.Click, optStyle14.Click, optStyle15.Click, optStyle16.Click, optStyle17.Click, optStyle18.Click, _
        optStyle19.Click, optStyle20.Click, optStyle21.Click, optStyle22.Click, optStyle23.Click, optStyle24.Click, _
        optStyle25.Click, optStyle26.Click, optStyle27.Click, optStyle28.Click, optStyle29.Click, optStyle30.Click, _
        optStyle31.Click, optStyle32.Click, optStyle33.Click, optStyle34.Click
        gActiveCAD = CAD1
        ' The Tag is the option number and the caption its name.
        udtStyle.UStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.UStyle = CType(sender, CheckEdit).Text
        ' The key "Style" is the same one Load uses for its first draw.
        SetStyleOptions("Style")
        ' The status bar reads udtStyle.StyleName only after SetStyleOptions has run.
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
    End Sub

    ''' <summary>
    ''' Six options write SleeveSeam with the key "SleeveSeam".
    ''' </summary>
    Private Sub optUnderarmSeam_Click(sender As Object, e As EventArgs) _
        Handles optUnderarmSeam1.Click, optUnderarmSeam2.Click, optUnderarmSeam3.Click, optUnderarmSeam4.Click, _
        optUnderarmSeam5.Click, optUnderarmSeam6.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveSeam = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveSeam = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveSeam")
    End Sub

    ''' <summary>
    ''' Three options write WaistFit with the key "WaistFit".
    ''' </summary>
    Private Sub optWaistFit_Click(sender As Object, e As EventArgs) _
        Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.WaistFit = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.WaistFit = CType(sender, CheckEdit).Text
        SetStyleOptions("WaistFit")
    End Sub

    ''' <summary>
    ''' Five options write YokeSeam; the key is the plural "YokeSeams".
    ''' </summary>
    Private Sub optYokeSeam_Click(sender As Object, e As EventArgs) _
        Handles optYokeSeam1.Click, optYokeSeam2.Click, optYokeSeam3.Click, optYokeSeam4.Click, optYokeSeam5.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.YokeSeam = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.YokeSeam = CType(sender, CheckEdit).Text
        SetStyleOptions("YokeSeams")
    End Sub

    ''' <summary>
    ''' Three options write YokeStyle; the key sent is "YokeSeamStyles".
    ''' </summary>
    Private Sub optYokeStyle_Click(sender As Object, e As EventArgs) _
        Handles optYokeStyle1.Click, optYokeStyle2.Click, optYokeStyle3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.YokeStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.YokeStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("YokeSeamStyles")
    End Sub

#End Region

#Region "Check boxes"

    ''' <summary>
    ''' Each check box stores its Checked state in one Boolean of udtStyle and redraws through
    ''' SetStyleOptions. All are guarded by bIsLoading, because CheckedChanged also fires when
    ''' Checked is set in code during setup.
    ''' </summary>
    Private Sub chkBKickPleat_CheckedChanged(sender As Object, e As EventArgs) Handles chkBKickPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.BKickPleat = chkBKickPleat.Checked
        SetStyleOptions("BKickPleat")
    End Sub

    Private Sub chkBWaistPleats_CheckedChanged(sender As Object, e As EventArgs) Handles chkBWaistPleats.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.BWaistPleats = chkBWaistPleats.Checked
        SetStyleOptions("BWaistPleats")
    End Sub

    ''' <summary>
    ''' The field is BYoke, but the key sent is the plural "BYokes".
    ''' </summary>
    Private Sub chkBYoke_CheckedChanged(sender As Object, e As EventArgs) Handles chkBYoke.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.BYoke = chkBYoke.Checked
        SetStyleOptions("BYokes")
    End Sub

    ''' <summary>
    ''' chkBeltBack writes BeltedBack; the key is "BeltBack".
    ''' </summary>
    Private Sub chkBeltBack_CheckedChanged(sender As Object, e As EventArgs) Handles chkBeltBack.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.BeltedBack = chkBeltBack.Checked
        SetStyleOptions("BeltBack")
    End Sub

    Private Sub chkBeltFront_CheckedChanged(sender As Object, e As EventArgs) Handles chkBeltFront.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.BeltedFront = chkBeltFront.Checked
        SetStyleOptions("BeltFront")
    End Sub

    ''' <summary>
    ''' CbBoxPleat is sent with the shorter key "CbPleat", and CFBoxPleat below with "CfPleat".
    ''' </summary>
    Private Sub chkCbBoxPleat_CheckedChanged(sender As Object, e As EventArgs) Handles chkCbBoxPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.CbBoxPleat = chkCbBoxPleat.Checked
        SetStyleOptions("CbPleat")
    End Sub

    Private Sub chkCfBoxPleat_CheckedChanged(sender As Object, e As EventArgs) Handles chkCfBoxPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.CFBoxPleat = chkCfBoxPleat.Checked
        SetStyleOptions("CfPleat")
    End Sub

    ''' <summary>
    ''' The collar band flag redraws with an empty key.
    ''' </summary>
    Private Sub chkCollarBand_CheckedChanged(sender As Object, e As EventArgs) Handles chkCollarBand.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.CollarBand = chkCollarBand.Checked
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The field is SleeveDetachable, but the key sent is "SleeveConvertible".
    ''' </summary>
    Private Sub chkDetachable_CheckedChanged(sender As Object, e As EventArgs) Handles chkDetachable.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.SleeveDetachable = chkDetachable.Checked
        SetStyleOptions("SleeveConvertible")
    End Sub

    Private Sub chkFKickPleat_CheckedChanged(sender As Object, e As EventArgs) Handles chkFKickPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.FKickPleat = chkFKickPleat.Checked
        SetStyleOptions("FKickPleat")
    End Sub

    Private Sub chkFWaistPleats_CheckedChanged(sender As Object, e As EventArgs) Handles chkFWaistPleats.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.FWaistPleats = chkFWaistPleats.Checked
        SetStyleOptions("FWaistPleats")
    End Sub

    ''' <summary>
    ''' Mirrors chkBYoke: FYoke is sent with the plural key "FYokes".
    ''' </summary>
    Private Sub chkFYoke_CheckedChanged(sender As Object, e As EventArgs) Handles chkFYoke.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.FYoke = chkFYoke.Checked
        SetStyleOptions("FYokes")
    End Sub

    ''' <summary>
    ''' chkSFPleat writes SsBoxPleat and sends "SsPleat"; the control, field and key names all
    ''' differ.
    ''' </summary>
    Private Sub chkSFPleat_CheckedChanged(sender As Object, e As EventArgs) Handles chkSFPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.SsBoxPleat = chkSFPleat.Checked
        SetStyleOptions("SsPleat")
    End Sub

    ''' <summary>
    ''' ShoulderPlacket and SleeveGusset below both redraw with an empty key.
    ''' </summary>
    Private Sub chkShoulderPlacket_CheckedChanged(sender As Object, e As EventArgs) Handles chkShoulderPlacket.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.ShoulderPlacket = chkShoulderPlacket.Checked
        SetStyleOptions("")
    End Sub

    Private Sub chkSleeveGusset_CheckedChanged(sender As Object, e As EventArgs) Handles chkSleeveGusset.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.SleeveGusset = chkSleeveGusset.Checked
        SetStyleOptions("")
    End Sub

#End Region

#Region "Combo boxes"

    ''' <summary>
    ''' Each combo handler reads the shown text, divides it by udtGlobal.dUnits, stores the result
    ''' in udtSetting and calls EnableSettingsByStyle with a key. Example: a shown 3 with dUnits 2
    ''' is stored as 1.5. Text that CDbl cannot read throws, and with no Try here the stored value
    ''' stays as it was.
    ''' </summary>
    Private Sub cmbBraSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBraSize.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BustCupAdj = CDbl(cmbBraSize.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' ButtonWidth follows the same divide-and-store pattern with an empty key.
    ''' </summary>
    Private Sub cmbButton_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbButton.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ButtonWidth = CDbl(cmbButton.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' FNeckDepth is sent with its own key, while BNeckDepth below sends an empty key.
    ''' </summary>
    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FNeckDepth = CDbl(cmbFNeckDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("FNeckDepth")
    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BNeckDepth = CDbl(cmbBNeckDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' NeckWidth and NeckSplit below each pass a key that matches their field name.
    ''' </summary>
    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckWidth = CDbl(cmbNeckWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckWidth")
    End Sub

    Private Sub cmbNeckSplit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckSplit.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckSplit = CDbl(cmbNeckSplit.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckSplit")
    End Sub

    ''' <summary>
    ''' The divided value goes into ArmDropSetting and is then copied into Armdrop, so both hold the
    ''' same number after this handler.
    ''' </summary>
    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbArmhole.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ArmDropSetting = CDbl(cmbArmhole.Text) / udtGlobal.dUnits
        udtSetting.Armdrop = udtSetting.ArmDropSetting
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' NeckPoint is divided and stored, then sent with the key "NeckPoint".
    ''' </summary>
    Private Sub cmbNeckPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckPoint = CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckPoint")
    End Sub

    Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' SetComboGarmentLength takes the length from the box.
        EnableSettingsByStyle("ComboLength")
    End Sub

    ''' <summary>
    ''' Flare is rounded to a whole number twice: CInt on the text, then CInt on the quotient, with
    ''' banker's rounding at .5. Example: a shown 5 with dUnits 2 gives 2.5, stored as 2.
    ''' </summary>
    Private Sub cmbFlare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFlare.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HemFlare = CInt(CInt(cmbFlare.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("Flare")
    End Sub

    ''' <summary>
    ''' CfExtension and CbExtension below each send a key matching their field.
    ''' </summary>
    Private Sub cmbCfExtension_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCfExtension.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CfExtension = CDbl(cmbCfExtension.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("CfExtension")
    End Sub

    Private Sub cmbCbExtension_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCbExtension.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CbExtension = CDbl(cmbCbExtension.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("CbExtension")
    End Sub

    ''' <summary>
    ''' BShoulderDartLength, ShoulderDartPos and BTorsoDartPosition below all redraw with an empty
    ''' key.
    ''' </summary>
    Private Sub cmbBShoulderDartLen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBShoulderDartLen.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BShoulderDartLength = CDbl(cmbBShoulderDartLen.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbShoulderDartPos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderDartPos.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderDartPos = CDbl(cmbShoulderDartPos.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' ShoulderHeight, ShoulderLength and ShoulderPoint each send a key of their own name.
    ''' </summary>
    Private Sub cmbShoulderHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderHeight = CDbl(cmbShoulderHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderHeight")
    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderLength = CDbl(cmbShoulderLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderLength")
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderPoint = CDbl(cmbShoulderPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderPoint")
    End Sub

    Private Sub cmbBTorsoDartPos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBTorsoDartPos.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BTorsoDartPosition = CDbl(cmbBTorsoDartPos.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The dart length boxes map to fields in a different order: cmbFLDartLength writes
    ''' LFDartLength, and the U boxes below write UFDartLength and UBDartLength.
    ''' </summary>
    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LFDartLength = CDbl(cmbFLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBLDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LBDartLength = CDbl(cmbBLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFUDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.UFDartLength = CDbl(cmbFUDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBUDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.UBDartLength = CDbl(cmbBUDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeams.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Seam allowance is stored as shown, as on the other design screens.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        ' The key "Seams" is sent after the undivided value is stored.
        EnableSettingsByStyle("Seams")
    End Sub

    ''' <summary>
    ''' HemWidth and FacingWidth below store the divided value with an empty key.
    ''' </summary>
    Private Sub cmbHem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHem.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HemWidth = CDbl(cmbHem.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFacings_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFacings.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FacingWidth = CDbl(cmbFacings.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Writes into udtMeas, the measurement record that also holds ChartName, not into udtSetting:
    ''' BustDepth is replaced by the box value divided by dUnits.
    ''' </summary>
    Private Sub cmbDartPtVert_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartPtVert.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtMeas.BustDepth = CDbl(cmbDartPtVert.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Like cmbDartPtVert, writes udtMeas, here BustPoint.
    ''' </summary>
    Private Sub cmbDartPtHorz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartPtHorz.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtMeas.BustPoint = CDbl(cmbDartPtHorz.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' HipDepth is divided and stored with an empty key.
    ''' </summary>
    Private Sub cmbHipDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Rounded twice like cmbFlare. Example: a shown 7 with dUnits 2 gives 3.5, which banker's
    ''' rounding stores as 4.
    ''' </summary>
    Private Sub cmbFlareDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFlareDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FlareDepth = CInt(CInt(cmbFlareDepth.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("FlareDepth")
    End Sub

    ''' <summary>
    ''' KickPleatHeight and BeltWidth below store the divided value with an empty key.
    ''' </summary>
    Private Sub cmbKickPleat_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKickPleat.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.KickPleatHeight = CDbl(cmbKickPleat.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBeltWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBeltWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BeltWidth = CDbl(cmbBeltWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The sleeve hem width, elbow circumference and elbow depth boxes each store into the
    ''' udtSetting field of the same name and send an empty key.
    ''' </summary>
    Private Sub cmbSleeveHemWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveHemWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveHemWidth = CDbl(cmbSleeveHemWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveElbowCir_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveElbowCir.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveElbowCir = CDbl(cmbSleeveElbowCir.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveElbowDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveElbowDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveElbowDepth = CDbl(cmbSleeveElbowDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' LapelWidth and LapelAngle are both divided by dUnits before storing.
    ''' </summary>
    Private Sub cmbLapelWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLapelWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LapelWidth = CDbl(cmbLapelWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLapelAngle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLapelAngle.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LapelAngle = CDbl(cmbLapelAngle.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNotchPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNotchPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchPoint = CDbl(cmbNotchPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' ChestEase is stored divided, and, as with the armhole box, gdBicepArmDrop and gdCapIncrement
    ''' are zeroed before the redraw.
    ''' </summary>
    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' WaistEase, HipEase and DartOverride follow the same pattern with an empty key.
    ''' </summary>
    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbDartOverride_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartOverride.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.DartOverride = CDbl(cmbDartOverride.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The three side point boxes store SideArmPoint, SideWaistPoint and SideHipPoint, each with an
    ''' empty key.
    ''' </summary>
    Private Sub cmbSideArmPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SideArmPoint = CDbl(cmbSideArmPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideWaistPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideWaistPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SideWaistPoint = CDbl(cmbSideWaistPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideHipPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideHipPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SideHipPoint = CDbl(cmbSideHipPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' cmbCollarPoints writes CollarPoint; CollarSpread and CollarWidth below follow the same
    ''' pattern.
    ''' </summary>
    Private Sub cmbCollarPoints_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCollarPoints.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarPoint = CDbl(cmbCollarPoints.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollarSpread_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCollarSpread.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarSpread = CDbl(cmbCollarSpread.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCollar.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarWidth = CDbl(cmbCollar.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' NotchWidth and NotchDepth are divided by dUnits; NotchAngle below is stored as shown.
    ''' </summary>
    Private Sub cmbNotchWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNotchWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchWidth = CDbl(cmbNotchWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNotchDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNotchDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchDepth = CDbl(cmbNotchDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNotchAngle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNotchAngle.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchAngle = CDbl(cmbNotchAngle.Text)
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' PeakDepth is divided and stored with an empty key.
    ''' </summary>
    Private Sub cmbPeakDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPeakDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PeakDepth = CDbl(cmbPeakDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' LPocketHeight and LPocketWidth are stored here, separate from the slot boxes handled by
    ''' cmbPktSize_SelectedIndexChanged.
    ''' </summary>
    Private Sub cmbLPocketHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LPocketHeight = CDbl(cmbLPocketHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLPocketWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLPocketWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LPocketWidth = CDbl(cmbLPocketWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' SleeveLength sends the key "SleeveLength", the same key the sleeve length option uses with
    ''' SetStyleOptions.
    ''' </summary>
    Private Sub cmbSleeveLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveLength = CDbl(cmbSleeveLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("SleeveLength")
    End Sub

    ''' <summary>
    ''' Cuff width, cuff length, hem circumference, cap height and gathers below all store their
    ''' divided value with an empty key.
    ''' </summary>
    Private Sub cmbSleeveCuffWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveCuffWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCuffWidth = CDbl(cmbSleeveCuffWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveCuffLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveCuffLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCuffLength = CDbl(cmbSleeveCuffLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveHem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveHem.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveHemCir = CDbl(cmbSleeveHem.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveCapHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveCapHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCapHeight = CDbl(cmbSleeveCapHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveGathers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveGathers = CDbl(cmbSleeveGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Rounded twice like cmbFlare, but sent with an empty key instead of "Flare".
    ''' </summary>
    Private Sub cmbSleeveFlare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveFlare.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveFlare = CInt(CInt(cmbSleeveFlare.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' SleevePleatWidth and YokeGathers below store the divided value with an empty key.
    ''' </summary>
    Private Sub cmbSleevePleatWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleevePleatWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleevePleatWidth = CDbl(cmbSleevePleatWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbYokeGathers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbYokeGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.YokeGathers = CDbl(cmbYokeGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The three pocket depth boxes write PktOpen, PktDepth and BagDepth; cmbPktBag's field is
    ''' named BagDepth.
    ''' </summary>
    Private Sub cmbPktOpen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPktOpen.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PktOpen = CDbl(cmbPktOpen.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPktDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPktDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PktDepth = CDbl(cmbPktDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPktBag_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPktBag.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BagDepth = CDbl(cmbPktBag.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Eight combos share this handler. SetPocketStyle gets the sender's position in the cmbPocket
    ''' array, and Array.IndexOf gives -1 when the sender is not in it. The pocket component is then
    ''' made current and drawn with the PocketTab key, the same as picking the pocket tab.
    ''' </summary>
    Private Sub cmbPocket_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket3.SelectedIndexChanged, _
        cmbPocket4.SelectedIndexChanged, cmbPocket5.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, _
        cmbPocket7.SelectedIndexChanged, cmbPocket8.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Slots 1 to 4 are pockets and 5 to 8 flaps; the pocket tab draws them.
        SetPocketStyle(Array.IndexOf(cmbPocket, sender))
        giComponentFlag = 4
        SetStyleOptions("PocketTab")
    End Sub

    ''' <summary>
    ''' Height and width boxes 1 to 4 belong to the pocket slots. Nothing is written to udtSetting
    ''' here; the handler only makes the pocket component current and sends "PktSize".
    ''' </summary>
    Private Sub cmbPktSize_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktHeight1.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged, cmbPktHeight3.SelectedIndexChanged, _
        cmbPktHeight4.SelectedIndexChanged, cmbPktWidth1.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged, _
        cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        giComponentFlag = 4
        EnableSettingsByStyle("PktSize")
    End Sub

    ''' <summary>
    ''' The flap boxes, slots 5 to 8, do the same as the pocket size boxes but send "FlapSize".
    ''' </summary>
    Private Sub cmbFlapSize_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktHeight5.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight7.SelectedIndexChanged, _
        cmbPktHeight8.SelectedIndexChanged, cmbPktWidth5.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged, _
        cmbPktWidth7.SelectedIndexChanged, cmbPktWidth8.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        giComponentFlag = 4
        EnableSettingsByStyle("FlapSize")
    End Sub

    ''' <summary>
    ''' FYokeDepth and BYokeDepth below store the divided value with an empty key.
    ''' </summary>
    Private Sub cmbFYokeDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFYokeDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FYokeDepth = CDbl(cmbFYokeDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBYokeDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBYokeDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BYokeDepth = CDbl(cmbBYokeDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' CollarBandHeight and CollarBandWidth store the divided value with an empty key.
    ''' </summary>
    Private Sub cmbCollarBandHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCollarBandHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarBandHeight = CDbl(cmbCollarBandHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollarBandWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCollarBandWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarBandWidth = CDbl(cmbCollarBandWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' FrontHemDepth and PleatWidth below follow the same divide-and-store pattern.
    ''' </summary>
    Private Sub cmbFHemDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFHemDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FrontHemDepth = CDbl(cmbFHemDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPleatWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPleatWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PleatWidth = CDbl(cmbPleatWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The godet height and width boxes write GodetHeight and GodetWidth with an empty key.
    ''' </summary>
    Private Sub cmbGodetHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGodetHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.GodetHeight = CDbl(cmbGodetHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbGodetWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGodetWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.GodetWidth = CDbl(cmbGodetWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' RuffleWidth passes its own key, while RuffleGathers below passes an empty one.
    ''' </summary>
    Private Sub cmbRuffleWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRuffleWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("RuffleWidth")
    End Sub

    Private Sub cmbRuffleGathers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRuffleGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

#End Region

#Region "Armhole, neck and crotch shaping"

    ''' <summary>
    ''' The spin edits store their Value directly, with no dUnits division, and set gbNeckFlag
    ''' (neck) or gbArmholeFlag (armhole) to True. They run on Click, so a value set in code alone
    ''' does not reach udtSetting.
    ''' </summary>
    Private Sub seFNeckUpDown_Click(sender As Object, e As EventArgs) Handles seFNeckUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.FNeckHeight = seFNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFNeckLeftRight_Click(sender As Object, e As EventArgs) Handles seFNeckLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FNeckWidth = seFNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' BNeckHeight and BNeckWidth mirror the FNeck pair and set the same shared gbNeckFlag.
    ''' </summary>
    Private Sub seBNeckUpDown_Click(sender As Object, e As EventArgs) Handles seBNeckUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckHeight = seBNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBNeckLeftRight_Click(sender As Object, e As EventArgs) Handles seBNeckLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckWidth = seBNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The armhole spin edits write FChestLevel, FChestWidth, BChestLevel and BChestWidth and set
    ''' gbArmholeFlag.
    ''' </summary>
    Private Sub seFArmUpDown_Click(sender As Object, e As EventArgs) Handles seFArmUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestLevel = seFArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFArmLeftRight_Click(sender As Object, e As EventArgs) Handles seFArmLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestWidth = seFArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBArmUpDown_Click(sender As Object, e As EventArgs) Handles seBArmUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestLevel = seBArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBArmLeftRight_Click(sender As Object, e As EventArgs) Handles seBArmLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestWidth = seBArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Zeroes both FNeck offsets and both spin edits, then sets gbNeckFlag False. gbNeckFlag is
    ''' shared by the FNeck and BNeck edits, so resetting either side clears it.
    ''' </summary>
    Private Sub btnFNeckReset_Click(sender As Object, e As EventArgs) Handles btnFNeckReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.FNeckHeight = 0
        udtSetting.FNeckWidth = 0
        seFNeckUpDown.Value = 0
        seFNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The BNeck reset mirrors the FNeck reset and clears the same shared flag.
    ''' </summary>
    Private Sub btnBNeckReset_Click(sender As Object, e As EventArgs) Handles btnBNeckReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckHeight = 0
        udtSetting.BNeckWidth = 0
        seBNeckUpDown.Value = 0
        seBNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Zeroes the two FChest values and their spin edits and clears gbArmholeFlag, which both
    ''' armhole sides share.
    ''' </summary>
    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) Handles btnFArmReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestLevel = 0
        udtSetting.FChestWidth = 0
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The BChest reset mirrors the FChest reset.
    ''' </summary>
    Private Sub btnBArmReset_Click(sender As Object, e As EventArgs) Handles btnBArmReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestLevel = 0
        udtSetting.BChestWidth = 0
        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Each click adds 0.1. Example: from -0.1 a click gives a value near 0, which the check below
    ''' sets to exactly 0 while zeroing gdBicepArmDrop and gdCapIncrement; from 0 a click gives 0.1,
    ''' which stays.
    ''' </summary>
    Private Sub cmdCapUp_Click(sender As Object, e As EventArgs) Handles cmdCapUp.Click
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCapEase = udtSetting.SleeveCapEase + 0.1
        ' A step back to 0 is 0, and the bicep drop and cap increment restart with it.
        If udtSetting.SleeveCapEase < 0.1 And udtSetting.SleeveCapEase > -0.1 Then
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If
        ' The cap ease stays within -0.5 to 0.5 in steps of 0.1.
        If udtSetting.SleeveCapEase = 0.5 Then cmdCapUp.Enabled = False
        ' Any step up leaves the value above -0.5, so the down button is enabled again.
        If udtSetting.SleeveCapEase > -0.5 Then cmdCapDown.Enabled = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Mirrors cmdCapUp: subtracts 0.1, sets a result near 0 to exactly 0, disables itself at -0.5
    ''' and enables the up button below 0.5. Example: from 0.1 a click gives about 0, which is
    ''' stored as 0.
    ''' </summary>
    Private Sub cmdCapDown_Click(sender As Object, e As EventArgs) Handles cmdCapDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCapEase = udtSetting.SleeveCapEase - 0.1
        If udtSetting.SleeveCapEase < 0.1 And udtSetting.SleeveCapEase > -0.1 Then
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If
        If udtSetting.SleeveCapEase = -0.5 Then cmdCapDown.Enabled = False
        If udtSetting.SleeveCapEase < 0.5 Then cmdCapUp.Enabled = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Zeroes the cap ease and the two values refitted from it, then enables both step buttons,
    ''' since 0 lies inside the -0.5 to 0.5 range.
    ''' </summary>
    Private Sub cmdCapReset_Click(sender As Object, e As EventArgs) Handles cmdCapReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCapEase = 0
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        cmdCapDown.Enabled = True
        cmdCapUp.Enabled = True
        EnableSettingsByStyle("")
    End Sub

#End Region

End Class
