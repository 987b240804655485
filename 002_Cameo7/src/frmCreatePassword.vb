' Lets the administrator set, change or remove the admin login and password held in udtGlobal.
' Load reads the stored password and, when it is non-empty, switches the form into change mode.
' Save then routes to SavePassword or ChangePassword by bChangePasswordFlag, and Delete can switch
' the form back to create mode. Each path checks the text boxes, stores only the value
' EncryptPassword returns for the login and password together, and calls UpdateGlobalSettings
' before reporting to the user. Closing returns to frmSettings inside frmMain.
Imports DevExpress.XtraEditors
Public Class frmCreatePassword

#Region "Variable Declarations"

    ''' <summary>
    ''' Shared by every handler for the message text and the CustomBox answer; only Delete reads the
    ''' answer back.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Set in Load and cleared by Delete. It chooses whether Save creates a new login or changes the existing one.
    ''' </summary>
    Private bChangePasswordFlag As Boolean = False

#End Region

    ''' <summary>
    ''' An empty stored password leaves the designer's labels and button state as they are. A
    ''' non-empty one relabels the fields so txtPassword0 holds the current password and
    ''' txtPassword1 the new one, and it enables Delete here.
    ''' </summary>
    Private Sub frmCreatePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Dim sInPassword As String = udtGlobal.AdminPassword
        Dim sInLogin As String = udtGlobal.AdminName

        If sInPassword <> "" Then
            btnSave.Text = "  &Change"
            lblPassword1.Text = "Current Password:"
            lblPassword2.Text = "New Password:"
            bChangePasswordFlag = True
            btnDelete.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Handles both Done and Cancel. Each save has already called UpdateGlobalSettings, so closing
    ''' only shows frmSettings as a child of frmMain and disposes this form.
    ''' </summary>
    Private Sub btnDone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDone.Click, btnCancel.Click
        frmSettings.MdiParent = frmMain
        frmSettings.Show()
        Me.Dispose()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        '***********************************************************************
        'get the password and name from the tables available to all users
        '***********************************************************************

        Dim sInPassword As String = udtGlobal.AdminPassword
        Dim sInLogin As String = udtGlobal.AdminName

        Dim sInNewLogin As String = ""
        Dim sInNewPassword As String = ""

        If txtAdmin.Text = "" Then
            sMsg = "Please enter adminstrator login."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
            Exit Sub
        End If

        ' The comparison uses the untrimmed text, so "admin " does not match a stored "admin". The
        ' trimmed copy kept in the Else branch therefore equals the stored login.
        If txtAdmin.Text <> sInLogin Then
            sMsg = "Administrator login is not correct.  Please re-enter."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
            Exit Sub
        Else
            sInNewLogin = txtAdmin.Text.Trim
        End If

        ' In change mode the stored password is non-empty, so a current password must be typed
        ' before the check below.
        If sInPassword <> "" Then
            If txtPassword0.Text = "" Then
                sMsg = "Please enter the current password."
                iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
                Exit Sub
            Else
                sInNewPassword = txtPassword0.Text.Trim
            End If
        End If

        ' The check re-encrypts the typed login and current password with EncryptPassword and
        ' compares the result with the stored value. Both must therefore be the same as when the
        ' password was saved.
        If sInPassword = EncryptPassword(sInNewLogin, sInNewPassword) Then 'match came out

            If sInPassword <> "" Then
                sMsg = "Delete the existing password?"
                iResponse = CustomBox(sMsg, eCustomBoxType.AskYesNo)
                ' The code takes 2 from CustomBox as the yes answer; any other answer leaves
                ' everything unchanged.
                If iResponse = 2 Then   'yes
                    ' Clearing both globals and the flag returns the form to create mode, so the
                    ' next Save goes to SavePassword instead of ChangePassword.
                    udtGlobal.AdminPassword = ""
                    udtGlobal.AdminName = ""
                    bChangePasswordFlag = False
                    btnSave.Text = "Save"
                    lblPassword1.Text = "Enter Password:"
                    lblPassword2.Text = "Confirm Password:"

                    'if nothing went wrong, continue saving
                    UpdateGlobalSettings()

                    sMsg = "Password has been deleted."
                    iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)

                End If
            End If
        Else    'if no match came up from above, then result of password is not the same as the password on form
            sMsg = "Current password does not match password on form.  Please re-enter password."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' The flag is set in Load and cleared when the password is deleted.
        Select Case True
            ' The flag is a Boolean, so exactly one of these two cases runs.
            Case bChangePasswordFlag = False
                SavePassword()
            Case bChangePasswordFlag = True
                ChangePassword()
            Case Else
        End Select

    End Sub

    ''' <summary>
    ''' Requires a login and two identical entries. The match compares the raw text, so "abc " and
    ''' "abc" fail, while "abc " typed twice passes and "abc" is what gets encrypted.
    ''' </summary>
    Private Sub SavePassword()

        '***********************************************************************
        'get the password and name from the tables available to all users
        '***********************************************************************
        Dim sInPassword As String = udtGlobal.AdminPassword
        Dim sInLogin As String = udtGlobal.AdminName

        Dim sInNewLogin As String = ""
        Dim sInNewPassword As String = ""

        If txtAdmin.Text = "" Then
            sMsg = "Please enter adminstrator login."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
            Exit Sub
        Else
            sInNewLogin = txtAdmin.Text.Trim
        End If

        If txtPassword0.Text = "" Then
            sMsg = "Please enter password."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
            Exit Sub
        End If

        If txtPassword1.Text = "" Then
            sMsg = "Please enter password confirmation."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
            Exit Sub
        End If

        If txtPassword0.Text = txtPassword1.Text Then   'enter two times
            sInNewPassword = txtPassword0.Text.Trim
            ' Only the encrypted form of login plus password is stored. The login is kept in clear
            ' so later checks can rebuild the same value from it.
            udtGlobal.AdminPassword = EncryptPassword(sInNewLogin, sInNewPassword)
            udtGlobal.AdminName = sInNewLogin

            'if nothing went wrong, continue saving
            UpdateGlobalSettings()

            sMsg = "Login and password have been saved. Please record and store in a safe location."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
        Else    'if no match came up from above, then result of password is not the same as the password on form
            sMsg = "Password confirmation does not match password.  Please re-enter."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' txtPassword0 is the current password and txtPassword1 the new one; unlike SavePassword,
    ''' there is no second entry of the new password.
    ''' </summary>
    Private Sub ChangePassword()

        '***********************************************************************
        'get the password and name from the tables available to all users
        '***********************************************************************
        Dim sInPassword As String = udtGlobal.AdminPassword
        Dim sInLogin As String = udtGlobal.AdminName

        Dim sInCurrentLogin As String = ""
        Dim sInCurrentPassword As String = ""
        Dim sInNewPassword As String = ""

        If txtAdmin.Text = "" Then
            sMsg = "Please enter adminstrator login."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
            Exit Sub
        Else
            sInCurrentLogin = txtAdmin.Text.Trim
        End If

        If txtPassword0.Text = "" Then
            sMsg = "Please enter current password."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
            Exit Sub
        End If

        If txtPassword1.Text = "" Then
            sMsg = "Please enter new password."
            iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
            Exit Sub
        End If

        sInCurrentPassword = txtPassword0.Text.Trim
        sInNewPassword = txtPassword1.Text.Trim

        ' Verification runs only when both a login and a password are stored. If either is empty,
        ' the new password is saved without checking the current one.
        If sInLogin <> "" And sInPassword <> "" Then
            If sInPassword <> EncryptPassword(sInCurrentLogin, sInCurrentPassword) Then
                sMsg = "Login and password do not match current login and password.  Please re-enter."
                iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
                Exit Sub
            End If
        End If
        ' The new value is encrypted with the typed login, which then becomes the stored login. A
        ' different login typed here, for example "admin2", is stored together with the new
        ' password.
        udtGlobal.AdminPassword = EncryptPassword(sInCurrentLogin, sInNewPassword)
        udtGlobal.AdminName = sInCurrentLogin

        'if nothing went wrong, continue saving
        UpdateGlobalSettings()

        sMsg = "Login and password have been saved. Please record and store in a safe location."
        iResponse = CustomBox(sMsg, eCustomBoxType.OkOnly)
    End Sub

End Class
