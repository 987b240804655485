''' <summary>
''' After a save, this form offers the next step: print, go to the welcome form, exit the
''' application, or reopen the saved file in the editor on the PDS, front or back view. Each step
''' works through shared globals: handlers set udtGlobal fields and the style or form flags, dispose
''' both this form and frmSave, then hand the value in gsFormFlag to ShowForm. The three editor
''' buttons share one path rule, where the department picks the images folder unless demo mode
''' overrides it.
''' </summary>
Public Class frmSaveNext
    Dim iResponse As Integer = 0
    Dim sMsg As String = ""
    ''' <summary>
    ''' Set to True only while Load runs; the Finally block clears it even if skinning throws.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    Private Sub frmSaveNext_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Stores this form's name in the shared help flag.
            gsHelpFlag = Me.Name
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        Finally
            ' In Finally so the form stays on top even when the skin or flag step fails.
            Me.TopMost = True
            bIsLoading = False
        End Try
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Call HideForm()
        ' Must run before gsFormFlag is overwritten, so the form flag that was current on entry is
        ' kept as the previous one.
        gsPrevFormLoadedFlag = gsFormFlag
        ' Only the print style flag is left True of the three.
        gbPrintStyle = True
        gbSaveStyle = False
        gbOpenStyle = False
        Me.Dispose()
        frmSave.Dispose()
        gsFormFlag = "frmPrint"
        Call ShowForm(gsFormFlag)
    End Sub
 
    Private Sub btnHome_Click(sender As Object, e As EventArgs) Handles btnHome.Click
        ' Shown directly as an MDI child of frmMain; unlike the other buttons, gsFormFlag is not
        ' changed and ShowForm is not called.
        frmWelcome.MdiParent = frmMain
        frmWelcome.Show()
        Me.Dispose()
        frmSave.Dispose()
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Try
            ' Copies the main window state into settings before UpdateConfigSettings, so the saved
            ' config includes it.
            udtGlobal.WindowState = frmMain.WindowState
            If gbShowHelp Then frmHelp.Dispose()
            Call UpdateConfigSettings()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' No dialog here because the Finally block ends the program whether or not saving
            ' succeeded.
            Call GeneralErrorNoDialog(sProcName, ex)
        Finally
            End
        End Try
    End Sub
    Private Sub btnPE_Click(sender As Object, e As EventArgs) Handles btnPE.Click
        Try
            ' A BodyType other than these three leaves LastSavePath as it was.
            Select Case udtGlobal.BodyType
                Case enmDepartment.Womenswear
                    udtGlobal.LastSavePath = gsWImagesSavePath
                Case enmDepartment.Menswear
                    udtGlobal.LastSavePath = gsMImagesSavePath
                Case enmDepartment.Childrenswear
                    udtGlobal.LastSavePath = gsCImagesSavePath
            End Select
            ' Demo mode overrides the department choice: for Menswear with gbRetailMode False, the
            ' path becomes gsWImagesSavePath and the file "Demo_Skirt".
            Select Case gbRetailMode
                Case False
                    udtGlobal.LastSavePath = gsWImagesSavePath ' set to womenswear for the demo
                    udtGlobal.OpenFileName = "Demo_Skirt"
                Case True
                    udtGlobal.OpenFileName = gsSaveFileName
            End Select

            ' Exactly one of the three open flags is True, here the PDS view.
            udtGlobal.OpenPDS = True
            udtGlobal.OpenBack = False
            udtGlobal.OpenFront = False
            ' Both save forms are disposed before the editor is shown.
            Me.Dispose()
            frmSave.Dispose()
            gsFormFlag = "frmEditor"
            Call ShowForm(gsFormFlag)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same path and file logic as btnPE_Click, but only OpenFront is set True.
    ''' </summary>
    Private Sub btnFront_Click(sender As Object, e As EventArgs) Handles btnFront.Click
        Try
            Select Case udtGlobal.BodyType
                Case enmDepartment.Womenswear
                    udtGlobal.LastSavePath = gsWImagesSavePath
                Case enmDepartment.Menswear
                    udtGlobal.LastSavePath = gsMImagesSavePath
                Case enmDepartment.Childrenswear
                    udtGlobal.LastSavePath = gsCImagesSavePath

            End Select
            Select Case gbRetailMode
                Case False
                    udtGlobal.LastSavePath = gsWImagesSavePath ' set to womenswear for the demo
                    udtGlobal.OpenFileName = "Demo_Skirt"
                Case True
                    udtGlobal.OpenFileName = gsSaveFileName
            End Select
            udtGlobal.OpenFront = True
            udtGlobal.OpenBack = False
            udtGlobal.OpenPDS = False
            Me.Dispose()
            frmSave.Dispose()
            gsFormFlag = "frmEditor"
            Call ShowForm(gsFormFlag)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same path and file logic as btnPE_Click, but only OpenBack is set True.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Try
            Select Case udtGlobal.BodyType
                Case enmDepartment.Womenswear
                    udtGlobal.LastSavePath = gsWImagesSavePath
                Case enmDepartment.Menswear
                    udtGlobal.LastSavePath = gsMImagesSavePath
                Case enmDepartment.Childrenswear
                    udtGlobal.LastSavePath = gsCImagesSavePath
            End Select
            Select Case gbRetailMode
                Case False
                    udtGlobal.LastSavePath = gsWImagesSavePath ' set to womenswear for the demo
                    udtGlobal.OpenFileName = "Demo_Skirt"
                Case True
                    udtGlobal.OpenFileName = gsSaveFileName
            End Select
            udtGlobal.OpenBack = True
            udtGlobal.OpenFront = False
            udtGlobal.OpenPDS = False
            Me.Dispose()
            frmSave.Dispose()
            gsFormFlag = "frmEditor"
            Call ShowForm(gsFormFlag)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
End Class
