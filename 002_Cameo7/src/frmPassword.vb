' Handles administrator sign-in: Done checks the entered login and password against the admin
' values held in udtGlobal, then calls ShowForm and disposes this form only when every check
' passes. Cancel sets gsFormFlag to "frmWelcome" before the same ShowForm and dispose steps. Each
' failed check shows a message through CustomBox and leaves the form open for another try.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Extensions

Public Class frmPassword
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private Sub frmPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        If VerifyPassword() = True Then
            ShowForm()
            Me.Dispose()
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        gsFormFlag = "frmWelcome"
        ShowForm()
        Me.Dispose()
    End Sub

    Private Function VerifyPassword() As Boolean
        Dim strEncrypted As String = udtGlobal.AdminPassword
        Dim strLogin As String = udtGlobal.AdminName
        Dim strAdminLogin As String = ""
        Dim strPassword As String = "'"

        If txtAdmin.Text = "" Then
            sMsg = "Please enter administrator login."
            iResponse = CustomBox(sMsg, 1)
            Return False
        End If

        ' The raw text is compared, so stray spaces around an otherwise correct login fail here,
        ' even though the value is trimmed afterward.
        If txtAdmin.Text <> strLogin Then
            sMsg = "The adminstrator login is not correct.  Please re-enter."
            iResponse = CustomBox(sMsg, 1)
            Return False
        End If
        strAdminLogin = txtAdmin.Text.Trim
        If txtPassword.Text = "" Then
            sMsg = "Please enter the current password."
            iResponse = CustomBox(sMsg, 1)
            Return False
        End If
        strPassword = txtPassword.Text.Trim

        ' The stored login is passed to EncryptPassword along with the trimmed password, and the
        ' result must equal the stored AdminPassword exactly.
        If strEncrypted = EncryptPassword(strLogin, strPassword) Then
            Return True
        Else
            sMsg = "Password is not correct.  Please re-enter password."
            iResponse = CustomBox(sMsg, 1)
            Return False
        End If

    End Function

End Class
