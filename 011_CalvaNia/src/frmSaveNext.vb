' Offers the next steps after a style is saved: keep editing, print, open the style in the
' catalog, launch the external pattern design program, go home, or quit. Each button sets or
' clears the shared global style flags and disposes both this dialog and the save form. Most
' buttons then put a form name in gsFormFlag and pass it to ShowForm, so the flags must be set
' before ShowForm runs. The pattern design and exit paths save settings, delete temporary files
' and end the whole application.
Imports System.Reflection
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports System.IO

Public Class frmSaveNext
#Region " Variables for this form "
    Private iResponse As Int32 = 0
    Private sMsg As String = ""
    Private bIsLoading As Boolean = False
#End Region

#Region " Form events "
    Private Sub frmSaveNext_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' bIsLoading is true only while Load runs, and the Finally block resets it even if
            ' skinning throws.
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsHelpFlag = Me.Name
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Set in Finally so the dialog stays above other windows even when an error was
            ' reported.
            Me.TopMost = True
            bIsLoading = False
        End Try

    End Sub
#End Region

#Region " Button functions "
    Private Sub btnSE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSE.Click
        gbSaveStyle = False
        Me.Dispose()
        frmSave.Dispose()
        ' Settings are saved before the next form's name is worked out and that form is shown.
        UpdateSettings()
        UpdateConfigSettings()
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        HideForm()
        ' The current form name is stored as the previous one before gsFormFlag is overwritten
        ' with frmPrint, so this order matters.
        gsPrevFormLoadedFlag = gsFormFlag
        gbPrintStyle = True
        gbSaveStyle = False
        gbOpenStyle = False
        Me.Dispose()
        frmSave.Dispose()
        gsFormFlag = "frmPrint"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnOpenStyle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenStyle.Click
        gbOpenStyle = True
        gbSaveStyle = False
        gbPrintStyle = False
        gbOpenWithStyle = True
        ' The style name is copied into the open-style global before the save form is disposed, so
        ' the catalog can use it.
        gsOpenStyleName = udtStyle.StyleName
        UnloadPrevFormLoaded()
        Me.Dispose()
        frmSave.Dispose()
        gsFormFlag = "frmCatalog"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnPE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPE.Click
        Dim blnContinue As Boolean = True
        Try
            gbSaveStyle = False
            udtGlobal.OpenPDS = True

            ' In retail mode the current style is opened, but only if the pattern program is not
            ' already running. Otherwise a fixed demo style name is used.
            Select Case gbRetailMode
                Case True
                    udtGlobal.OpenStyleName = udtStyle.StyleName
                    If CheckIfRunning("CameoPDS7") Then
                        sMsg = "The Pattern Design module is already open.  Close the Pattern Design module before trying to open this file."
                        CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                Case Else
                    udtGlobal.OpenStyleName = "Cameo_Demo_Bodice"
            End Select

            UpdateSettings()
            UpdateConfigSettings()


            ' If the executable is missing, nothing more happens and this dialog stays open, with
            ' OpenPDS already set to True.
            If File.Exists(gsSystemPath & "\CameoPDS7.exe") Then
                System.Diagnostics.Process.Start(gsSystemPath & "\CameoPDS7.exe")
                ' The End in Finally shuts the application down after launch even if cleanup
                ' throws. Cleanup errors are logged without showing a dialog.
                Try
                    If gbShowHelp Then frmHelp.Close()
                    UpdateSettings()
                    UpdateConfigSettings()
                    KillTempFiles()
                Catch ex As Exception
                    Dim sProcName As String = MethodBase.GetCurrentMethod().Name
                    GeneralErrorNoDialog(sProcName, ex)
                Finally
                    End
                End Try

            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    Private Sub btnHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.Click
        ' Welcome is opened as a child of the main window before this dialog and the save form are
        ' disposed.
        frmWelcome.MdiParent = frmMain
        frmWelcome.Show()
        Me.Dispose()
        frmSave.Dispose()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' This is the same shutdown as the pattern-launch path: save settings, delete temporary
        ' files, then always end.
        Try
            If gbShowHelp Then frmHelp.Close()
            UpdateSettings()
            UpdateConfigSettings()
            KillTempFiles()
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            End
        End Try
    End Sub

#End Region
End Class
