' Drives the jumpsuit design screen. Load points the shared globals at the jumpsuit garment type,
' assigns CAD1 as the pattern view and CAD2 and CAD3 as the front and back sketches, reads the
' defaults unless a style is being loaded, fills the combo boxes and draws once. After that, most
' option clicks write a number into udtStyle and a caption into udtStyleText, then call
' SetStyleOptions with a key. Combo, check-box and spin changes write udtStyle or udtSetting and
' call SetStyleOptions or EnableSettingsByStyle. The bIsLoading field is the gate they share: it
' is True from construction until Load's Finally clears it. While it is set, the check-box,
' combo-box and spin handlers, the reset and cap buttons and tabAll do nothing.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' The jumpsuits screen: the style drafted from the chart in CAD1, the front and back sketches in CAD2
''' and CAD3; each option sets the style and redraws.
''' </summary>
Partial Public Class frmJumpsuits

    ''' <summary>
    ''' Starts True, so that change events raised while the designer builds the controls, and while
    ''' Load fills them, are ignored before Load ever runs. Only Load's Finally sets it to False, so
    ''' after a failed setup the screen still becomes responsive. The opt*_Click handlers and
    ''' tabPatterns never read it.
    ''' </summary>
    Private bIsLoading As Boolean = True

    ''' <summary>
    ''' Load does its work in a fixed order: globals and the garment type, then control arrays, then
    ''' the defaults records, then the combo contents, then symbols, then the first draw. The status
    ''' bar and the garment menu are updated even when gbHideForm skips the setup. The Finally block
    ''' clears the one-shot flags and the loading gate whatever happened.
    ''' </summary>
    Private Sub frmJumpsuits_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' When gbHideForm is set, the whole setup is skipped.
            If Not gbHideForm Then
                ' Every handler checks bIsLoading, so the setup below does not redraw part way.
                bIsLoading = True

                ' The skin name, the interface style and the two form flags are written into
                ' globals that other screens share. gsFormFlag is what mnuGarments_ItemClick later
                ' copies into gsPrevFormLoadedFlag, to name the screen being left.
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                ' gActiveCAD starts on the pattern view CAD1. optStyle_Click sets it back to CAD1
                ' before every style change, so a style redraw always targets the pattern view
                ' even if something else moved it.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                ' The garment type must be set before the defaults records are read.
                giGarmentType = 5
                ' The value 5 here must match the literal 5 in mnuGarments_ItemClick. That check
                ' is how choosing the jumpsuit item again is recognised as staying on this form.
                udtDefault.GarmentType = 5
                ' A giComponentFlag of 1 is the whole garment. tabAll_SelectedPageChanged switches
                ' it to 2 to 5 for the collar, sleeve, pocket and pants tabs, and returns it to 1
                ' when any other tab is chosen.
                giComponentFlag = 1

                ' The control arrays come before anything that indexes them.
                ' cmbPocket_SelectedIndexChanged, for example, finds its slot by searching the
                ' cmbPocket array.
                LoadJumpsuitControlArrays()

                ' A loaded style keeps its own settings instead of the defaults.
                If Not gbLoadStyle Then
                    ' ResetStructures runs before the two records are read, so fields that the
                    ' records do not set start from their reset values rather than those of the
                    ' previous style.
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                End If

                ' The combo boxes are filled while bIsLoading is still True. Each
                ' SelectedIndexChanged raised by this filling returns at once instead of writing
                ' udtSetting and redrawing half-built settings.
                LoadJumpsuitComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()
                LoadEaseComboBoxes()

                ' The drawing symbol files are read before SetStyleOptions("Style") makes the
                ' first drawing.
                LoadDrawingSymbolFiles()

                ' Sets the controls of the style and draws it.
                SetStyleOptions("Style")
            End If

            ' Runs whether or not the setup ran, so the status bar always shows udtStyle.StyleName
            ' as it stands at the end of Load.
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
            frmMain.sbStyleName.Visibility = BarItemVisibility.Always

            ' The garment menu offers the screens of the chart's age (as frmAccessories does).
            btnFitGarments.Enabled = gbChildChart
            btnBlouses.Enabled = gbChildChart
            btnDresses.Enabled = gbChildChart
            btnJackets.Enabled = gbChildChart
            btnJumpsuits.Enabled = gbChildChart
            btnPants.Enabled = gbChildChart
            btnSkirts.Enabled = gbChildChart
            btnAccessories.Enabled = True
            btnSwimwear.Enabled = Not gbInfantChart
            btnInfants.Enabled = gbInfantChart
            btnToddlers.Enabled = gbToddlerChart

        Catch ex As Exception
            ' Any exception in the setup is reported with the handler's own name, and control then
            ' goes to Finally, which still resets the flags and the cursors.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' Both cursors are reset in Finally, so that a wait cursor set before this form opened
            ' is cleared even when the setup threw.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            ' Each of the three views gets the same delayed zoom-all with argument 50, the same
            ' call the Resize handler makes. This way the drawing from SetStyleOptions is fitted
            ' once the form has its final size.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            ' gbLoadStyle and gbHideForm each affect a single Load only. Clearing them here means
            ' the next time this form is opened, it reads the defaults and runs the setup unless a
            ' caller sets them again.
            gbLoadStyle = False
            gbHideForm = False
            ' Cleared last, after every control has its value, so that user changes from here on
            ' go through the handlers.
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' A resize changes the size of all three views, so each one is zoomed to fit again with the
    ''' same 50 used at the end of Load.
    ''' </summary>
    Private Sub frmJumpsuits_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    ''' <summary>
    ''' Both flags are globals set outside this form. The event is ignored unless Save is active and
    ''' no WDF conversion is under way.
    ''' </summary>
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        ' Lengths are collected only after Save has been clicked, and never while a WDF conversion runs.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then GetSelectedLengths()
    End Sub

    ''' <summary>
    ''' Does not check bIsLoading, so a page selected while Load runs is also written. Each branch
    ''' first regenerates its HTML file under gsSystemPath and then navigates only if that file
    ''' exists. If it is absent, the browser keeps whatever it showed before. Tabs other than these
    ''' three do nothing.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Try
            ' Each page is written when shown, so changes made since the last visit appear.
            If e.Page Is tabSummary Then
                HTMLDesignSettings()
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\Summary.htm") Then webSummary.Navigate(gsSystemPath & "\Contents\HTML\Summary.htm")
            ElseIf e.Page Is tabDefaults Then
                ' The defaults page is written for giGarmentType. This is 5 while the form is
                ' open, but mnuGarments_ItemClick overwrites it with the chosen item's Tag.
                GarmentDefaultSettingsHTML(giGarmentType)
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\PMDefaults.htm") Then webFitDefaults.Navigate(gsSystemPath & "\Contents\HTML\PMDefaults.htm")
            ElseIf e.Page Is tabDimensions Then
                GarmentMeasurementsHTML()
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\Dimensions.htm") Then webDimensions.Navigate(gsSystemPath & "\Contents\HTML\Dimensions.htm")
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Select Case True runs the first case whose expression is True. Moving from the sleeve tab,
    ''' with flag 3, to any garment tab hits the last case: the flag becomes 1 and the garment is
    ''' redrawn with an empty key. Moving between two garment tabs while the flag is already 1
    ''' matches no case and redraws nothing.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            If bIsLoading Then Exit Sub
            ' The sleeve, collar, pocket and pants tabs draw their component; the other tabs draw the garment.
            Select Case True
                Case e.Page Is tabSleeve
                    giComponentFlag = 3
                    SetStyleOptions("SleeveTab")
                Case e.Page Is tabCollar
                    giComponentFlag = 2
                    SetStyleOptions("CollarTab")
                Case e.Page Is tabPocket
                    giComponentFlag = 4
                    SetStyleOptions("PocketTab")
                Case e.Page Is tabPants
                    giComponentFlag = 5
                    SetStyleOptions("PantsTab")
                Case giComponentFlag <> 1
                    giComponentFlag = 1
                    SetStyleOptions("")
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twelve toolbar items. An item whose Tag is Nothing passes Nothing to
    ''' GarmentToolbars.
    ''' </summary>
    Private Sub ToolbarButtons(sender As Object, e As ItemClickEventArgs) _
        Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, _
        tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, _
        tbPrint.ItemClick, tbHelp.ItemClick
        ' Each toolbar item's Tag selects the action in GarmentToolbars.
        GarmentToolbars(CType(e.Item.Tag, String))
    End Sub

    ''' <summary>
    ''' CInt(e.Item.Tag) needs a numeric Tag; a Tag of Nothing converts to 0. giGarmentType is
    ''' written before the check, so re-choosing the jumpsuit item still leaves it at 5.
    ''' </summary>
    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJackets.ItemClick, _
        btnJumpsuits.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick, _
        btnSwimwear.ItemClick, btnInfants.ItemClick, btnToddlers.ItemClick
        giGarmentType = CInt(e.Item.Tag)
        ' The screen on show is the one ChangeGarmentType unloads.
        gsPrevFormLoadedFlag = gsFormFlag
        ' Picking this form's own garment type again keeps this form.
        If giGarmentType <> 5 Then ChangeGarmentType()
    End Sub

