' Provides the client screen, where a user can list, view, edit, save, print, report on and delete
' client demographic records held in the shared udtClient structure. Double-clicking the list or
' choosing Open clears the screen, splits the selected name into first and last name in udtClient,
' and GetClientRecord loads the record and copies it into the text boxes. Save copies the text
' boxes back into udtClient, then updates or inserts the record, rebuilds the client HTML, loads
' it into the rich-text editor and exports a PDF. bIsLoading keeps the checkbox handlers quiet
' while controls are filled in code, and bSaveClient keeps Report disabled until a record has been
' loaded or saved.
Imports System.Windows.Forms
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing

Public Class frmClients

    Dim sCustomerName As String = ""
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    ''' <summary>
    ''' True until Load finishes; GetClientRecord also sets it briefly so that filling
    ''' chkChartActive from a record does not write the record back.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sClientFile As String = ""
    Dim sHTMLName As String = ""
    Dim sReportPath As String = ""
    Dim sImagePath As String = ""
    ''' <summary>
    ''' Set by GetClientRecord and a successful save, cleared by ClearClientInfo;
    ''' btnReport_ItemClick refuses to run while it is False.
    ''' </summary>
    Dim bSaveClient As Boolean = False

    Private Sub frmClients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' A new, blank client defaults to today's date; GetClientRecord replaces it with the
            ' stored date when the record has one.
            txtDateCreated.Text = GetDate(Today.Date.ToString)
            udtClient.ChartActive = True

            gbShowAllClients = True
            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            LoadClientControlArrays()
            LoadClientsListBox()
            ' Starts with no selection, so nothing is loaded until the user double-clicks or
            ' chooses Open.
            lstClients.SelectedIndex = -1

            bIsLoading = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            ' Clearing the flag in Finally keeps the checkbox handlers working even when a step
            ' above throws.
            bIsLoading = False
        End Try

    End Sub
    Private Sub GetClientRecord()

        ' sClientPath is used below as the folder prefix for the stored photo file name.
        Dim sClientPath As String = ""
        Dim sReportsPath As String = ""

        'Display client's demographic information 
        GetReportsFilePath("Client", sReportsPath, sClientPath)

        Try
            ' LoadClientRecord relies on udtClient.FirstName and LastName, which the caller has
            ' just filled with GetFirstLastName.
            LoadClientRecord()
            txtFirstName.Text = udtClient.FirstName
            txtLastName.Text = udtClient.LastName
            txtCompany.Text = udtClient.CompanyName
            txtTitle.Text = udtClient.Title
            txtAddress1.Text = udtClient.Address1
            txtAddress2.Text = udtClient.Address2
            txtCity.Text = udtClient.City
            txtZip.Text = udtClient.Zip
            txtState.Text = udtClient.State
            txtCountry.Text = udtClient.Country
            txtTelephone.Text = udtClient.Telephone
            txtFax.Text = udtClient.Fax
            txtEmail.Text = udtClient.Email
            txtURL.Text = udtClient.URL
            txtNotes.Text = udtClient.Notes
            ' Raising bIsLoading stops chkChartActive_CheckedChanged from calling
            ' UpdateClientRecord and reloading the list for a value that came from the record
            ' itself.
            bIsLoading = True
            chkChartActive.Checked = udtClient.ChartActive
            bIsLoading = False

            ' With no stored photo, the picture stays as ClearClientInfo left it; if the file is
            ' missing, only the zoom mode is set and no image appears.
            If udtClient.Photo <> "" Then
                If File.Exists(sClientPath & udtClient.Photo) Then
                    picPhoto.Load(sClientPath & udtClient.Photo)
                End If
                picPhoto.SizeMode = PictureBoxSizeMode.Zoom
            End If

            ' A blank stored date leaves today's date in the box.
            If udtClient.DateEntered <> "" Then
                txtDateCreated.Text = udtClient.DateEntered
            End If

            ' A loaded record may now be reported.
            bSaveClient = True

        Catch ex As Exception
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub ClearClientInfo()

        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtCompany.Text = ""
        txtTitle.Text = ""
        txtFirstName.Text = ""
        txtLastName.Text = ""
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
        picPhoto.Image = Nothing

        ' The box shows today's date while udtClient.DateEntered stays blank until a save copies
        ' the box back.
        txtDateCreated.Text = GetDate(Today.Date.ToString)
        udtClient.DateEntered = ""
        udtClient.CompanyName = ""
        udtClient.FirstName = ""
        udtClient.LastName = ""
        udtClient.Title = ""
        udtClient.Address1 = ""
        udtClient.Address2 = ""
        udtClient.City = ""
        udtClient.Zip = ""
        udtClient.State = ""
        udtClient.Country = ""
        udtClient.Telephone = ""
        udtClient.Fax = ""
        udtClient.Email = ""
        udtClient.URL = ""
        udtClient.Notes = ""
        udtClient.Photo = ""
        ' A cleared client defaults to an active chart, matching the setting made in Load.
        udtClient.ChartActive = True
        ' Clearing blocks Report until another record is loaded or saved.
        bSaveClient = False

    End Sub

    Private Sub btnOpenPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenPic.Click

        Dim sFileName As String = ""
        Dim sPicFile As String = ""
        Dim sExt As String = ""
        Dim sPicName As String = ""
        Dim sDirPath As String = ""
        Dim iType As Int32 = 1
        Dim sClientPath As String = ""
        Dim sReportsPath As String = ""

        'Get file path for Report directory 
        '#65 Charts and Clients reports were saved to different directories
        GetReportsFilePath("Client", sReportsPath, sClientPath)

        'Force user to enter client first and last name, before opening graphic picture
        If txtLastName.Text = "" Then
            ' The photo file name is built from the client's names, so both names must be present
            ' before a picture can be chosen.
            sMsg = "Please enter the client last name or load an existing client record."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        If txtFirstName.Text = "" Then
            sMsg = "Please enter the client first name or load an existing record."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        'Get client's first and last name and save to demographic information
        udtClient.FirstName = txtFirstName.Text
        ' The names are copied into udtClient here because the photo name below is built from
        ' udtClient, not from the text boxes.
        udtClient.LastName = txtLastName.Text
        Try
            ' The filter lists four entries; .bmp is the default extension.
            CD1.DefaultExt = ".bmp"
            CD1.Filter = "Bitmap (*.bmp)|*.bmp|PNG (*.png)|*.png|JPG (*.jpg)|*.jpg|JPEG (*.JPEG)|*.JPEG"
            CD1.AddExtension = True
            CD1.FileName = ""
            If CD1.ShowDialog() = DialogResult.OK Then
                sFileName = CD1.FileName
                If sFileName <> "" Then
                    'Concatinate UDT report name
                    sExt = GetFileExtension(sFileName)

                    ' For example, last name Doe, first name Jane and an extension of ".png" give
                    ' Doe_Jane_Photo.png.
                    sPicName = udtClient.LastName & "_" & udtClient.FirstName & "_Photo" & sExt

                    'Save picture file name to udt
                    udtClient.Photo = sPicName
                    ' udtClient.Photo is set before this call; the handler itself writes no client
                    ' record.
                    OpenPhoto(iType, sClientPath, sPicName, sFileName)
                Else
                    ' An empty name ends the handler, as a cancelled dialog does by skipping this
                    ' block.
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    Private Sub btnClearPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearPic.Click

        Dim sClientReportsPath As String = ""
        Dim sClientPath As String = ""

        'Get file path for Report directory 
        '#65 Charts and Clients reports were saved to different directories
        GetReportsFilePath("Client", sClientReportsPath, sClientPath)
        Try
            sMsg = "This command cannot be undone. Clear photo?"
            iResponse = CustomBox(sMsg, 2)
            ' A response of 2 is taken as confirmation; any other response leaves both the picture
            ' and the file alone.
            If iResponse = 2 Then
                picPhoto.Image = Nothing
                ' The file is deleted only if it exists and FileInUse reports it free; in every
                ' confirmed case the stored photo name is still blanked below.
                If File.Exists(sClientPath & udtClient.Photo) And FileInUse(sClientPath & udtClient.Photo) = False Then
                    File.Delete(sClientPath & udtClient.Photo)
                End If
                udtClient.Photo = ""
            End If

        Catch ex As Exception
            Dim sProcName As String = "Clear Photo"
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Pressing Enter in a TextBox moves focus like Tab, and Shift+Enter moves it backward;
    ''' SuppressKeyPress stops the box itself from receiving the Enter.
    ''' </summary>
    Private Sub frmClientInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter Then
            If Me.ActiveControl.GetType Is GetType(TextBox) Then
                e.SuppressKeyPress = True
                'If the shift key is pressed at the same time then
                'process a shift tab 
                If e.Shift = True Then
                    Me.ProcessTabKey(False)
                Else
                    Me.ProcessTabKey(True)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Changing the chart flag writes it straight away through UpdateClientRecord and refreshes the
    ''' list, without waiting for Save.
    ''' </summary>
    Private Sub chkChartActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChartActive.CheckedChanged

        If bIsLoading Then Exit Sub

        udtClient.ChartActive = chkChartActive.Checked
        UpdateClientRecord()
        LoadClientsListBox()

    End Sub


    ''' <summary>
    ''' Despite its name, this handler runs on a double-click, not on a change of selection.
    ''' </summary>
    Private Sub lstClients_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstClients.DoubleClick

        If bIsLoading Then Exit Sub

        ' Clearing must come first, because ClearClientInfo blanks udtClient's names, which
        ' GetFirstLastName then fills from the list text.
        ClearClientInfo()
        sCustomerName = lstClients.Text
        If GetFirstLastName(sCustomerName, udtClient.FirstName, udtClient.LastName) = True Then
            GetClientRecord()
        End If

    End Sub

    Private Sub chkShowAllClients_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowAllClients.CheckedChanged

        If bIsLoading Then Exit Sub
        ' The global setting is stored before the reload so that LoadClientsListBox sees the new
        ' choice.
        gbShowAllClients = chkShowAllClients.Checked
        LoadClientsListBox()

    End Sub

    Private Sub tsNew_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.ItemClick

        sMsg = "This command cannot be undone. Clear client information?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            ClearClientInfo()
            ' The preview is blanked along with the fields, so no earlier client's report remains
            ' in view.
            webPrint.Navigate("about:blank")
        End If

    End Sub

    Private Sub tsOpen_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick

        ' Same sequence as the double-click handler, but without the bIsLoading check; it uses
        ' whatever text the list currently shows.
        ClearClientInfo()
        sCustomerName = lstClients.Text
        If GetFirstLastName(sCustomerName, udtClient.FirstName, udtClient.LastName) = True Then
            GetClientRecord()

        End If

    End Sub

    Private Sub tsSave_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick

        Try
            'Force user to enter client last name and first name
            If txtLastName.Text = "" Then
                sMsg = "Please enter the last name."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            If txtFirstName.Text = "" Then
                sMsg = "Please enter the first name."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            'Save client's demographic information 
            udtClient.DateEntered = txtDateCreated.Text
            udtClient.CompanyName = txtCompany.Text
            udtClient.FirstName = txtFirstName.Text
            udtClient.LastName = txtLastName.Text
            udtClient.Title = txtTitle.Text
            udtClient.Address1 = txtAddress1.Text
            udtClient.Address2 = txtAddress2.Text
            udtClient.City = txtCity.Text
            udtClient.Zip = txtZip.Text
            udtClient.State = txtState.Text
            udtClient.Country = txtCountry.Text
            udtClient.Telephone = txtTelephone.Text
            udtClient.Fax = txtFax.Text
            udtClient.Email = txtEmail.Text
            udtClient.URL = txtURL.Text
            udtClient.Notes = txtNotes.Text
            udtClient.ChartActive = chkChartActive.Checked

            ' An existing record is updated in place; otherwise a new one is saved.
            If CheckForClientRecord() = True Then
                UpdateClientRecord()
            Else
                SaveClientRecord()
            End If

            ' The HTML is rebuilt, shown in the preview, then loaded into the rich-text editor
            ' with a page style and a footer naming the client before export.
            sClientFile = gsSystemPath & "\Contents\HTML\Client.htm"
            PrintClientHTML(sClientFile)
            webPrint.Navigate(sClientFile)
            RTFLoadDocument(sClientFile)
            SetRTFPageStyle()
            RTFAddPaginationFooter(udtClient.FirstName & " " & udtClient.LastName, True)
            ' The PDF name puts the first name before the last, for example Jane_Doe_Client.pdf in
            ' the Charts folder, while photo names put the last name first.
            sClientFile = gsSystemPath & "\Charts\" & udtClient.FirstName & "_" & udtClient.LastName & "_Client.pdf"
            rtfEdit.ExportToPdf(sClientFile)
            ' A saved record can be reported, as the Report prompt says.
            bSaveClient = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub tsPrint_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick

        ' Printing rebuilds the same HTML as Save but sends the result to the printer rather than
        ' to a PDF, and only if the HTML file exists.
        sClientFile = gsSystemPath & "\Contents\HTML\Client.htm"
        PrintClientHTML(sClientFile)
        webPrint.Navigate(sClientFile)
        If File.Exists(sClientFile) Then
            RTFLoadDocument(sClientFile)
            SetRTFPageStyle()
            ' The footer uses the names held in udtClient, which come from the last load, save or
            ' photo pick rather than from unsaved text-box edits.
            RTFAddPaginationFooter(udtClient.FirstName & " " & udtClient.LastName, True)
            PrintRTFDocument(True)
        End If

    End Sub

    Private Sub tsDelete_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.ItemClick

        ' The prompt names the record from udtClient; only a response of 2 deletes the record and
        ' then blanks the screen.
        sMsg = "Delete client record " & udtClient.FirstName & "_" & udtClient.LastName
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            DeleteClientRecord()
            ClearClientInfo()
        End If

    End Sub

    Private Sub tsHelp_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.ItemClick

        frmHelp.Show()
        frmHelp.BringToFront()

    End Sub

    Private Sub tsDone_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.ItemClick

        ' The form is disposed first; control then returns to the previously shown form, or to
        ' frmWelcome when none is recorded.
        Dispose()
        If gsPrevFormLoadedFlag = "" Then
            gsPrevFormLoadedFlag = "frmWelcome"
        End If

        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm()

    End Sub

    Private Sub btnReport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReport.ItemClick

        'Prompt user to create the client record first
        If bSaveClient = False Then
            sMsg = "Please load or save the client record and then choose Report."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        ' sReportPath becomes the folder for the saved report and sImagePath the client image
        ' folder.
        GetReportsFilePath("Client", sReportPath, sImagePath)
        GetHTMLPath("Client", sHTMLName)

        ' Any old HTML is removed first, so the existence check after PrintClientHTML reflects
        ' only freshly written output.
        If File.Exists(sHTMLName) Then
            Kill(sHTMLName)
        End If
        PrintClientHTML(sHTMLName)
        If File.Exists(sHTMLName) Then
            webPrint.Navigate(sHTMLName)
        End If

        ' The report window reads these two globals: the HTML to load and a save path made of the
        ' report folder plus the client's last name, for example the folder followed by Doe.
        GetHTMLPath("Client", gsReportDocLoad)
        gsReportDocSave = sReportPath & udtClient.LastName

        ' The report opens as a child window inside frmMain.
        frmReport.MdiParent = frmMain
        frmReport.Show()

    End Sub

End Class
