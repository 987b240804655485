''' <summary>
''' Starts the program once the license state is known. StartProgram loads the local license record
''' when its database file exists. StatusChanged sets retail mode and the window title, then opens
''' the main and welcome forms and disposes the splash.
''' </summary>
Module modLicense
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sPassword As String = ""
    Private sFileName As String = ""
    Friend Sub StartProgram()
        Dim bRetVal As Boolean = False

        Try
            gbReleaseMode = True
            gbInternetConnection = IsConnectionAvailable()

            sFileName = gsSystemPath & "\" & GetINIFile()
            If System.IO.File.Exists(sFileName) Then
                bRetVal = LoadLicenseRecord()
            Else
                bRetVal = False
            End If
            StatusChanged(bRetVal)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Sub StatusChanged(ByVal result As Boolean)
        ' Requires both a nonzero LicenseID and a password, stricter than LoadLicenseRecord's
        ' early exit.
        If (udtGlobal.LicenseID = 0) Or (udtGlobal.LicensePW = "") Then result = False

        Try
            gbRetailMode = result

            ' The full title also needs the PDS module flag; otherwise the evaluation title is
            ' used.
            If gbRetailMode And udtModules.PDS Then
                udtGlobal.ProgramTitle = "Cameo© v7 Apparel Software System - Marker Layout"
            Else
                udtGlobal.ProgramTitle = "Cameo© v7 Apparel Software System - Marker Layout Evaluation"
            End If

            frmMain.Show()

            gsFormFlag = "frmWelcome"
            ShowForm()
            frmSplash.Dispose()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
