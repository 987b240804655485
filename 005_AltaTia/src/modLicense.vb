Module modLicense
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private sPassword As String = ""
    Private sFileName As String = ""
    ''' <summary>
    ''' A missing licence file means evaluation mode rather than an error. StatusChanged runs in
    ''' both cases.
    ''' </summary>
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

            ' The home screen opens in the main window whatever the licence status.
            ShowForm("frmWelcome")
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Sub StatusChanged(ByVal result As Boolean)
        ' A licence ID of 0 or an empty password forces evaluation, whatever LoadLicenseRecord
        ' returned.
        If (udtGlobal.LicenseID = 0) Or (udtGlobal.LicensePW = "") Then result = False

        Try
            gbRetailMode = result

            ' The full title needs both a valid licence and the VELROVEX module flag.
            If Not (gbRetailMode And udtModules.VELROVEX) Then
                udtGlobal.ProgramTitle = udtGlobal.ProgramTitle & " Evaluation"
            End If

            ' The starting chart, as the siblings choose it: the saved one, or the children's sample
            ' chart in evaluation or when the saved name is empty or has no record.
            udtMeas.ChartType = 1
            If udtGlobal.WomensChartName <> "" Then
                udtMeas.ChartName = udtGlobal.WomensChartName
            End If
            If gbRetailMode = False Or udtGlobal.WomensChartName = "" Or CheckforMeasurementRecord() = False Then
                udtGlobal.WomensChartName = "Cameo_Sample_Client_Child"
                udtMeas.ChartName = udtGlobal.WomensChartName
            End If
            LoadMeasurementChart()
            frmMain.sbChartName.Caption = "Chart: " & udtMeas.ChartName
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
