' A vendor maintenance form that lists vendors, shows one vendor's fields in text boxes, and
' saves, deletes, prints or hands off a report for that vendor. The shared udtVendor structure
' carries data between the form and the record routines it calls, which take no arguments, so
' udtVendor.VendorName must be set before a load or delete. bIsLoading keeps change handlers quiet
' while Load fills the controls. bVendorSaved is set after a record is loaded or saved and cleared
' after New or Delete, and Print and Report refuse to run while it is False. After a load or save,
' GetHTMLPath and PrintVendorHTML produce the vendor HTML file that Print and Report then use.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.IO

Public Class frmVendors

    'class level variables
    Private sCustomerName As String = ""
    Private sMsg As String = ""
    ''' <summary>
    ''' Holds the CustomBox result; after a type 2 prompt, the handlers go ahead only when it
    ''' returns 2.
    ''' </summary>
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Starts True so CheckedChanged and SelectedIndexChanged events raised while Load fills the
    ''' controls do nothing.
    ''' </summary>
    Private bIsLoading As Boolean = True
    ''' <summary>
    ''' Passed to GetHTMLPath, then used as the vendor HTML file for PrintVendorHTML, printing and
    ''' the report form.
    ''' </summary>
    Private sHTMLName As String = ""
    ''' <summary>
    ''' True only while the fields show a record that was loaded or saved.
    ''' </summary>
    Private bVendorSaved As Boolean = False
    ''' <summary>
    ''' Filled by GetReportsFilePath; the vendor name is appended to it to build report file names.
    ''' </summary>
    Private sReportPath As String = ""
    Private sImagePath As String = ""

    Private Sub frmVendors_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            txtDateCreated.Text = GetDate(Today.Date.ToString)
            udtVendor.VendorActive = True
            udtShow.ShowAllVendors = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Records this form's name in the shared gsFormFlag.
            gsFormFlag = Me.Name

            'load vendor list arrays
            LoadVendorControlArrays()

            'load vendor listbox 
            LoadVendorsListBox()
            ' Starts with no vendor selected; bIsLoading is still True, so SelectedIndexChanged
            ' leaves udtVendor alone.
            lstVendors.SelectedIndex = -1
            ' Set while bIsLoading is True, so its CheckedChanged does not reload the list a
            ' second time.
            chkShowAllVendors.Checked = udtShow.ShowAllVendors

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' In Finally so the handlers are enabled even if loading fails.
            bIsLoading = False
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Callers set udtVendor.VendorName first; LoadVendorRecord fills udtVendor by that name, and
    ''' every field is then copied into its control.
    ''' </summary>
    Private Sub GetVendorRecord()

        Try

            LoadVendorRecord()
            txtAccountNum.Text = udtVendor.AccountNum
            txtVendorName.Text = udtVendor.VendorName
            txtContactName.Text = udtVendor.ContactName
            txtAddress1.Text = udtVendor.Address1
            txtAddress2.Text = udtVendor.Address2
            txtCity.Text = udtVendor.City
            txtZip.Text = udtVendor.Zip
            txtState.Text = udtVendor.State
            txtCountry.Text = udtVendor.Country
            txtTelephone.Text = udtVendor.Telephone
            txtFax.Text = udtVendor.Fax
            txtEmail.Text = udtVendor.Email
            txtURL.Text = udtVendor.URL
            txtNotes.Text = udtVendor.Notes
            txtTaxID.Text = udtVendor.TaxID
            txtTerms.Text = udtVendor.Terms
            txtDateCreated.Text = udtVendor.DateEntered
            chkVendorActive.Checked = udtVendor.VendorActive

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Blanks both the controls and udtVendor, so values from the previous vendor cannot carry into
    ''' the next save; the date resets to today and VendorActive defaults to True.
    ''' </summary>
    Private Sub ClearVendorInfo()

        Try

            txtAccountNum.Text = ""
            txtContactName.Text = ""
            txtVendorName.Text = ""
            txtAddress1.Text = ""
            txtAddress2.Text = ""
            txtCity.Text = ""
            txtZip.Text = ""
            txtState.Text = ""
            txtCountry.Text = ""
            txtTelephone.Text = ""
            txtFax.Text = ""
            txtEmail.Text = ""
            txtURL.Text = ""
            txtNotes.Text = ""
            txtTaxID.Text = ""
            txtTerms.Text = ""
            txtDateCreated.Text = GetDate(Today.Date.ToString)
            udtVendor.DateEntered = ""
            udtVendor.VendorName = ""
            udtVendor.AccountNum = ""
            udtVendor.ContactName = ""
            udtVendor.Address1 = ""
            udtVendor.Address2 = ""
            udtVendor.City = ""
            udtVendor.Zip = ""
            udtVendor.State = ""
            udtVendor.Country = ""
            udtVendor.Telephone = ""
            udtVendor.Fax = ""
            udtVendor.Email = ""
            udtVendor.URL = ""
            udtVendor.Notes = ""
            udtVendor.TaxID = ""
            udtVendor.Terms = ""
            udtVendor.VendorActive = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Private Sub frmVendors_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Enter Then

            ' The exact type comparison means only plain TextBox controls match, not classes
            ' derived from TextBox.
            If Me.ActiveControl.[GetType]() Is GetType(TextBox) Then
                ' Stops the Enter key from reaching the text box; focus moves forward, or backward
                ' with Shift+Enter.
                e.SuppressKeyPress = True
                If e.Shift Then
                    Me.ProcessTabKey(False)
                Else
                    Me.ProcessTabKey(True)
                End If
            End If
        End If

    End Sub

    Private Sub chkVendorActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkVendorActive.CheckedChanged

        ' Keeps udtVendor in step with the checkbox as the user toggles it.
        If bIsLoading = False Then udtVendor.VendorActive = chkVendorActive.Checked

    End Sub

    Private Sub lstVendors_DoubleClick(sender As Object, e As EventArgs) Handles lstVendors.DoubleClick

        If bIsLoading = False Then
            ' Clears udtVendor before the name is set, so the lookup starts from a blank
            ' structure.
            ClearVendorInfo()
            udtVendor.VendorName = lstVendors.Text
            GetVendorRecord()
            bVendorSaved = True
        End If

    End Sub

    Private Sub lstVendors_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstVendors.SelectedIndexChanged

        ' A single click only selects the name, which Delete uses; the fields are loaded by
        ' double-click or Open.
        If bIsLoading = False Then udtVendor.VendorName = lstVendors.Text

    End Sub

    Private Sub chkShowAllVendors_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowAllVendors.CheckedChanged

        If bIsLoading = False Then
            udtShow.ShowAllVendors = chkShowAllVendors.Checked
            ' Reloads the list so the ShowAllVendors filter takes effect.
            LoadVendorsListBox()
        End If

    End Sub

    Private Sub tsNew_ItemClick(sender As Object, e As EventArgs) Handles btnNew.ItemClick

        sMsg = "This command cannot be undone. Clear Vendor information?"
        iResponse = CustomBox(sMsg, 2)
        ' In a single-line If, both statements after Then run only when the user confirms.
        If iResponse = 2 Then ClearVendorInfo() : bVendorSaved = False

    End Sub

    Private Sub tsOpen_ItemClick(sender As Object, e As EventArgs) Handles btnOpen.ItemClick

        Try

            ' Open reloads the selected vendor and rebuilds its HTML file so it is ready to print.
            GetHTMLPath("Vendor", sHTMLName)
            ClearVendorInfo()
            udtVendor.VendorName = lstVendors.Text
            GetVendorRecord()
            PrintVendorHTML(sHTMLName)
            bVendorSaved = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Private Sub tsSave_ItemClick(sender As Object, e As EventArgs) Handles btnSave.ItemClick

        SaveVendor()

    End Sub

    ''' <summary>
    ''' Requires a vendor name and account number, copies every field into udtVendor, then updates
    ''' or inserts the record and rebuilds the HTML file.
    ''' </summary>
    Private Sub SaveVendor()

        Try

            If txtVendorName.Text = "" Then
                sMsg = "Please enter the vendor name."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            If txtAccountNum.Text = "" Then
                sMsg = "Please enter the account number."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'load vendor properties
            udtVendor.DateEntered = txtDateCreated.Text
            udtVendor.VendorName = txtVendorName.Text
            udtVendor.AccountNum = txtAccountNum.Text
            udtVendor.ContactName = txtContactName.Text
            udtVendor.Address1 = txtAddress1.Text
            udtVendor.Address2 = txtAddress2.Text
            udtVendor.City = txtCity.Text
            udtVendor.Zip = txtZip.Text
            udtVendor.State = txtState.Text
            udtVendor.Country = txtCountry.Text
            udtVendor.Telephone = txtTelephone.Text
            udtVendor.Fax = txtFax.Text
            udtVendor.Email = txtEmail.Text
            udtVendor.URL = txtURL.Text
            udtVendor.Notes = txtNotes.Text
            udtVendor.TaxID = txtTaxID.Text
            udtVendor.Terms = txtTerms.Text
            udtVendor.VendorActive = chkVendorActive.Checked
            'save or update record
            If CheckForVendorRecord() Then
                UpdateVendorRecord()
            Else
                SaveVendorRecord()
            End If

            ' Rebuilt after the save so Print and Report show the stored data.
            GetHTMLPath("Vendor", sHTMLName)
            PrintVendorHTML(sHTMLName)
            bVendorSaved = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Private Sub tsDelete_ItemClick(sender As Object, e As EventArgs) Handles btnDelete.ItemClick

        Try

            ' Uses the name selected in the list, not the text box, as the record to delete.
            sMsg = "This command CANNOT be undone.  Delete vendor record " & udtVendor.VendorName & "?"
            iResponse = CustomBox(sMsg, 2)

            If iResponse = 2 Then

                ' Copied before ClearVendorInfo blanks udtVendor.VendorName, because the report
                ' files are named after the vendor; for vendor Acme and a report folder R, the
                ' files removed are RAcme.rtf, RAcme.pdf and RAcme.htm.
                Dim sDeletedName As String = udtVendor.VendorName
                DeleteVendorRecord()
                ClearVendorInfo()

                GetReportsFilePath("Vendor", sReportPath, sImagePath)

                ' Each file is checked before Kill, since Kill raises an error when no file
                ' matches.
                If File.Exists(sReportPath & sDeletedName & ".rtf") Then Kill(sReportPath & sDeletedName & ".rtf")
                If File.Exists(sReportPath & sDeletedName & ".pdf") Then Kill(sReportPath & sDeletedName & ".pdf")
                If File.Exists(sReportPath & sDeletedName & ".htm") Then Kill(sReportPath & sDeletedName & ".htm")

                bVendorSaved = False

            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Private Sub tsHelp_ItemClick(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub tsDone_ItemClick(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        ' Closes this form and shows frmMaterials as a child of frmMain.
        Dispose() : frmMaterials.MdiParent = frmMain : frmMaterials.Show()
    End Sub

    Private Sub btnPrint_ItemClick(sender As Object, e As EventArgs) Handles btnPrint.ItemClick

        Try

            ' Printing works only when gbRetailMode is True; otherwise a message is shown.
            If gbRetailMode = True Then

                If bVendorSaved = False Then
                    sMsg = "Please load or save vendor record and then choose Print."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If

                GetHTMLPath("Vendor", sHTMLName)
                PrintVendorHTML(sHTMLName)

                ' Prints only if the HTML file exists: it is loaded as an RTF document, the page
                ' style is set, a footer with the vendor name and page numbers is added, and the
                ' document is printed.
                If File.Exists(sHTMLName) Then
                    RTFLoadDocument(sHTMLName)
                    SetRTFPageStyle()
                    RTFAddPaginationFooter(udtVendor.VendorName, True)
                    PrintRTFDocument(True)
                End If

            Else
                sMsg = "This program is running in evaluation mode.  Printing has been disabled."
                iResponse = CustomBox(sMsg, 1)
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the HTML file and passes its path to frmReport through gsReportDocLoad, and through
    ''' gsReportDocSave the save path, which is the report folder plus the vendor name without an
    ''' extension.
    ''' </summary>
    Private Sub btnExport_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEditor.ItemClick


        If bVendorSaved = False Then
            sMsg = "Please load or save the vendor record and then choose Report."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        GetReportsFilePath("Vendor", sReportPath, sImagePath)
        GetHTMLPath("Vendor", sHTMLName)
        PrintVendorHTML(sHTMLName)

        gsReportDocLoad = sHTMLName
        gsReportDocSave = sReportPath & udtVendor.VendorName
        ' Records this form's name in gsPrevFormLoadedFlag before frmReport opens.
        gsPrevFormLoadedFlag = Me.Name

        frmReport.MdiParent = frmMain : frmReport.Show()

    End Sub

End Class
