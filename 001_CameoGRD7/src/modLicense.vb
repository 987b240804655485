' Starts the program from the license state. StartProgram reads the license record only when the
' settings file exists in the system folder. StatusChanged then turns that outcome into retail or
' evaluation mode, sets the window title and opens the welcome form.
Imports System.IO
Imports System.Reflection

Module modLicense
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sPassword As String = ""
    Private sFileName As String = ""
    Friend Sub StartProgram()
        Dim bResult As Boolean = False
        Try
            gbReleaseMode = True
            gbInternetConnection = IsConnectionAvailable()
            sFileName = gsSystemPath + "\" + GetINIFile()
            If File.Exists(sFileName) Then
                bResult = LoadLicenseRecord()
            Else
                bResult = False
            End If

            StatusChanged(bResult)
        Catch ex As Exception
            Dim currentMethod As MethodBase = MethodInfo.GetCurrentMethod()
            GeneralError(currentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' A missing license ID or password forces evaluation mode even when the record checked out,
    ''' and the full title also needs the GRD module.
    ''' </summary>
    Public Sub StatusChanged(result As Boolean)

        If udtGlobal.LicenseID = 0 Or udtGlobal.LicensePW = "" Then
            result = False
        End If

        Try
            gbRetailMode = result
            If gbRetailMode And udtModules.GRD Then
                udtGlobal.ProgramTitle = "Cameo© v7 Apparel Software System - Grading"
            Else
                udtGlobal.ProgramTitle = "Cameo© v7 Apparel Software System - Grading Evaluation"
            End If

            ' The main form is shown before the splash screen is disposed, and gsFormFlag is set
            ' before ShowForm is called.
            frmMain.Show()
            gsFormFlag = "frmWelcome"
            ShowForm()
            frmSplash.Dispose()
        Catch ex As Exception
            Dim currentMethod As MethodBase = MethodInfo.GetCurrentMethod()
            GeneralError(currentMethod.Name, ex)
        End Try
    End Sub
End Module
