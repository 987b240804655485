''' <summary>
''' Serves as a start screen that sets shared globals on load, keeps its main panel centered and
''' sends the user to other forms. Body-type buttons store their Tag in udtGlobal.BodyType, which
''' picks one of three designer forms. Before that, the current gsFormFlag is saved as
''' gsPrevFormLoadedFlag and then UnloadPrevFormLoaded runs. Exit saves config, then always ends the
''' application.
''' </summary>
Public Class frmWelcome

    Private bIsloading As Boolean = False 'flag used to indicate form is loading
    Private sMsg As String = ""
    Private iResponse As Integer = 0


    Private Sub frmWelcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            bIsloading = True 'set loading flag

            ' Marks this form as current; later navigation copies gsFormFlag into
            ' gsPrevFormLoadedFlag.
            gsFormFlag = Name
            gsHelpFlag = Name

            giGarmentType = 2

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gbHideForm = False

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            ' Runs even if loading throws, so the flags never stay set.
            gbLoadStyle = False
            bIsloading = False 'clear loading flag
        End Try
    End Sub

    Private Sub frmWelcome_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CenterMainPanel()
    End Sub

    Private Sub CenterMainPanel()
        Dim Left As Integer = 0
        Dim Top As Integer = 0

        ' With a form width of 1001 and a panel width of 600, Left is 401; halving it gives 200.5,
        ' which rounds to 200 when stored in the Integer.
        Left = Me.Width - Me.panelMain.Width
        Top = Me.Height - Me.panelMain.Height
        Left = Left / 2
        Top = Top / 2

        panelMain.Location = New Point(Left, Top)
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        frmHelp.Show()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Try
            Process.Start("explorer.exe", gsSystemPath)
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub


    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try
            If gbShowHelp Then
                frmHelp.Dispose()
            End If

            ' End in Finally terminates the program even if saving settings throws.
            UpdateConfigSettings()

        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            End
        End Try
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs)

        gsPrevFormLoadedFlag = gsFormFlag

        UnloadPrevFormLoaded()

        gsFormFlag = "frmSettings"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnEditor_Click(sender As Object, e As EventArgs) Handles btnEditor.Click
        Try


            udtGlobal.OpenPDS = False 'fix so it does not try to open designer

            ' Saves config before this form is disposed and the editor opens.
            UpdateConfigSettings()

            Me.Dispose()

            gsFormFlag = "frmEditor"
            ShowForm(gsFormFlag)
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub mnuBodyType_Click(sender As Object, e As EventArgs) Handles btnMen.Click, btnWomen.Click, btnChildren.Click

        ' The sender must be a SimpleButton whose Tag converts to an integer, or this line throws.
        udtGlobal.BodyType = CInt(CType(sender, DevExpress.XtraEditors.SimpleButton).Tag)


        gsPrevFormLoadedFlag = gsFormFlag

        UnloadPrevFormLoaded()

        ' A BodyType other than 0, 1 or 2 opens no form, and the previous form has already been
        ' unloaded.
        Select Case udtGlobal.BodyType
            Case 0
                ShowForm("frmWDesigner")
            Case 1
                ShowForm("frmMDesigner")
            Case 2
                ShowForm("frmCDesigner")
        End Select

    End Sub

    Private Sub btnSettings_Click_1(sender As Object, e As EventArgs) Handles btnSettings.Click

        Me.Dispose()
        ' Reopens settings inside frmMain's MDI area after this form is disposed.
        frmSettings.MdiParent = frmMain
        frmSettings.Show()

    End Sub
End Class
