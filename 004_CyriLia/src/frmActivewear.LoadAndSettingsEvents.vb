' Holds the Activewear form's load, tab and settings handlers. Loading sets the shared globals for
' this garment and, for a new style, resets the structures and loads defaults. It then fills the
' combo boxes and either shows a catalog style's options or checks the length buttons of the new
' style. bIsLoading is true for the whole load and is cleared in Finally. While it is true, most
' combo handlers return at once, so filling the boxes does not overwrite udtSetting. After load,
' each combo or button stores its value in udtSetting and calls EnableSettingsByStyle, with an
' empty key or a named one.
Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports System.Reflection

Partial Public Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmActivewear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' When gbHideForm is set, all of the setup below is skipped. The overlay button is
            ' still labelled, and the Finally block still runs and clears the flag.
            If Not gbHideForm Then
                ' Set before any combo box is filled, so their SelectedIndexChanged handlers exit
                ' instead of writing udtSetting.
                bIsLoading = True
                LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                Me.Text = "Activewear"
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                giGarmentType = 11   '11 activewear
                giComponentFlag = PatternOptions.iTablePattern 'Table is Style
                ' Runs before the length button arrays are indexed further down in this block.
                LoadActivewearControlArrays()
                ' A new style starts from reset structures and the stored fit, design and shell
                ' defaults for garment type 11. A style being loaded keeps the values it arrived
                ' with.
                If Not gbLoadStyle Then
                    udtDefault.GarmentType = 11
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()
                    ' The armhole spinners show the default adjustment the draft uses.
                    ResetArmShape()
                    ' Runs after the defaults are loaded and before the combo boxes are filled.
                    GetPantLength()

                End If

                LoadActivewearComboBoxes()
                LoadSleeveComboBoxes()
                LoadCollarComboBoxes()
                LoadEaseComboBoxes()
                LoadDrawingSymbolFiles()
                ' A style opened from the catalog shows its options in the buttons and boxes; a new
                ' style checks the length buttons of the lengths it draws.
                If gbLoadStyle Then
                    LoadActivewearControls()
                Else
                    SetStyleOptions("Style")
                    ' Each stored option value indexes its button array directly, so it must lie
                    ' within that array's bounds.
                    SheathLengthBtns(udtStyle.SheathLenOption).Checked = True
                    SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True
                    SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                End If
            End If

            ' The caption and glyph name the action the button will take: with the overlay hidden
            ' it offers "Show Overlay", and with it shown it offers "Hide Overlay".
            If udtGlobal.ShowSloper = False Then
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            ElseIf udtGlobal.ShowSloper = True Then
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name 'gives current sub name
            GeneralError(sProcName, ex)

        Finally

            ' Runs on success and on error alike. It restores the cursors, asks all three CAD
            ' views to zoom to their contents and clears the one-shot load flags, so the next load
            ' starts fresh.
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            gbLoadStyle = False
            ' Cleared here, so a hidden load happens only once per setting of the flag.
            gbHideForm = False
            bIsLoading = False

        End Try
    End Sub
#Region "Form Specific Routines"
    ''' <summary>
    ''' Each resize asks all three CAD views to zoom again with the same delay value used after
    ''' load.
    ''' </summary>
    Private Sub frmActivewear_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub
#End Region

#Region "CAD Routines"
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        ' Selected lengths are read only while a save is in progress, and not during a conversion.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then
            GetSelectedLengths()
        End If
    End Sub

    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        ' A selection in the front drawing view updates the front symbol name, and one in the back
        ' view updates the back symbol name.
        GetFrontSymbolName()
    End Sub
    Private Sub CAD3_SelectObjectEvent() Handles CAD3.SelectObjectEvent
        GetBackSymbolName()
    End Sub

