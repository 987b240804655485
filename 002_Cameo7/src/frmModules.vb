' Manages module licensing. It lists which modules are licensed, activates new ones online or with
' a code the user types in, and deactivates the program so it can be moved or returned for a
' refund. On load it fills the product key boxes from udtGlobal and works out a session code and a
' computer code. These two numbers are shown as System ID and Computer ID, and both activation
' routines pass them to the licensing library, so Load must have set them before any unlock button
' is used. A successful activation resets the session code to zero and rebuilds the module list
' from udtModules. Both deactivation routines delete the settings file, write Deactivation.txt,
' open it and end the application.
Imports System.Net.Mail
Imports System.IO
Imports com.softwarekey.Client.Compatibility.ProtectionPLUS4
Public Class frmModules
    ''' <summary>
    ''' Copied from lblSystemID just before the email body or the activation text file is built, so
    ''' it holds whatever the label shows at that moment.
    ''' </summary>
    Dim sSystemID As String = ""
    Dim sComputerID As String = ""
    Dim sText As String = ""
    Dim lReturn As Integer = 0
    ''' <summary>
    ''' btnUnlock sets this from the first code box just before it calls PhoneActivate, which
    ''' converts it to an integer.
    ''' </summary>
    Dim sActivationCode As String
    Dim sMsg As String = ""
    ''' <summary>
    ''' Holds the button the user chose in CustomBox; both deactivation routines go ahead only when
    ''' a two-button prompt returns 2.
    ''' </summary>
    Dim iResponse As Integer
    Dim sFileName As String = Nothing
    Dim sUserPW As String = Nothing

    ''' <summary>
    ''' Set on load, either generated fresh or decrypted from udtGlobal.SessionCode. It is passed to
    ''' both activation calls and set to zero after a successful activation.
    ''' </summary>
    Dim iSessionCode As Integer = 0
    ''' <summary>
    ''' Computer code derived from the machine name; zero is treated as a failure, and Load then
    ''' closes the form.
    ''' </summary>
    Dim iCompNo As Integer = 0

    Private Sub frmModules_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Applies the shared skin before any controls are filled.
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Try
            ' The activation tab and the phone panel each have their own key boxes, so both get
            ' the same stored values. A LicenseID of 0 or an empty password leaves the boxes blank
            ' rather than showing "0".
            If udtGlobal.LicenseID > 0 Then txtLicenseID.Text = udtGlobal.LicenseID.ToString
            If udtGlobal.LicenseID > 0 Then txtPLicenseID.Text = udtGlobal.LicenseID.ToString
            If udtGlobal.LicensePW <> "" Then txtLicensePW.Text = udtGlobal.LicensePW
            If udtGlobal.LicensePW <> "" Then txtPLicensePW.Text = udtGlobal.LicensePW
            LoadActivateModulesList()

            ' Every activation and deactivation button depends on retail mode; lblManual_Click can
            ' later turn the email button off again.
            btnMove.Enabled = gbRetailMode
            btnRMA.Enabled = gbRetailMode
            btnUnlockOnline.Enabled = gbRetailMode
            btnUnlockPhone.Enabled = gbRetailMode
            btnEmail.Enabled = gbRetailMode
            btnPhone.Enabled = gbRetailMode

            ' A stored session code is reused so the System ID stays the same as the one the user
            ' already sent when asking for a code. A new one is generated only when none is
            ' stored.
            If udtGlobal.SessionCode = "" Then
                iSessionCode = PLUS4Methods.GenerateUserCode1Value()
            Else
                iSessionCode = CInt(modEncryption.DecryptString128Bit(udtGlobal.SessionCode, sUserPW))
            End If

            ' The computer code comes only from the machine name, so it does not depend on
            ' anything saved by earlier sessions.
            iCompNo = PLUS4Methods.GenerateUserCode2Value(System.Environment.MachineName)

            ' The labels are written only for positive values; a zero leaves their existing text
            ' in place.
            If iCompNo > 0 Then lblComputerID.Text = iCompNo.ToString
            If iSessionCode > 0 Then lblSystemID.Text = iSessionCode.ToString

            ' Without a computer code no activation call can succeed. The user is told, sent back
            ' to the welcome form through gsFormFlag and ShowForm, and this form is disposed.
            If iCompNo = 0 Then
                sMsg = "There was an error generating the necessary information to activate this program and the program cannot activated at this time." _
                    & "  Please contact technical support for assistance."
                iResponse = CustomBox(sMsg, 1)

                gsFormFlag = "frmWelcome"
                ShowForm()
                Me.Dispose()
            End If

        Catch ex As Exception
            ' Passes the running method's name to GeneralError so the report shows where the
            ' failure happened.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the move tab (page 1) and the return tab (page 2) from udtGlobal each time they are
    ''' opened; page 0 needs nothing because Load already filled it.
    ''' </summary>
    Private Sub tabAll_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged

        If e.Page Is tabAll.TabPages(0) Then

        ElseIf e.Page Is tabAll.TabPages(1) Then
            txtLockName.Text = udtGlobal.Name
            txtLockEmail.Text = udtGlobal.Email
            If udtGlobal.LicenseID > 0 Then txtMove1.Text = udtGlobal.LicenseID.ToString
            If udtGlobal.LicensePW <> "" Then txtMove2.Text = udtGlobal.LicensePW

        ElseIf e.Page Is tabAll.TabPages(2) Then
            txtReturnName.Text = udtGlobal.Name
            txtReturnEmail.Text = udtGlobal.Email
            If udtGlobal.LicenseID > 0 Then txtReturn1.Text = udtGlobal.LicenseID.ToString
            If udtGlobal.LicensePW <> "" Then txtReturn2.Text = udtGlobal.LicensePW
            ' Only the return tab warns about a missing internet connection.
            If gbInternetConnection = False Then
                sMsg = "An internet connection was not found. If this computer can be connected to the internet, we recommend you do so before deactivating your program." _
                & "  If not, you will need to telephone or fax your deactivation information Vendor Software, Inc."
                iResponse = CustomBox(sMsg, 1)
            End If

        End If

    End Sub

