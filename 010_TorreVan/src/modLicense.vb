' Decides at startup whether the program runs licensed or as an evaluation, then opens the main
' window. StartProgram checks the license only when its file exists, and StatusChanged turns that
' result into retail mode, the title and the first forms.
Option Explicit On
Imports System.IO


Module modLicense

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim sPassword As String = ""
    Dim sFileName As String = ""

    Friend Sub StartProgram()

        Dim bLicenseValidated As Boolean = False

        Try

            gbReleaseMode = True

            gbInternetConnection = IsConnectionAvailable()

            ' The license database sits in the system folder under the name from GetINIFile, the
            ' same path LoadLicenseRecord opens.
            sFileName = (gsSystemPath & "\" & GetINIFile)

            If System.IO.File.Exists(sFileName) Then
                bLicenseValidated = LoadLicenseRecord()
            Else
                bLicenseValidated = False
            End If

            StatusChanged(bLicenseValidated)

        Catch ex As Exception

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(methodName, ex)

        End Try

    End Sub

    Sub StatusChanged(ByVal result As Boolean)

        ' A missing license ID or password overrides a passed True, so such a run is treated as
        ' unlicensed.
        If (udtGlobal.LicenseID = 0 Or udtGlobal.LicensePW = "") Then result = False

        Try

            gbRetailMode = result

            ' The full title needs both a valid license and the MTF module flag loaded from the
            ' license row.
            If gbRetailMode = True And udtModules.MTF = True Then
                udtGlobal.ProgramTitle = "Cameo© v7 Apparel Software System - Made To Fit"
            Else
                udtGlobal.ProgramTitle = "Cameo© v7 Apparel Software System - Made To Fit Evaluation"
            End If

            ' The main form is shown before the splash is disposed.
            frmMain.Show()
            gsFormFlag = "frmWelcome"
            ShowForm()
            frmSplash.Dispose()

        Catch ex As Exception

            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(methodName, ex)

        End Try

    End Sub

End Module
