' Runs the garment defaults form. On load it fills udtDefault, the combos, the garment checkboxes
' and the help browser, from stored records or from the current settings. Its toolbar commands
' print, save, factory reset, show help and exit. bIsLoading blocks the combo and checkbox
' handlers while Load sets those controls; afterwards those handlers reload records for a chosen
' garment type and copy the checkbox row into the eight gbSave flags. Save and reset read the same
' flags to build their prompts, and both set bDefaultsSaved, which Done checks. Setting controls
' regenerate the help page for their topic when they gain focus or are clicked.
Imports System.IO
Imports System.Reflection

Partial Public Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Default Form Events and Methods"
    ''' <summary>
    ''' Runs once when the form loads. It reads giGarmentType, the chart's stored records and the
    ''' udtGlobal flags, and leaves the controls, the save flags and the help browser set for that
    ''' garment type.
    ''' </summary>
    Private Sub frmDefaults_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Raised first so the SelectedIndex and Checked assignments below do not run the
            ' reload in cmbGarmentType_SelectedIndexChanged or the flag copy in
            ' chkGarment1_CheckedChanged.
            bIsLoading = True
            ' gsFormFlag is restored to gsPrevFormLoadedFlag by frmDefaults_Leave.
            gsFormFlag = Name
            gsHelpFlag = Name

            'Set giGarmentType
            udtDefault.GarmentType = giGarmentType

            'Skinning
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            'Load the Controls Arrays
            LoadDefaultsControlArrays()

            ' VB And evaluates both operands, so the record check always runs. The prompt appears
            ' only when a stored record exists and OpenFitDefaultsFlag is set. A response of 2
            ' loads the stored fit and design records; any other response opens with the current
            ' settings.
            If CheckforFitDefaultsRecord() And udtGlobal.OpenFitDefaultsFlag Then
                sMsg = "Default settings have been saved for this measurement chart.  Would you like to use these saved default setting?"
                iResponse = CustomBox(sMsg, 2)

                If iResponse = 2 Then
                    LoadFitDefaultsRecord(giGarmentType)
                    LoadDesignDefaultsRecord(giGarmentType)
                Else
                    OpenFitDefaultsWithSettings()
                    OpenDesignDefaultsWithSettings()
                End If
            Else
                ' Without a prompt, a set flag opens with the current settings and a clear flag
                ' loads the stored records for giGarmentType.
                If udtGlobal.OpenFitDefaultsFlag Then
                    OpenFitDefaultsWithSettings()
                    OpenDesignDefaultsWithSettings()
                Else
                    LoadFitDefaultsRecord(giGarmentType)
                    LoadDesignDefaultsRecord(giGarmentType)
                End If
            End If

            'Load the default records and the combos
            LoadFitGarmentDefaultComboBoxes()
            ' The combo, ease, sleeve/pant and sheath/skirt loaders come after udtDefault has been
            ' filled by one of the branches above.
            LoadDesignDefaultEaseComboBoxes()
            LoadDesignDefaultComboBoxes()
            LoadDefaultSleevePantSettings()
            LoadDefaultSheathSkirtSettings()

            ' The items are added before the SelectedIndex assignment that follows, which uses
            ' giGarmentType - 1; for example, type 6 selects index 5, Pants.
            FillGarmentTypeCombo()

            'reset gbSaveDefaults variable
            gbSaveDefaults = False

            'set garment type combo
            cmbGarmentType.SelectedIndex = giGarmentType - 1

            'Notes Rich Edit Box
            If udtDefault.FitNotes <> "" Then
                ' Only a non-empty FitNotes replaces the text in rtfNotes.
                rtfNotes.Text = udtDefault.FitNotes
            End If

            'finishing Touches... select appropriate toolbar button
            Select Case giGarmentType
                ' While bIsLoading is True, ticking a box here does not copy flags, so each case
                ' sets its own gbSave flag alongside the box. Both 7 and 14 tick the Sheaths box
                ' and also set gbSaveHistoric; any other value outside 1 to 8 ticks none.
                Case 1
                    gbSaveSlopers = True
                    chkGarment1.Checked = True
                Case 2
                    gbSaveBlouses = True
                    chkGarment2.Checked = True
                Case 3
                    gbSaveDresses = True
                    chkGarment3.Checked = True
                Case 4
                    gbSaveJackets = True
                    chkGarment4.Checked = True
                Case 5
                    gbSaveJumpsuits = True
                    chkGarment5.Checked = True
                Case 6
                    gbSavePants = True
                    chkGarment6.Checked = True
                Case 7, 14
                    gbSaveSheaths = True
                    gbSaveHistoric = True
                    chkGarment7.Checked = True
                Case 8
                    gbSaveSkirts = True
                    chkGarment8.Checked = True

            End Select

            'Generate the Settings HTML Template
            GenerateSettingsHTML("")

            'Load the HTML Doc In Settings Help Window
            If File.Exists(sSettingsHTML) Then
                ' webDefault navigates only when GenerateSettingsHTML has produced the file.
                webDefault.Navigate(sSettingsHTML)
            End If

            ' Clearing bIsLoading last hands control to the event handlers for user edits.
            frmMain.Cursor = Cursors.Default
            bIsLoading = False

        Catch ex As Exception
            ' The form and main cursors are reset before GeneralError reports the exception under
            ' this method's name.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

#End Region

#Region "Default Class Events and Methods"
    ''' <summary>
    ''' The item order matches the garment type numbers: an item's index + 1 is its type, which Load
    ''' and the combo handler use to convert between them.
    ''' </summary>
    Friend Sub FillGarmentTypeCombo()
        cmbGarmentType.Properties.Items.Add("Fit Garments")
        cmbGarmentType.Properties.Items.Add("Blouses")
        cmbGarmentType.Properties.Items.Add("Dresses")
        cmbGarmentType.Properties.Items.Add("Jackets")
        cmbGarmentType.Properties.Items.Add("Jumpsuits")
        cmbGarmentType.Properties.Items.Add("Pants")
        cmbGarmentType.Properties.Items.Add("Sheaths")
        cmbGarmentType.Properties.Items.Add("Skirts")
    End Sub
    ''' <summary>
    ''' Restores the form flag that Load replaced when focus leaves the form.
    ''' </summary>
    Private Sub frmDefaults_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        gsFormFlag = gsPrevFormLoadedFlag
    End Sub

    Private Sub cmbGarmentType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGarmentType.SelectedIndexChanged
        'populate everything as you go along
        If Not bIsLoading Then
            ' Outside loading, the new index + 1 becomes udtDefault.GarmentType (Skirts, index 7,
            ' gives 8), and both stored records are reloaded for that type.
            udtDefault.GarmentType = cmbGarmentType.SelectedIndex + 1
            'run the sub that loads all the defaults...it accounts for everything
            LoadFitDefaultsRecord(udtDefault.GarmentType)
            LoadDesignDefaultsRecord(udtDefault.GarmentType)
            'reload the HTML template
            GarmentDefaultSettingsHTML(giGarmentType)
            ' The summary built from giGarmentType is shown in webDefaults, and the second tab
            ' page (index 1) is selected.
            webDefaults.Navigate(sDefaultsHTML)
            tabPref.SelectedTabPage = tabPref.TabPages(1)
        End If
    End Sub

    ''' <summary>
    ''' All eight garment checkboxes raise this one handler.
    ''' </summary>
    Private Sub chkGarment1_CheckedChanged(sender As Object, e As EventArgs) Handles chkGarment1.CheckedChanged, chkGarment2.CheckedChanged, chkGarment3.CheckedChanged, chkGarment4.CheckedChanged, chkGarment5.CheckedChanged, chkGarment6.CheckedChanged, chkGarment7.CheckedChanged, chkGarment8.CheckedChanged
        ' Outside loading, every gbSave flag is copied from its own box on each change, so the
        ' flags follow the whole checkbox row, not only the sender.
        If Not bIsLoading Then
            gbSaveSlopers = chkGarment1.Checked
            gbSaveBlouses = chkGarment2.Checked
            gbSaveDresses = chkGarment3.Checked
            gbSaveJackets = chkGarment4.Checked
            gbSaveJumpsuits = chkGarment5.Checked
            gbSavePants = chkGarment6.Checked
            gbSaveSheaths = chkGarment7.Checked
            gbSaveSkirts = chkGarment8.Checked
        End If
    End Sub

    ''' <summary>
    ''' Both set-defaults options share this handler: a Tag of 1 sets gbSaveDefaults False and a Tag
    ''' of 2 sets it True; other tags change nothing. Load resets it to False.
    ''' </summary>
    Private Sub optSetDefaults1_CheckedChanged(sender As Object, e As EventArgs) Handles optSetDefaults1.Click, optSetDefaults2.Click
        senderTag = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        Select Case senderTag
            Case 1
                gbSaveDefaults = False
            Case 2
                gbSaveDefaults = True
        End Select
    End Sub

#End Region

#Region "Module Buttons"
    ''' <summary>
    ''' VB Or evaluates both flags before deciding, and printing runs only when both gbRetailMode
    ''' and VELROVEX are true.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.ItemClick
        ' Printing needs both retail mode and the VELROVEX module. If either is missing, the feature is
        ' blocked.
        If Not gbRetailMode Or Not udtModules.VELROVEX Then
            sMsg = "This program is running in evaluation mode.  This feature has been disabled."
            iResponse = CustomBox(sMsg, 1)
        Else
            ' The summary HTML is rebuilt first. Only if the file exists is it shown, loaded into
            ' the RTF document, styled, given a footer with the chart name, and printed, in that
            ' order.
            GarmentDefaultSettingsHTML(giGarmentType)

            'if the file exists
            If File.Exists(sDefaultsHTML) Then
                'then remove the report and reload the doc
                webDefaults.Navigate(sDefaultsHTML)

                'Send to Printer
                RTFLoadDocument(sDefaultsHTML)

                'set the page styles appropriate for the print
                SetRTFPageStyle()

                'pagination page 1 of x
                RTFAddPaginationFooter(udtMeas.ChartName, True)

                'print the rtf document
                PrintRTFDocument(True)

            End If
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        'any toolbar buttons checked? 
        bGarmentSelected = False
        ' bGarmentSelected is cleared just before this scan, so it reflects only the boxes ticked
        ' now; any ticked CheckEdit inside scrollGarments sets it.
        For Each ctl As Control In scrollGarments.Controls
            If TypeOf ctl Is DevExpress.XtraEditors.CheckEdit Then
                Dim chk As DevExpress.XtraEditors.CheckEdit = DirectCast(ctl, DevExpress.XtraEditors.CheckEdit)
                If chk.Checked = True Then
                    bGarmentSelected = True
                End If
            End If
        Next
        ' With no box ticked the handler warns and stops before any prompt or save.
        If bGarmentSelected = False Then
            sMsg = "Please select at least one garment type to save default settings."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        'Display Save DB message
        sMsg = "You have selected to save the current default settings for "
        ' The labels are appended in checkbox order with padding spaces, so Fit Garments and
        ' Skirts give "...settings for  Fit Garments  Skirts .  Save default settings?".
        If gbSaveSlopers Then sMsg += " Fit Garments "
        If gbSaveBlouses Then sMsg += " Blouses "
        If gbSaveDresses Then sMsg += " Dresses "
        If gbSaveJackets Then sMsg += " Jackets "
        If gbSaveJumpsuits Then sMsg += " Jumpsuits "
        If gbSavePants Then sMsg += " Pants "
        If gbSaveSheaths Then sMsg += " Sheaths "
        If gbSaveSkirts Then sMsg += " Skirts "

        sMsg += ".  Save default settings?"
        iResponse = CustomBox(sMsg, 2)

        ' Only a response of 2 writes anything; any other response leaves the records and
        ' bDefaultsSaved unchanged.
        If iResponse = 2 Then

            ' Save the settings to the database
            SaveFitDefaultGlobals()
            ' Fit globals are written before design globals.
            SaveDesignDefaultGlobals()

            'If slopers is being saved then the defaults are being saved for fit and red
            If gbSaveSlopers Then
                ' Choosing Fit Garments adds a notice that the saved values also apply to the red
                ' fitting overlay.
                sMsg = "You have selected to save the current default settings for Fit Garments.  These default settings will also apply to the red fitting garment overlay."
                iResponse = CustomBox(sMsg, 1)
            End If

            'reload the HTML template
            GarmentDefaultSettingsHTML(giGarmentType)
            ' The summary is rebuilt after the save so webDefaults shows the new values, and the
            ' second tab page is selected.
            webDefaults.Navigate(sDefaultsHTML)
            tabPref.SelectedTabPage = tabPref.TabPages(1)

            'notification dialog
            sMsg = "Default settings have been saved."
            ' bDefaultsSaved is set after this notice, so btnDone_Click closes without the
            ' unsaved-settings prompt.
            iResponse = CustomBox(sMsg, 1)

            'flag as
            bDefaultsSaved = True
        End If

    End Sub

    ''' <summary>
    ''' The confirmation includes udtMeas.ChartName and the labels of the set gbSave flags; only a
    ''' response of 2 performs the reset.
    ''' </summary>
    Private Sub btnFactoryReset_Click(sender As Object, e As EventArgs) Handles btnReset.ItemClick
        sMsg = "This command will restore all default settings to the program's original default settings for " & udtMeas.ChartName & ".  This command cannot be undone.  Reset defaults for "

        If gbSaveSlopers Then sMsg += " Fit Garments "
        If gbSaveBlouses Then sMsg += " Blouses "
        If gbSaveDresses Then sMsg += " Dresses "
        If gbSaveJackets Then sMsg += " Jackets "
        If gbSaveJumpsuits Then sMsg += " Jumpsuits "
        If gbSavePants Then sMsg += " Pants "
        If gbSaveSheaths Then sMsg += " Sheaths "
        If gbSaveSkirts Then sMsg += " Skirts "

        sMsg += "?"
        iResponse = CustomBox(sMsg, 2)

        If iResponse = 2 Then
            ' Set before the deletions so Done treats a reset as saved.
            bDefaultsSaved = True
            ' Delete any existing rec. The program will load the original (static) defaults, and then store those for future use.
            If CheckforFitDefaultsRecord() Then DeleteFitDefaultsRecord()
            If CheckforDesignDefaultsRecord() Then DeleteDesignDefaultsRecord()
            LoadFactoryFitDefaultsSettings()
            LoadFactoryDesignDefaultSettings()

            If CheckforTempFitDefaultsRecord() Then DeleteTempFitDefaultsRecord()
            If CheckforTempDesignDefaultsRecord() Then DeleteTempDesignDefaultsRecord()

            'Load Combos with the default values
            LoadFitGarmentDefaultComboBoxes()
            ' The combos are refilled from the factory values before the form controls are reset.
            LoadDefaultSleevePantSettings()
            LoadDesignDefaultEaseComboBoxes()
            LoadDesignDefaultComboBoxes()

            ResetFitGarmentDefaultsFormControls()
            ResetDesignDefaultsFormControls()

            'reload the HTML template
            GarmentDefaultSettingsHTML(giGarmentType)
            ' The summary is rebuilt after all controls are reset and is shown on the second tab
            ' page.
            webDefaults.Navigate(sDefaultsHTML)
            tabPref.SelectedTabPage = tabPref.TabPages(1)
        Else
            ' Any response other than 2 ends the handler with nothing changed.
            Exit Sub
        End If
    End Sub
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub
    ''' <summary>
    ''' If neither save nor reset has set bDefaultsSaved, the user is asked; a response of 1 cancels
    ''' and the form stays open.
    ''' </summary>
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        'just let this button goto the fitting screen
        If Not bDefaultsSaved Then
            sMsg = "Settings have not been saved.  Exit without saving?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 1 Then
                Exit Sub
            End If
        End If
        'free up memory
        Dispose()
        ' All save flags are cleared so the next Load starts with only the flag matching
        ' giGarmentType.
        gbSaveSlopers = False
        gbSaveBlouses = False
        gbSaveDresses = False
        gbSaveJackets = False
        gbSaveJumpsuits = False
        gbSavePants = False
        gbSaveSheaths = False
        gbSaveSkirts = False
        ' Opened from Home, Done goes back Home; from a garment screen it reopens that screen.
        If gsPrevFormLoadedFlag = "frmWelcome" Then
            ' The welcome form is shown by its flag name; otherwise OpenPatterns reopens the
            ' garment screen.
            ShowForm(gsPrevFormLoadedFlag)
        Else
            'open chart
            OpenPatterns()
        End If
    End Sub

