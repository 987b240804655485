' Decides at startup whether the program runs licensed or as an evaluation, then opens the main
' window with a measurement chart. StartProgram checks that the license file exists, has
' LoadLicenseRecord validate it and passes the outcome to StatusChanged, which sets the mode,
' title and chart. Exceptions are reported through GeneralError rather than rethrown.
Option Strict Off
Option Explicit On

Imports System.IO
Imports com.softwarekey.Client.Compatibility
Imports DevExpress.XtraEditors.Controls
Imports PLUSManaged
Module modLicense
    
    Private sMsg As String = "" 'Error Message from function calls
    Private iResponse As Integer = 0 'Message box response flag
    Private sPassword As String = ""
    Private sFileName As String = ""
    
    Friend Sub StartProgram()
        Dim bResult As Boolean = False
        
        Try
            gbReleaseMode = True 'turn on vb error traps
            ' LoadLicenseRecord builds its connection from the same name under gsSystemPath; a
            ' missing file goes straight to evaluation mode without opening the database.
            sFileName = gsSystemPath & "\" & GetINIFile()
            If File.Exists(sFileName) Then
                bResult = LoadLicenseRecord()
            Else
                bResult = False
            End If
            
            ' Runs whether or not validation passed, so the main window always opens; only the
            ' mode and chart differ.
            StatusChanged(bResult)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    

    Sub StatusChanged(result As Boolean)

        ' An empty license identity counts as unlicensed even if validation returned True; result
        ' is ByVal, so the caller's value is unchanged.
        If udtGlobal.LicenseID = 0 Or udtGlobal.LicensePW = "" Then
            result = False
        End If

        Try
            ' Retail mode needs both a validated license and the PDS flag; a valid license without
            ' PDS still gets the evaluation title and sample charts.
            gbRetailMode = result AndAlso udtModules.PDS
            If gbRetailMode = True Then
                udtGlobal.ProgramTitle = "Cameo© v7 Apparel Software System - Fit Garments"
            Else
                udtGlobal.ProgramTitle = "Cameo© v7 Apparel Software System - Fit Garments Evaluation"
            End If

            frmMain.Show()
            gsFormFlag = "frmWelcome"
            ShowForm()

            udtMeas.ChartType = 1
            ' Each branch first restores the saved chart name, then falls back to the sample chart
            ' and overwrites the saved name when not in retail mode, when no name is saved, or
            ' when CheckforMeasurementRecord returns False. VB's Or does not short-circuit, so
            ' that check always runs. A BodyType other than 0, 1 or 2 leaves ChartName unchanged.
            Select Case udtGlobal.BodyType
                Case 0 'women
                    If udtGlobal.WomensChartName <> "" Then
                        udtMeas.ChartName = udtGlobal.WomensChartName
                    End If
                    If gbRetailMode = False Or udtGlobal.WomensChartName = "" Or CheckforMeasurementRecord() = False Then
                        udtGlobal.WomensChartName = "Cameo_Sample_Client_Women"
                        udtMeas.ChartName = udtGlobal.WomensChartName
                    End If
                    
                Case 1 'men
                    If udtGlobal.MensChartName <> "" Then
                        udtMeas.ChartName = udtGlobal.MensChartName
                    End If
                    If gbRetailMode = False Or udtGlobal.MensChartName = "" Or CheckforMeasurementRecord() = False Then
                        udtGlobal.MensChartName = "Cameo_Sample_Client_Men"
                        udtMeas.ChartName = udtGlobal.MensChartName
                    End If
                    
                Case 2 'children
                    If udtGlobal.ChildsChartName <> "" Then
                        udtMeas.ChartName = udtGlobal.ChildsChartName
                    End If
                    If gbRetailMode = False Or udtGlobal.ChildsChartName = "" Or CheckforMeasurementRecord() = False Then
                        udtGlobal.ChildsChartName = "Cameo_Sample_Client_Child"
                        udtMeas.ChartName = udtGlobal.ChildsChartName
                    End If
                    
            End Select
                        
            LoadMeasurementChart()
            frmMain.sbChartName.Caption = "Chart: " & udtMeas.ChartName
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    
End Module
