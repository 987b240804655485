' Drives the settings window: on load it copies the shared global, print, reminder and company
' structures into the controls, and from then on each control's change handler writes straight
' back into those same structures. The bIsLoading flag links the two directions by muting the
' write-back handlers while the form fills itself. Saving to storage mostly waits for the Save
' button, which acts on whichever tab page is selected. The page-changed handler decides which
' toolbar buttons are enabled for each page, many of them only in retail mode. Tab pages are
' addressed by position 0 to 7, so both the save branches and the page-changed branches depend on
' that order.
#Region "Imports"
Imports DevExpress.XtraTab
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports System.IO
#End Region

Partial Public Class frmSettings
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills every control from the shared structures and sends any exception to GeneralError with
    ''' this method's name. The Finally clears bIsLoading so the change handlers work again, even
    ''' after a failed load.
    ''' </summary>
    Private Sub frmSettings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            ' Set before any control is touched, so the CheckedChanged and SelectedIndexChanged
            ' handlers below skip writing half-loaded values back into the structures.
            bIsLoading = True

            ' Applies the stored skin to this form before it is shown.
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsHelpFlag = Me.Name

            LoadSettingsControlArrays()

            ' LoadSkins and LoadLanguageCombo set the combo text, which can raise their change
            ' handlers; those handlers do nothing while bIsLoading is set.
            LoadSkins()
            LoadCompanyInfo()
            LoadLanguageCombo()
            LoadIntervals()
            LoadGarmentTypeListBox()

            'Show upgrade tab only in retail mode
            tabUpgrade.PageVisible = gbRetailMode

            ' Any value other than 0 selects the second option, so iUnits 1, the centimeter mode
            ' in optUnits_Click, checks optUnits1.
            If udtGlobal.iUnits = 0 Then
                optUnits0.Checked = True
            Else
                optUnits1.Checked = True
            End If

            ' Stored widths 0, 1 and 2 map to optLineWidth1, 2 and 3. optLineWidth_Click stores
            ' the clicked radio's Tag, so a value survives a save and reload only if those radios
            ' carry Tags 0, 1 and 2.
            Select Case udtPrint.LineWidth
                Case 0
                    optLineWidth1.Checked = True
                Case 1
                    optLineWidth2.Checked = True
                Case 2
                    optLineWidth3.Checked = True
            End Select

            ' With marks off, both style radios are disabled and neither is selected from the
            ' stored style; chkSuppressPrint_CheckedChanged enables them again.
            If udtPrint.PrintMarks = False Then
                optMarks0.Enabled = False
                optMarks1.Enabled = False
            Else
                ' Only style 0 or 1 selects a radio; the -1 stored when marks are switched off
                ' selects none.
                Select Case udtPrint.PrintMarkStyle
                    Case 0
                        optMarks0.Checked = True
                    Case 1
                        optMarks1.Checked = True
                End Select
            End If

            ' Body type appears in two radio groups. The second group's Tags run 3 to 5 (see
            ' optBodyType345), so stored type 1 checks both optBodyType1 and optBodyType4.
            Select Case udtGlobal.BodyType
                Case 0
                    optBodyType0.Checked = True
                    optBodyType3.Checked = True
                Case 1
                    optBodyType1.Checked = True
                    optBodyType4.Checked = True
                Case 2
                    optBodyType2.Checked = True
                    optBodyType5.Checked = True
            End Select

            'Databases tab
            cmbBackUpInt.Text = udtGlobal.BackUpInt.ToString

            ' DefaultFolder is the location btnBackUp_Click checks and backs up into.
            txtBackUpFolder.Text = udtGlobal.DefaultFolder

            ' Set on every load, whatever was stored before.
            udtText.PrintText = True

            'Optional data and print marks
            chkAllToBlack.Checked = udtPrint.AllToBlack

            ' chkSuppressPrint mirrors PrintMarks directly: a checked box means marks are printed.
            chkSuppressPrint.Checked = udtPrint.PrintMarks

            chkOptionalData.Checked = udtGlobal.OptionalDataFlag

            chkTouchMode.Checked = udtGlobal.TouchMode

            'Reminders
            chkUpdate.Checked = udtReminders.CheckUpdate
            chkDatabases.Checked = udtReminders.BackUp
            chkMeasurements.Checked = udtReminders.TakeMeas
            chkSeams.Checked = udtReminders.PrintNoSeams
            chkPrintMarks.Checked = udtReminders.PrintMarks
            chkPrintPDF.Checked = udtReminders.PrintPDF
            chkAutoBackup.Checked = udtGlobal.AutoBackup

            'Load Company Info
            txtCompany.Text = udtCompany.Name
            txtContact.Text = udtCompany.Contact
            txtAddress1.Text = udtCompany.Address1
            txtAddress2.Text = udtCompany.Address2
            txtCity.Text = udtCompany.City
            txtState.Text = udtCompany.State
            txtZip.Text = udtCompany.ZipCode
            txtCountry.Text = udtCompany.Country
            txtURL.Text = udtCompany.Website
            txtTelephone.Text = udtCompany.Phone
            txtFax.Text = udtCompany.Fax
            txtCoEmail.Text = udtCompany.Email

            ' These three start disabled and tabAll_SelectedPageChanged enables them page by page.
            ' btnSave keeps its designer state for the first page.
            btnDownload.Enabled = False
            btnBackUp.Enabled = False
            btnDelete.Enabled = False

            sProductReturn = "N"

        Catch ex As Exception
            Dim currentMethodName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub
    ''' <summary>
    ''' Saves only the data of the selected tab page, matched by position. Pages 2, 3 and 7 have no
    ''' branch here, and tabAll_SelectedPageChanged leaves Save disabled on them.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.ItemClick

        'Global settings
        If tabAll.SelectedTabPage Is tabAll.TabPages(0) Then

            ' dUnits is recomputed only here, not in optUnits_Click, so it follows a unit change
            ' only after Save on this page. Centimeters give 2.54, the number of centimeters in an
            ' inch, so 10 scaled by it is 25.4.
            If udtGlobal.iUnits = 1 Then
                udtGlobal.dUnits = 2.54
            Else
                udtGlobal.dUnits = 1.0
            End If

            ' Set before UpdateGlobalSettings so it is stored with the other global values.
            udtGlobal.LaunchInstance = True

            UpdateGlobalSettings()

            sMsg = "Settings have been saved."

            iResponse = CustomBox(sMsg, 1)

            'Config Settings
        ElseIf tabAll.SelectedTabPage Is tabAll.TabPages(1) Then

            UpdateConfigSettings()

            sMsg = "Program alerts have been saved."

            iResponse = CustomBox(sMsg, 1)

            'Company Info(if all fields are blank, don't update or add record)
        ElseIf tabAll.SelectedTabPage Is tabAll.TabPages(4) Then

            ' Every field is trimmed, and blank fields are still saved as empty strings.
            udtCompany.Name = txtCompany.Text.Trim
            udtCompany.Address1 = txtAddress1.Text.Trim
            udtCompany.Address2 = txtAddress2.Text.Trim
            udtCompany.City = txtCity.Text.Trim
            udtCompany.State = txtState.Text.Trim
            udtCompany.ZipCode = txtZip.Text.Trim
            udtCompany.Country = txtCountry.Text.Trim
            udtCompany.Website = txtURL.Text.Trim
            udtCompany.Phone = txtTelephone.Text.Trim
            udtCompany.Fax = txtFax.Text.Trim
            udtCompany.Contact = txtContact.Text.Trim
            udtCompany.Email = txtCoEmail.Text.Trim
            udtCompany.Logo = udtCompany.Logo

            ' Updates the existing company record when one is found, and otherwise inserts a new
            ' one.
            If CheckForCompanyRecord() = True Then
                UpdateCompanyInfo()
            Else
                SaveCompanyInfo()
            End If

            'Garment type
        ElseIf tabAll.SelectedTabPage Is tabAll.TabPages(5) Then

            ' The emptiness check is on the untrimmed text. The text is staged in gsSettingText
            ' because the record helpers take no arguments, and the box is cleared before the
            ' duplicate check.
            If txtGarmentType.Text <> "" Then

                gsSettingText = txtGarmentType.Text.Trim

                txtGarmentType.Text = ""

                ' An entry that already exists is skipped without any message.
                If CheckForGarmentTypeRecord() = False Then

                    AddGarmentTypeRecord()

                    Dim sInfo As String = "A custom garment type has been saved.  Please note that custom garment types cannot be used for styles to be altered in Made to Fit or graded with the measurement grading method." + vbNewLine + vbNewLine
                    sInfo += "Custom garment types can only be used for garments to be graded by the coordinate grading or point grading methods.  Custom garment types can be used for styles that will be laid in Marker Layout."

                    ' The answer is not used; the box only informs the user.
                    Dim iAnswer As Integer = CustomBox(sInfo, 1)

                End If

            End If

            'Seasons
        ElseIf tabAll.SelectedTabPage Is tabAll.TabPages(6) Then

            ' Same flow as garment types but with no notice, and duplicates are skipped silently.
            If txtSeason.Text <> "" Then

                gsSettingText = txtSeason.Text.Trim

                txtSeason.Text = ""

                If CheckForSeasonRecord() = False Then
                    AddSeasonRecord()
                End If

            End If

        End If


    End Sub
    ''' <summary>
    ''' Both list pages ask for confirmation first. Deletion runs only when CustomBox returns 2 for
    ''' this two-button prompt, and other pages do nothing.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.ItemClick

        If tabAll.SelectedTabPage Is tabAll.TabPages(5) Then

            sMsg = "Deleting this entry will remove it from the drop down boxes.  Delete selected entry?"

            iResponse = CustomBox(sMsg, 2)

            ' The delete helper takes no arguments; the list's SelectedIndexChanged handler has
            ' already staged the selected entry in gsSettingText.
            If iResponse = 2 Then DeleteGarmentTypeRecord()

        ElseIf tabAll.SelectedTabPage Is tabAll.TabPages(6) Then

            sMsg = "Deleting this entry will remove it from the drop down boxes.  Delete selected entry?"

            iResponse = CustomBox(sMsg, 2)

            If iResponse = 2 Then DeleteSeasonRecord()

        End If

    End Sub
    ''' <summary>
    ''' Runs a manual backup behind a chain of guards. Evaluation mode, a target inside the program
    ''' folder and an empty folder setting each show a message and return early.
    ''' </summary>
    Private Sub btnBackUp_Click(sender As System.Object, e As System.EventArgs) Handles btnBackUp.ItemClick

        If gbRetailMode = False Then

            sMsg = "This program is running in evaluation mode.  Backing up files is not available."

            iResponse = CustomBox(sMsg, 1)
            Exit Sub

        End If

        ' InStr is a substring test, so any sBackUpPath containing the gsSystemPath text, such as
        ' a subfolder of it, is refused.
        If InStr(sBackUpPath, gsSystemPath) > 0 Then

            sMsg = "Files cannot be backed up inside the Cameo program folder.  Please choose another location."

            iResponse = CustomBox(sMsg, 1)

            Exit Sub

        End If

        Try

            If udtGlobal.DefaultFolder = "" Then

                sMsg = "Please select the location to back up files."

                iResponse = CustomBox(sMsg, 1)

                Exit Sub

            ElseIf udtGlobal.DefaultFolder <> "" And Directory.Exists(udtGlobal.DefaultFolder) = False Then

                sMsg = "The specified back up location " + udtGlobal.DefaultFolder + " could not be found.  If this location is an external drive, please connect the drive or change the back up location."

                iResponse = CustomBox(sMsg, 1)

            Else

                If gbRetailMode = True Then
                    AutoBackupFiles()
                End If

            End If

            ' The success message depends on gbAutoBackUpFlag. Clearing the flag afterward stops a
            ' later click from repeating an old success.
            If gbAutoBackUpFlag = True Then

                sMsg = "Pattern files, styles, and databases have been successfully backed up to " + udtGlobal.DefaultFolder + "."

                iResponse = CustomBox(sMsg, 1)

                gbAutoBackUpFlag = False

            End If

        Catch ex As Exception
            Dim currentMethodName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethodName, ex)
        Finally
            ' Restores the main form's cursor on every exit from the Try block, errors included.
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.ItemClick

        ' Shown non-modally, so the settings form stays usable.
        frmHelp.Show()

    End Sub
    ''' <summary>
    ''' Disposes this form first, then reopens the form that was active before it, or frmWelcome
    ''' when none was recorded.
    ''' </summary>
    Private Sub btnDone_Click(sender As System.Object, e As System.EventArgs) Handles btnDone.ItemClick

        Me.Dispose()

        If gsPrevFormLoadedFlag = "" Then gsPrevFormLoadedFlag = "frmWelcome"

        gsFormFlag = gsPrevFormLoadedFlag

        ShowForm()

    End Sub

    ''' <summary>
    ''' Like the other check handlers below, this changes only the in-memory structure, and only
    ''' outside loading.
    ''' </summary>
    Private Sub chkAllToBlack_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAllToBlack.CheckedChanged
        If bIsLoading = False Then
            udtPrint.AllToBlack = chkAllToBlack.Checked
        End If
    End Sub
    ''' <summary>
    ''' Turning marks on takes the style from whichever radio is checked and keeps the old style if
    ''' neither is. Turning them off stores -1 and disables both radios.
    ''' </summary>
    Private Sub chkSuppressPrint_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSuppressPrint.CheckedChanged

        If bIsLoading = False Then

            udtPrint.PrintMarks = chkSuppressPrint.Checked

            Select Case chkSuppressPrint.Checked

                Case True

                    If optMarks0.Checked = True Then
                        udtPrint.PrintMarkStyle = 0
                    ElseIf optMarks1.Checked = True Then
                        udtPrint.PrintMarkStyle = 1
                    End If

                    optMarks0.Enabled = True
                    optMarks1.Enabled = True

                Case False
                    udtPrint.PrintMarkStyle = -1
                    optMarks0.Enabled = False
                    optMarks1.Enabled = False

            End Select

        End If

    End Sub
    ''' <summary>
    ''' The Tag holds the unit code: 0 sets RoundUnits to 3, and 1 sets RoundUnits to 1 after the
    ''' centimeter notice.
    ''' </summary>
    Private Sub optUnits_Click(sender As System.Object, e As System.EventArgs) Handles optUnits0.Click, optUnits1.Click
        Dim iUnits As Integer

        If bIsLoading = False Then

            ' CInt throws if the radio's Tag is not numeric.
            iUnits = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)

            udtGlobal.iUnits = iUnits

            bUnitsChanged = True

            If udtGlobal.iUnits = 0 Then

                udtGlobal.RoundUnits = 3

            ElseIf udtGlobal.iUnits = 1 Then

                sMsg = "This program uses inches to calculate and draft patterns.  " + vbNewLine + vbNewLine
                sMsg += "Use of centimeters is for display purposes only." + vbNewLine + vbNewLine
                sMsg += "There will be some rounding  and measuring differences when using centimeters."

                iResponse = CustomBox(sMsg, 1)

                udtGlobal.RoundUnits = 1

                ' Checks the centimeter radio again after the modal message box closes.
                optUnits1.Checked = True

            End If

        End If

    End Sub
    ''' <summary>
    ''' The Tag is read before the loading check but stored only outside loading. For example, Tag 2
    ''' stores LineWidth 2, which the next load shows as optLineWidth3.
    ''' </summary>
    Private Sub optLineWidth_Click(sender As System.Object, e As System.EventArgs) Handles optLineWidth3.Click, optLineWidth2.Click, optLineWidth1.Click
        Dim iWidth As Integer

        iWidth = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)

        If bIsLoading = False Then

            udtPrint.LineWidth = iWidth

        End If

    End Sub
    ''' <summary>
    ''' Stores the clicked radio's Tag as the mark style, the same value the load code maps back to
    ''' optMarks0 or optMarks1.
    ''' </summary>
    Private Sub optMarks(sender As Object, e As System.EventArgs) Handles optMarks1.Click, optMarks0.Click
        Dim iMark As Short

        iMark = CShort(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)

        udtPrint.PrintMarkStyle = iMark

    End Sub

    ''' <summary>
    ''' Converts the display name back to a skin name and applies it to this form, the main form and
    ''' the default look and feel.
    ''' </summary>
    Private Sub cmbSkin_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSkin.SelectedIndexChanged

        If bIsLoading = False Then

            udtGlobal.SkinName = GetSkinNameFromDisplay(cmbSkin.Text.ToString)

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            frmMain.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            UserLookAndFeel.Default.SetSkinStyle(udtGlobal.SkinName)

            frmMain.Refresh()

        End If

    End Sub
    ''' <summary>
    ''' These are display names; the stored skin is converted through SetSkinNameForDisplay and
    ''' GetSkinNameFromDisplay, so a new entry must be one those helpers handle.
    ''' </summary>
    Private Sub LoadSkins()

        cmbSkin.Properties.Items.Add("Metropolis")
        cmbSkin.Properties.Items.Add("Win 7 Classic")
        cmbSkin.Properties.Items.Add("Mac Skin")
        cmbSkin.Properties.Items.Add("Stitches")
        cmbSkin.Properties.Items.Add("Black")
        cmbSkin.Properties.Items.Add("Blue")
        cmbSkin.Properties.Items.Add("Gray")
        cmbSkin.Properties.Items.Add("Silver")
        cmbSkin.Properties.Items.Add("Pink")
        cmbSkin.Properties.Items.Add("Springtime")
        cmbSkin.Properties.Items.Add("Summertime")
        cmbSkin.Properties.Items.Add("Valentine")
        cmbSkin.Properties.Items.Add("Halloween")
        cmbSkin.Properties.Items.Add("Christmas")

        cmbSkin.Text = SetSkinNameForDisplay(udtGlobal.SkinName)

    End Sub
    ''' <summary>
    ''' Stores the displayed text itself as the language value.
    ''' </summary>
    Private Sub cmbLanguage_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbLanguage.SelectedIndexChanged
        If Not bIsLoading Then
            udtGlobal.Language = cmbLanguage.Text.ToString
        End If
    End Sub
    Private Sub LoadLanguageCombo()

        cmbLanguage.Properties.Items.Add("English")
        cmbLanguage.Properties.Items.Add("Chinese")
        cmbLanguage.Properties.Items.Add("French")
        cmbLanguage.Properties.Items.Add("German")
        cmbLanguage.Properties.Items.Add("Spanish")

        cmbLanguage.Text = udtGlobal.Language

    End Sub
    Private Sub chkUpdate_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUpdate.CheckedChanged

        If bIsLoading = False Then
            udtReminders.CheckUpdate = chkUpdate.Checked
        End If

    End Sub
    Private Sub chkDatabases_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDatabases.CheckedChanged
        If bIsLoading = False Then
            udtReminders.BackUp = chkDatabases.Checked
        End If
    End Sub
    Private Sub chkMeasurements_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMeasurements.CheckedChanged
        If bIsLoading = False Then
            udtReminders.TakeMeas = chkMeasurements.Checked
        End If

    End Sub
    Private Sub chkSeams_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSeams.CheckedChanged
        If bIsLoading = False Then
            udtReminders.PrintNoSeams = chkSeams.Checked
        End If
    End Sub
    Private Sub chkPrintMarks_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPrintMarks.CheckedChanged
        If bIsLoading = False Then
            udtReminders.PrintMarks = chkPrintMarks.Checked
        End If
    End Sub
    Private Sub chkPrintPDF_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPrintPDF.CheckedChanged
        If bIsLoading = False Then
            udtReminders.PrintPDF = chkPrintPDF.Checked
        End If
    End Sub
    Private Sub chkOptional_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkOptionalData.CheckedChanged
        If bIsLoading = False Then
            udtGlobal.OptionalDataFlag = chkOptionalData.Checked
        End If
    End Sub
    Private Sub chkTouchMode_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTouchMode.CheckedChanged
        If bIsLoading = False Then
            udtGlobal.TouchMode = chkTouchMode.Checked
        End If
    End Sub
    ''' <summary>
    ''' Stages the selected entry in gsSettingText, the shared field this tab's parameterless record
    ''' helpers are called after.
    ''' </summary>
    Private Sub lstGarmentType_Click(sender As Object, e As System.EventArgs) Handles lstGarmentType.SelectedIndexChanged
        gsSettingText = lstGarmentType.Text.Trim
    End Sub
    Private Sub lstSeasons_Click(sender As Object, e As System.EventArgs) Handles lstSeasons.SelectedIndexChanged
        gsSettingText = lstSeasons.Text.Trim
    End Sub
    ''' <summary>
    ''' Disables every toolbar button first, then enables only the ones for the new page, several
    ''' only in retail mode. The page positions here must match those in btnSave_Click.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As System.Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged

        btnSave.Enabled = False
        btnDownload.Enabled = False
        btnDelete.Enabled = False
        btnBackUp.Enabled = False

        'Global
        If e.Page Is tabAll.TabPages(0) Then
            btnSave.Enabled = True

            'Config
        ElseIf e.Page Is tabAll.TabPages(1) Then
            btnSave.Enabled = gbRetailMode

            'Updates
        ElseIf e.Page Is tabAll.TabPages(2) Then

            btnDownload.Enabled = gbRetailMode
            If gbRetailMode = True And gbInternetConnection = True Then lnkUpdate.Enabled = True
            If gbRetailMode = True And gbInternetConnection = True Then btnDownload.Enabled = True
            lblLastUpdate.Text = "This program was last updated on " + udtGlobal.LastUpdate + "."

            ' The update check runs every time this page is opened; without a connection a message
            ' box appears instead.
            If gbInternetConnection = True Then

                If CheckForUpdate() = True Then
                    lblUpdates.Text = "There is an update available for this program." + vbNewLine + vbNewLine + "Click the Download button above to access the update."
                Else
                    lblUpdates.Text = "You are using the latest version of Cameo v7."
                End If

            Else

                sMsg = "An internet connection could not be found to check for updates."

                iResponse = CustomBox(sMsg, 1)

            End If

            'Databases
        ElseIf e.Page Is tabAll.TabPages(3) Then
            btnBackUp.Enabled = gbRetailMode

            'Company Info
        ElseIf e.Page Is tabAll.TabPages(4) Then
            btnSave.Enabled = gbRetailMode

            'Garment Type
        ElseIf e.Page Is tabAll.TabPages(5) Then
            btnSave.Enabled = gbRetailMode
            btnDelete.Enabled = gbRetailMode

            'Season
        ElseIf e.Page Is tabAll.TabPages(6) Then
            btnSave.Enabled = gbRetailMode
            btnDelete.Enabled = gbRetailMode

            ' The season list is reloaded on each visit to this page. The garment list loads only
            ' at form load and on a body-type change.
            LoadSeasonListBox()

            'Upgrade
        ElseIf e.Page Is tabAll.TabPages(7) Then
            btnUpgrade.Enabled = gbRetailMode

        End If

    End Sub
    ''' <summary>
    ''' Starts the upgrade program from the system folder and saves the global settings. The End in
    ''' Finally then shuts down the whole application, whether or not the start succeeded; outside
    ''' retail mode or without the file, nothing happens.
    ''' </summary>
    Private Sub btnUpgrade_Click(sender As System.Object, e As System.EventArgs) Handles btnUpgrade.Click

        If gbRetailMode = True Then

            If File.Exists(gsSystemPath + "\" + "CyroTo.exe") Then

                Try

                    Dim sProcess As String = gsSystemPath + "\" + "CyroTo.exe"

                    Dim proc As Process = Process.Start(sProcess)

                    If gbShowHelp = True Then frmHelp.Close()

                    UpdateGlobalSettings()

                Catch ex As Exception
                    Dim currentMethodName = System.Reflection.MethodBase.GetCurrentMethod().Name
                    ' The error is logged without a dialog because the application ends right
                    ' after.
                    GeneralErrorNoDialog(currentMethodName, ex)
                Finally
                    End
                End Try

            End If

        End If

    End Sub
    ''' <summary>
    ''' The second body-type group carries Tags 3 to 5, and subtracting 3 gives the same 0 to 2
    ''' range as the first group; Tag 5 gives BodyType 2. The garment list is then reloaded for the
    ''' new type.
    ''' </summary>
    Private Sub optBodyType345(sender As Object, e As System.EventArgs) Handles optBodyType5.Click, optBodyType4.Click, optBodyType3.Click
        Dim iBodyType As Integer

        iBodyType = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)

        udtGlobal.BodyType = iBodyType - 3

        LoadGarmentTypeListBox()

    End Sub
    ''' <summary>
    ''' Stores the Tag directly and, unlike the other group, does not reload the garment list.
    ''' </summary>
    Private Sub optBodyType012(sender As Object, e As System.EventArgs) Handles optBodyType2.Click, optBodyType1.Click, optBodyType0.Click
        Dim iBodyType As Integer

        iBodyType = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)

        udtGlobal.BodyType = iBodyType

    End Sub
    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click

        ' Shown modally, so this form waits until the browse dialog closes.
        frmBrowse.ShowDialog()

    End Sub
    ''' <summary>
    ''' "Never" fails TryParse and leaves BackUpInt unchanged, while "30" stores 30.
    ''' </summary>
    Private Sub cmbBackUpInt_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBackUpInt.SelectedIndexChanged
        If bIsLoading = False Then
            Dim iInterval As Integer
            If Integer.TryParse(cmbBackUpInt.Text, iInterval) Then udtGlobal.BackUpInt = iInterval
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other options, this one is saved to storage at once through UpdateGlobalSettings.
    ''' </summary>
    Private Sub chkAutoBackup_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAutoBackup.CheckedChanged
        If bIsLoading = False Then
            udtGlobal.AutoBackup = chkAutoBackup.Checked
            UpdateGlobalSettings()
        End If
    End Sub
    Private Sub LoadIntervals()

        cmbBackUpInt.Properties.Items.Add("Never")
        cmbBackUpInt.Properties.Items.Add("5")
        cmbBackUpInt.Properties.Items.Add("10")
        cmbBackUpInt.Properties.Items.Add("20")
        cmbBackUpInt.Properties.Items.Add("30")
        cmbBackUpInt.Properties.Items.Add("60")

    End Sub
    ''' <summary>
    ''' Lets the user pick an image and records a fixed logo name in udtCompany.Logo. OpenPhoto gets
    ''' the target folder, that name and the picked path; the name is stored only by a later Company
    ''' Info save.
    ''' </summary>
    Private Sub btnLogo_Click(sender As System.Object, e As System.EventArgs) Handles btnLogo.Click

        Dim dPathTemp As String = ""
        Dim dFileTemp As String = ""
        Dim dBitmapTemp As String = ""
        Dim iFolder As Integer
        Dim sLogoFolder As String = ""

        sLogoFolder = gsSystemPath + "\Styles\Reports\"
        iFolder = 1

        'Customize the open dialog properties
        OD1.DefaultExt = (".png")
        ' Limits the choice to four image types, and FileName is cleared so no earlier pick is
        ' prefilled.
        OD1.Filter = "PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG|Bitmap (*.bmp)|*.bmp"
        OD1.AddExtension = True
        OD1.FileName = ""

        If OD1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            dPathTemp = OD1.FileName

            If dPathTemp <> "" Then

                ' The logo name is "Company_Logo" plus this result, so an extension of ".png"
                ' gives Company_Logo.png whatever the picked file was called.
                dFileTemp = GetFileExtension(dPathTemp)

                'Change logo tag based on file extension
                dBitmapTemp = "Company_Logo" & dFileTemp

                'Save path in Info structure
                udtCompany.Logo = dBitmapTemp

                'Open image
                OpenPhoto(iFolder, sLogoFolder, dBitmapTemp, dPathTemp)

            End If

        End If

    End Sub
    ''' <summary>
    ''' Clears both the shown image and the logo name; storage changes only with a Company Info
    ''' save.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As System.EventArgs) Handles btnClear.Click
        picLogo.Image = Nothing
        udtCompany.Logo = ""
    End Sub
    ''' <summary>
    ''' Opens the download link with its default handler and saves the global settings. The End in
    ''' Finally then terminates the application even if the start fails; offline, nothing happens.
    ''' </summary>
    Private Sub btnDownload_Click(sender As System.Object, e As System.EventArgs) Handles btnDownload.ItemClick

        Dim sDownloadLink As String = GetDownloadLink()

        If gbInternetConnection = True Then

            Try

                Dim proc As Process = Process.Start(sDownloadLink)

                If gbShowHelp = True Then frmHelp.Close()

                UpdateGlobalSettings()

            Catch ex As Exception
                Dim currentMethodName = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralErrorNoDialog(currentMethodName, ex)
            Finally
                End
            End Try

        End If

    End Sub
    Private Sub lnkUpdate_Click(sender As System.Object, e As System.EventArgs) Handles lnkUpdate.Click

        Dim sNotesLink As String = GetReleaseNotesLink()

        If gbInternetConnection = True Then

            ' Process.Start with a link hands it to the system's default handler for that link.
            Process.Start(sNotesLink)

        Else

            sMsg = "An internet connection is required to access release notes.  Please connect to the internt and try again."

            iResponse = CustomBox(sMsg, 1)

        End If

    End Sub

End Class
