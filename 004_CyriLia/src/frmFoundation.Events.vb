' Handles the events of the foundation garment form: loading, resizing, tab changes, toolbar and
' garment menu clicks, and the option buttons, combo boxes and check boxes that edit the style.
' Load sets the shared globals for garment type 10 and points the active and drawing CAD globals
' at the three CAD views. Unless a catalog style is being opened, Load also reads the default
' records; it then fills the combo boxes and the controls. Each option button copies its Tag into
' a numeric field of udtStyle and its caption into the matching field of udtStyleText, then calls
' SetStyleOptions with a section name. The combo and check boxes write udtSetting or udtStyle and
' call EnableSettingsByStyle, and all of them except the seams combo do nothing while bIsLoading
' is True during Load.
Imports System.IO
Partial Public Class frmFoundation
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs once when the form loads. Most setup runs only when gbHideForm is False, but the
    ''' overlay button text and the Finally block run either way.
    ''' </summary>
    Private Sub frmFoundation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            ' When gbHideForm is True, the globals, defaults and controls are left as they are,
            ' and only the overlay button and the cleanup in Finally are applied.
            If gbHideForm = False Then

                'Prevents change event from firing
                bIsLoading = True

                ' The skin comes from udtGlobal, so this form matches the one chosen for the rest
                ' of the program.
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1

                ' Both flags get the form's own Name, which is the value other code can compare
                ' against to tell which garment form is active.
                gsFormFlag = Name
                gsHelpFlag = Name

                Text = "Foundation"

                ' CAD1 becomes the active view and CAD2 and CAD3 the front and back drawing views,
                ' so shared drawing code works on this form's controls.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                ' Garment type 10 is also the Tag value that mnuGarments_ItemClick treats as the
                ' current form, so picking this garment from the menu again does nothing.
                giGarmentType = 10

                giComponentFlag = 1

                LoadFoundationControlArrays()

                ' A new style starts from defaults: the structures are reset and then the fit,
                ' design and shell default records are read, the first two for the garment type
                ' set on the line below.
                If gbLoadStyle = False Then

                    ' udtDefault.GarmentType is set before the reset and the record loads because
                    ' the fit and design loads are keyed to it.
                    udtDefault.GarmentType = 10
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()

                End If

                'Garment Combo Boxes
                LoadFoundationComboBoxes()

                'Technical drawings
                LoadDrawingSymbolFiles()

                ' A style opened from the catalog shows its options in the buttons and boxes.
                If gbLoadStyle Then LoadFoundationControls() Else SetStyleOptions("Style")

            End If

            ' The caption names the action the button will take, so when the overlay is hidden the
            ' button offers to show it, and the reverse.
            If udtGlobal.ShowSloper = False Then

                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper

            ElseIf udtGlobal.ShowSloper = True Then

                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper

            End If
        Catch ex As Exception

            ' GetCurrentMethod returns the name of this handler, which GeneralError receives
            ' together with the exception for its report.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally


            ' Finally runs on success and after an error alike, so the wait cursor is always
            ' cleared on this form and on frmMain.
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default

            ' Each of the three CAD views gets the same delayed zoom-all call that the Resize
            ' handler makes.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)

            'Finally giving control back to rest of app
            gbLoadStyle = False
            ' Clearing these flags here means the next time the form opens it starts from defaults
            ' and shows itself, unless the caller sets them again. Clearing bIsLoading turns the
            ' combo and check handlers back on.
            gbHideForm = False
            bIsLoading = False

        End Try

    End Sub

    ''' <summary>
    ''' Runs on every resize and repeats the delayed zoom-all on all three views, so each drawing
    ''' fits its new size.
    ''' </summary>
    Private Sub frmFoundation_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize

        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)

    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent

        ' Lengths are read from the selection only during a save, and not while a WDF conversion
        ' is running. VB's And evaluates both flags before testing.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then

            GetSelectedLengths()

        End If

    End Sub