#End Region


    ''' <summary>
    ''' Chooses the component by tab index, so reordering the pages changes which flag and key each
    ''' page gets. The Style, Darts and Settings pages all use the table pattern. Any page past
    ''' index 6 changes nothing.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged

        Try

            ' Each branch sets giComponentFlag before SetStyleOptions runs, so that call sees the
            ' component of the new page.
            If e.Page Is tabAll.TabPages(0) Then

                giComponentFlag = PatternOptions.iTablePattern
                SetStyleOptions("StyleTab")

            ElseIf e.Page Is tabAll.TabPages(1) Then

                giComponentFlag = PatternOptions.iTablePattern 'Table is Style
                SetStyleOptions("DartsTab")

            ElseIf e.Page Is tabAll.TabPages(2) Then    'Sleeves
                giComponentFlag = PatternOptions.iSleevePattern  'Sleeve pattern
                SetStyleOptions("SleeveTab")

            ElseIf e.Page Is tabAll.TabPages(3) Then    'Collar
                giComponentFlag = PatternOptions.iCollarPattern 'Collar pattern
                SetStyleOptions("CollarTab")

            ElseIf e.Page Is tabAll.TabPages(4) Then

                giComponentFlag = PatternOptions.iPocketPattern 'Pockets
                SetStyleOptions("PocketTab")

            ElseIf e.Page Is tabAll.TabPages(5) Then

                giComponentFlag = PatternOptions.iPantsPattern 'Pants
                SetStyleOptions("PantsTab")

            ElseIf e.Page Is tabAll.TabPages(6) Then
                giComponentFlag = PatternOptions.iTablePattern 'Table is Style
                SetStyleOptions("SettingsTab")
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name 'gives current sub name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Page 0 does nothing. Pages 1 to 3 each run their HTML routine and then show the matching
    ''' file from the system path in the page's browser.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Dim sFileName As String = ""
        Try

            If e.Page Is tabPatterns.TabPages(0) Then
            ElseIf e.Page Is tabPatterns.TabPages(1) Then
                sFileName = gsSystemPath & "\Contents\HTML\Summary.htm"
                HTMLDesignSettings()
                ' The file is checked only after its HTML routine has run. If the file is absent,
                ' the browser is not navigated and keeps whatever page it last showed.
                If IO.File.Exists(sFileName) = True Then
                    webSummary.Navigate(sFileName)
                End If
            ElseIf e.Page Is tabPatterns.TabPages(2) Then
                sFileName = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
                GarmentDefaultSettingsHTML(giGarmentType)
                If IO.File.Exists(sFileName) = True Then
                    webFitDefaults.Navigate(sFileName)
                End If
            ElseIf e.Page Is tabPatterns.TabPages(3) Then
                sFileName = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If IO.File.Exists(sFileName) = True Then
                    webDimensions.Navigate(sFileName)
                End If
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name 'gives current sub name
            GeneralError(sProcName, ex)

        End Try

    End Sub

#Region "ComboBoxes"


    ''' <summary>
    ''' Every handler in this region follows the same pattern. It returns while loading, divides the
    ''' box text by udtGlobal.dUnits, stores the result in udtSetting and calls
    ''' EnableSettingsByStyle. For example, with dUnits of 2, a text of "3" stores 1.5. The text
    ''' must convert to a number.
    ''' </summary>
    Private Sub cmbArmhole_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbArmhole.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        ' The new armhole value goes into both the setting and the working arm drop.
        udtSetting.ArmDropSetting = cmbArmhole.Text / udtGlobal.dUnits
        udtSetting.Armdrop = udtSetting.ArmDropSetting
        ' Changing the armhole zeroes the accumulated bicep arm drop and cap increment. Chest ease
        ' and sleeve pleat width do the same.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbRaiseWaistline_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRaiseWaistline.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.RaiseWaist = cmbRaiseWaistline.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbChestEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.ChestEase = cmbChestEase.Text / udtGlobal.dUnits
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.WaistEase = cmbWaistEase.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.HipEase = cmbHipEase.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPantFlare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPantFlare.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        ' CInt rounds the text to a whole number before the division, using banker's rounding. For
        ' example, "2.5" becomes 2 and "3.5" becomes 4, so fractional flare entries are not kept.
        ' Sleeve flare works the same way.
        udtSetting.HemFlare = CInt(cmbPantFlare.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub
    Private Sub cmbGodetHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGodetHeight.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.GodetHeight = cmbGodetHeight.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbGodetWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGodetWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.GodetWidth = cmbGodetWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub
    Private Sub cmbHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHem.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.HemWidth = cmbHem.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.HipDepth = cmbHipDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub
    Private Sub cmbButton_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbButton.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.ButtonWidth = cmbButton.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollarPoints_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCollarPoints.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.CollarPoint = cmbCollarPoints.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollarSpread_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCollarSpread.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.CollarSpread = cmbCollarSpread.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCollar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCollar.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.CollarWidth = cmbCollar.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLPocketHeight_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.LPocketHeight = cmbLPocketHeight.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLPocketWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLPocketWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.LPocketWidth = cmbLPocketWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.FNeckDepth = cmbFNeckDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.BNeckDepth = cmbBNeckDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.NeckPoint = cmbNeckPoint.Text / udtGlobal.dUnits
        ' A named key is passed here instead of an empty string. Neck width, seams and sleeve
        ' length also pass their own keys.
        EnableSettingsByStyle("NeckPoint")
    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.NeckWidth = cmbNeckWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("NeckWidth")
    End Sub

    Private Sub cmbSleevePleatWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSleevePleatWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleevePleatWidth = cmbSleevePleatWidth.Text / udtGlobal.dUnits
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Unlike the other boxes, this handler has no loading check, so it also runs while the box is
    ''' filled. It stores the text as a Double without dividing by dUnits.
    ''' </summary>
    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged

        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")
    End Sub
    Private Sub cmbSideArmPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SideArmPoint = cmbSideArmPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideWaistPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideWaistPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SideWaistPoint = cmbSideWaistPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideHipPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideHipPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SideHipPoint = cmbSideHipPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveCapHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveCapHeight.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        ' Sets the component flag to 3 before the redraw, which no other combo handler here does.
        giComponentFlag = 3
        udtSetting.SleeveCapHeight = cmbSleeveCapHeight.Text / udtGlobal.dUnits

        EnableSettingsByStyle("")
        ' After the redraw, shows gdCapDiff rounded to one decimal. The cap buttons below show it
        ' unrounded.
        lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
    End Sub

    Private Sub cmbSleeveCuffLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveCuffLength.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleeveCuffLength = cmbSleeveCuffLength.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveCuffWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveCuffWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleeveCuffWidth = cmbSleeveCuffWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveElbow_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveElbow.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleeveElbowCir = cmbSleeveElbow.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveElbowDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveElbowDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleeveElbowDepth = cmbSleeveElbowDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveFlare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveFlare.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleeveFlare = CInt(cmbSleeveFlare.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveGathers.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleeveGathers = cmbSleeveGathers.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveHemWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveHemWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleeveHemWidth = cmbSleeveHemWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSleeveLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveLength.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleeveLength = cmbSleeveLength.Text / udtGlobal.dUnits
        EnableSettingsByStyle("SleeveLength")
    End Sub

    Private Sub cmbSleeveHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSleeveHemCir.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SleeveHemCir = cmbSleeveHemCir.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
        lblCapEase.Text = Math.Round(gdCapDiff, 1).ToString
    End Sub


#End Region

#Region "Buttons"

    ''' <summary>
    ''' Steps the sleeve cap ease down by 0.1. Any result strictly between -0.1 and 0.1 snaps to
    ''' exactly 0, which also zeroes the bicep arm drop and cap increment. For example, 0.1 minus
    ''' 0.1 lands in that band and becomes 0.
    ''' </summary>
    Private Sub cmdCapDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapDown.Click

        udtSetting.SleeveCapEase = udtSetting.SleeveCapEase - 0.1
        If udtSetting.SleeveCapEase < 0.1 And udtSetting.SleeveCapEase > -0.1 Then
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If
        ' Down is disabled only when the value compares exactly equal to -0.5.
        If udtSetting.SleeveCapEase = 0.5 * -1 Then
            cmdCapDown.Enabled = False
        End If

        ' Any value below 0.5 re-enables Up, so after stepping down from the top limit Up is
        ' available again.
        If udtSetting.SleeveCapEase < 0.5 Then
            cmdCapUp.Enabled = True
        End If
        ' gbCapEase is true only while EnableSettingsByStyle runs, so that pass can tell it was
        ' started from the cap buttons.
        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False
        ' A zero difference leaves the label blank instead of showing 0.
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If

    End Sub

    ''' <summary>
    ''' Returns the cap ease to 0, zeroes the bicep and cap accumulators and re-enables both step
    ''' buttons, then redraws the same way the step buttons do.
    ''' </summary>
    Private Sub cmdCapReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapReset.Click

        udtSetting.SleeveCapEase = 0
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        cmdCapDown.Enabled = True
        cmdCapUp.Enabled = True
        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else : lblCapEase.Text = gdCapDiff.ToString
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the Down button. For example, from 0.4 one step gives 0.5, which disables Up and,
    ''' since 0.5 is above -0.5, enables Down. From -0.1 one step lands in the snap band and resets
    ''' to 0.
    ''' </summary>
    Private Sub cmdCapUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCapUp.Click

        udtSetting.SleeveCapEase = udtSetting.SleeveCapEase + 0.1
        If udtSetting.SleeveCapEase < 0.1 And udtSetting.SleeveCapEase > -0.1 Then
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
        End If
        ' Up is disabled only when the value compares exactly equal to 0.5.
        If udtSetting.SleeveCapEase = 0.5 Then
            cmdCapUp.Enabled = False
        End If
        If udtSetting.SleeveCapEase > -0.5 Then
            cmdCapDown.Enabled = True
        End If
        gbCapEase = True
        EnableSettingsByStyle("")
        gbCapEase = False
        If gdCapDiff = 0 Then
            lblCapEase.Text = ""
        Else
            lblCapEase.Text = gdCapDiff.ToString
        End If

    End Sub
    ''' <summary>
    ''' One handler serves all five back-dart check buttons. The clicked control's Tag, which must
    ''' convert to an integer, becomes udtStyle.BDarts, and its caption is copied to udtStyleText.
    ''' </summary>
    Private Sub optBDartsBtns(ByVal sender As Object, ByVal e As System.EventArgs) _
       Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click _
                                   , optBDarts3.Click, optBDarts4.Click

        udtStyle.BDarts = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BDarts = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        ' Runs after both style fields are updated, so the "BDarts" key sees the new choice.
        SetStyleOptions("BDarts")

    End Sub


#End Region

End Class
