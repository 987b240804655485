' Main menu form that opens the program's other screens. Most buttons set the shared
' giWelcomeFlag, dispose this menu, then open the next form either as a modal dialog or as an MDI
' child of frmMain; the report button sets gsFormFlag and calls ShowForm instead. Load records
' this form's name in the global form and help flags and applies the saved skin, and every resize
' re-centres the main panel. Exit closes help if it is showing, saves settings and ends the
' process.
#Region " Imports "

Imports DevExpress.XtraEditors

#End Region

' ************************************************************************************************
' Class:            frmWelcome.vb
'
' Description:      Acts as the application’s main menu screen, launching all the other forms.
'
' ************************************************************************************************
Public Class frmWelcome

#Region " Private Member Variables "

    ''' <summary>
    ''' True only while the Load handler runs; the Finally block clears it even when loading fails.
    ''' </summary>
    Private bIsloading As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0

#End Region

#Region " Private Event Procedures "

    Private Sub frmWelcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The Load handler records this form's name in both global flags before applying the
            ' skin from udtGlobal.
            bIsloading = True

            ' tell background "forms" to Center on load
            gsFormFlag = MyBase.Name
            gsHelpFlag = MyBase.Name

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            bIsloading = False
        End Try
    End Sub 'frmWelcome_Load

    Private Sub frmWelcome_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        CenterMainPanel()
    End Sub

#End Region

#Region " Private Procedures "

    ''' <summary>
    ''' Each Resize event calls this to place panelMain in the middle of the form's outer size. If
    ''' the panel is bigger than the form, the offsets go negative and the panel shifts up or left.
    ''' </summary>
    Private Sub CenterMainPanel()
        Dim width As Integer = 0
        Dim height As Integer = 0

        width = Me.Width - panelMain.Width
        height = Me.Height - panelMain.Height

        ' "/" gives a Double that is rounded when stored back to Integer, so halves go to the even
        ' number: a 1000-wide form with a 601-wide panel gives 399 / 2 = 199.5, which becomes 200.
        width = width / 2
        height = height / 2

        panelMain.Location = New System.Drawing.Point(width, height)
    End Sub

#End Region

#Region " Private Event Procedures "

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmHelp.Show()
    End Sub '  btnHelp_Click

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Try
            ' Opens Explorer at gsSystemPath; a failure is logged without showing a dialog.
            Call System.Diagnostics.Process.Start("explorer.exe", gsSystemPath)
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' The Finally block's End runs even if closing help or UpdateSettings throws, so Exit
            ' always terminates the program.
            If gbShowHelp = True Then frmHelp.Close()

            'puts settings back for default
            UpdateSettings()
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            End
        End Try
    End Sub

    Private Sub btnSizeTables_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSizeTables.Click
        ' The method keeps running after Dispose, so frmGradeMethod opens only once this menu is
        ' gone, with this flag value set.
        giWelcomeFlag = 0
        Me.Dispose()

        'show main screen and pass flag to load a certain action
        frmGradeMethod.ShowDialog()
    End Sub

    Private Sub btnSizeRanges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSizeRanges.Click
        giWelcomeFlag = 3
        Me.Dispose()

        'show main screen and pass flag to load a certain action
        frmSizeRanges.MdiParent = frmMain
        frmSizeRanges.Show()
    End Sub

    Private Sub btnAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttach.Click
        giWelcomeFlag = 1
        Me.Dispose()

        'show main screen and pass flag to load a certain action
        frmGradeMethod.ShowDialog()
    End Sub

    Private Sub btnGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrade.Click
        giWelcomeFlag = 4
        Me.Dispose()

        'show main screen and pass flag to load a certain action
        frmGradeMethod.ShowDialog()
    End Sub

    ''' <summary>
    ''' This handler runs for both btnEdit and btnPrint, so both buttons set flag 5 and open the
    ''' same setup form.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, btnPrint.Click
        giWelcomeFlag = 5
        Me.Dispose()

        'show main screen and pass flag to load a certain action
        frmEditSetup.MdiParent = frmMain
        frmEditSetup.Show()
    End Sub

    Private Sub btnMeasurements_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasurements.Click
        Me.Dispose()

        'launches the Measurement Ranges Module
        frmMeasure.MdiParent = frmMain
        frmMeasure.Show()
    End Sub

    Private Sub btnReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReport.Click
        Me.Dispose()

        'launches the Report Editor Module
        gsFormFlag = "frmReport"
        Call ShowForm()
    End Sub

    Private Sub picIcon_Click(sender As Object, e As EventArgs) Handles picIcon.Click
        Dim sDevelAccess As String = Nothing
        Dim ValidLogin As Boolean = False
        Dim sPwd As String = ""
        Dim Done As Integer = 0

        ' In release mode, input that is not an integer leaves the handler at once, and only one
        ' numeric code clears gbReleaseMode. When release mode is already off, it stays off.
        If gbReleaseMode Then
            Dim sInput As String
            Done = 0
            sInput = InputBox("Enter Admin Access Code", udtGlobal.ProgramTitle)
            If Not Integer.TryParse(sInput, Done) Then Exit Sub
            Select Case Done
                Case 1961
                    gbReleaseMode = False
                Case Else
            End Select
        Else
            gbReleaseMode = False
        End If
    End Sub
#End Region

End Class