#Region "Tab Control Handlers"

    Private Sub tabAll_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged

        Try

            ' Pages are matched by reference to the tab collection, so the order of the pages
            ' decides which branch runs. Both known pages reset the component flag to 1 before the
            ' options are refreshed, and any other page does nothing.
            If e.Page Is tabAll.TabPages(0) Then

                giComponentFlag = 1
                SetStyleOptions("StyleTab")

            ElseIf e.Page Is tabAll.TabPages(1) Then

                giComponentFlag = 1
                SetStyleOptions("SettingsTab")

            End If
        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    Private Sub tabPatterns_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged

        Dim sFilePath As String = ""

        Try

            ' The Patterns page needs no work here.
            If e.Page Is tabPatterns.TabPages(0) Then                       'Patterns

            ElseIf e.Page Is tabPatterns.TabPages(1) Then                   'Summary

                ' The helper is called before the file is checked. Navigate runs only if the page
                ' exists by then; otherwise the browser keeps whatever it last showed.
                sFilePath = gsSystemPath & "\Contents\HTML\Summary.htm"
                HTMLDesignSettings()

                If File.Exists(sFilePath) Then

                    webSummary.Navigate(sFilePath)

                End If

            ElseIf e.Page Is tabPatterns.TabPages(2) Then                   'Defaults

                sFilePath = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
                ' The defaults page is built for the current garment type, which Load sets to 10.
                GarmentDefaultSettingsHTML(giGarmentType)

                If File.Exists(sFilePath) Then

                    webFitDefaults.Navigate(sFilePath)

                End If

            ElseIf e.Page Is tabPatterns.TabPages(3) Then                   'Measurements

                sFilePath = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                ' Same order as the other pages: build, then navigate only if the file is present.
                GarmentMeasurementsHTML()

                If File.Exists(sFilePath) Then

                    webDimensions.Navigate(sFilePath)

                End If
            End If
        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