#End Region
#Region "Chkbox, Combo Ease and SpinEdit Events"
#Region "Style Events"
    ''' <summary>
    ''' Updates udtDefault.WildCut on every change, including changes made in code, because there is
    ''' no bIsLoading check.
    ''' </summary>
    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCut.CheckedChanged
        'add it to the temp..this is in default class so don't save it
        udtDefault.WildCut = chkWildCut.Checked
    End Sub
    ''' <summary>
    ''' The focus handlers that follow all do the same two things: pass the setting's topic to
    ''' GenerateSettingsHTML, then show the page in webDefault if the file exists.
    ''' </summary>
    Private Sub chkWildCut_GotFocus(sender As Object, e As EventArgs) Handles chkWildCut.GotFocus
        GenerateSettingsHTML("Wild Cut")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub
#End Region
#Region "Armhole and Crotch Comboboxes"
    Private Sub cmbArmhole_GotFocus(sender As Object, e As EventArgs) Handles cmbArmhole.GotFocus
        GenerateSettingsHTML("Armhole Depth")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    ''' <summary>
    ''' The back and front crotch extension combos share this handler and its topic.
    ''' </summary>
    Private Sub cmbBCrotchExt_GotFocus(sender As Object, e As EventArgs) Handles cmbBCrotchExt.GotFocus, cmbFCrotchExt.GotFocus
        GenerateSettingsHTML("Crotch Extension")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbBDartPosition_GotFocus(sender As Object, e As EventArgs) Handles cmbBDartPosition.GotFocus
        GenerateSettingsHTML("Dart Position")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    ''' <summary>
    ''' The back torso dart position combo uses the same "Dart Position" topic as the back and front
    ''' dart position combos.
    ''' </summary>
    Private Sub cmbBTorsoDartPos_GotFocus(sender As Object, e As EventArgs) Handles cmbBTorsoDartPos.GotFocus
        GenerateSettingsHTML("Dart Position")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    ''' <summary>
    ''' One handler covers the back and front lower dart length combos.
    ''' </summary>
    Private Sub cmbBLDartLength_GotFocus(sender As Object, e As EventArgs) Handles cmbBLDartLength.GotFocus, cmbFLDartLength.GotFocus
        GenerateSettingsHTML("Dart Length")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbBNeckDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbBNeckDepth.GotFocus
        GenerateSettingsHTML("Neck Depth")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    ''' <summary>
    ''' The back shoulder dart length combo has its own topic, separate from "Dart Length".
    ''' </summary>
    Private Sub cmbBShoulderDart_GotFocus(sender As Object, e As EventArgs) Handles cmbBShoulderDartLen.GotFocus
        GenerateSettingsHTML("Back Shoulder Dart Length")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbBUDartLength_GotFocus(sender As Object, e As EventArgs) Handles cmbBUDartLength.GotFocus
        GenerateSettingsHTML("Dart Length")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbDartPtHorz_GotFocus(sender As Object, e As EventArgs) Handles cmbDartPtHorz.GotFocus
        GenerateSettingsHTML("Dart Point Horizontal")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbCbDrop_GotFocus(sender As Object, e As EventArgs) Handles cmbCbDrop.GotFocus
        GenerateSettingsHTML("Cb/Waist Drop")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbCfDrop_GotFocus(sender As Object, e As EventArgs) Handles cmbCfDrop.GotFocus
        GenerateSettingsHTML("Cf/Waist Drop")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbCrotchEase_GotFocus(sender As Object, e As EventArgs) Handles cmbCrotchEase.GotFocus
        GenerateSettingsHTML("Crotch Ease")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbDartOverride_GotFocus(sender As Object, e As EventArgs) Handles cmbDartOverride.GotFocus
        GenerateSettingsHTML("Dart Override")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbShoulderHeight_GotFocus(sender As Object, e As EventArgs) Handles cmbShoulderHeight.GotFocus
        GenerateSettingsHTML("Shoulder Height")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbShoulderLength_GotFocus(sender As Object, e As EventArgs) Handles cmbShoulderLength.GotFocus
        GenerateSettingsHTML("Shoulder Length")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbShoulderPoint_GotFocus(sender As Object, e As EventArgs) Handles cmbShoulderPoint.GotFocus
        GenerateSettingsHTML("Shoulder Point")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

#End Region

#Region "Ease and Width Comboboxes"
    ''' <summary>
    ''' Chest, waist and hip ease each map to their own topic.
    ''' </summary>
    Private Sub cmbChestEase_GotFocus(sender As Object, e As EventArgs) Handles cmbChestEase.GotFocus
        GenerateSettingsHTML("Chest Ease")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbWaistEase_GotFocus(sender As Object, e As EventArgs) Handles cmbWaistEase.GotFocus
        GenerateSettingsHTML("Waist Ease")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbHipEase_GotFocus(sender As Object, e As EventArgs) Handles cmbHipEase.GotFocus
        GenerateSettingsHTML("Hip Ease")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbFDartPosition_GotFocus(sender As Object, e As EventArgs) Handles cmbFDartPosition.GotFocus
        GenerateSettingsHTML("Dart Position")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbFNeckDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbFNeckDepth.GotFocus
        GenerateSettingsHTML("Neck Depth")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbFUDartLength_GotFocus(sender As Object, e As EventArgs) Handles cmbFUDartLength.GotFocus
        GenerateSettingsHTML("Dart Length")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    ''' <summary>
    ''' The handler name differs from its control: it is wired to cmbHipShape and shows "Hip Shape".
    ''' </summary>
    Private Sub cmbHipCurve_GotFocus(sender As Object, e As EventArgs) Handles cmbHipShape.GotFocus
        GenerateSettingsHTML("Hip Shape")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbHipDepth_GotFocus(sender As Object, e As EventArgs) Handles cmbHipDepth.GotFocus
        GenerateSettingsHTML("Hip Depth")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    ''' <summary>
    ''' The low waist combo maps to the "Skirt/Pant Waist Circum" topic.
    ''' </summary>
    Private Sub cmbLowWaist_GotFocus(sender As Object, e As EventArgs) Handles cmbLowWaist.GotFocus
        GenerateSettingsHTML("Skirt/Pant Waist Circum")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbNeckPoint_GotFocus(sender As Object, e As EventArgs) Handles cmbNeckPoint.GotFocus
        GenerateSettingsHTML("Neck Point")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbNeckWidth_GotFocus(sender As Object, e As EventArgs) Handles cmbNeckWidth.GotFocus
        GenerateSettingsHTML("Neck Width")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbNeckSplit_GotFocus(sender As Object, e As EventArgs) Handles cmbNeckSplit.GotFocus
        GenerateSettingsHTML("Neck Split")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbDartPtVert_GotFocus(sender As Object, e As EventArgs) Handles cmbDartPtVert.GotFocus
        GenerateSettingsHTML("Dart Point Vertical")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbSideArmPoint_GotFocus(sender As Object, e As EventArgs) Handles cmbSideArmPoint.GotFocus
        GenerateSettingsHTML("Side/Arm Point")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbSideHipPoint_GotFocus(sender As Object, e As EventArgs) Handles cmbSideHipPoint.GotFocus
        GenerateSettingsHTML("Side/Hip Point")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbSideWaistPoint_GotFocus(sender As Object, e As EventArgs) Handles cmbSideWaistPoint.GotFocus
        GenerateSettingsHTML("Side/Waist Point")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    ''' <summary>
    ''' Wired to cmbSsDrop and shows the "Side/Waist Drop" topic.
    ''' </summary>
    Private Sub cmbSSDrop_GotFocus(sender As Object, e As EventArgs) Handles cmbSsDrop.GotFocus
        GenerateSettingsHTML("Side/Waist Drop")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub cmbSsMove_GotFocus(sender As Object, e As EventArgs) Handles cmbSsMove.GotFocus
        GenerateSettingsHTML("Sideseam Movement")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub
#End Region

#Region "SpinEdits"
    'spinedits
    Private Sub seArmShape_GotFocus(sender As Object, e As EventArgs) Handles seFArmUpDown.Click, seBArmUpDown.Click, seFArmLeftRight.Click, seBArmLeftRight.Click
        ' Wired to Click, not GotFocus: clicking any of the four front or back armhole spin edits
        ' shows "Armhole Shape".
        GenerateSettingsHTML("Armhole Shape")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub seCrotchShape_GotFocus(sender As Object, e As EventArgs) Handles seFPantLeftRight.Click, seBPantLeftRight.Click, seFPantUpDown.Click, seBPantUpDown.Click
        ' Clicking any of the four crotch spin edits shows "Crotch Shape".
        GenerateSettingsHTML("Crotch Shape")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub
#End Region
#End Region
#Region "Radio Buttons"

    ''' <summary>
    ''' Each option's Tag, converted with CInt, passes through the shared senderTag field into
    ''' udtDefault.BDarts, and then the "Upper Back Dart" page is refreshed.
    ''' </summary>
    Private Sub optBDarts(sender As Object, e As EventArgs) Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click, optBDarts3.Click, optBDarts4.Click
        'Controls DartBlockDis (6,7,8) and DartBtn(3) in UBackViewDesign()
        senderTag = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtDefault.BDarts = senderTag
        GenerateSettingsHTML("Upper Back Dart")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub optBTorsoDarts(sender As Object, e As EventArgs) Handles optBTorsoDarts0.Click, optBTorsoDarts1.Click, optBTorsoDarts2.Click
        'Controls the lBottom section of LBackViewDesign()
        senderTag = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        ' The Tag of the clicked back torso option is stored in NumBTorsoDarts.
        udtDefault.NumBTorsoDarts = senderTag
        GenerateSettingsHTML("Torso Darts")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub optFTorsoDarts(sender As Object, e As EventArgs) Handles optFTorsoDarts0.Click, optFTorsoDarts1.Click, optFTorsoDarts2.Click
        'Controls the lBottom section of FUpperViewDesign
        senderTag = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        ' The Tag of the clicked front torso option is stored in NumFTorsoDarts.
        udtDefault.NumFTorsoDarts = senderTag
        GenerateSettingsHTML("Torso Darts")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub optBWaistDarts(sender As Object, e As EventArgs) Handles optBWaistDarts1.Click, optBWaistDarts2.Click, optBWaistDarts3.Click
        senderTag = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        ' Three back options, optBWaistDarts1 to optBWaistDarts3, supply NumBWaistDarts through
        ' their Tags.
        udtDefault.NumBWaistDarts = senderTag
        GenerateSettingsHTML("Waist Darts")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub

    Private Sub optFWaistDarts(sender As Object, e As EventArgs) Handles optFWaistDarts0.Click, optFWaistDarts1.Click, optFWaistDarts2.Click, optFWaistDarts3.Click
        senderTag = CInt(DirectCast(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        ' Four front options, optFWaistDarts0 to optFWaistDarts3, supply NumFWaistDarts; both
        ' waist handlers show "Waist Darts".
        udtDefault.NumFWaistDarts = senderTag
        GenerateSettingsHTML("Waist Darts")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub
#End Region
#Region "Skirts, Pants and Sheaths"
    Private Sub cmbLength_GotFocus(sender As Object, e As EventArgs) Handles cmbShellLength.GotFocus
        ' cmbShellLength shows the "Sheath Length Settings" topic when it gains focus.
        GenerateSettingsHTML("Sheath Length Settings")
        If File.Exists(sSettingsHTML) Then webDefault.Navigate(sSettingsHTML)
    End Sub
#End Region

End Class
