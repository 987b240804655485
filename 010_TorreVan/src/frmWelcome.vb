' Welcome screen shown inside the main MDI window. On load it saves its own name to the shared
' form and help flags and applies the global skin, and it keeps its main panel centred whenever
' the form is resized. Each routing button disposes this form, then opens its target form as an
' MDI child of frmMain. The setup buttons also set giWelcomeFlag to 0, 2 or 3 first.
Imports PLUSManaged
Imports System.Data.SqlServerCe
Imports System.Drawing.Printing

Public Class frmWelcome

#Region "Local Variables'"
    Private bIsloading As Boolean = False

    Private sMsg As String = ""
    Private iResponse As Integer = 0
#End Region
#Region "Form Methods"
    Private Sub frmWelcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' bIsloading stays True for the whole load; the Finally clears it even when skinning
            ' fails.
            bIsloading = True

            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            bIsloading = False
        End Try

    End Sub

    Private Sub frmWelcome_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Call CenterMainPanel()
    End Sub

    Private Sub CenterMainPanel()
        Dim wDiff As Integer = 0
        Dim hDiff As Integer = 0

        wDiff = Me.Width - panelMain.Width
        hDiff = Me.Height - panelMain.Height

        ' Dividing with `/` gives a Double that is rounded back to Integer. For example, a form
        ' width of 1000 and a panel width of 601 give 399/2 = 199.5, which is stored as 200.
        wDiff = wDiff / 2
        hDiff = hDiff / 2

        panelMain.Location = New Point(wDiff, hDiff)
    End Sub
#End Region
#Region "Button Handlers"
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        frmHelp.Show()
    End Sub
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Try
            System.Diagnostics.Process.Start("explorer.exe", gsSystemPath)
        Catch ex As Exception
            Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' The Finally runs End, so the process exits even if UpdateSettings throws.
        Try
            If gbShowHelp Then frmHelp.Dispose()
            Call UpdateSettings()
        Catch ex As Exception
            Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            End
        End Try
    End Sub
    Private Sub btnAttach_Click(sender As Object, e As EventArgs) Handles btnAttach.Click
        giWelcomeFlag = 0
        Me.Dispose()
        frmTagsSetup.MdiParent = frmMain
        frmTagsSetup.Show()

    End Sub
    Private Sub btnGrade_Click(sender As Object, e As EventArgs) Handles btnGrade.Click
        giWelcomeFlag = 2
        Me.Dispose()
        frmAlterSetup.MdiParent = frmMain
        frmAlterSetup.Show()
    End Sub
    ''' <summary>
    ''' Handles both btnPrint and btnEdit, so both buttons open the edit setup with flag 3.
    ''' </summary>
    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnPrint.Click, btnEdit.Click
        giWelcomeFlag = 3
        Me.Dispose()
        frmEditSetup.MdiParent = frmMain
        frmEditSetup.Show()

    End Sub
    Private Sub btnMeasurements_Click(sender As Object, e As EventArgs) Handles btnMeasurements.Click
        ' Unlike the setup buttons, this leaves giWelcomeFlag unchanged.
        Me.Dispose()
        frmMeasure.MdiParent = frmMain
        frmMeasure.Show()

    End Sub
    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        Me.Dispose()
        gsFormFlag = "frmReport"
        Call ShowForm()
    End Sub
    Private Sub lblReleaseMode_Click(sender As Object, e As EventArgs) Handles picIcon.Click
        Dim psw As String = Nothing
        Dim bMatch As Boolean = False
        Dim sDefValue As String = ""
        Dim iAttempts As Integer = 0

        ' A code is asked for only in release mode. Non-numeric input or a wrong number exits and
        ' keeps the mode; a match, or the mode already being off, sets it to False.
        If gbReleaseMode = True Then
            ' get password
            If Not Integer.TryParse(InputBox("Enter Admin Access Code", udtGlobal.ProgramTitle, ""), iAttempts) Then
                Exit Sub
            End If

            ' test password
            If iAttempts <> 1961 Then
                Exit Sub
            End If
        End If

        gbReleaseMode = False

    End Sub
#End Region

End Class
