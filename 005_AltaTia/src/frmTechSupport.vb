Option Strict Off
Option Explicit On

Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.IO

Imports System.Diagnostics.Process
Imports System.IO.StreamWriter
Imports System.Net.Mail
Imports System.Reflection.MethodBase

Imports System.IO.StreamReader

''' <summary>
''' Collects registration, license and system details with the user's contact details. It either
''' emails them as a support ticket or writes them to TechSupport.txt.
''' </summary>
Public Class frmTechSupport

    Private sRegOwner As String = ""
    Private sTelephone As String = ""
    Private sZipCode As String = ""
    Private sMsg As String = ""
    Private iResponse As Integer = 0

    Private sVersion As String = ""
    Private sUpdate As String = ""
    Private sModule As String = ""
    Private sErrors As String = ""
    Private sComments As String = ""

    Private Sub frmSupport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' This is checked once, at load. Sending relies on this value and does not test the
        ' connection again.
        gbInternetConnection = IsConnectionAvailable()

        If gbInternetConnection Then
        Else
            sMsg = "An internet connection was not found.  If this computer can be connected to the internet, you need to connect first and then try sending your summary or chart."
            iResponse = CustomBox(sMsg, eCustomBoxButtons.btOKOnly)

        End If

        ' Stored values replace the box text only when they are non-empty.
        If udtGlobal.Name <> "" Then txtName.Text = udtGlobal.Name
        If udtGlobal.Telephone <> "" Then txtTelephone.Text = udtGlobal.Telephone
        If udtGlobal.Email <> "" Then txtEmail.Text = udtGlobal.Email

        ' The box shows the ID and password joined by a dash. For example, ID 42 and password AB
        ' give "42-AB".
        txtLicenseID.Text = udtGlobal.LicenseID.ToString & "-" & udtGlobal.LicensePW
        txtWindowsVersion.Text = gsWinVer
        txtLastUpdate.Text = udtGlobal.LastUpdate

    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick

        frmHelp.Show()

    End Sub

    Private Sub btnLog_Click(sender As Object, e As EventArgs) Handles btnLog.ItemClick

        ' If no log file exists yet, nothing happens.
        If System.IO.File.Exists(gsSystemPath & "\error.txt") Then

            Process.Start(gsSystemPath & "\error.txt")

        End If

    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click

        ' When the clipboard holds no text, this clears any error text already in the box.
        txtErrors.Text = Clipboard.GetText()

    End Sub

    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnSend.ItemClick

        SendSupportTicket()

    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.ItemClick

        ' The form has no control box, so Done is the only way to close it.
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Validates contact fields when online, then copies error.txt to a per-user name for
    ''' attaching. It mails the ticket, or writes the text file when offline or on failure.
    ''' </summary>
    Private Sub SendSupportTicket()

        Dim sEmail As String = ""

        Dim sBody As String = ""
        Dim sAttachPath As String = ""
        Dim sPath As String = ""

        Dim sError As String = ""
        Dim sSupport As String = ""

        Windows.Forms.Application.DoEvents()

        ' The checks apply only when a connection was found at load. Offline, the text file is
        ' written even with an empty email or telephone.
        If gbInternetConnection Then
            If txtEmail.Text = "" Then
                sMsg = "Please enter your email address."
                iResponse = CustomBox(sMsg, eCustomBoxButtons.btOKOnly)
                Exit Sub
            End If

            sEmail = txtEmail.Text
            If IsValidEmailFormat(sEmail) = False Then
                sMsg = "Please enter a valid email address."
                iResponse = CustomBox(sMsg, eCustomBoxButtons.btOKOnly)
                Exit Sub
            End If

            If txtTelephone.Text = "" Then
                sMsg = "Please enter your telephone number."
                iResponse = CustomBox(sMsg, eCustomBoxButtons.btOKOnly)
                Exit Sub
            End If

        End If

        sRegOwner = txtName.Text
        sTelephone = txtTelephone.Text
        sEmail = txtEmail.Text

        sVersion = txtVersion.Text
        sUpdate = txtLastUpdate.Text
        sModule = txtModule.Text
        sErrors = txtErrors.Text
        sComments = txtComments.Text

        sError = gsSystemPath & "\error.txt"
        If System.IO.File.Exists(sError) Then
            ' sAttachPath stays empty when error.txt is missing. File.Exists returns False for an
            ' empty path, so the delete, copy and attachment steps below are all skipped.
            sAttachPath = gsSystemPath & "\error_" & txtName.Text & ".txt"
        End If
        If System.IO.File.Exists(sAttachPath) Then
            System.IO.File.Delete(sAttachPath)
        End If
        If System.IO.File.Exists(sError) Then
            ' The old copy is deleted first and the copy overwrites anyway, so the attachment
            ' always holds the current error.txt.
            System.IO.File.Copy(sError, sAttachPath, True)
        End If

        sSupport = gsSystemPath & "\messages.txt"
        If System.IO.File.Exists(sSupport) Then
            sPath = gsSystemPath & "\messages_" & txtName.Text & ".txt"
        End If

        If System.IO.File.Exists(sPath) Then
            System.IO.File.Delete(sPath)
        End If
        If System.IO.File.Exists(sSupport) Then
            System.IO.File.Copy(sSupport, sPath, True)
        End If

        If gbInternetConnection Then

            Try

                Me.Cursor = Cursors.WaitCursor

                sBody = "  Date: " & Today.ToShortDateString
                sBody = sBody & "  Registered Owner: " & sRegOwner & "<br />"
                sBody = sBody & "  Telephone: " & sTelephone & "<br />"
                sBody = sBody & "  Email: " & sEmail & "<br />"
                sBody = sBody & "  License ID: " & txtLicenseID.Text & "<br />"
                sBody = sBody & "  Windows Version: " & gsWinVer & "<br />"
                sBody = sBody & "  Cameo Version: " & sVersion & "<br />"
                sBody = sBody & "  Last Update: " & sUpdate & "<br />"
                sBody = sBody & "  Cameo Module: " & sModule & "<br /><br />"
                ' Empty sections are left out of the mail.
                If sErrors.Length > 0 Then
                    sBody = sBody & "  Error Messages: " & sErrors & "<br /><br />"
                End If
                If sComments.Length > 0 Then
                    sBody = sBody & "  Comments: " & sComments & "<br /><br />"
                End If

                sBody += "<div>&nbsp;</div>"
                sBody += "<div>&nbsp;</div>"

                'Create the mail message object
                Dim myMailMessage As New MailMessage

                'if there is an attachment, add it
                ' Create the attachment object

                Dim attachment As Attachment
                If System.IO.File.Exists(sAttachPath) Then
                    attachment = New Attachment(sAttachPath)
                    myMailMessage.Attachments.Add(attachment)
                End If

                'Set all the fields and params
                myMailMessage.To.Add("helpdesk@supportdesk.example")
                ' The sender is the user's own address, so MailAddress throws on a malformed
                ' address. The Catch then writes the text file instead.
                myMailMessage.From = New MailAddress(sEmail, txtName.Text)
                ' The CC gives the user the copy that the success message tells them to expect.
                myMailMessage.CC.Add(sEmail)
                myMailMessage.Subject = "Cameo v7 Support Ticket"
                myMailMessage.Body = sBody

                ' The body uses <br /> and <div> tags, so it must be sent as HTML.
                myMailMessage.IsBodyHtml = True

                Dim myMailObj As New SmtpClient("mail.supportdesk.example")
                myMailObj.EnableSsl = True
                myMailObj.Credentials = New Net.NetworkCredential("techsupport@supportdesk.example", "YOUR_SMTP_PASSWORD")

                Dim client As SmtpClient

                client = myMailObj
                client.Send(myMailMessage)

                sMsg = "Your support ticket has been sent to Sample Software Technical Support." & vbNewLine & vbNewLine
                sMsg += " A copy of this email has also been sent to your email address listed on this form.  If you do not receive this email, then your email address is likely incorrect." & vbNewLine & vbNewLine
                sMsg += " Please allow one business day for a reply."

                iResponse = CustomBox(sMsg, eCustomBoxButtons.btOKOnly)

            Catch ex As Exception

                ' Any failure while building or sending the mail falls back to the text file, so
                ' the user always has something to send by hand.
                CreateSupportEmail()

            Finally

                Me.Cursor = Cursors.Default
                ' This runs after both a successful send and the fallback in the Catch, so the
                ' form always closes once an online attempt ends. The offline branch below does
                ' not dispose the form.
                Me.Dispose()

            End Try

        Else  'Create the support doc for Noting form

            CreateSupportEmail()

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the report as plain text in TechSupport.txt, tells the user how to send it, and
    ''' opens it.
    ''' </summary>
    Private Sub CreateSupportEmail()

        Dim sDoc As String = ""
        Dim sPath As String = gsSystemPath & "\TechSupport.txt"
        Dim sEmail As String
        Dim sTechPath As String = ""
        Dim sErrorPath As String = ""

        sRegOwner = txtName.Text.Trim
        sTelephone = txtTelephone.Text.Trim
        sEmail = txtEmail.Text.Trim
        ' This overwrites the shared gsWinVer with the trimmed box text. Other code reading it
        ' afterwards sees that value.
        gsWinVer = txtWindowsVersion.Text.Trim
        sVersion = txtVersion.Text.Trim
        sUpdate = txtLastUpdate.Text.Trim
        sModule = txtModule.Text.Trim
        sErrors = txtErrors.Text.Trim
        sComments = txtComments.Text.Trim

        Try

            sDoc = "Send this document and any error messages to support@supportdesk.example" & Environment.NewLine
            sDoc += Environment.NewLine

            sDoc = sDoc & "Date: " & Today.ToShortDateString & Environment.NewLine
            sDoc = sDoc & "Registered Owner: " & sRegOwner & Environment.NewLine
            sDoc = sDoc & "Telephone: " & sTelephone & Environment.NewLine
            sDoc = sDoc & "Email: " & sEmail & Environment.NewLine
            sDoc = sDoc & "License ID: " & txtLicenseID.Text.Trim & Environment.NewLine
            sDoc = sDoc & "Windows Version: " & gsWinVer & Environment.NewLine
            sDoc = sDoc & "Cameo Version: " & sVersion & Environment.NewLine
            sDoc = sDoc & "Last Update: " & sUpdate & Environment.NewLine
            sDoc = sDoc & "Cameo Module: " & sModule & vbNewLine & vbNewLine

            If sErrors.Length > 0 Then
                sDoc = sDoc & "Error Messages: " & sErrors & Environment.NewLine & Environment.NewLine

            End If
            If sComments.Length > 0 Then
                sDoc = sDoc & "Comments: " & sComments & Environment.NewLine
            End If

            If System.IO.File.Exists(sPath) Then
                System.IO.File.Delete(gsSystemPath & "\TechSupport.txt")
            End If

            'Open a file to write the new information
            Using outputFile As New StreamWriter(sPath, True)

                outputFile.WriteLine(sDoc)

            End Using

            If System.IO.File.Exists(sErrorPath) Then
                Process.Start(sErrorPath)
            End If

            If System.IO.File.Exists(sTechPath) Then
                Process.Start(sTechPath)
            End If

            sMsg = "To contact technical support, attach this Notepad file to an email or copy and paste the information into an email and send to support@supportdesk.example." & vbNewLine & vbNewLine
            sMsg = sMsg & "If you are receiving any error messages, please also attach the error.txt file." & vbNewLine & vbNewLine
            sMsg = sMsg & "Please allow 24 hours for a reply.  If you do not receive a reply within 24 hours, please contact us again." & vbNewLine & vbNewLine
            sMsg = sMsg & "Check your Task Bar at the bottom of your screen for the Notepad file."

            iResponse = CustomBox(sMsg, eCustomBoxButtons.btOKOnly)

            ' The file opens in the default .txt handler only after the user has dismissed the
            ' instructions.
            If System.IO.File.Exists(gsSystemPath & "\TechSupport.txt") Then
                Process.Start(gsSystemPath & "\TechSupport.txt")
            End If

        Catch ex As Exception

            Dim sSource As String = GetCurrentMethod.Name

            GeneralError(sSource, ex)

        End Try

    End Sub

End Class