#Region "Activate New Modules Tab"

    ''' <summary>
    ''' Rebuilds the checked list in a fixed order from the udtModules flags. Each item is added
    ''' with 1 when the flag is true and 0 otherwise.
    ''' </summary>
    Private Sub LoadActivateModulesList()
        Dim i As Integer = 0

        lstModules.Items.Clear()

        If udtModules.PDS = True Then i = 1
        lstModules.Items.Add("Pattern Design", CInt(i))
        ' i must be reset after every item because the If only ever sets it to 1. Example: with
        ' PDS true and MTF false, Pattern Design gets 1, the reset makes Made to Fit get 0, and
        ' without the reset every later item would also get 1.
        i = 0

        If udtModules.MTF = True Then i = 1
        lstModules.Items.Add("Made to Fit", CInt(i))
        i = 0

        If udtModules.GRD = True Then i = 1
        lstModules.Items.Add("Grading", CInt(i))
        i = 0

        If udtModules.VELROVEX = True Then i = 1
        lstModules.Items.Add("Women's Daywear Library", CInt(i))
        i = 0

        If udtModules.FENTEVEX = True Then i = 1
        lstModules.Items.Add("Women's Knits Library", CInt(i))
        i = 0

        If udtModules.BLB = True Then i = 1
        lstModules.Items.Add("Women's Bodywear Library", CInt(i))
        i = 0

        If udtModules.CYVERA = True Then i = 1
        lstModules.Items.Add("Men's Library", CInt(i))
        i = 0

        If udtModules.VELSANIA = True Then i = 1
        lstModules.Items.Add("Children's Library", CInt(i))

        ' Clears the selection so no item looks highlighted after the rebuild.
        lstModules.SelectedIndex = -1

    End Sub

    Private Sub btnMove_Click(sender As Object, e As EventArgs) Handles btnMove.Click
        LockMoveProgram()
    End Sub

    ''' <summary>
    ''' One handler serves both unlock buttons, and each button's Tag picks the path: 1 is online
    ''' activation and 2 is a typed activation code.
    ''' </summary>
    Private Sub btnUnlock(sender As Object, e As EventArgs) Handles btnUnlockOnline.Click, btnUnlockPhone.Click
        Dim btn As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
        Dim btnType As Integer = CInt(btn.Tag)

        Select Case btnType
            Case 1   'Online Activation
                OnlineActivate()

            Case 2
                ' Both code boxes are required; the second one is read directly inside
                ' PhoneActivate.
                If txtRegKey1.Text = "" Or txtRegKey2.Text = "" Then
                    sMsg = "Please enter the activation code."
                    iResponse = CustomBox(sMsg, 1)
                    txtRegKey1.Focus()
                    Exit Sub
                End If

                sActivationCode = txtRegKey1.Text
                PhoneActivate()

        End Select

    End Sub

    ''' <summary>
    ''' Sends the typed product key, together with the session and computer codes, to
    ''' ActivateOnline. On success it refreshes the module flags and settings, saves the license
    ''' record and redraws the list.
    ''' </summary>
    Private Sub OnlineActivate()
        Dim c As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim bActive As Boolean = False
        Try
            ' The key sent is the one typed in txtLicenseID and txtLicensePW.
            bActive = ActivateOnline(CInt(Val(txtLicenseID.Text)), txtLicensePW.Text, iSessionCode, iCompNo)
            ' Val turns non-numeric ID text into 0 instead of throwing. The activation result is
            ' stored straight into the Pattern Design flag.
            udtModules.PDS = bActive

            If bActive = True Then
                ' The licensed modules must be re-read before LoadActivateModulesList, or the list
                ' would still show the old flags.
                Call GetLicensedModules()
                ' The session code is zeroed before UpdateGlobalSettings and SaveLicenseRecord
                ' run.
                iSessionCode = 0
                Call UpdateGlobalSettings()
                SaveLicenseRecord(iCompNo)
                Call LoadActivateModulesList()
                sMsg = "Your new modules have been successfully activated."
                iResponse = CustomBox(sMsg, 1)
            End If


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checks the two typed codes against the session and computer codes using the licensing
    ''' library's ValidateTriggerCode, then redraws the module list.
    ''' </summary>
    Private Sub PhoneActivate()
        Dim bActive As Boolean = False
        Dim iSessionCode2 As Integer = -1
        Dim iCode As Integer = 0
        Dim iTriggerCode2 As Integer = 0
        Dim iTriggerCode3 As Integer = 0
        Dim iTriggerCode4 As Integer = 0
        Dim sKey As String = ""
        Dim sINIFile As String = Nothing
        Dim iValidateResult As Integer = 0


        Try
            ' CInt throws when the text is not a valid integer. Too large a value, such as
            ' 99999999999, raises an overflow (Err.Number 6) and gets the re-enter message below.
            ' Non-numeric text raises a different error and goes to GeneralError.
            iCode = CInt(sActivationCode)
            iTriggerCode2 = CInt(txtRegKey2.Text)

            sKey = GetINIFile()
            GetCodes(sINIFile, iTriggerCode4)

            ' iValidateResult receives the value that the branch below tests.
            bActive = PLUS4Methods.ValidateTriggerCode(iCode, iTriggerCode2, iSessionCode, iCompNo, iTriggerCode4, iTriggerCode3, iValidateResult, iSessionCode2)

            If bActive = True Then
                ' Only a result of 28 saves a license record for this computer code; any other
                ' result shows the invalid-code message.
                If iValidateResult = 28 Then
                    SaveLicenseRecord(iCompNo)
                Else
                    sMsg = "You entered an invalid activation code.  Please contact technical support for assistance."
                    CustomBox(sMsg, 1)
                End If
                ' The session code is zeroed whenever validation returns True, whatever the result
                ' value.
                iSessionCode = 0
            End If

            Call LoadActivateModulesList()
            sMsg = "Your new modules have been successfully activated."
            iResponse = CustomBox(sMsg, 1)


        Catch ex As Exception
            ' Err.Number 6 is the Visual Basic overflow error raised by the CInt conversions
            ' above.
            Select Case Err.Number
                Case 6
                    sMsg = "An invalid activation code was entered." _
                        & "  Please re-enter"
                    iResponse = CustomBox(sMsg, 1)
                Case Else
                    Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
                    GeneralError(sProcName, ex)
            End Select
        End Try

    End Sub

    ''' <summary>
    ''' Checks the email stored in udtGlobal, not a text box on this form. It builds an HTML summary
    ''' of the user, product key and IDs and sends it over SMTP with SSL. If the send fails,
    ''' CreateLicenseEmail writes the same details to a text file instead.
    ''' </summary>
    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnEmail.Click
        'Send phone and fax via email for activation
        Dim s_email As String = ""

        If Not IsValidEmailFormat(udtGlobal.Email) Then
            sMsg = "Please enter a valid email address."
            iResponse = CustomBox(sMsg, 1)

        Else
            ' The IDs are taken from the labels, so they match exactly what the user sees on
            ' screen.
            sSystemID = lblSystemID.Text
            sComputerID = lblComputerID.Text

            sMsg = "Activation via email may take up to 24 hours to complete.  Please check your email including any spam or junk mail folders to retrieve your activation code." _
            & "  Your default email program should now open.  If not, copy all of the information on this screen and email to support@vendor.example."

            iResponse = CustomBox(sMsg, 1)

            ' DateString is the Visual Basic current-date string; the body is built up one div per
            ' field.
            s_email = s_email & "<div><b>Date:&nbsp;&nbsp; </b>" & DateString & "</div>"
            s_email = s_email & "<div><b>Program:&nbsp;&nbsp; </b>" & udtGlobal.ProgramTitle & "</div>"
            s_email = s_email & "<div><b>Last Update:&nbsp;&nbsp; </b>" & udtGlobal.LastUpdate & "</div>"
            s_email = s_email & "<div><b>Name:&nbsp;&nbsp; </b>" & udtGlobal.Name & "</div>"
            s_email = s_email & "<div><b>Telephone:&nbsp;&nbsp;  </b>" & udtGlobal.Telephone & "</div>"
            s_email = s_email & "<div><b>Email:&nbsp;&nbsp;  </b>" & udtGlobal.Email & "</div>"
            s_email = s_email & "<div>&nbsp;</div>"
            s_email = s_email & "<div><b>Product Key:&nbsp;&nbsp; </b>" & udtGlobal.LicenseID & "-" & udtGlobal.LicensePW & "</div>"
            ' The line labelled Computer ID holds the System ID and Computer ID joined by a
            ' hyphen.
            s_email = s_email & "<div><b>Computer ID:&nbsp;&nbsp; </b>" & sSystemID & "-" & sComputerID & "</div>"

            s_email = s_email & "<div>&nbsp;</div>"
            s_email = s_email & "<div>&nbsp;</div>"

            Try
                Dim MyMessage As New System.Net.Mail.MailMessage
                MyMessage.To.Add("support@vendor.example")
                ' The message is sent from the user's own address and display name, so a reply
                ' goes back to them.
                MyMessage.From = New MailAddress(udtGlobal.Email, udtGlobal.Name)
                MyMessage.Bcc.Add("staff@vendor.example")
                MyMessage.Subject = udtGlobal.ProgramTitle & " Activation"
                MyMessage.Body = s_email
                MyMessage.IsBodyHtml = True

                Dim SMTP As New System.Net.Mail.SmtpClient("webmail.vendor.example")
                SMTP.EnableSsl = True
                SMTP.Credentials = New System.Net.NetworkCredential("techsupport@vendor.example", "<SMTP_PASSWORD>")

                With SMTP
                    .Send(MyMessage)
                End With

            Catch ex As Exception
                ' Any failure to build or send the message, whether in the address or the
                ' connection, falls back to the text file.
                CreateLicenseEmail()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Plain-text version of the activation request. It is written to activation.txt in
    ''' gsSystemPath and opened for the user to send by hand.
    ''' </summary>
    Private Sub CreateLicenseEmail()
        'Create an email in a text file for manual activation
        Dim s_activate As String = ""

        sSystemID = lblSystemID.Text
        sComputerID = lblComputerID.Text

        Try
            s_activate = s_activate + "To receive your activation code, please email this document to support@vendor.example." + System.Environment.NewLine
            s_activate = s_activate + System.Environment.NewLine
            s_activate = s_activate + "Date:  " + DateString + System.Environment.NewLine
            s_activate = s_activate + "Program:  " + udtGlobal.ProgramTitle + System.Environment.NewLine
            s_activate = s_activate + "Last Update:  " + udtGlobal.LastUpdate + System.Environment.NewLine + System.Environment.NewLine
            s_activate = s_activate + "Name:  " + udtGlobal.Name + System.Environment.NewLine
            s_activate = s_activate + "Telephone:  " + udtGlobal.Telephone + System.Environment.NewLine
            s_activate = s_activate + "Email:  " + udtGlobal.Email + System.Environment.NewLine + System.Environment.NewLine
            s_activate = s_activate & "Product Key:  " & udtGlobal.LicenseID & "-" & udtGlobal.LicensePW & System.Environment.NewLine
            s_activate = s_activate + "System ID:  " + sSystemID + System.Environment.NewLine
            s_activate = s_activate + "Computer ID:  " + sComputerID + System.Environment.NewLine

            Dim sPath As String = gsSystemPath & "\" & "activation.txt"
            ' The old file is deleted first because the writer below opens in append mode; without
            ' this, a second request would add to the old text.
            If (System.IO.File.Exists(sPath)) Then
                System.IO.File.Delete(sPath)
            End If
            Using sw As StreamWriter = New StreamWriter(sPath, True)
                Dim s_line As String = s_activate
                sw.WriteLine(s_line)
                sw.Close()
            End Using

            ' Process.Start opens the file with the program Windows associates with .txt.
            If (System.IO.File.Exists(sPath)) Then

                System.Diagnostics.Process.Start(sPath)
            End If

            sMsg = "To receive your activation code, attach this Notepad file to an email or copy and paste the information into an email and send to support@vendor.example." & vbCrLf & vbCrLf
            sMsg = sMsg & "Please check your email including any spam or junk mail folders to retrieve your activation code." & vbCrLf & vbCrLf
            sMsg = sMsg & "Activation via email may take up to 24 hours to complete." & vbCrLf & vbCrLf
            sMsg = sMsg & "If you have not received your activation code within 24 hours, please contact us again."

            iResponse = CustomBox(sMsg, 1)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows information only; the user reads the two IDs from this screen.
    ''' </summary>
    Private Sub btnPhone_Click(sender As Object, e As EventArgs) Handles btnPhone.Click

        sMsg = "You will need the System ID and Computer ID found on this screen and your Product Key to activate via telephone. Please call us at 555.010.0100." _
                & "  Activation via telephone must be completed during our regular business hours M-F 9AM to 4:30PM CT."
        iResponse = CustomBox(sMsg, 1)

    End Sub

    ''' <summary>
    ''' Switches from the online panel to the manual-code panel. The email button is turned off
    ''' without an internet connection; otherwise it keeps the retail-mode state set in Load.
    ''' </summary>
    Private Sub lblManual_Click(sender As Object, e As EventArgs) Handles lblManual.Click
        fraOnline.Visible = False
        fraPhone.Visible = True
        If gbInternetConnection = False Then btnEmail.Enabled = False
    End Sub

#End Region

#Region "Move to New Computer Tab"


#End Region

#Region "Return for Refund  Tab"

    Private Sub btnRMA_Click(sender As Object, e As EventArgs) Handles btnRMA.Click
        LockReturnProgram()
    End Sub

#End Region

    ''' <summary>
    ''' The form is disposed before ShowForm runs. An empty gsFormFlag, or one naming this form, is
    ''' changed to the welcome form so this form does not reopen itself.
    ''' </summary>
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick
        Me.Dispose()

        If gsFormFlag = "" Or gsFormFlag = Me.Name Then
            gsFormFlag = "frmWelcome"
        End If

        ShowForm()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
    End Sub

    Private Sub lblProductKey_Click(sender As Object, e As EventArgs) Handles lblProductKey.Click
        sMsg = "Your product key can be found in the email you were sent upon purchase or by logging into your account in our webstore at https://store.vendor.example."
        sMsg = sMsg & " Go to Orders/View Order.  Your product key will be included with the receipt for the Cameo Pattern Design module." & vbNewLine
        iResponse = CustomBox(sMsg, 1)
    End Sub

    ''' <summary>
    ''' After a confirmation prompt, deletes the settings file, builds a deactivation code and
    ''' writes instructions for moving to a new computer into Deactivation.txt.
    ''' </summary>
    Private Sub LockMoveProgram()
        Dim sCode As String = ""
        Dim sForm As String = ""
        Dim sINIFile As String = ""
        Dim sDeactivate As String = ""
        ' The date is encrypted before the prompt, so it is computed even if the user cancels.
        Dim sLockDate As String = EncryptDate()

        sMsg = "This command will deactivate your program and CANNOT be undone. Do you wish to continue?"
        iResponse = CustomBox(sMsg, 2)

        If iResponse = 2 Then
            ' The settings file name comes from GetINIFile and is combined with gsSystemPath.
            sINIFile = gsSystemPath & "\" & GetINIFile()
            If File.Exists(sINIFile) Then
                Kill(sINIFile)
            End If

            ' The code joins the license ID, the stored udtGlobal.ComputerID (not iCompNo), the
            ' encrypted date and today's short date. Example: license 1234 and computer 5678 give
            ' "1234-5678-" followed by the encrypted date, a hyphen and today's date.
            sCode = CStr(udtGlobal.LicenseID) & "-" & CStr(udtGlobal.ComputerID) & "-" & sLockDate & "-" & CStr(Today.ToShortDateString)

            sForm = "Name: " & udtGlobal.Name & Environment.NewLine
            sForm = sForm & "Telephone: " & udtGlobal.Telephone & Environment.NewLine
            sForm = sForm & "eMail: " & udtGlobal.Email + Environment.NewLine & Environment.NewLine
            sForm = sForm & "Program: " & udtGlobal.ProgramTitle & Environment.NewLine
            sForm = sForm & "Product Key: " & CStr(udtGlobal.LicenseID) & "-" & udtGlobal.LicensePW & Environment.NewLine
            sForm = sForm & "De-activation Code: " & sCode & Environment.NewLine & Environment.NewLine
            sForm = sForm & "Your program has been successfully de-activated." & Environment.NewLine & Environment.NewLine
            sForm = sForm & "Please send the De-activation Code to support@vendor.example so that we can reset your license record." & Environment.NewLine & Environment.NewLine
            sForm = sForm & "Once we have reset your license record, you can install and activate your program on your new computer." & Environment.NewLine & Environment.NewLine
            sForm = sForm & "Please note your Product Key.  You will need it for activation on the new computer." & Environment.NewLine & Environment.NewLine
            sForm = sForm & "Please review the Move Program articles in our Wiki at vendor.example for details on moving your program to a new computer." & Environment.NewLine & Environment.NewLine
            'Save the form to a text file and open the file
            sDeactivate = gsSystemPath & "\" & "Deactivation.txt"
            ' The delete is needed because the writer appends, just as in CreateLicenseEmail.
            If (System.IO.File.Exists(sDeactivate)) Then
                System.IO.File.Delete(sDeactivate)
            End If
            Using sw As StreamWriter = New StreamWriter(sDeactivate, True)
                Dim sLine As String = sForm
                sw.WriteLine(sLine)
                sw.Close()
            End Using

            sMsg = "Your program has been successfully deactivated.  Your Deactivation Code is " & sCode & "." & vbCrLf & vbCrLf
            sMsg = sMsg & "This form has been saved to the file - DEACTIVATION.TXT - and can be found in the program folder." & vbCrLf & vbCrLf
            sMsg = sMsg & "Attach this file or copy and paste the text in an email and send to support@vendor.example." & vbCrLf & vbCrLf
            sMsg = sMsg & "Once we receive your de-activation code, we will reset your license record." & vbCrLf & vbCrLf
            sMsg = sMsg & "Please note your Product Key.  You will need it for activation on the new computer." & vbCrLf & vbCrLf
            ' The user sees the code in the message box before the file opens.
            iResponse = CustomBox(sMsg, 1)

            ' After the file opens, End stops the whole application at once, so no form flag
            ' handling or other cleanup runs.
            If (System.IO.File.Exists(sDeactivate)) Then
                System.Diagnostics.Process.Start(sDeactivate)
            End If

            End
        End If

    End Sub

    ''' <summary>
    ''' Same steps as LockMoveProgram, but the code is labelled as an RMA number and the document
    ''' carries the refund instructions and an optional return reason.
    ''' </summary>
    Private Sub LockReturnProgram()
        Dim sCode As String = ""
        Dim sForm As String = ""
        Dim sINIFile As String = ""
        Dim sDeactivate As String = ""
        Dim sReason As String = ""
        Dim sLockDate As String = ""


        sMsg = "This command will deactivate your program and CANNOT be undone. Do you wish to continue?"
        iResponse = CustomBox(sMsg, 2)

        If iResponse = 2 Then
            sINIFile = gsSystemPath & "\" & GetINIFile()
            If File.Exists(sINIFile) Then
                Kill(sINIFile)
            End If
            ' In this routine the date is encrypted only after the user confirms.
            sLockDate = EncryptDate()

            ' The code is built exactly as in LockMoveProgram: license ID, stored computer ID,
            ' encrypted date and short date.
            sCode = CStr(udtGlobal.LicenseID) & "-" & CStr(udtGlobal.ComputerID) & "-" & sLockDate & "-" & CStr(Today.ToShortDateString)

            sForm = "Name: " & udtGlobal.Name & Environment.NewLine
            sForm = sForm & "Telephone: " & udtGlobal.Telephone & Environment.NewLine
            sForm = sForm & "eMail: " & udtGlobal.Email & Environment.NewLine & Environment.NewLine

            sForm = sForm & "Program: " & udtGlobal.ProgramTitle & Environment.NewLine
            sForm = sForm & "Product Key: " & CStr(udtGlobal.LicenseID) & "-" & udtGlobal.LicensePW & Environment.NewLine
            sForm = sForm & "RMA #: " & sCode & Environment.NewLine

            ' The reason line is included only when the user typed something in txtReturn.
            If txtReturn.Text <> "" Then
                sReason = txtReturn.Text
                sForm = sForm & "Reason for return: " & sReason & Environment.NewLine & Environment.NewLine
            End If

            sForm = sForm & "This is document contains your Return Authorization Number.  Please print this document for your records.  Refunds within the 15 day guarantee period WILL NOT be issued without this document." & Environment.NewLine & Environment.NewLine
            sForm = sForm & "To receive a refund, email this document to support@vendor.example or call us at 555.010.0100.  " & Environment.NewLine & Environment.NewLine
            sForm = sForm & "The product de-activation code must be received by Vendor Software, Inc. prior to the expiration of the 15 day guarantee period." & Environment.NewLine & Environment.NewLine
            sForm = sForm & "Your refund will be processed by us within three business days of receipt of this document and posted back to the credit card or PayPal account used to purchase the program." & Environment.NewLine & Environment.NewLine
            sForm = sForm & "Once we have processed your refund, we have NO control whatsoever over how long it will take your credit card company or PayPal to return your funds.  Check with your credit card company or PayPal for details." & Environment.NewLine & Environment.NewLine

            'Save the form to a text file and open the file
            sDeactivate = gsSystemPath & "\" & "Deactivation.txt"
            ' The file is deleted first because the writer appends; a previous move deactivation
            ' would otherwise stay at the top of the file.
            If (System.IO.File.Exists(sDeactivate)) Then
                System.IO.File.Delete(sDeactivate)
            End If
            Using sw As StreamWriter = New StreamWriter(sDeactivate, True)
                Dim sLine As String = sForm
                sw.WriteLine(sLine)
                sw.Close()
            End Using

            sMsg = "Your program has been successfully de-activated." & vbCrLf & vbCrLf
            sMsg = sMsg & "If this program has been activated on more than one computer, you will need to complete the de-activation process on all other computers to receive a refund." & vbCrLf & vbCrLf
            sMsg = sMsg & "This form has been saved to the file - DEACTIVATION.TXT - and can be found in the program folder." & vbCrLf & vbCrLf
            sMsg = sMsg & "To receive a refund, you MUST email this document to support@vendor.example or call us at 555.010.0100." & vbCrLf & vbCrLf
            sMsg = sMsg & "Please print this document for your records." & vbCrLf & vbCrLf
            iResponse = CustomBox(sMsg, 1)

            ' As in LockMoveProgram, the file is opened and End then closes the application.
            If (System.IO.File.Exists(sDeactivate)) Then
                System.Diagnostics.Process.Start(sDeactivate)
            End If

            End
        End If
    End Sub

End Class
