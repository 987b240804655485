' Migrates data from a previous install into the current system path. BeginUpgrade runs the steps
' in a fixed order: back up the old Databases folder, upgrade each SQL CE file in that backup,
' load settings, clients, charts, styles, schedules, photos, layouts, library styles and defaults
' from the backup through the loaders, and finally copy style, pattern and selected database files
' into the system path. Every step rebuilds the shared sSourceDB before using it. Sources from v5
' are opened without a password, and the others use sPassword, which is filled only when gbCameo6
' is set.
Imports System.IO
Imports System.Data.SqlServerCe
Module modUpgrade
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Holds the password for the v6 databases. It stays empty unless BeginUpgrade fetched it
    ''' through GetV6Codes, and in that case the password-bearing connection strings carry an empty
    ''' password.
    ''' </summary>
    Private sPassword As String = ""
    Private iTriggerCode As Integer = 0
    ''' <summary>
    ''' Holds the connection string of the database currently being read or upgraded. Each step
    ''' overwrites it, and UpgradeDB puts it in its error reports.
    ''' </summary>
    Private sSourceDB As String = ""


    Friend Sub BeginUpgrade()
        ' A failing call is skipped and the next one runs, so the sequence always reaches the
        ' completion message, even if some data was never loaded.
        On Error Resume Next
        
        frmUpgrade.ProgressBar1.Properties.Step = 1
        frmUpgrade.ProgressBar1.Properties.PercentView = True
        frmUpgrade.ProgressBar1.Properties.Maximum = 5
        frmUpgrade.ProgressBar1.Properties.Minimum = 0
     
        ' The password has to be fetched before any step builds a v6 connection string.
        If gbCameo6 = True Then
            GetV6Codes(sPassword, iTriggerCode)
        End If
        
        ' The backup must come first, because it sets gsNewDBPath, which every later step uses to
        ' find the databases.
        BackupDatabases()
        ' The files are upgraded before any loader opens them, so the loaders read them in the
        ' current engine format.
        UpgradeDB()
        UpgradeSettings()
        frmUpgrade.ProgressBar1.PerformStep()
        frmUpgrade.ProgressBar1.Update()
        UpgradeClients()              
        frmUpgrade.ProgressBar1.PerformStep()
        frmUpgrade.ProgressBar1.Update()
        UpgradeCharts()
        frmUpgrade.ProgressBar1.PerformStep()
        frmUpgrade.ProgressBar1.Update()
        UpgradeStyles()
        UpgradeStyleSchedules()
        frmUpgrade.ProgressBar1.PerformStep()
        frmUpgrade.ProgressBar1.Update()
        If gbCameo6 = True Then
            UpgradeStylePhotos()
            UpgradeChartsPhotos()
            frmUpgrade.ProgressBar1.PerformStep()
            frmUpgrade.ProgressBar1.Update()
        End If
        UpgradeLayouts()

        frmUpgrade.ProgressBar1.PerformStep()
        frmUpgrade.ProgressBar1.Update()
        ' An install flagged as v5 reads the per-body-type chart databases. Any other install
        ' takes the CameoLibStyles.sdf path.
        If gbCameo5 = True Then
            UpgradeLibStylesFromV5()
        Else
            UpgradeLibStylesFromV6()
        End If
        UpdateDefaults()
        
        frmUpgrade.ProgressBar1.PerformStep()
        frmUpgrade.ProgressBar1.Update()
        ' The copy runs after UpgradeDB, so the grading file it copies already carries its new
        ' password.
        CopyAllFiles()
        frmUpgrade.ProgressBar1.PerformStep()
        frmUpgrade.ProgressBar1.Update()
        sMsg = "The upgrade to Cameo v7 has been completed.  Please launch Cameo and check your data for accuracy."
        iResponse = CustomBox(sMsg, 1)
        frmUpgrade.ProgressBar1.Visible = False
        ' The flag is set in memory and then persisted by UpdateGlobalSettings.
        udtGlobal.Upgraded = True
        UpdateGlobalSettings()
    End Sub
    
    ''' <summary>
    ''' Copies the previous install's Databases folder to BackUp\Databases under the system path.
    ''' Later steps upgrade and read that copy, so the previous install's files are not modified. The
    ''' BackUp folder is made when it does not exist.
    ''' </summary>
    Friend Sub BackupDatabases()
        'backup databases first
        Dim sFolder As String = ""
        Dim sTargetFolder As String = ""
        Try
            sTargetFolder = gsCameoPrevPath & "\Databases\"
            sFolder = gsSystemPath & "\BackUp\"
            If Not Directory.Exists(sFolder) Then Directory.CreateDirectory(sFolder)

            If Directory.Exists(sFolder) Then
                ' CreateDirectory returns the existing folder if it is already there. The source
                ' folder's own name is appended, so the copy lands in BackUp\Databases.
                Dim targetFolder As DirectoryInfo = Directory.CreateDirectory(sFolder & "\" & New DirectoryInfo(sTargetFolder).Name)
                If Directory.Exists(sTargetFolder) Then CopyFilesAndFolders(New DirectoryInfo(sTargetFolder), targetFolder)
            End If
            ' This is set even when no Databases folder was found, so later steps still look in
            ' BackUp\Databases and skip the files that are missing.
            gsNewDBPath = gsSystemPath & "\BackUp"
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    
    ''' <summary>
    ''' Each database gets its own Try block, so one failure does not skip the rest. Missing files
    ''' are passed over. Styles, Grading, MTF and LibStyles open with sPassword, and the other four
    ''' open without a password. Passing the source connection string as the destination upgrades
    ''' each file where it is.
    ''' </summary>
    Private Sub UpgradeDB()
        Try
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf;Password=" & sPassword & ";"
            If File.Exists(gsNewDBPath & "\Databases\CameoStyles.sdf") Then
                Using engine As New SqlCeEngine(sSourceDB)
                    engine.Upgrade(sSourceDB)
                End Using
            End If
        Catch ex As Exception
            ' The connection string is put in front of the procedure name so the log shows which
            ' database failed.
            Dim sProcName As String = sSourceDB & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
        Try
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoGrading.sdf;Password=" & sPassword & ";"
            If File.Exists(gsNewDBPath & "\Databases\CameoGrading.sdf") Then
                Using engine As New SqlCeEngine(sSourceDB)
                    engine.Upgrade(sSourceDB)
                End Using
            End If
        Catch ex As Exception
            Dim sProcName As String = sSourceDB & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
        Try
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoMaterials.sdf;"
            If File.Exists(gsNewDBPath & "\Databases\CameoMaterials.sdf") Then
                Using engine As New SqlCeEngine(sSourceDB)
                    engine.Upgrade(sSourceDB)
                End Using
            End If
        Catch ex As Exception
            Dim sProcName As String = sSourceDB & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
        Try
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoMTF.sdf;Password=" & sPassword & ";"
            If File.Exists(gsNewDBPath & "\Databases\CameoMTF.sdf") Then
                Using engine As New SqlCeEngine(sSourceDB)
                    engine.Upgrade(sSourceDB)
                End Using
            End If
        Catch ex As Exception
            Dim sProcName As String = sSourceDB & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
        Try
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoPhotos.sdf;"
            If File.Exists(gsNewDBPath & "\Databases\CameoPhotos.sdf") Then
                Using engine As New SqlCeEngine(sSourceDB)
                    engine.Upgrade(sSourceDB)
                End Using
            End If
        Catch ex As Exception
            Dim sProcName As String = sSourceDB & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
        Try
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoSpecs.sdf;"
            If File.Exists(gsNewDBPath & "\Databases\CameoSpecs.sdf") Then
                Using engine As New SqlCeEngine(sSourceDB)
                    engine.Upgrade(sSourceDB)
                End Using
            End If
        Catch ex As Exception
            Dim sProcName As String = sSourceDB & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
        Try
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoSpecTemplates.sdf;"
            If File.Exists(gsNewDBPath & "\Databases\CameoSpecTemplates.sdf") Then
                Using engine As New SqlCeEngine(sSourceDB)
                    engine.Upgrade(sSourceDB)
                End Using
            End If
        Catch ex As Exception
            Dim sProcName As String = sSourceDB & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
        Try
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoLibStyles.sdf;Password=" & sPassword & ";"
            If File.Exists(gsNewDBPath & "\Databases\CameoLibStyles.sdf") Then
                Using engine As New SqlCeEngine(sSourceDB)
                    engine.Upgrade(sSourceDB)
                End Using
            End If
        Catch ex As Exception
            Dim sProcName As String = sSourceDB & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
        
        ' After the upgrade, the grading database is compacted twice. The first compaction is in
        ' place under its existing password. The second rewrites the same file under a different
        ' password, which CopyAllFiles then carries into the system path. If this block fails, the
        ' file keeps the old password.
        Try
            Dim oldPWD As String = "<OLD_GRADING_DB_PASSWORD>"
            Dim newPWD As String = "<NEW_GRADING_DB_PASSWORD>"
            
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoGrading.sdf;Password=" & oldPWD & ";"
            If File.Exists(gsNewDBPath & "\Databases\CameoGrading.sdf") Then
                Using engine As New SqlCeEngine(sSourceDB)
                    engine.Compact(Nothing)
                    ' An empty Data Source makes Compact rewrite the source file itself, and the
                    ' Password setting gives the result the new password.
                    engine.Compact("Data Source=; Password=" & newPWD)
                End Using
            End If
        Catch ex As Exception
            Dim sProcName As String = sSourceDB & " " & System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    
    ''' <summary>
    ''' The v5 chart databases are opened without a password. VELROVEX is the only body type with no
    ''' second settings load.
    ''' </summary>
    Friend Sub UpgradeLibStylesFromV5()

        Dim sPath As String = ""
        ' Each body type has its own chart database, and every loader for that body type gets the
        ' same connection string.
        sPath = "Data Source=" & gsNewDBPath & "\Databases\CameoVELROVEXCharts.sdf"
        LoadVELROVEXStyleRecord(sPath)
        
        LoadVELROVEXStyleSettings(sPath)
        LoadVELROVEXStyleText(sPath)

        sPath = "Data Source=" & gsNewDBPath & "\Databases\CameoCYVERACharts.sdf"
        LoadCYVERAStyleRecord(sPath)
        LoadCYVERAStyleSettings(sPath)
        LoadCYVERAStyleSettings2(sPath)
        LoadCYVERAStyleText(sPath)

        sPath = "Data Source=" & gsNewDBPath & "\Databases\CameoVELSANIACharts.sdf"
        LoadVELSANIAStyleRecord(sPath)
        LoadVELSANIAStyleSettings(sPath)
        LoadVELSANIAStyleSettings2(sPath)
        LoadVELSANIAStyleText(sPath)

        sPath = "Data Source=" & gsNewDBPath & "\Databases\CameoFENTEVEXCharts.sdf"
        LoadFENTEVEXStyleRecord(sPath)
        LoadFENTEVEXStyleSettings(sPath)
        LoadFENTEVEXStyleSettings2(sPath)
        LoadFENTEVEXStyleText(sPath)

        sPath = "Data Source=" & gsNewDBPath & "\Databases\CameoBLBCharts.sdf"
        LoadBLBStyleRecord(sPath)
        LoadBLBStyleSettings(sPath)
        LoadBLBStyleSettings2(sPath)
        LoadBLBStyleText(sPath)
    End Sub

    ''' <summary>
    ''' All v6 library loaders share one password-protected connection string. LoadV6LibStyleText
    ''' runs both before and after LoadV6LibStyleSettings2.
    ''' </summary>
    Friend Sub UpgradeLibStylesFromV6()
        Dim sPath As String = ""
        sPath = "Data Source=" & gsNewDBPath & "\Databases\CameoLibStyles.sdf;Password=" & sPassword & ";"
        LoadV6StyleRecord(sPath)
        LoadV6LibStyleSettings(sPath)
        LoadV6LibStyleText(sPath)
        LoadV6LibStyleSettings2(sPath)
        LoadV6LibStyleText(sPath)
    End Sub


    ''' <summary>
    ''' On Error Resume Next lets the remaining loaders run when one fails.
    ''' </summary>
    Friend Sub UpgradeSettings()
        On Error Resume Next
        ' The v5 styles database is opened without a password, and any other install uses
        ' sPassword.
        If gbCameo5 = True Then
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf"
        Else
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf;Password=" & sPassword & ";"
        End If
        
        LoadCompanyInfo(sSourceDB)
        LoadGarmentTypes(sSourceDB)
        LoadSeasons(sSourceDB)
        LoadConfigSettings(sSourceDB)
        LoadMTFSettings(sSourceDB)
        LoadPDSSettings(sSourceDB)
        LoadReportDataSettings(sSourceDB)

    End Sub
    
    ''' <summary>
    ''' Fit and design defaults are read only for v6 installs. For other installs this does nothing.
    ''' </summary>
    Friend Sub UpdateDefaults()
        If gbCameo6 = True Then
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoLibStyles.sdf;Password=" & sPassword & ";"
            LoadFitDefaultsRecord(sSourceDB)
            LoadDesignDefaultsRecord(sSourceDB)
        End If
    End Sub
    
    ''' <summary>
    ''' Same connection string rule as UpgradeSettings: no password for v5, and sPassword otherwise.
    ''' </summary>
    Friend Sub UpgradeClients()
        If gbCameo5 = True Then
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf"
        Else
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf;Password=" & sPassword & ";"
        End If
        LoadClients(sSourceDB)
    End Sub
    ''' <summary>
    ''' Loads the measurement charts and then the optional measurement chart from the same styles
    ''' database.
    ''' </summary>
    Friend Sub UpgradeCharts()
        If gbCameo5 = True Then
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf"
        Else
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf;Password=" & sPassword & ";"
        End If
        LoadMeasurementCharts(sSourceDB)
        LoadOptionalMeasurementChart(sSourceDB)
    End Sub
    Friend Sub UpgradeLayouts()
        If gbCameo5 = True Then
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf"
        Else
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf;Password=" & sPassword & ";"
        End If
        LoadLayouts(sSourceDB)
        LoadLayoutSettings(sSourceDB)
    End Sub
    Friend Sub UpgradeStylePhotos()
        ' This repeats the check made in BeginUpgrade, so a direct call on a non-v6 install does
        ' nothing.
        If gbCameo6 = True Then
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoLibStyles.sdf;Password=" & sPassword & ";"
            StylePhotosUpdate(sSourceDB)
        End If
    End Sub
    Friend Sub UpgradeChartsPhotos()
        If gbCameo6 = True Then
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf;Password=" & sPassword & ";"
            ChartsPhotosUpdate(sSourceDB)
        End If
    End Sub
    ''' <summary>
    ''' Styles load first, then their patterns and darts, all from the same styles database.
    ''' </summary>
    Friend Sub UpgradeStyles()
        If gbCameo5 = True Then
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf"
        Else
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf;Password=" & sPassword & ";"
        End If
        LoadStyles(sSourceDB)
        LoadStylesPatterns(sSourceDB)
        LoadStylesDarts(sSourceDB)
    End Sub
    ''' <summary>
    ''' In BeginUpgrade this runs right after UpgradeStyles, from the same database.
    ''' </summary>
    Friend Sub UpgradeStyleSchedules()
        If gbCameo5 = True Then
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf"
        Else
            sSourceDB = "Data Source=" & gsNewDBPath & "\Databases\CameoStyles.sdf;Password=" & sPassword & ";"
        End If
        
        LoadDates(sSourceDB)
    End Sub

    Friend Sub CopyAllFiles()
        Try
        gsOldFilePath = gsCameoPrevPath & "\Styles\"
        gsNewFilePath = gsSystemPath & "\Styles\"
        ' The whole Styles tree is copied, including Images\TechDrawings, which is also copied
        ' separately below. CopyDirectory with True overwrites any files already at the target.
        If System.IO.Directory.Exists(gsOldFilePath) Then My.Computer.FileSystem.CopyDirectory(gsOldFilePath, gsNewFilePath, True)
        
        gsOldFilePath = gsCameoPrevPath & "\Patterns\"
        gsNewFilePath = gsSystemPath & "\Patterns\"
        If System.IO.Directory.Exists(gsOldFilePath) Then My.Computer.FileSystem.CopyDirectory(gsOldFilePath, gsNewFilePath, True)
        
        ' Tech drawings move from Styles\Images into their own top-level folder, and Summaries
        ' below moves under Styles.
        gsOldFilePath = gsCameoPrevPath & "\Styles\Images\TechDrawings\"
        gsNewFilePath = gsSystemPath & "\TechDrawings\"
        If System.IO.Directory.Exists(gsOldFilePath) Then My.Computer.FileSystem.CopyDirectory(gsOldFilePath, gsNewFilePath, True)

        gsOldFilePath = gsCameoPrevPath & "\Summaries\"
        gsNewFilePath = gsSystemPath & "\Styles\Summaries\"
        If System.IO.Directory.Exists(gsOldFilePath) Then My.Computer.FileSystem.CopyDirectory(gsOldFilePath, gsNewFilePath, True)

        ' The database files are copied from the upgraded copies in BackUp, not from the previous
        ' install.
        gsOldFilePath = gsNewDBPath & "\Databases\CameoGrading.sdf"
        gsNewFilePath = gsSystemPath & "\Databases\CameoGrading.sdf"
        If System.IO.File.Exists(gsOldFilePath) Then My.Computer.FileSystem.CopyFile(gsOldFilePath, gsNewFilePath, True)

        gsOldFilePath = gsNewDBPath & "\Databases\CameoMaterials.sdf"
        gsNewFilePath = gsSystemPath & "\Databases\CameoMaterials.sdf"
        If System.IO.File.Exists(gsOldFilePath) Then My.Computer.FileSystem.CopyFile(gsOldFilePath, gsNewFilePath, True)

        gsOldFilePath = gsNewDBPath & "\Databases\CameoSpecs.sdf"
        gsNewFilePath = gsSystemPath & "\Databases\CameoSpecs.sdf"
        If System.IO.File.Exists(gsOldFilePath) Then My.Computer.FileSystem.CopyFile(gsOldFilePath, gsNewFilePath, True)

        gsOldFilePath = gsNewDBPath & "\Databases\CameoSpecTemplates.sdf"
        gsNewFilePath = gsSystemPath & "\Databases\CameoSpecTemplates.sdf"
        If System.IO.File.Exists(gsOldFilePath) Then My.Computer.FileSystem.CopyFile(gsOldFilePath, gsNewFilePath, True)


        Catch ex As Exception
            ' All copies share one Try block, so the first failure stops the remaining copies and
            ' the error is shown in a dialog.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
