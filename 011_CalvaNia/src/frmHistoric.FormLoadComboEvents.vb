' Runs the Historic Collections form: loading sets up skin, global state and drawing views, fills
' the collection lists, combo boxes and symbols, and then shows or hides the style options. The
' shared flag bIsLoading is True from the start of setup until the Finally block, so combo
' SelectedIndexChanged handlers that fire while the form fills itself do not write settings. Each
' settings combo handler reads its text, divides by udtGlobal.dUnits, stores one field of
' udtSetting (or udtMeas), then calls EnableHistoricSettingsByStyle with a key naming the changed
' value or an empty string. Tab handlers reset options or build HTML reports and show them, and
' the three CAD select events route picks to length or symbol name lookups.
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Partial Public Class frmHistoric
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When gbHideForm is True, the whole setup block is skipped, but the text box, overlay button
    ''' and status bar updates below still run. The Finally block always clears gbLoadStyle and
    ''' gbHideForm, so these flags affect only a single load.
    ''' </summary>
    Private Sub frmeHistoric_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            If Not gbHideForm Then
                ' Set before any combo box is filled, so the handlers further down see bIsLoading
                ' and return without changing udtSetting.
                bIsLoading = True

                ' Set current form user skin style
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                ' Both global flags take the form's own name, so later code that checks the active
                ' form or help topic matches this form.
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                Me.Text = "Historic Collections"

                ' Initialize global variables
                gActiveCAD = CAD1
                ' CAD2 and CAD3 are stored as the front and back drawing views. Their select
                ' events below look up front and back symbol names, while CAD1 is the active view
                ' whose selections feed GetSelectedLengths.
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                ' The same garment type goes into giGarmentType and udtDefault.GarmentType. The
                ' defaults loaders below read udtDefault.GarmentType, and the fit defaults report
                ' tab reads giGarmentType, so both must hold the same value.
                giGarmentType = 14
                udtDefault.GarmentType = 14
                giComponentFlag = 1
                udtStyle.IsCollectionStyle = True

                ' Load control arrays for collection form
                LoadHistoricControlArrays()

                ' Load the collection database record and load collection list boxes
                LoadHistoricCollections()

                ' New NuBurnOut File
                If Not gbLoadStyle Then
                    ' Only a new style (gbLoadStyle False) is reset and given fit, design and
                    ' shell defaults. A style being loaded keeps its values.
                    ' LoadHistoricCollections has already run, and it also sets default names only
                    ' in this case.
                    ResetCollectionsStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()
                End If

                ' Load all collection design combo boxes
                LoadHistoricComboBoxes()
                LoadEaseComboBoxes()
                LoadSettingsComboBoxes(Me)

                ' Load all symbol arrays
                LoadCollectionsDrawingSymbols()

                ' Set visibility of collection navigation buttons and design option controls
                SetHistoricStyleOptions("Style")

            End If

            ' These three text boxes get ReplacePeriod from gbCommaSep on every load, including
            ' hidden ones, because this sits outside the gbHideForm block.
            txtTrainLength.ReplacePeriod = gbCommaSep
            txtSleeveHem.ReplacePeriod = gbCommaSep
            txtSleeveLength.ReplacePeriod = gbCommaSep
            'Set SloperShow button view on MainForm
            If Not udtGlobal.ShowSloper Then
                ' The overlay button shows the action that is not currently in effect: when
                ' ShowSloper is False it offers to show the overlay, and otherwise to hide it.
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            ElseIf udtGlobal.ShowSloper Then
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If
            ' The refresh bar button is hidden on every load; its click handler only reapplies the
            ' "Style" options.
            btnRefresh.Visibility = BarItemVisibility.Never

            ' The main form's status bar shows udtStyleText.UStyle, which LoadHistoricCollections
            ' set to the collection's default style for a new style, or left as loaded.
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle
            frmMain.sbStyleName.Visibility = BarItemVisibility.Always
        Catch ex As Exception
            ' The error report is labelled with the running method's name taken by reflection. The
            ' Finally block still runs afterwards.
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        Finally
            ' This runs whether setup succeeded or failed. It restores both cursors, asks all
            ' three views to zoom to fit with a 50 delay, and clears the one-shot flags.
            ' bIsLoading is cleared last, so combo handlers start working only once loading is
            ' over.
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

    ''' <summary>
    ''' Picks the list box and image loaders by the collection code in gsCollection. For a new style
    ''' it also sets the collection's default style name and picture name. An unmatched code runs no
    ''' loader and leaves UStyle and StylePic as they were.
    ''' </summary>
    Private Sub LoadHistoricCollections()

        ' Load the style list boxes and style image
        udtStyle.CollectionName = gsCollection
        Select Case gsCollection
            Case "PMB01-C"
                LoadPMB01StylesListBox()
                LoadPMB01Image()
                If Not gbLoadStyle Then
                    udtStyleText.UStyle = "Egyptian Sheath"
                    udtStyle.StylePic = "EgyptianSheath"
                End If
            Case "PMB02-C"
                LoadPMB02StylesListBox()
                LoadPMB02Image()
                If Not gbLoadStyle Then
                    udtStyleText.UStyle = "16th Early Gown"
                    udtStyle.StylePic = "16EarlyGown"
                End If
            Case "PMB03-C"
                LoadPMB03StylesListBox()
                LoadPMB03Image()
                If Not gbLoadStyle Then
                    udtStyleText.UStyle = "Classic Chemise"
                    udtStyle.StylePic = "ClassicChemise"
                End If
            Case "PMB04-C"
                LoadPMB04StylesListBox()
                LoadPMB04Image()
                If Not gbLoadStyle Then
                    udtStyleText.UStyle = "Barbette"
                    udtStyle.StylePic = "Barbette"
                End If
        End Select
        ' Copied after the Select, so for a loaded style or an unknown code StyleName takes
        ' whatever UStyle already held.
        udtStyle.StyleName = udtStyleText.UStyle

        ' Load the style image
        picFront.Image = Nothing
        ' GetCollectionsFilePath fills sImagePath for the collection. The picture file is that
        ' path plus StylePic plus ".png". For example, "EgyptianSheath" gives sImagePath &
        ' "EgyptianSheath.png".
        GetCollectionsFilePath(udtStyle.CollectionName, sImagePath)
        sImageName = sImagePath & udtStyle.StylePic & ".png"
        ' picStyle is loaded only if the file exists. When it is missing, picStyle keeps its
        ' previous image and nothing is thrown.
        If System.IO.File.Exists(sImageName) Then picStyle.Load(sImageName)

    End Sub

    Private Sub btnRefresh_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRefresh.ItemClick
        SetHistoricStyleOptions("Style")
    End Sub
    ''' <summary>
    ''' Every resize asks the three views to zoom to fit again, with the same 50 delay used at load.
    ''' </summary>
    Private Sub frmHistoric_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        'MUST be turned off for user initiated inserts and at all other times
        If gbSaveClickedFlag Then GetSelectedLengths()
    End Sub
    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        ' CAD2 and CAD3 selections each fetch a symbol name, for the front and back views
        ' respectively.
        GetFrontSymbolName()
    End Sub
    Private Sub CAD3_SelectObjectEvent() Handles CAD3.SelectObjectEvent
        GetBackSymbolName()
    End Sub

    '-- Style/Settings tab handler
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        ' Both tabs reset giComponentFlag to 1 and pass a tab-specific key to
        ' SetHistoricStyleOptions. Any other page index does nothing.
        Try
            If e.Page Is tabAll.TabPages(0) Then
                giComponentFlag = 1
                SetHistoricStyleOptions("StyleTab")
            ElseIf e.Page Is tabAll.TabPages(1) Then
                giComponentFlag = 1
                SetHistoricStyleOptions("SettingsTab")
            End If
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged

        Dim sHTMLFile As String = ""
        Try
            ' Page 0 has no action. Pages 1 to 3 each call an HTML helper, then navigate their
            ' browser to the matching file under gsSystemPath\Contents\HTML.
            If e.Page Is tabPatterns.TabPages(0) Then
            ElseIf e.Page Is tabPatterns.TabPages(1) Then
                sHTMLFile = gsSystemPath & "\Contents\HTML\Summary.htm"
                HTMLDesignSettings()
                ' Navigation happens only when the file exists, so a missing report leaves the
                ' browser showing its previous content.
                If System.IO.File.Exists(sHTMLFile) Then webSummary.Navigate(sHTMLFile)
            ElseIf e.Page Is tabPatterns.TabPages(2) Then
                sHTMLFile = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
                ' Receives giGarmentType, which the load sets to 14 for this form.
                GarmentDefaultSettingsHTML(giGarmentType)
                If System.IO.File.Exists(sHTMLFile) Then webFitDefaults.Navigate(sHTMLFile)
            ElseIf e.Page Is tabPatterns.TabPages(3) Then
                sHTMLFile = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If System.IO.File.Exists(sHTMLFile) Then webDimensions.Navigate(sHTMLFile)
            End If
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try

    End Sub

    '-- Bodice combo boxes
    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbArmhole.SelectedIndexChanged
        ' Every combo handler follows the same pattern: ignore changes while bIsLoading, convert
        ' the text, store it, and call EnableHistoricSettingsByStyle. An empty key is passed
        ' unless the setting has its own named case.
        If Not bIsLoading Then
            ' The value is divided by dUnits, so text 5 with dUnits 2 stores 2.5. CDbl throws on
            ' non-numeric text, and this handler has no Try.
            udtSetting.ArmDropSetting = CDbl(cmbArmhole.Text) / udtGlobal.dUnits
            ' Armdrop is set to the same value, and the bicep arm drop and cap increment are reset
            ' to 0. The chest ease handler applies the same two resets.
            udtSetting.Armdrop = udtSetting.ArmDropSetting
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbButton_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbButton.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ButtonWidth = CDbl(Me.cmbButton.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbBustPt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartPtHorz.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.DartPtHorz = CDbl(Me.cmbDartPtHorz.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbCfLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCfLength.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CfLength = CDbl(Me.cmbCfLength.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbFUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFUDartLength.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.UFDartLength = CDbl(Me.cmbFUDartLength.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.LFDartLength = CDbl(Me.cmbFLDartLength.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbBUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Not bIsLoading Then
            ' This and the next two handlers, plus the three side-point handlers below, use the
            ' same conversion and an empty key, but have no Handles clause in this file.
            udtSetting.UBDartLength = CDbl(Me.cmbBUDartLength.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Not bIsLoading Then
            udtSetting.LBDartLength = CDbl(Me.cmbBLDartLength.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbDartOverride_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Not bIsLoading Then
            udtSetting.DartOverride = CDbl(Me.cmbDartOverride.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbShoulderHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ShoulderHeight = CDbl(Me.cmbShoulderHeight.Text) / udtGlobal.dUnits
            ' The three shoulder handlers pass their own setting name as the key instead of an
            ' empty string.
            EnableHistoricSettingsByStyle("ShoulderHeight")
        End If
    End Sub
    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ShoulderLength = CDbl(Me.cmbShoulderLength.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("ShoulderLength")
        End If
    End Sub
    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ShoulderPoint = CDbl(Me.cmbShoulderPoint.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("ShoulderPoint")
        End If
    End Sub

    '-- Ease combo boxes
    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbFlare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFlare.SelectedIndexChanged
        If Not bIsLoading Then
            ' The flare is whole-number. The text is rounded by CInt before the division and again
            ' after it. Text 5 with dUnits 2 gives 2.5, which CInt rounds to even, so 2 is stored.
            udtSetting.HemFlare = CInt(CInt(cmbFlare.Text) / udtGlobal.dUnits)
            EnableHistoricSettingsByStyle("Flare")
        End If
    End Sub
    Private Sub cmbGodetHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGodetHeight.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.GodetHeight = CDbl(Me.cmbGodetHeight.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbGodetWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGodetWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.GodetWidth = CDbl(Me.cmbGodetWidth.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbCrotchEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrotchEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CrotchEase = CDbl(cmbCrotchEase.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub


    '-- Length/Gather combo boxes
    Private Sub cmbBodiceLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBodiceLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' Bodice length is stored less udtMeas.Cb, and the subtraction comes after the unit
            ' division. For example, text 20, Cb 16 and dUnits 1 store 4.
            udtSetting.FinLength = CInt(CInt(Me.cmbBodiceLength.Text) / udtGlobal.dUnits - udtMeas.Cb)
            ' Shares the "ComboLength" key with the skirt length handler below.
            EnableHistoricSettingsByStyle("ComboLength")
        End If
    End Sub
    Private Sub cmbSkirtLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSkirtLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' One combo sets both the skirt and pants finished lengths to the same rounded value.
            udtSetting.SkirtFinLength = CInt(CInt(Me.cmbSkirtLength.Text) / udtGlobal.dUnits)
            udtSetting.PantsFinLength = CInt(CInt(Me.cmbSkirtLength.Text) / udtGlobal.dUnits)
            EnableHistoricSettingsByStyle("ComboLength")
        End If
    End Sub
    Private Sub cmbBodiceGathers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBodiceGathers.SelectedIndexChanged
        If Not bIsLoading Then
            ' Gathers are whole numbers, rounded twice like the flare. Text 3 with dUnits 2 gives
            ' 1.5, which rounds to 2.
            udtSetting.BodiceGathers = CInt(CInt(Me.cmbBodiceGathers.Text) / udtGlobal.dUnits)
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSkirtGathers_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSkirtGathers.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SkirtGathers = CInt(CInt(Me.cmbSkirtGathers.Text) / udtGlobal.dUnits)
            EnableHistoricSettingsByStyle("")
        End If
    End Sub


    '-- Neck/Yoke combo boxes
    Private Sub cmbCollar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCollar.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CollarWidth = CDbl(Me.cmbCollar.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.FNeckDepth = CDbl(Me.cmbFNeckDepth.Text) / udtGlobal.dUnits
            ' The front neck depth and neck width pass named keys, while back neck depth and
            ' collar width pass an empty key.
            EnableHistoricSettingsByStyle("FNeckDepth")
        End If
    End Sub
    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.BNeckDepth = CDbl(Me.cmbBNeckDepth.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.NeckWidth = CDbl(Me.cmbNeckWidth.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("NeckWidth")
        End If
    End Sub

    '-- Seams/Details combo boxes
    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeams.SelectedIndexChanged
        If Not bIsLoading Then
            ' Seam allowance is stored exactly as typed, with no division by dUnits, unlike the
            ' other settings on this form.
            udtSetting.SeamAll = CDbl(Me.cmbSeams.Text)
            EnableHistoricSettingsByStyle("Seams")
        End If
    End Sub

    '-- Armhole/Sleeve combo boxes
    Private Sub cmbShldBustPt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartPtVert.SelectedIndexChanged
        If Not bIsLoading Then
            ' Writes a body measurement in udtMeas rather than a udtSetting field, using the same
            ' unit division.
            udtMeas.BustDepth = (CDbl(Me.cmbDartPtVert.Text) / udtGlobal.dUnits)
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSideArmPoint_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Not bIsLoading Then
            udtSetting.SideArmPoint = CDbl(Me.cmbSideArmPoint.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSideHipPoint_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Not bIsLoading Then
            udtSetting.SideHipPoint = CDbl(Me.cmbSideHipPoint.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSideWaistPoint_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Not bIsLoading Then
            udtSetting.SideWaistPoint = CDbl(Me.cmbSideWaistPoint.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSleeveCapHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveCapHeight.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SleeveCapHeight = CDbl(Me.cmbSleeveCapHeight.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSleeveCuffLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveCuffLength.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SleeveCuffLength = CDbl(Me.cmbSleeveCuffLength.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSleeveCuffWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveCuffWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SleeveCuffWidth = CDbl(Me.cmbSleeveCuffWidth.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSleeveElbow_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveElbowCir.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SleeveElbowCir = CDbl(Me.cmbSleeveElbowCir.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSleeveElbowDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveElbowDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SleeveElbowDepth = CDbl(Me.cmbSleeveElbowDepth.Text) / udtGlobal.dUnits
            EnableHistoricSettingsByStyle("")
        End If
    End Sub
    Private Sub cmbSleeveFlare_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSleeveFlare.SelectedIndexChanged
        If Not bIsLoading Then
            ' Rounded twice to a whole number like the hem flare, but it passes an empty key where
            ' the hem flare passes "Flare".
            udtSetting.SleeveFlare = CInt(CInt(Me.cmbSleeveFlare.Text) / udtGlobal.dUnits)
            EnableHistoricSettingsByStyle("")
        End If
    End Sub

End Class
