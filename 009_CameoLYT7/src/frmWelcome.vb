''' <summary>
''' Start screen that sends the user to layout creation, layout editing, printing or the report
''' editor: each choice sets giWelcomeFlag or gsFormFlag, disposes this form and shows the target
''' form, with frmMain as MDI parent for the layout forms. It also keeps its main panel centred,
''' opens the system folder in Explorer, and on exit saves layout settings before ending the
''' program.
''' </summary>
Public Class frmWelcome
    Dim bIsloading As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0


#Region "Form Functions"
    Private Sub frmWelcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Stays True only while the skin is applied; the Finally clears it even when an error
            ' occurs.
            bIsloading = True
            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Catch ex As Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sName, ex)
        Finally
            bIsloading = False
        End Try
    End Sub

    Private Sub frmWelcome_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CenterMainPanel()

    End Sub

    Private Sub CenterMainPanel()
        Dim iXAxis As Integer = 0
        Dim iYAxis As Integer = 0

        iXAxis = Me.Width - panelMain.Width
        iYAxis = Me.Height - panelMain.Height

        ' The division is floating point and the result is rounded when stored back into the
        ' Integer, so a gap of 399 gives 199.5, which becomes 200. If the panel is larger than the
        ' form, the offset is negative.
        iXAxis = iXAxis / 2
        iYAxis = iYAxis / 2

        panelMain.Location = New Point(iXAxis, iYAxis)
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        frmHelp.Show()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Try
            Process.Start("explorer.exe", gsSystemPath)
        Catch ex As System.Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sName, ex)
        End Try
    End Sub


    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try
            If gbShowHelp = True Then
                frmHelp.Dispose()
            End If
            Settings.UpdateLayoutSettings()
        Catch ex As System.Exception
            Dim sName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sName, ex)
        Finally
            End
        End Try
    End Sub

#End Region

#Region "Start Functions"
    Private Sub btnCreate_Click(sender As Object, e As EventArgs) Handles btnCreate.Click
        giWelcomeFlag = 0 'Create markers flag
        Me.Dispose()
        frmLayoutSetup.MdiParent = frmMain
        frmLayoutSetup.Show()
    End Sub

    Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
        ' Edit and Print both open frmLayoutEdit, so this flag (1 or 2) is the only thing that
        ' tells that form which mode to use.
        giWelcomeFlag = 1 'Edit markers flag
        Me.Dispose()
        frmLayoutEdit.MdiParent = frmMain
        frmLayoutEdit.Show()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        giWelcomeFlag = 2 'Print markers flag
        Me.Dispose()
        frmLayoutEdit.MdiParent = frmMain
        frmLayoutEdit.Show()
    End Sub

    Private Sub btnEditor_Click(sender As Object, e As EventArgs) Handles btnEditor.Click
        Me.Dispose()
        gsFormFlag = "frmReport"
        ShowForm()
    End Sub

    Private Sub lblReleaseMode_Click(sender As Object, e As EventArgs)
        Dim sCode As String = Nothing
        Dim bQueryRS As Boolean = False
        Dim sSql As String = ""
        Dim iResponse As Integer = 0

        ' Release mode is cleared at once if it is already off; otherwise the typed code must
        ' match or the flag is left as it is.
        If gbReleaseMode = True Then
            iResponse = (InputBox("Enter Admin Access Code", udtGlobal.ProgramTitle))
            If iResponse <> 1961 Then
                Return
            End If
        End If

        gbReleaseMode = False
    End Sub

#End Region


End Class