#End Region

    Private Sub cmbDartOverride_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbDartOverride.SelectedIndexChanged

        If bIsLoading = False Then

            ' The box shows the value in display units, and dividing by udtGlobal.dUnits stores it
            ' in the units of udtSetting. For example, with dUnits = 2, a typed "3" stores 1.5.
            ' CDbl throws on empty or non-numeric text, and with no Try here the exception leaves
            ' the handler.
            udtSetting.DartOverride = CDbl(cmbDartOverride.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbLength_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLength.SelectedIndexChanged

        If bIsLoading = False Then

            ' The typed value is divided by udtGlobal.dUnits and rounded once, as FinLength is whole.
            udtSetting.FinLength = CDbl(cmbLength.Text) / udtGlobal.dUnits
            ' Every numeric combo handler passes an empty section name to EnableSettingsByStyle
            ' after storing its value.
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbCfLength_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCfLength.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.CfLength = CDbl(cmbCfLength.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbCfWaistDepth_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCfWaistDepth.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.CfWaistDepth = CDbl(cmbCfWaistDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbCbWaistDepth_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCbWaistDepth.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.CbWaistDepth = CDbl(cmbCbWaistDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbChestEase_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbChestEase.SelectedIndexChanged

        If bIsLoading = False Then

            ' Changing the chest ease also zeroes the two shared sleeve values below, so they are
            ' worked out again rather than kept from the old ease.
            udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbWaistEase.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbHipEase.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged

        ' This runs whether or not bIsLoading is set. The value is stored as typed, without the
        ' udtGlobal.dUnits division that the other numeric combos use.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")

    End Sub

    Private Sub ClosureBtns(sender As System.Object, e As System.EventArgs) Handles optClosure1.Click, _
                optClosure6.Click, optClosure2.Click, optClosure3.Click, optClosure4.Click, _
                optClosure5.Click


        ' The Tag holds the numeric code and the Text holds the label. Both are stored so that
        ' udtStyle and udtStyleText describe the same choice. CInt of a Tag that is Nothing gives
        ' 0.
        udtStyle.BraClosure = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BraClosure = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        SetStyleOptions("")

    End Sub

    Private Sub optStyleBtns(sender As System.Object, e As System.EventArgs) Handles optStyle6.Click, _
                optStyle20.Click, optStyle15.Click, optStyle19.Click, optStyle17.Click, _
                optStyle16.Click, optStyle18.Click, optStyle0.Click, optStyle12.Click, _
                optStyle11.Click, optStyle10.Click, optStyle5.Click, optStyle4.Click, _
                optStyle9.Click, optStyle8.Click, optStyle7.Click, optStyle3.Click, _
                optStyle2.Click, optStyle1.Click, optStyle21.Click

        ' Every style button goes through this one handler. Passing "Style" to SetStyleOptions is
        ' the same call Load makes for a new style.
        udtStyle.UStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.UStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        SetStyleOptions("Style")


    End Sub

    Private Sub optLowerBraBand1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optLowerBraBand2.Click, _
                optLowerBraBand1.Click

        udtStyle.BraLowerBand = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BraLowerBand = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        ' The section name passed to SetStyleOptions differs per group. The closure, strap, cup
        ' seam count, cup shape, back and leotard leg groups pass an empty string.
        SetStyleOptions("LowerBraBand")


    End Sub

    Private Sub optStrapStyle0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optStrapStyle2.Click, _
                optStrapStyle0.Click, optStrapStyle1.Click

        udtStyle.StrapStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.StrapStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        ' A strap style of 0 disables the strap width box, and any other code enables it, before
        ' the options are refreshed.
        Select Case udtStyle.StrapStyle

            Case 0
                cmbStrapWidth.Enabled = False

            Case Else
                cmbStrapWidth.Enabled = True

        End Select

        SetStyleOptions("")

    End Sub

    Private Sub optUpperCup1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optUpperCup3.Click, _
                optUpperCup2.Click, optUpperCup1.Click

        udtStyle.BraUpperCupStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BraUpperCupStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        SetStyleOptions("UpperCup")


    End Sub

    Private Sub optNumCupSeams1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optNumCupSeams2.Click, _
                optNumCupSeams1.Click

        udtStyle.BraNumCupSeams = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BraNumCupSeams = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        SetStyleOptions("")


    End Sub

    Private Sub optBraSeam1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optBraSeam2.Click, _
                optBraSeam1.Click

        udtStyle.BraCupSeam = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BraCupSeam = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        SetStyleOptions("BraSeam")


    End Sub

    Private Sub optBraStyleline1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optBraStyleline1.Click, _
                optBraStyleline2.Click, optBraStyleline3.Click

        udtStyle.Styleline = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.Styleline = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        SetStyleOptions("BraStyleline")


    End Sub

    Private Sub optBraShape(sender As System.Object, e As System.EventArgs) Handles optBraShape0.Click, _
                optBraShape1.Click, optBraShape2.Click, optBraShape3.Click, optBraShape4.Click

        udtStyle.BraCupShape = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BraCupShape = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        SetStyleOptions("")

    End Sub

    Private Sub optBraBack1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optBraBack20.Click, _
                optBraBack2.Click, optBraBack1.Click

        udtStyle.BraBackStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BraBackStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        SetStyleOptions("")

    End Sub

    ''' <summary>
    ''' The component flag is set to 5 only for the duration of SetStyleOptions and then put back to
    ''' 1, the value Load and the tab handler use.
    ''' </summary>
    Private Sub optPanties0_CheckedChanged(sender As System.Object, e As System.EventArgs)

        udtStyle.PantyStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.PantyStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        giComponentFlag = 5
        SetStyleOptions("PantyStyles")
        giComponentFlag = 1

    End Sub

    Private Sub LeotardLegStyle_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optLeotardLegStyle2.Click, _
                optLeotardLegStyle4.Click, optLeotardLegStyle3.Click, optLeotardLegStyle1.Click

        udtStyle.LeotardLegStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.LeotardLegStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text

        SetStyleOptions("")

    End Sub

    Private Sub chkNursing_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNursing.CheckedChanged

        If bIsLoading = False Then

            ' The check state is copied straight into udtStyle and the matching section name is
            ' passed on, with no unit conversion.
            udtStyle.NursingStyle = chkNursing.Checked
            EnableSettingsByStyle("Nursing")

        End If

    End Sub

    Private Sub chkMastectomy_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMastectomy.CheckedChanged

        If bIsLoading = False Then

            udtStyle.Mastectomy = chkMastectomy.Checked
            EnableSettingsByStyle("Mastectomy")

        End If

    End Sub

    Private Sub cmbStretchType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbStretchType.SelectedIndexChanged

        If bIsLoading = False Then

            ' The stretch type is stored as the list position, not as a number parsed from the
            ' text. A box with no selection gives -1. The visible text is kept separately in
            ' udtStyleText.StretchFactor.
            udtSetting.StretchType = cmbStretchType.SelectedIndex

            udtStyleText.StretchFactor = cmbStretchType.Text
            EnableSettingsByStyle("StretchType")

        End If

    End Sub

    Private Sub cmbBraHeight_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBraHeight.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraHeight = CDbl(cmbBraHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If
    End Sub

    Private Sub cmbUnderarmHeight_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbUnderarmHeight.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraUnderarmHeight = CDbl(cmbUnderarmHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbCfHeight_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCfHeight.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraCfHeight = CDbl(cmbCfHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbCfWidth_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCfWidth.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraCfWidth = CDbl(cmbCfWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbCbHeight_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCbHeight.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraCbHeight = CDbl(cmbCbHeight.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbBraBand_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBraBand.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraBand = CDbl(cmbBraBand.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbStrapWidth_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbStrapWidth.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.StrapWidth = CDbl(cmbStrapWidth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbFStrapOffset_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbFStrapOffset.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.FStrapOffset = CDbl(cmbFStrapOffset.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbBStrapOffset_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBStrapOffset.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BStrapOffset = CDbl(cmbBStrapOffset.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub cmbBraStretch0_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBraStretch0.SelectedIndexChanged

        If bIsLoading = False Then

            ' The five bra stretch boxes each store their own list position and label, and all of
            ' them pass the shared "BraStretch" section name.
            udtSetting.BraStretchType0 = cmbBraStretch0.SelectedIndex

            udtStyleText.BraStretch0 = cmbBraStretch0.Text
            EnableSettingsByStyle("BraStretch")

        End If
    End Sub

    Private Sub cmbBraStretch1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBraStretch1.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraStretchType1 = cmbBraStretch1.SelectedIndex

            udtStyleText.BraStretch1 = cmbBraStretch1.Text
            EnableSettingsByStyle("BraStretch")

        End If

    End Sub

    Private Sub cmbBraStretch2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBraStretch2.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraStretchType2 = cmbBraStretch2.SelectedIndex

            udtStyleText.BraStretch2 = cmbBraStretch2.Text
            EnableSettingsByStyle("BraStretch")

        End If

    End Sub

    Private Sub cmbBraStretch3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBraStretch3.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraStretchType3 = cmbBraStretch3.SelectedIndex

            udtStyleText.BraStretch3 = cmbBraStretch3.Text
            EnableSettingsByStyle("BraStretch")

        End If

    End Sub

    Private Sub cmbBraStretch4_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBraStretch4.SelectedIndexChanged

        If bIsLoading = False Then

            udtSetting.BraStretchType4 = cmbBraStretch4.SelectedIndex

            udtStyleText.BraStretch4 = cmbBraStretch4.Text
            EnableSettingsByStyle("BraStretch")

        End If

    End Sub

    Private Sub cmbCrotchWidth_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCrotchWidth.SelectedIndexChanged

        If bIsLoading = False Then

            ' Unlike the other lengths, the crotch width is rounded to udtGlobal.RoundUnits
            ' decimals after conversion. For example, with dUnits = 3 and RoundUnits = 2, a typed
            ' "1" stores 0.33. Math.Round rounds exact midpoints to the even digit.
            udtSetting.CrotchWidth = Math.Round(CDbl(cmbCrotchWidth.Text) / udtGlobal.dUnits, udtGlobal.RoundUnits)
            EnableSettingsByStyle("")

        End If

    End Sub

    Private Sub chkCrotchPanel_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCrotchPanel.CheckedChanged

        If bIsLoading = False Then

            ' The component flag is set to 5 here and is not put back to 1, so it stays 5 until
            ' another handler or a tab change resets it.
            giComponentFlag = 5
            udtStyle.CrotchPanel = chkCrotchPanel.Checked
            EnableSettingsByStyle("")

        End If

    End Sub


    Private Sub ToolbarButtons(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbHome.ItemClick, tbCharts.ItemClick, _
                tbDefaults.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, _
                tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick

        ' All twelve toolbar buttons share this handler, and the button's Tag string tells
        ' GarmentToolbars which action to run.
        GarmentToolbars(CStr(e.Item.Tag))

    End Sub

    Private Sub mnuGarments_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFitGarments.ItemClick, _
                btnFoundation.ItemClick, btnActivewear.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, _
                btnSwimwear.ItemClick, btnAccessories.ItemClick

        ' The menu item's Tag is the garment type code and is written to the shared global before
        ' the test below.
        giGarmentType = CInt(e.Item.Tag)

        ' Tag 10 is the type this form already shows, so nothing is reloaded. Any other type goes
        ' to GarmentChanged, which sees the new giGarmentType.
        If giGarmentType = 10 Then

        Else

            Call GarmentChanged()

        End If

    End Sub

End Class
