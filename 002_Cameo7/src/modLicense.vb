''' <summary>
''' Decides at startup whether the program runs licensed or in evaluation mode, then opens the
''' matching first screen. StartProgram builds the result: it checks connectivity, and only when the
''' INI file exists does it read the license ID, refresh the status online if connected, and load
''' the license record; otherwise the result is False. StatusChanged can still force False, then
''' sets the retail flag, module access and title, shows the main form, and routes to the license
''' screen, first-run prompts, a backup reminder or an update offer. sMsg, iResponse and sFileName
''' are module-level scratch values that both routines reuse.
''' </summary>
Module modLicense
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim sFileName As String = ""

    '-------------------------------------------------------------------
    Friend Sub StartProgram()
        Dim bResult As Boolean = False
        Try
            'set flags
            gbReleaseMode = True
            ' Connectivity is recorded first because the status refresh here and the update check
            ' in StatusChanged both read gbInternetConnection.
            gbInternetConnection = IsConnectionAvailable()
            sFileName = gsSystemPath & "\" & GetINIFile()
            ' With no INI file nothing is read and bResult stays False, so StatusChanged routes to
            ' the license set-up screen.
            If System.IO.File.Exists(sFileName) = True Then
                Call GetLicenseID()
                ' The online refresh is skipped when offline, but the record is loaded either way.
                If gbInternetConnection = True Then Call GetCurrentLicenseStatus()
                bResult = LoadLicenseRecord()
            Else
                bResult = False
            End If
            'set program access
            Call StatusChanged(bResult)

        Catch ex As Exception
            ' An exception here skips StatusChanged, so no form is shown by this routine.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    '-------------------------------------------------------------------
    Sub StatusChanged(ByVal result As Boolean)
        Dim bOpenForms As Boolean = True
        Dim sURL As String = GetDownloadLink()

        ' This overrides the caller. For example, if LoadLicenseRecord returned True but LicenseID
        ' is 0, the program still runs in evaluation mode. Or evaluates both operands.
        If udtGlobal.LicenseID = 0 Or udtGlobal.LicensePW = "" Then
            result = False
        End If

        Try
            gbRetailMode = result
            udtModules.PDS = result

            'set screen title
            gsFormFlag = "frmWelcome"
            ' bOpenForms is always True, so the second Case matches retail mode.
            Select Case gbRetailMode
                Case Is = False
                    udtGlobal.ProgramTitle = "Cameo v7 Apparel Software System Evaluation"
                Case Is = bOpenForms
                    udtGlobal.ProgramTitle = "Cameo v7 Apparel Software System - " & udtGlobal.LastUpdate
            End Select

            'allow other forms to load properly
            frmMain.Show()

            'show startup form or forms
            If gbRetailMode = True Then
                'launch any instance forms
                If Not udtGlobal.LaunchInstance Then
                    ' The flag is set before UpdateGlobalSettings runs, so this first-run block is
                    ' guarded by it from then on.
                    udtGlobal.LaunchInstance = True
                    If IO.Directory.Exists("C:\Cameo 6.0") Then
                        sMsg = "If you are upgrading from Cameo v6, we strongly recommend that you review the article on Importing Data on the Articles tab on the Help Center screen."
                        iResponse = CustomBox(sMsg, 1)
                    End If
                    'update global settings
                    Call UpdateGlobalSettings()

                    'show set up welcome screen
                    sMsg = "To speed the learning Cameo process, make sure to view and print the Learning Cameo check list found on the Help Center home screen." & vbCrLf & vbCrLf
                    sMsg &= "Would you like to view the Introduction to Cameo video?"
                    iResponse = CustomBox(sMsg, 2)

                    'show video?
                    If iResponse = 2 And IO.File.Exists(gsSystemPath & "\Movies\StyleMgr\CameoIntro.mp4") = True Then
                        ' A response of 2 is taken as yes. The video opens only when the file is
                        ' present.
                        Process.Start(gsSystemPath & "\Movies\StyleMgr\CameoIntro.mp4")
                    End If

                    gsFormFlag = "frmWelcome"
                    Call ShowForm()
                Else
                    'prompt to backup system files and databases
                    If udtReminders.BackUp Then
                        ' Example: starting from 0, the count increments on ten starts, and the
                        ' prompt appears on the eleventh start, when the count equals 10, after
                        ' which it resets to 0.
                        If udtGlobal.BackUpCount = 10 Then
                            sMsg = "Cameo system files and databases need to be backed up."
                            iResponse = CustomBox(sMsg, 1)
                            Call ShowForm()
                            udtGlobal.BackUpCount = 0
                        Else
                            udtGlobal.BackUpCount += 1
                            Call ShowForm()
                        End If
                    Else
                        Call ShowForm()
                    End If

                    If gbInternetConnection Then
                        'check for program updates
                        If CheckForUpdate() And udtReminders.CheckUpdate Then
                            gbShowUpdate = True
                            sMsg = "There is an update for this program available.  Would you like to close this program and download this update?"
                            iResponse = CustomBox(sMsg, 2)

                            Select Case iResponse
                                Case Is = 2
                                    Try
                                        ' The End in Finally terminates the program whether or not
                                        ' the download link opened.
                                        Process.Start(sURL)
                                        If gbShowHelp Then frmHelp.Close()
                                        Call UpdateGlobalSettings()
                                    Catch ex As Exception
                                        Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
                                    Finally
                                        End
                                    End Try
                                Case Else
                                    gsFormFlag = "frmWelcome"
                                    Call ShowForm()
                            End Select
                        Else
                            gsFormFlag = "frmWelcome"
                            Call ShowForm()
                        End If
                    Else
                        gsFormFlag = "frmWelcome"
                        Call ShowForm()
                    End If
                End If
            Else
                'show set up welcome screen
                gsFormFlag = "frmLicense1"
                Call ShowForm()
            End If

            ' The splash form is disposed only after the startup screen has been chosen and shown.
            frmSplash.Dispose()

            'set tool level to display status bar
            frmMain.Cursor = Cursors.Default
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub



End Module