#Region "Style options and settings"

    ''' <summary>
    ''' The same pattern runs through every option handler below. CType of the Tag object to Integer
    ''' gives 0 when the Tag is Nothing, and a string Tag such as "3" is converted to 3. None of
    ''' these Click handlers reads bIsLoading. The key passed to SetStyleOptions names the option
    ''' that changed. Handlers whose option has no key of its own pass an empty string.
    ''' </summary>
    Private Sub optBClosure_Click(sender As Object, e As EventArgs) _
        Handles optBClosure0.Click, optBClosure1.Click, optBClosure2.Click, optBClosure3.Click, optBClosure4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.BClosure = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.BClosure = CType(sender, CheckEdit).Text
        SetStyleOptions("BClosure")
    End Sub

    ''' <summary>
    ''' Stores the back dart choice and its caption, then redraws with the "BDarts" key.
    ''' </summary>
    Private Sub optBDarts_Click(sender As Object, e As EventArgs) _
        Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.BDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.BDarts = CType(sender, CheckEdit).Text
        SetStyleOptions("BDarts")
    End Sub

    ''' <summary>
    ''' The option controls are numbered 1 to 9 and 14. The stored value comes only from each
    ''' control's Tag, not from its name.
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
    ''' Writes only the number. Unlike most options, the torso and waist dart counts set no caption
    ''' in udtStyleText.
    ''' </summary>
    Private Sub optBTorsoDarts_Click(sender As Object, e As EventArgs) _
        Handles optBTorsoDarts0.Click, optBTorsoDarts1.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumBTorsoDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        SetStyleOptions("NumBTorsoDarts")
    End Sub

    ''' <summary>
    ''' Like the torso darts, only the count is stored, and the redraw key is "NumBWaistDarts".
    ''' </summary>
    Private Sub optBWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optBWaistDarts1.Click, optBWaistDarts2.Click, optBWaistDarts3.Click, optBWaistDarts4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumBWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        SetStyleOptions("NumBWaistDarts")
    End Sub

    ''' <summary>
    ''' The empty key is shared by the waist style, collar line, godet, kimono, notch type, crotch
    ''' cut, placket, roll type and sleeve godet options. tabAll also uses it when returning to the
    ''' garment.
    ''' </summary>
    Private Sub optBWaistStyle_Click(sender As Object, e As EventArgs) _
        Handles optBWaistStyle1.Click, optBWaistStyle2.Click, optBWaistStyle3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.BWaistStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.BWaistStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The bodice length option writes udtStyle.ULength and redraws with the "ULength" key. The
    ''' cmbLength combo stores its value in udtSetting.FinLength instead.
    ''' </summary>
    Private Sub optBodLength_Click(sender As Object, e As EventArgs) _
        Handles optBodLength0.Click, optBodLength1.Click, optBodLength2.Click, optBodLength3.Click, _
        optBodLength4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.ULength = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.ULength = CType(sender, CheckEdit).Text
        SetStyleOptions("ULength")
    End Sub

    ''' <summary>
    ''' The option controls are numbered 0 to 8 and 15. The value saved is the Tag of whichever one
    ''' was clicked.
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
    ''' Forty-two collar option controls share one handler. The stored number is the clicked
    ''' control's Tag, and the collar is redrawn with the "CollarStyle" key.
    ''' </summary>
    Private Sub optCollar_Click(sender As Object, e As EventArgs) _
        Handles optCollar0.Click, optCollar1.Click, optCollar2.Click, optCollar3.Click, optCollar4.Click, _
        optCollar5.Click, optCollar6.Click, optCollar7.Click, optCollar8.Click, optCollar9.Click, _
        optCollar10.Click, optCollar11.Click, optCollar12.Click, optCollar13.Click, optCollar14.Click, _
        optCollar15.Click, optCollar16.Click, optCollar17.Click, optCollar18.Click, optCollar19.Click, _
        optCollar20.Click, optCollar21.Click, optCollar22.Click, optCollar23.Click, optCollar24.Click, _
        optCollar25.Click, optCollar26.Click, optCollar27.Click, optCollar28.Click, optCollar29.Click, _
        optCollar30.Click, optCollar31.Click, optCollar32.Click, optCollar33.Click, optCollar34.Click, _
        optCollar35.Click, optCollar36.Click, optCollar37.Click, optCollar38.Click, optCollar39.Click, _
        optCollar40.Click, optCollar41.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.CollarStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.CollarStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("CollarStyle")
    End Sub

    ''' <summary>
    ''' Only the number and caption change here. The redraw uses the shared empty key.
    ''' </summary>
    Private Sub optCollarLine_Click(sender As Object, e As EventArgs) _
        Handles optCollarLine1.Click, optCollarLine2.Click, optCollarLine3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.CollarStyleLine = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.CollarStyleLine = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The front dart options are numbered 0 to 2, 14 and 15. The Tag, not the control name,
    ''' decides the stored value.
    ''' </summary>
    Private Sub optFDarts_Click(sender As Object, e As EventArgs) _
        Handles optFDarts0.Click, optFDarts1.Click, optFDarts2.Click, optFDarts14.Click, optFDarts15.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.FDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.FDarts = CType(sender, CheckEdit).Text
        SetStyleOptions("FDarts")
    End Sub

    ''' <summary>
    ''' The front neckline options are numbered 1 to 30, 34 and 35. The Tag of the clicked control
    ''' is stored in udtStyle.FNeckline.
    ''' </summary>
    Private Sub optFNeck_Click(sender As Object, e As EventArgs) _
        Handles optFNeck1.Click, optFNeck2.Click, optFNeck3.Click, optFNeck4.Click, optFNeck5.Click, optFNeck6.Click, _
        optFNeck7.Click, optFNeck8.Click, optFNeck9.Click, optFNeck10.Click, optFNeck11.Click, _
        optFNeck12.Click, optFNeck13.Click, optFNeck14.Click, optFNeck15.Click, optFNeck16.Click, _
        optFNeck17.Click, optFNeck18.Click, optFNeck19.Click, optFNeck20.Click, optFNeck21.Click, _
        optFNeck22.Click, optFNeck23.Click, optFNeck24.Click, optFNeck25.Click, optFNeck26.Click, _
        optFNeck27.Click, optFNeck28.Click, optFNeck29.Click, optFNeck30.Click, optFNeck34.Click, _
        optFNeck35.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.FNeckline = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.FNeckline = CType(sender, CheckEdit).Text
        SetStyleOptions("FNeck")
    End Sub

    ''' <summary>
    ''' Writes only the front torso dart count, with no caption, and redraws with the
    ''' "NumFTorsoDarts" key.
    ''' </summary>
    Private Sub optFTorsoDarts_Click(sender As Object, e As EventArgs) _
        Handles optFTorsoDarts0.Click, optFTorsoDarts1.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumFTorsoDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        SetStyleOptions("NumFTorsoDarts")
    End Sub

    ''' <summary>
    ''' Writes only the front waist dart count. It mirrors the back waist dart handler.
    ''' </summary>
    Private Sub optFWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optFWaistDarts1.Click, optFWaistDarts2.Click, optFWaistDarts3.Click, optFWaistDarts4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumFWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        SetStyleOptions("NumFWaistDarts")
    End Sub

    ''' <summary>
    ''' Writes the front waist style and its caption, then redraws with the shared empty key.
    ''' </summary>
    Private Sub optFWaistStyle_Click(sender As Object, e As EventArgs) _
        Handles optFWaistStyle1.Click, optFWaistStyle2.Click, optFWaistStyle3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.FWaistStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.FWaistStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Writes the godet style and its caption, then redraws with the empty key.
    ''' </summary>
    Private Sub optGodetStyle_Click(sender As Object, e As EventArgs) _
        Handles optGodetStyle1.Click, optGodetStyle2.Click, optGodetStyle3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.GodetStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.GodetStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The pant hemline value and caption go to the Pants fields, and the redraw key is "PantHem".
    ''' </summary>
    Private Sub optHem_Click(sender As Object, e As EventArgs) _
        Handles optHem0.Click, optHem1.Click, optHem2.Click, optHem3.Click, optHem4.Click, optHem5.Click, _
        optHem6.Click, optHem7.Click, optHem8.Click, optHem9.Click, optHem10.Click, optHem11.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.PantsHemline = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.PantsHemline = CType(sender, CheckEdit).Text
        SetStyleOptions("PantHem")
    End Sub

    ''' <summary>
    ''' Writes the hem shape number and caption, then redraws with the "HemShape" key.
    ''' </summary>
    Private Sub optHemShape_Click(sender As Object, e As EventArgs) _
        Handles optHemShape1.Click, optHemShape2.Click, optHemShape3.Click, optHemShape4.Click, optHemShape5.Click, _
        optHemShape6.Click, optHemShape7.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.HemShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.HemShape = CType(sender, CheckEdit).Text
        SetStyleOptions("HemShape")
    End Sub

    ''' <summary>
    ''' Writes the kimono style and its caption, then redraws with the empty key.
    ''' </summary>
    Private Sub optKimonoStyle_Click(sender As Object, e As EventArgs) _
        Handles optKimonoStyle1.Click, optKimonoStyle2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.KimonoStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.KimonoStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The Tags of the LPocket options run from 0 to 10. The value is stored in udtStyle.LPocket
    ''' and redrawn with the "LPocket" key.
    ''' </summary>
    Private Sub optLPocket_Click(sender As Object, e As EventArgs) _
        Handles optLPocket0.Click, optLPocket1.Click, optLPocket2.Click, optLPocket3.Click, optLPocket4.Click, _
        optLPocket5.Click, optLPocket6.Click, optLPocket7.Click, optLPocket8.Click, optLPocket9.Click, _
        optLPocket10.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LPocket = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LPocket = CType(sender, CheckEdit).Text
        SetStyleOptions("LPocket")
    End Sub

    ''' <summary>
    ''' The lapel style and lapel shape handlers both pass "LapelStyle", so either change takes the
    ''' same redraw path.
    ''' </summary>
    Private Sub optLapel_Click(sender As Object, e As EventArgs) _
        Handles optLapel1.Click, optLapel2.Click, optLapel3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LapelStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LapelStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("LapelStyle")
    End Sub

    ''' <summary>
    ''' Writes udtStyle.LapelShape but redraws with the "LapelStyle" key, the same key as
    ''' optLapel_Click.
    ''' </summary>
    Private Sub optLapelShape_Click(sender As Object, e As EventArgs) _
        Handles optLapelShape1.Click, optLapelShape2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LapelShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LapelShape = CType(sender, CheckEdit).Text
        SetStyleOptions("LapelStyle")
    End Sub

    ''' <summary>
    ''' Writes the pant leg style and its caption, then redraws with the "PantLegStyle" key.
    ''' </summary>
    Private Sub optLegCut_Click(sender As Object, e As EventArgs) _
        Handles optLegCut1.Click, optLegCut2.Click, optLegCut3.Click, optLegCut4.Click, optLegCut5.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.PantLegStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.PantLegStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("PantLegStyle")
    End Sub

    ''' <summary>
    ''' Writes the leotard leg cut and its caption, kept separately from the pant leg style.
    ''' </summary>
    Private Sub optLeotardLegCut_Click(sender As Object, e As EventArgs) _
        Handles optLeotardLegCut1.Click, optLeotardLegCut2.Click, optLeotardLegCut3.Click, optLeotardLegCut4.Click, _
        optLeotardLegCut5.Click, optLeotardLegCut6.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LeotardLegStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LeotardLegStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("LeotardLegStyle")
    End Sub

    ''' <summary>
    ''' Writes the midriff style and its caption, then redraws with the "MidriffStyle" key.
    ''' </summary>
    Private Sub optMidriffStyle_Click(sender As Object, e As EventArgs) _
        Handles optMidriffStyle1.Click, optMidriffStyle2.Click, optMidriffStyle3.Click, optMidriffStyle4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.MidriffStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.MidriffStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("MidriffStyle")
    End Sub

    ''' <summary>
    ''' This handler and optShawlNotchType_Click both write udtStyle.NotchShape and its caption, so
    ''' the last one clicked decides the value. This one redraws with an empty key, the shawl one
    ''' with "ShawlNotchShape".
    ''' </summary>
    Private Sub optNotchType_Click(sender As Object, e As EventArgs) _
        Handles optNotchType1.Click, optNotchType2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NotchShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.NotchShape = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The pant style option writes udtStyle.LStyle but redraws with the "PantStyle" key.
    ''' </summary>
    Private Sub optPStyle_Click(sender As Object, e As EventArgs) _
        Handles optPStyle1.Click, optPStyle2.Click, optPStyle3.Click, optPStyle4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("PantStyle")
    End Sub

    ''' <summary>
    ''' The crotch cut option stores its number and caption, then redraws with the empty key.
    ''' </summary>
    Private Sub optPantCut_Click(sender As Object, e As EventArgs) _
        Handles optPantCut1.Click, optPantCut2.Click, optPantCut3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.CrotchCut = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.CrotchCut = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The pant length option redraws with the "Length" key. The sleeve length option uses
    ''' "SleeveLength".
    ''' </summary>
    Private Sub optPantLength_Click(sender As Object, e As EventArgs) _
        Handles optPantLength1.Click, optPantLength2.Click, optPantLength3.Click, optPantLength4.Click, _
        optPantLength5.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.PantLenOption = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.PantLenOption = CType(sender, CheckEdit).Text
        SetStyleOptions("Length")
    End Sub

    ''' <summary>
    ''' The sleeve placket option stores its number and caption, then redraws with the empty key.
    ''' </summary>
    Private Sub optPlacket_Click(sender As Object, e As EventArgs) _
        Handles optPlacket0.Click, optPlacket1.Click, optPlacket2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleevePlacket = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleevePlacket = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Writes the raglan style and its caption, then redraws with the "RaglanStyle" key.
    ''' </summary>
    Private Sub optRaglan_Click(sender As Object, e As EventArgs) _
        Handles optRaglan1.Click, optRaglan2.Click, optRaglan3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.RaglanStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.RaglanStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("RaglanStyle")
    End Sub

    ''' <summary>
    ''' The collar roll type stores its number and caption, then redraws with the empty key.
    ''' </summary>
    Private Sub optRollType_Click(sender As Object, e As EventArgs) _
        Handles optRollType1.Click, optRollType2.Click, optRollType3.Click, optRollType4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.CollarRollType = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.CollarRollType = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Writes the shawl type and its caption, then redraws with the "ShawlType" key.
    ''' </summary>
    Private Sub optShawl_Click(sender As Object, e As EventArgs) _
        Handles optShawl1.Click, optShawl2.Click, optShawl3.Click, optShawl4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.ShawlType = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.ShawlType = CType(sender, CheckEdit).Text
        SetStyleOptions("ShawlType")
    End Sub

    ''' <summary>
    ''' Shares udtStyle.NotchShape with optNotchType_Click. Clicking here overwrites the notch value
    ''' that option set, and the reverse is also true.
    ''' </summary>
    Private Sub optShawlNotchType_Click(sender As Object, e As EventArgs) _
        Handles optShawlNotchType1.Click, optShawlNotchType2.Click, optShawlNotchType3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NotchShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.NotchShape = CType(sender, CheckEdit).Text
        SetStyleOptions("ShawlNotchShape")
    End Sub

    ''' <summary>
    ''' Sleeve options 0 to 35 and 41 share one handler. The Tag gives the stored number, and the
    ''' redraw key is "SleeveStyle".
    ''' </summary>
    Private Sub optSleeve_Click(sender As Object, e As EventArgs) _
        Handles optSleeve0.Click, optSleeve1.Click, optSleeve2.Click, optSleeve3.Click, optSleeve4.Click, _
        optSleeve5.Click, optSleeve6.Click, optSleeve7.Click, optSleeve8.Click, optSleeve9.Click, _
        optSleeve10.Click, optSleeve11.Click, optSleeve12.Click, optSleeve13.Click, optSleeve14.Click, _
        optSleeve15.Click, optSleeve16.Click, optSleeve17.Click, optSleeve18.Click, optSleeve19.Click, _
        optSleeve20.Click, optSleeve21.Click, optSleeve22.Click, optSleeve23.Click, optSleeve24.Click, _
        optSleeve25.Click, optSleeve26.Click, optSleeve27.Click, optSleeve28.Click, optSleeve29.Click, _
        optSleeve30.Click, optSleeve31.Click, optSleeve32.Click, optSleeve33.Click, optSleeve34.Click, _
        optSleeve35.Click, optSleeve41.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveStyle")
    End Sub

    ''' <summary>
    ''' The sleeve godet style stores its number and caption, then redraws with the empty key.
    ''' </summary>
    Private Sub optSleeveGodet_Click(sender As Object, e As EventArgs) _
        Handles optSleeveGodet1.Click, optSleeveGodet2.Click, optSleeveGodet3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveGodetStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveGodetStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Writes the sleeve hem shape and its caption, then redraws with the "SleeveHemShape" key.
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
    ''' Cuff options 0 to 19 share one handler. The Tag gives udtStyle.SleeveCuff, and the redraw
    ''' key is "SleeveCuff".
    ''' </summary>
    Private Sub optSlvCuff_Click(sender As Object, e As EventArgs) _
        Handles optSlvCuff0.Click, optSlvCuff1.Click, optSlvCuff2.Click, optSlvCuff3.Click, optSlvCuff4.Click, _
        optSlvCuff5.Click, optSlvCuff6.Click, optSlvCuff7.Click, optSlvCuff8.Click, optSlvCuff9.Click, _
        optSlvCuff10.Click, optSlvCuff11.Click, optSlvCuff12.Click, optSlvCuff13.Click, optSlvCuff14.Click, _
        optSlvCuff15.Click, optSlvCuff16.Click, optSlvCuff17.Click, optSlvCuff18.Click, optSlvCuff19.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveCuff = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveCuff = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveCuff")
    End Sub

    ''' <summary>
    ''' The sleeve length option uses the same "SleeveLength" key that cmbSleeveLength passes to
    ''' EnableSettingsByStyle.
    ''' </summary>
    Private Sub optSlvLength_Click(sender As Object, e As EventArgs) _
        Handles optSlvLength1.Click, optSlvLength2.Click, optSlvLength3.Click, optSlvLength4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SleeveLenOption = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SleeveLenOption = CType(sender, CheckEdit).Text
        SetStyleOptions("SleeveLength")
    End Sub

    ''' <summary>
    ''' The only option handler that resets gActiveCAD before redrawing. The status bar caption is
    ''' read after SetStyleOptions, so it shows StyleName as it stands once the new style is set.
    ''' </summary>
    Private Sub optStyle_Click(sender As Object, e As EventArgs) _
        Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click, optStyle5.Click, optStyle6.Click, _
        optStyle7.Click, optStyle8.Click, optStyle9.Click, optStyle10.Click, optStyle11.Click, _
        optStyle13.Click, optStyle14.Click, optStyle17.Click, optStyle18.Click, optStyle19.Click, _
        optStyle20.Click
        gActiveCAD = CAD1
        ' The Tag is the option number and the caption its name.
        udtStyle.UStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.UStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("Style")
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
    End Sub

    ''' <summary>
    ''' Writes the underarm seam number into udtStyle.SleeveSeam and its caption, then redraws with
    ''' the "SleeveSeam" key.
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
    ''' Writes the waist fit and its caption, then redraws with the "WaistFit" key.
    ''' </summary>
    Private Sub optWaistFit_Click(sender As Object, e As EventArgs) _
        Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.WaistFit = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.WaistFit = CType(sender, CheckEdit).Text
        SetStyleOptions("WaistFit")
    End Sub

    ''' <summary>
    ''' The yoke seam option redraws with "YokeSeams". The yoke style option redraws with
    ''' "YokeseamStyles".
    ''' </summary>
    Private Sub optYokeSeam_Click(sender As Object, e As EventArgs) _
        Handles optYokeSeam1.Click, optYokeSeam2.Click, optYokeSeam3.Click, optYokeSeam4.Click, optYokeSeam5.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.YokeSeam = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.YokeSeam = CType(sender, CheckEdit).Text
        SetStyleOptions("YokeSeams")
    End Sub

    ''' <summary>
    ''' Writes the yoke style and its caption, then redraws with the "YokeseamStyles" key.
    ''' </summary>
    Private Sub optYokeStyle_Click(sender As Object, e As EventArgs) _
        Handles optYokeStyle1.Click, optYokeStyle2.Click, optYokeStyle3.Click, optYokeStyle4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.YokeStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.YokeStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("YokeseamStyles")
    End Sub

    ''' <summary>
    ''' The check boxes store their Checked state straight into a Boolean in udtStyle and redraw
    ''' through SetStyleOptions. The gate is needed because CheckedChanged also fires when code sets
    ''' Checked during Load.
    ''' </summary>
    Private Sub chkBKickPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkBKickPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.BKickPleat = chkBKickPleat.Checked
        SetStyleOptions("BKickPleat")
    End Sub

    ''' <summary>
    ''' Stores the back waist pleats flag and redraws with the "BWaistPleats" key.
    ''' </summary>
    Private Sub chkBWaistPleats_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkBWaistPleats.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.BWaistPleats = chkBWaistPleats.Checked
        SetStyleOptions("BWaistPleats")
    End Sub

    ''' <summary>
    ''' The key here is "BYokes", while the field is udtStyle.BYoke.
    ''' </summary>
    Private Sub chkBYoke_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkBYoke.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.BYoke = chkBYoke.Checked
        SetStyleOptions("BYokes")
    End Sub

    ''' <summary>
    ''' The key is "CbPleat", while the field is CbBoxPleat.
    ''' </summary>
    Private Sub chkCbBoxPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkCbBoxPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.CbBoxPleat = chkCbBoxPleat.Checked
        SetStyleOptions("CbPleat")
    End Sub

    ''' <summary>
    ''' The key is "CfPleat", while the field is CFBoxPleat.
    ''' </summary>
    Private Sub chkCfBoxPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkCfBoxPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.CFBoxPleat = chkCfBoxPleat.Checked
        SetStyleOptions("CfPleat")
    End Sub

    ''' <summary>
    ''' Stores the collar band flag and redraws with the empty key.
    ''' </summary>
    Private Sub chkCollarBand_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkCollarBand.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.CollarBand = chkCollarBand.Checked
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The field is SleeveDetachable, while the key passed is "SleeveConvertible".
    ''' </summary>
    Private Sub chkDetachable_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkDetachable.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.SleeveDetachable = chkDetachable.Checked
        SetStyleOptions("SleeveConvertible")
    End Sub

    ''' <summary>
    ''' Stores the front kick pleat flag and redraws with the "FKickPleat" key.
    ''' </summary>
    Private Sub chkFKickPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkFKickPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.FKickPleat = chkFKickPleat.Checked
        SetStyleOptions("FKickPleat")
    End Sub

    ''' <summary>
    ''' Stores the front waist pleats flag and redraws with the "FWaistPleats" key.
    ''' </summary>
    Private Sub chkFWaistPleats_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkFWaistPleats.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.FWaistPleats = chkFWaistPleats.Checked
        SetStyleOptions("FWaistPleats")
    End Sub

    ''' <summary>
    ''' The key is "FYokes", while the field is udtStyle.FYoke.
    ''' </summary>
    Private Sub chkFYoke_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkFYoke.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.FYoke = chkFYoke.Checked
        SetStyleOptions("FYokes")
    End Sub

    ''' <summary>
    ''' Stores the pant gusset flag and redraws with the empty key.
    ''' </summary>
    Private Sub chkPantGusset_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkPantGusset.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.PantGusset = chkPantGusset.Checked
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Stores the shoulder placket flag and redraws with the empty key.
    ''' </summary>
    Private Sub chkShoulderPlacket_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkShoulderPlacket.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.ShoulderPlacket = chkShoulderPlacket.Checked
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' Stores the sleeve gusset flag and redraws with the empty key.
    ''' </summary>
    Private Sub chkSleeveGusset_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkSleeveGusset.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.SleeveGusset = chkSleeveGusset.Checked
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The combo handlers below share one pattern: the shown text is parsed with CDbl and divided
    ''' by udtGlobal.dUnits before it is stored, then EnableSettingsByStyle takes over. For example,
    ''' text "5" with dUnits 2 stores 2.5. Empty or non-numeric text makes CDbl throw, and these
    ''' handlers have no Try.
    ''' </summary>
    Private Sub cmbFCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFCrotchExt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FCrotchExt = CDbl(cmbFCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Back crotch extension. It is converted in the same way as the front one, text divided by
    ''' dUnits.
    ''' </summary>
    Private Sub cmbBCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBCrotchExt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchExt = CDbl(cmbBCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The hip shape value is stored in udtSetting.HipShape as the text divided by dUnits.
    ''' </summary>
    Private Sub cmbHipShape_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHipShape.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipShape = CDbl(cmbHipShape.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSeams.SelectedIndexChanged
        ' Unlike most of its neighbours, the value is not divided by dUnits, and the key "Seams"
        ' is passed.
        If bIsLoading Then Exit Sub
        ' Seam allowance is stored as shown, as on the other design screens.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")
    End Sub

    ''' <summary>
    ''' The hem width is the combo text divided by dUnits, and the redraw uses the empty key.
    ''' </summary>
    Private Sub cmbHem_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHem.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HemWidth = CDbl(cmbHem.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The facing width is converted with dUnits like the other lengths.
    ''' </summary>
    Private Sub cmbFacings_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFacings.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FacingWidth = CDbl(cmbFacings.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The hip depth goes into udtSetting.HipDepth after division by dUnits.
    ''' </summary>
    Private Sub cmbHipDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The sleeve hem width is converted with dUnits and passed with the empty key.
    ''' </summary>
    Private Sub cmbSleeveHemWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveHemWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveHemWidth = CDbl(cmbSleeveHemWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The sleeve hem circumference is converted with dUnits and passed with the empty key.
    ''' </summary>
    Private Sub cmbSleeveHemCir_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveHemCir.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveHemCir = CDbl(cmbSleeveHemCir.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The elbow depth is converted with dUnits.
    ''' </summary>
    Private Sub cmbSleeveElbowDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveElbowDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveElbowDepth = CDbl(cmbSleeveElbowDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The combo is named Elbow, while the field written is SleeveElbowCir.
    ''' </summary>
    Private Sub cmbSleeveElbow_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveElbow.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveElbowCir = CDbl(cmbSleeveElbow.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The lapel width is converted with dUnits.
    ''' </summary>
    Private Sub cmbLapelWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLapelWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LapelWidth = CDbl(cmbLapelWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' LapelAngle is divided by dUnits like the lengths, while NotchAngle further down is stored as
    ''' shown.
    ''' </summary>
    Private Sub cmbLapelAngle_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLapelAngle.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LapelAngle = CDbl(cmbLapelAngle.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The notch point is converted with dUnits.
    ''' </summary>
    Private Sub cmbNotchPoint_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNotchPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchPoint = CDbl(cmbNotchPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The button width is converted with dUnits and passed with the empty key.
    ''' </summary>
    Private Sub cmbButton_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbButton.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ButtonWidth = CDbl(cmbButton.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The front neck depth passes its own key, "FNeckDepth". The back neck depth passes the empty
    ''' key.
    ''' </summary>
    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FNeckDepth = CDbl(cmbFNeckDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("FNeckDepth")
    End Sub

    ''' <summary>
    ''' Back neck depth, converted with dUnits.
    ''' </summary>
    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BNeckDepth = CDbl(cmbBNeckDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The neck width is converted with dUnits and passed with the "NeckWidth" key.
    ''' </summary>
    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckWidth = CDbl(cmbNeckWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckWidth")
    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbArmhole.SelectedIndexChanged
        ' The same converted value is written to both ArmDropSetting and Armdrop, so they agree
        ' after each change.
        If bIsLoading Then Exit Sub
        udtSetting.ArmDropSetting = CDbl(cmbArmhole.Text) / udtGlobal.dUnits
        udtSetting.Armdrop = udtSetting.ArmDropSetting
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The neck point is converted with dUnits and passed with the "NeckPoint" key.
        udtSetting.NeckPoint = CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckPoint")
    End Sub

    ''' <summary>
    ''' Every step rounds to a whole number with CInt, which rounds halves to even. For example,
    ''' text "60" with dUnits 1 and Cb 15.6 gives 60 minus 16, so FinLength is 44. Text "25" with
    ''' dUnits 2 gives 12.5, which rounds to 12.
    ''' </summary>
    Private Sub cmbLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The bodice length is shown with the centre back length added.
        udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)
        EnableSettingsByStyle("ComboLength")
    End Sub

    Private Sub cmbFlare_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFlare.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' HemFlare is rounded to a whole number. Text "7" with dUnits 2 gives 3.5, which rounds to
        ' 4.
        udtSetting.HemFlare = CInt(CInt(cmbFlare.Text) / udtGlobal.dUnits)
        ' The box is the pant flare (cmbPantFlare): the skirts' Flare rule sets a hem sweep this screen lacks.
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The front yoke depth is converted with dUnits.
    ''' </summary>
    Private Sub cmbFYokeDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFYokeDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FYokeDepth = CDbl(cmbFYokeDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The back yoke depth is converted with dUnits.
    ''' </summary>
    Private Sub cmbBYokeDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBYokeDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BYokeDepth = CDbl(cmbBYokeDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The shoulder dart position is converted with dUnits.
    ''' </summary>
    Private Sub cmbShoulderDartPos_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbShoulderDartPos.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderDartPos = CDbl(cmbShoulderDartPos.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The shoulder height, length and point handlers each pass a key named after their own field.
    ''' </summary>
    Private Sub cmbShoulderHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderHeight = CDbl(cmbShoulderHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderHeight")
    End Sub

    ''' <summary>
    ''' The shoulder length is converted with dUnits and passed with the "ShoulderLength" key.
    ''' </summary>
    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbShoulderLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderLength = CDbl(cmbShoulderLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderLength")
    End Sub

    ''' <summary>
    ''' The shoulder point is converted with dUnits and passed with the "ShoulderPoint" key.
    ''' </summary>
    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbShoulderPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderPoint = CDbl(cmbShoulderPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderPoint")
    End Sub

    ''' <summary>
    ''' The back torso dart position is converted with dUnits.
    ''' </summary>
    Private Sub cmbBTorsoDartPos_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBTorsoDartPos.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BTorsoDartPosition = CDbl(cmbBTorsoDartPos.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The front torso dart position is converted with dUnits.
    ''' </summary>
    Private Sub cmbFTorsoDartPos_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFTorsoDartPos.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FTorsoDartPosition = CDbl(cmbFTorsoDartPos.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The combo name puts F before L, while the field name, LFDartLength, puts L first. The same
    ''' pattern holds for the three dart length handlers that follow.
    ''' </summary>
    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFLDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LFDartLength = CDbl(cmbFLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The back lower dart length goes into LBDartLength.
    ''' </summary>
    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBLDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LBDartLength = CDbl(cmbBLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The front upper dart length goes into UFDartLength.
    ''' </summary>
    Private Sub cmbFUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFUDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.UFDartLength = CDbl(cmbFUDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The back upper dart length goes into UBDartLength.
    ''' </summary>
    Private Sub cmbBUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBUDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.UBDartLength = CDbl(cmbBUDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Chest ease clears the two sleeve globals, as the armhole combo does, but it changes no
    ''' armhole setting.
    ''' </summary>
    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The waist ease is converted with dUnits.
    ''' </summary>
    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The hip ease is converted with dUnits.
    ''' </summary>
    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The side arm point is converted with dUnits.
    ''' </summary>
    Private Sub cmbSideArmPoint_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SideArmPoint = CDbl(cmbSideArmPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The raised waistline amount goes into RaiseWaist, and the key "RaiseWaist" is passed.
    ''' </summary>
    Private Sub cmbRaiseWaistline_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbRaiseWaistline.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.RaiseWaist = CDbl(cmbRaiseWaistline.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("RaiseWaist")
    End Sub

    ''' <summary>
    ''' The collar point length is converted with dUnits.
    ''' </summary>
    Private Sub cmbCollarPoints_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCollarPoints.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarPoint = CDbl(cmbCollarPoints.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The collar spread is converted with dUnits.
    ''' </summary>
    Private Sub cmbCollarSpread_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCollarSpread.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarSpread = CDbl(cmbCollarSpread.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The collar width is converted with dUnits.
    ''' </summary>
    Private Sub cmbCollar_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCollar.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarWidth = CDbl(cmbCollar.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The collar band width is converted with dUnits.
    ''' </summary>
    Private Sub cmbCollarBandWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCollarBandWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarBandWidth = CDbl(cmbCollarBandWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The collar band height is converted with dUnits.
    ''' </summary>
    Private Sub cmbCollarBandHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCollarBandHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CollarBandHeight = CDbl(cmbCollarBandHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The notch width is converted with dUnits.
    ''' </summary>
    Private Sub cmbNotchWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNotchWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchWidth = CDbl(cmbNotchWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The notch depth is converted with dUnits.
    ''' </summary>
    Private Sub cmbNotchDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNotchDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchDepth = CDbl(cmbNotchDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The angle is stored as shown, with no division by dUnits, like SeamAll.
    ''' </summary>
    Private Sub cmbNotchAngle_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNotchAngle.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NotchAngle = CDbl(cmbNotchAngle.Text)
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The peak depth is converted with dUnits.
    ''' </summary>
    Private Sub cmbPeakDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPeakDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PeakDepth = CDbl(cmbPeakDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The lower pocket height is converted with dUnits.
    ''' </summary>
    Private Sub cmbLPocketHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LPocketHeight = CDbl(cmbLPocketHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The lower pocket width is converted with dUnits.
    ''' </summary>
    Private Sub cmbLPocketWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLPocketWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LPocketWidth = CDbl(cmbLPocketWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Passes "SleeveLength", the same key that optSlvLength_Click gives to SetStyleOptions.
    ''' </summary>
    Private Sub cmbSleeveLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveLength = CDbl(cmbSleeveLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("SleeveLength")
    End Sub

    ''' <summary>
    ''' The sleeve cuff width is converted with dUnits.
    ''' </summary>
    Private Sub cmbSleeveCuffWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveCuffWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCuffWidth = CDbl(cmbSleeveCuffWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The sleeve cuff length is converted with dUnits.
    ''' </summary>
    Private Sub cmbSleeveCuffLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveCuffLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCuffLength = CDbl(cmbSleeveCuffLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The sleeve cap height is converted with dUnits.
    ''' </summary>
    Private Sub cmbSleeveCapHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveCapHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveCapHeight = CDbl(cmbSleeveCapHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The sleeve gathers amount is converted with dUnits.
    ''' </summary>
    Private Sub cmbSleeveGathers_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveGathers = CDbl(cmbSleeveGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Sleeve flare is rounded to a whole number like HemFlare, and half values round to even.
    ''' </summary>
    Private Sub cmbSleeveFlare_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleeveFlare.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleeveFlare = CInt(CInt(cmbSleeveFlare.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The sleeve pleat width is converted with dUnits.
    ''' </summary>
    Private Sub cmbSleevePleatWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSleevePleatWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SleevePleatWidth = CDbl(cmbSleevePleatWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The pant hem circumference is rounded with CInt, like the flare values.
    ''' </summary>
    Private Sub cmbHemCir_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHemCir.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PantHemCir = CInt(CInt(cmbHemCir.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The pant cuff width is converted with dUnits.
    ''' </summary>
    Private Sub cmbCuffWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCuffWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PantCuffWidth = CDbl(cmbCuffWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The godet height is converted with dUnits.
    ''' </summary>
    Private Sub cmbGodetHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbGodetHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.GodetHeight = CDbl(cmbGodetHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The godet width is converted with dUnits.
    ''' </summary>
    Private Sub cmbGodetWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbGodetWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.GodetWidth = CDbl(cmbGodetWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The ruffle width passes its own key, "RuffleWidth". Ruffle gathers use the empty key.
    ''' </summary>
    Private Sub cmbRuffleWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbRuffleWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("RuffleWidth")
    End Sub

    ''' <summary>
    ''' The ruffle gathers amount is converted with dUnits.
    ''' </summary>
    Private Sub cmbRuffleGathers_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbRuffleGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The crotch ease is converted with dUnits.
    ''' </summary>
    Private Sub cmbCrotchEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCrotchEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CrotchEase = CDbl(cmbCrotchEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The yoke gathers amount is converted with dUnits.
    ''' </summary>
    Private Sub cmbYokeGathers_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbYokeGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.YokeGathers = CDbl(cmbYokeGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The spin edit Value is stored as it is, with no dUnits division. Setting gbNeckFlag marks
    ''' the neckline as moved by hand, and the reset buttons clear it.
    ''' </summary>
    Private Sub seFNeckUpDown_Click(sender As Object, e As EventArgs) _
        Handles seFNeckUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.FNeckHeight = seFNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Front neck width offset. Like the height, it is stored without unit conversion and sets
    ''' gbNeckFlag.
    ''' </summary>
    Private Sub seFNeckLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seFNeckLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FNeckWidth = seFNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Back neck height offset. It also sets the same shared gbNeckFlag.
    ''' </summary>
    Private Sub seBNeckUpDown_Click(sender As Object, e As EventArgs) _
        Handles seBNeckUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckHeight = seBNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Back neck width offset. It sets gbNeckFlag like the other three neck spin edits.
    ''' </summary>
    Private Sub seBNeckLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seBNeckLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckWidth = seBNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The armhole spin edits follow the neck pattern but set gbArmholeFlag instead.
    ''' </summary>
    Private Sub seFArmUpDown_Click(sender As Object, e As EventArgs) _
        Handles seFArmUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestLevel = seFArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Front chest width offset, stored raw, and gbArmholeFlag set.
    ''' </summary>
    Private Sub seFArmLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seFArmLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestWidth = seFArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Back chest level offset, stored raw, and gbArmholeFlag set.
    ''' </summary>
    Private Sub seBArmUpDown_Click(sender As Object, e As EventArgs) _
        Handles seBArmUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestLevel = seBArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Back chest width offset, stored raw, and gbArmholeFlag set.
    ''' </summary>
    Private Sub seBArmLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seBArmLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestWidth = seBArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The settings are zeroed directly as well as the spin values, because writing Value does not
    ''' run the Click handlers above. gbNeckFlag is shared by front and back, so this reset clears
    ''' it even while the back offsets are non-zero.
    ''' </summary>
    Private Sub btnFNeckReset_Click(sender As Object, e As EventArgs) _
        Handles btnFNeckReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.FNeckHeight = 0
        udtSetting.FNeckWidth = 0
        seFNeckUpDown.Value = 0
        seFNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Back neck reset. It clears the same shared gbNeckFlag that the front reset clears.
    ''' </summary>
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

    ''' <summary>
    ''' Front armhole reset. It clears gbArmholeFlag, which is shared with the back armhole.
    ''' </summary>
    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) _
        Handles btnFArmReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestLevel = 0
        udtSetting.FChestWidth = 0
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Back armhole reset. It zeroes both back offsets and their spin edits, then clears
    ''' gbArmholeFlag.
    ''' </summary>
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

    ''' <summary>
    ''' Any sender other than cmdCapUp or cmdCapDown, which means cmdCapReset, gets 0. The literal 0
    ''' is widened to Double to match the other branch.
    ''' </summary>
    Private Sub cmdCap_Click(sender As Object, e As EventArgs) _
        Handles cmdCapUp.Click, cmdCapDown.Click, cmdCapReset.Click
        If bIsLoading Then Exit Sub
        ' Up and Down step the sleeve cap ease by 0.1; Reset puts it back to 0.
        SetCapEase(If(sender Is cmdCapUp, 0.1, If(sender Is cmdCapDown, -0.1, 0)))
    End Sub

    ''' <summary>
    ''' The front pleat check box writes udtStyle.SsBoxPleat and redraws with the "SsPleat" key.
    ''' </summary>
    Private Sub chkSFPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkSFPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.SsBoxPleat = chkSFPleat.Checked
        SetStyleOptions("SsPleat")
    End Sub

    ''' <summary>
    ''' The front and back extensions each pass a key named after their own field.
    ''' </summary>
    Private Sub cmbCfExtension_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCfExtension.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CfExtension = CDbl(cmbCfExtension.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("CfExtension")
    End Sub

    Private Sub cmbCbExtension_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCbExtension.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The back extension is converted with dUnits and passed with the "CbExtension" key.
        udtSetting.CbExtension = CDbl(cmbCbExtension.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("CbExtension")
    End Sub

    Private Sub cmbBlousing_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBlousing.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Blousing is rounded to a whole number with CInt, and half values go to even.
        udtSetting.Blousing = CInt(CInt(cmbBlousing.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPocket_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket3.SelectedIndexChanged, _
        cmbPocket4.SelectedIndexChanged, cmbPocket5.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, _
        cmbPocket7.SelectedIndexChanged, cmbPocket8.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The index is the sender's position in the cmbPocket array, so slot order there decides
        ' which pocket changes. A combo that is not in the array gives -1, which is passed on
        ' unchanged.
        SetPocketStyle(Array.IndexOf(cmbPocket, sender))
    End Sub

    Private Sub cmbPktSize_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktHeight1.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged, cmbPktHeight3.SelectedIndexChanged, _
        cmbPktHeight4.SelectedIndexChanged, cmbPktWidth1.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged, _
        cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Combos 1 to 4 write no setting themselves. They only call EnableSettingsByStyle with
        ' "PktSize", and combos 5 to 8 do the same with "FlapSize".
        EnableSettingsByStyle("PktSize")
    End Sub

    Private Sub cmbFlapSize_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktHeight5.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight7.SelectedIndexChanged, _
        cmbPktHeight8.SelectedIndexChanged, cmbPktWidth5.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged, _
        cmbPktWidth7.SelectedIndexChanged, cmbPktWidth8.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Combos 5 to 8 of both sets share this handler and, like the size combos, store nothing
        ' directly.
        EnableSettingsByStyle("FlapSize")
    End Sub

    Private Sub cmbPktOpen_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktOpen.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The pocket opening is converted with dUnits.
        udtSetting.PktOpen = CDbl(cmbPktOpen.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPktDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The pocket depth is converted with dUnits.
        udtSetting.PktDepth = CDbl(cmbPktDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPktBag_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktBag.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The combo is named Bag, while the field written is BagDepth.
        udtSetting.BagDepth = CDbl(cmbPktBag.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbKneeDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbKneeDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The knee depth is converted with dUnits.
        udtSetting.KneeDepth = CDbl(cmbKneeDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbKneeWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbKneeWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The combo is named KneeWidth, while the field written is KneeCir.
        udtSetting.KneeCir = CDbl(cmbKneeWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCrotchWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmbCrotchWidth.SelectedIndexChanged
        ' Same gate and conversion as the other combos, written as a nested If. CType to Double
        ' parses the text as CDbl does.
        If Not bIsLoading = True Then
            udtSetting.CrotchWidth = CType(cmbCrotchWidth.Text, System.Double) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmbStretch.SelectedIndexChanged
        ' With nothing selected, SelectedIndex is -1 and that value is stored. The caption goes to
        ' udtStyleText.StretchFactor, and the key passed is "StretchType".
        If Not bIsLoading = True Then
            ' The stored StretchType is the list position, so reordering the combo items changes
            ' what saved settings mean.
            udtSetting.StretchType = cmbStretch.SelectedIndex
            udtStyleText.StretchFactor = cmbStretch.Text
            EnableSettingsByStyle("StretchType")
        End If
    End Sub

#End Region

End Class
