' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.SqlServerCe
Imports System.Globalization
Imports System.Windows.Forms
Imports System.reflection

Partial Module modFitDefaultsDBRecords

    '//***************************************************************
    '//  Load the Fit Defaults record 
    '//***************************************************************
    Friend Sub LoadFitDefaultsRecord(iGarmentType As Integer)

        ' The temp values are copied into udtDefault before the chart row is read, so the chart
        ' row is layered on top of them: a null column keeps the value already there. When
        ' gbLoadStyle is True this layering is skipped, and null columns keep whatever udtDefault
        ' held before the call.
        If Not gbLoadStyle Then      ' We are loading from Style outside of this app

            Call LoadFactoryFitDefaultSettings()    ' Load the factory defaults, if they don't exicts it will create and save the defaults
            Call LoadTempFitDefaultsRecord()         ' Load the locked Temp defautls, if they don't exist it will create and save the defaults

        End If

        ' Load the Defaults
        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim sSQL As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow

        Try

            ' The lookup uses the iGarmentType argument, while check, save, update and delete key
            ' on udtDefault.GarmentType. A saved record is found here only when the same number is
            ' passed in.
            sSQL = "SELECT * FROM FitDefaults WHERE ChartName = @ChartName AND GarmentType = " & CStr(iGarmentType) _
                   & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)
            ' No matching row leaves udtDefault as it was after the steps above. It also skips
            ' SetNewFitDefaultsGlobals and the neck and shoulder front/back values below.
            If dt.Rows.Count = 0 Then
                Exit Sub
            End If

            ' Load the settings structure
            dr = dt.Rows(0)

            ' Only the first matching row is read, and further rows with the same key are ignored.
            ' Each field is converted implicitly from the column value. A failed conversion jumps
            ' to the Catch, leaving earlier fields set and later ones untouched.
            If Not DBNull.Value.Equals(dr("ChestEase")) Then
                udtDefault.ChestEase = dr("ChestEase")
            End If

            If Not DBNull.Value.Equals(dr("WaistEase")) Then
                udtDefault.WaistEase = dr("WaistEase")
            End If

            If Not DBNull.Value.Equals(dr("HipEase")) Then
                udtDefault.HipEase = dr("HipEase")
            End If

            If Not DBNull.Value.Equals(dr("CrotchEase")) Then
                udtDefault.CrotchEase = dr("CrotchEase")
            End If

            If Not DBNull.Value.Equals(dr("SideArmPoint")) Then
                udtDefault.SideArmPoint = dr("SideArmPoint")
            End If

            If Not DBNull.Value.Equals(dr("SideWaistPoint")) Then
                udtDefault.SideWaistPoint = dr("SideWaistPoint")
            End If

            If Not DBNull.Value.Equals(dr("SideHipPoint")) Then
                udtDefault.SideHipPoint = dr("SideHipPoint")
            End If

            If Not DBNull.Value.Equals(dr("ArmHoleDepth")) Then
                ' The check uses ArmHoleDepth and the read uses ArmholeDepth. DataRow lookup by
                ' name falls back to a case-insensitive match, so both reach the same column.
                ' SSMove and SsMove below resolve the same way.
                udtDefault.ArmDrop = dr("ArmholeDepth")
            End If

            If Not DBNull.Value.Equals(dr("TummyAdj")) Then
                udtDefault.TummyAdj = dr("TummyAdj")
            End If

            If Not DBNull.Value.Equals(dr("ShoulderHeight")) Then
                udtDefault.ShoulderHeight = dr("ShoulderHeight")
            End If

            If Not DBNull.Value.Equals(dr("ShoulderPoint")) Then
                udtDefault.ShoulderPoint = dr("ShoulderPoint")
            End If

            If Not DBNull.Value.Equals(dr("FNeckDepth")) Then
                udtDefault.FNeckDepth = dr("FNeckDepth")
            End If

            If Not DBNull.Value.Equals(dr("BNeckDepth")) Then
                udtDefault.BNeckDepth = dr("BNeckDepth")
            End If

            If Not DBNull.Value.Equals(dr("NeckPoint")) Then
                udtDefault.NeckPoint = dr("NeckPoint")
            End If

            If Not DBNull.Value.Equals(dr("NeckWidth")) Then
                udtDefault.NeckWidth = dr("NeckWidth")
            End If

            If Not DBNull.Value.Equals(dr("NeckSplit")) Then
                udtDefault.NeckSplit = dr("NeckSplit")
            End If

            If Not DBNull.Value.Equals(dr("FLDart")) Then
                ' Field names do not always match column names: FLDart fills LFDartLength,
                ' ArmHoleDepth fills ArmDrop, FinLength fills ShellFinLength.
                ' UpdateFitDefaultsRecord writes the same pairs back, so renaming either side
                ' means changing both.
                udtDefault.LFDartLength = dr("FLDart")
            End If

            If Not DBNull.Value.Equals(dr("BLDart")) Then
                udtDefault.LBDartLength = dr("BLDart")
            End If

            If Not DBNull.Value.Equals(dr("FUDart")) Then
                udtDefault.UFDartLength = dr("FUDart")
            End If

            If Not DBNull.Value.Equals(dr("BUDart")) Then
                udtDefault.UBDartLength = dr("BUDart")
            End If

            If Not DBNull.Value.Equals(dr("BShoulderDart")) Then
                udtDefault.BShoulderDartLength = dr("BShoulderDart")
            End If

            If Not DBNull.Value.Equals(dr("DartOverride")) Then
                udtDefault.DartOverride = dr("DartOverride")
            End If

            If Not DBNull.Value.Equals(dr("ShldBust")) Then
                udtDefault.ShldBust = dr("ShldBust")
            End If

            If Not DBNull.Value.Equals(dr("BustApex")) Then
                udtDefault.BustApex = dr("BustApex")
            End If

            If Not DBNull.Value.Equals(dr("FTorsoDarts")) Then
                udtDefault.NumFTorsoDarts = dr("FTorsoDarts")
            End If

            If Not DBNull.Value.Equals(dr("BTorsoDarts")) Then
                udtDefault.NumBTorsoDarts = dr("BTorsoDarts")
            End If

            If Not DBNull.Value.Equals(dr("FWaistDarts")) Then
                udtDefault.NumFWaistDarts = dr("FWaistDarts")
            End If

            If Not DBNull.Value.Equals(dr("BWaistDarts")) Then
                udtDefault.NumBWaistDarts = dr("BWaistDarts")
            End If

            If Not DBNull.Value.Equals(dr("FDartPosition")) Then
                udtDefault.FDartPosition = dr("FDartPosition")
            End If

            If Not DBNull.Value.Equals(dr("BDartPosition")) Then
                udtDefault.BDartPosition = dr("BDartPosition")
            End If

            If Not DBNull.Value.Equals(dr("BTorsoDartPosition")) Then
                udtDefault.BTorsoDartPosition = dr("BTorsoDartPosition")
            End If

            If Not DBNull.Value.Equals(dr("FChestLevel")) Then
                udtDefault.FChestLevel = dr("FChestLevel")
            End If

            If Not DBNull.Value.Equals(dr("FChestWidth")) Then
                udtDefault.FChestWidth = dr("FChestWidth")
            End If

            If Not DBNull.Value.Equals(dr("BChestLevel")) Then
                udtDefault.BChestLevel = dr("BChestLevel")
            End If

            If Not DBNull.Value.Equals(dr("BChestWidth")) Then
                udtDefault.BChestWidth = dr("BChestWidth")
            End If

            If Not DBNull.Value.Equals(dr("SSMove")) Then
                udtDefault.SSMove = dr("SsMove")
            End If

            If Not DBNull.Value.Equals(dr("PantHemMove")) Then
                udtDefault.PantHemMove = dr("PantHemMove")
            End If

            If Not DBNull.Value.Equals(dr("CfDrop")) Then
                udtDefault.CfDrop = dr("CfDrop")
            End If

            If Not DBNull.Value.Equals(dr("CbDrop")) Then
                udtDefault.CbDrop = dr("CbDrop")
            End If

            If Not DBNull.Value.Equals(dr("SsDrop")) Then
                udtDefault.SsDrop = dr("SsDrop")
            End If

            If Not DBNull.Value.Equals(dr("FCrotchExt")) Then
                udtDefault.FCrotchExt = dr("FCrotchExt")
            End If

            If Not DBNull.Value.Equals(dr("BCrotchExt")) Then
                udtDefault.BCrotchExt = dr("BCrotchExt")
            End If

            If Not DBNull.Value.Equals(dr("WildCut")) Then
                udtDefault.WildCut = dr("WildCut")
            End If

            If Not DBNull.Value.Equals(dr("HipDepth")) Then
                udtDefault.HipDepth = dr("HipDepth")
            End If

            If Not DBNull.Value.Equals(dr("LowWaist")) Then
                udtDefault.LowWaist = dr("LowWaist")
            End If

            If Not DBNull.Value.Equals(dr("HipShape")) Then
                udtDefault.HipShape = dr("HipShape")
            End If

            If Not DBNull.Value.Equals(dr("FCrotchHeight")) Then
                udtDefault.FCrotchHeight = dr("FCrotchHeight")
            End If

            If Not DBNull.Value.Equals(dr("BCrotchHeight")) Then
                udtDefault.BCrotchHeight = dr("BCrotchHeight")
            End If

            If Not DBNull.Value.Equals(dr("FCrotchWidth")) Then
                udtDefault.FCrotchWidth = dr("FCrotchWidth")
            End If

            If Not DBNull.Value.Equals(dr("BCrotchWidth")) Then
                udtDefault.BCrotchWidth = dr("BCrotchWidth")
            End If

            If Not DBNull.Value.Equals(dr("FinLength")) Then
                udtDefault.ShellFinLength = dr("FinLength")
            End If

            If Not DBNull.Value.Equals(dr("SleeveLength")) Then
                udtDefault.ShellSleeveLength = dr("SleeveLength")
            End If

            If Not DBNull.Value.Equals(dr("SleeveHemCir")) Then
                udtDefault.ShellSleeveHemCir = dr("SleeveHemCir")
            End If

            If Not DBNull.Value.Equals(dr("KneeDepth")) Then
                udtDefault.ShellKneeDepth = dr("KneeDepth")
            End If

            If Not DBNull.Value.Equals(dr("KneeWidth")) Then
                udtDefault.ShellKneeWidth = dr("KneeWidth")
            End If

            If Not DBNull.Value.Equals(dr("PantLength")) Then
                udtDefault.ShellPantLength = dr("PantLength")
            End If

            If Not DBNull.Value.Equals(dr("PantHemCir")) Then
                udtDefault.ShellPantHemCir = dr("PantHemCir")
            End If

            If Not DBNull.Value.Equals(dr("Notes")) Then
                udtDefault.FitNotes = dr("Notes")
            End If

            'Set the default designer globals
            If Not gbLoadStyle Then
                ' This runs after the row is copied in but before the front and back neck and
                ' shoulder values below are derived.
                Call SetNewFitDefaultsGlobals()
            End If

            'Calculate Default Neck Settings
            If udtDefault.NeckPoint = 0 Then
                ' Zero sets both sides to 0. In every branch the front gets the negated NeckPoint
                ' and the back gets NeckPoint itself. Example: 0.5 gives front -0.5 and back 0.5,
                ' and -0.5 gives front 0.5 and back -0.5.
                udtDefault.FNeckPoint = 0
                udtDefault.BNeckPoint = 0
            ElseIf udtDefault.NeckPoint > 0 Then
                udtDefault.FNeckPoint = -udtDefault.NeckPoint
                udtDefault.BNeckPoint = udtDefault.NeckPoint
            ElseIf udtDefault.NeckPoint < 0 Then
                udtDefault.FNeckPoint = Math.Abs(udtDefault.NeckPoint)
                udtDefault.BNeckPoint = udtDefault.NeckPoint
            End If

            If udtDefault.ShoulderPoint = 0 Then
                ' Same sign rule for the shoulder: front = -ShoulderPoint, back = ShoulderPoint,
                ' and zero gives 0 on both sides.
                udtDefault.FShoulderPoint = 0
                udtDefault.BShoulderPoint = 0
            ElseIf udtDefault.ShoulderPoint > 0 Then
                udtDefault.FShoulderPoint = -udtDefault.ShoulderPoint
                udtDefault.BShoulderPoint = udtDefault.ShoulderPoint
            ElseIf udtDefault.ShoulderPoint < 0 Then
                udtDefault.FShoulderPoint = Math.Abs(udtDefault.ShoulderPoint)
                udtDefault.BShoulderPoint = udtDefault.ShoulderPoint
            End If

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            dt.Dispose()
            cn.Dispose()
        End Try

    End Sub

    '//***************************************************************
    '//  Check to see if the chart with Garment Type in table
    '//***************************************************************
    Friend Function CheckforFitDefaultsRecord() As Boolean

        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim sSQL As String = ""
        Dim dt As DataTable = New DataTable

        ' On any error the function keeps this False, so a failed lookup reads the same as a
        ' missing record.
        CheckforFitDefaultsRecord = False

        Try

            ' GarmentType and ProgramFlag are joined into the text as numbers, and only ChartName
            ' is a parameter.
            sSQL = "SELECT * FROM FitDefaults WHERE ChartName = @ChartName AND GarmentType = " & CStr(udtDefault.GarmentType) _
                   & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            ' A Nothing chart name is sent as an empty string, so it matches only rows stored with
            ' an empty name.
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

            ' Fill opens the closed connection itself and closes it again, so no explicit Open is
            ' needed here.
            da.Fill(dt)

            ' Any count above zero returns True, including duplicate rows for one key.
            If dt.Rows.Count = 0 Then

                CheckforFitDefaultsRecord = False

            Else

                CheckforFitDefaultsRecord = True

            End If

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            dt.Dispose()
            cn.Dispose()
        End Try

    End Function

    '//***************************************************************
    '//  Update Fit Defaults record
    '//***************************************************************
    Friend Sub UpdateFitDefaultsRecord()

        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim cmd As SqlCeCommand = New SqlCeCommand()
        Dim sqlStr As String = Nothing

        Try

            cmd.Connection = cn
            cn.Open()
            ' Numbers go into the SQL text with InvariantCulture so the decimal mark is always a
            ' period. Under a comma-decimal culture, 1.25 would otherwise be written as 1,25 and
            ' split into two SET items.
            sqlStr = "UPDATE FitDefaults SET ChestEase = " & udtDefault.ChestEase.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", WaistEase = " & udtDefault.WaistEase.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", HipEase = " & udtDefault.HipEase.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", CrotchEase = " & udtDefault.CrotchEase.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SideArmPoint = " & udtDefault.SideArmPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SideWaistPoint = " & udtDefault.SideWaistPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SideHipPoint = " & udtDefault.SideHipPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", TummyAdj = " & udtDefault.TummyAdj.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", ArmHoleDepth = " & udtDefault.ArmDrop.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", ShoulderHeight = " & udtDefault.ShoulderHeight.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", ShoulderPoint = " & udtDefault.ShoulderPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FNeckDepth = " & udtDefault.FNeckDepth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BNeckDepth = " & udtDefault.BNeckDepth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", NeckPoint = " & udtDefault.NeckPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", NeckSplit = " & udtDefault.NeckSplit.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", NeckWidth = " & udtDefault.NeckWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FLDart = " & udtDefault.LFDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BLDart = " & udtDefault.LBDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FUDart = " & udtDefault.UFDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BUDart = " & udtDefault.UBDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BShoulderDart = " & udtDefault.BShoulderDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", DartOverride = " & udtDefault.DartOverride.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", ShldBust = " & udtDefault.ShldBust.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BustApex = " & udtDefault.BustApex.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FTorsoDarts = " & udtDefault.NumFTorsoDarts.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BTorsoDarts = " & udtDefault.NumBTorsoDarts.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FWaistDarts = " & udtDefault.NumFWaistDarts.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BWaistDarts = " & udtDefault.NumBWaistDarts.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FDartPosition = " & udtDefault.FDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BDartPosition = " & udtDefault.BDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BTorsoDartPosition = " & udtDefault.BTorsoDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", HipDepth = " & udtDefault.HipDepth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FChestLevel = " & udtDefault.FChestLevel.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FChestWidth = " & udtDefault.FChestWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BChestLevel = " & udtDefault.BChestLevel.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BChestWidth = " & udtDefault.BChestWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SSMove = " & udtDefault.SSMove.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", PantHemMove = " & udtDefault.PantHemMove.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", CfDrop = " & udtDefault.CfDrop.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", CbDrop = " & udtDefault.CbDrop.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SsDrop = " & udtDefault.SsDrop.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FCrotchExt = " & udtDefault.FCrotchExt.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BCrotchExt = " & udtDefault.BCrotchExt.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", WildCut = '" & udtDefault.WildCut _
                      & "', LowWaist = " & udtDefault.LowWaist.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", HipShape = " & udtDefault.HipShape.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FCrotchHeight = " & udtDefault.FCrotchHeight.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BCrotchHeight = " & udtDefault.BCrotchHeight.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FCrotchWidth = " & udtDefault.FCrotchWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BCrotchWidth = " & udtDefault.BCrotchWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FinLength = " & udtDefault.ShellFinLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", KneeDepth = " & udtDefault.ShellKneeDepth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", KneeWidth = " & udtDefault.ShellKneeWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", PantLength = " & udtDefault.ShellPantLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", PantHemCir = " & udtDefault.ShellPantHemCir.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SleeveLength = " & udtDefault.ShellSleeveLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SleeveHemCir = " & udtDefault.ShellSleeveHemCir.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", Notes = @Notes" _
                      & " WHERE ChartName = @ChartName AND GarmentType = " & CStr(udtDefault.GarmentType) _
                      & " AND ProgramFlag = " & udtGlobal.ProgramFlag

            cmd.CommandText = sqlStr
            ' Notes and ChartName go in as parameters, so quote characters in them do not change
            ' the statement text. Nothing is sent as an empty string.
            cmd.Parameters.AddWithValue("@Notes", If(udtDefault.FitNotes, ""))
            cmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ' Every row matching the key is updated. If none matches, nothing is written and no
            ' error is raised.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            cn.Close()
        End Try

    End Sub

    '//***************************************************************
    '//  Save Fit Defaults record
    '//***************************************************************
    Friend Sub SaveFitDefaultsRecord()

        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim cmd As SqlCeCommand = New SqlCeCommand()
        Dim sqlStr As String = Nothing

        Try

            cmd.Connection = cn
            cn.Open()
            ' Nothing here checks for an existing row with the same key first.
            ' CheckforFitDefaultsRecord performs that lookup.
            sqlStr = "INSERT INTO FitDefaults(ChartName, GarmentType, ProgramFlag) " & "VALUES (@ChartName, " & _
                      CStr(udtDefault.GarmentType) & ", " & CStr(udtGlobal.ProgramFlag) & ")"

            cmd.CommandText = sqlStr
            cmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ' This creates a row holding only the key columns. UpdateFitDefaultsRecord fills in
            ' the values afterwards; it runs after the Try even when this insert raised an error,
            ' and it writes to whatever rows already match the key.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            cn.Close()
        End Try

        'Update Fit Defaults record
        Call UpdateFitDefaultsRecord()

    End Sub

    '//***************************************************************
    '//  Check to see if the Temp Defaults chart with Garment Type in table
    '//***************************************************************
    Friend Function CheckforTempFitDefaultsRecord() As Boolean

        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim sSQL As String = ""
        Dim dt As DataTable = New DataTable

        ' On any error the function keeps this False, so a failed lookup reads the same as no temp
        ' record.
        CheckforTempFitDefaultsRecord = False

        Try

            ' Check, Load, Save, Update and Delete for the temp record all use 'Temp Defaults'
            ' with GarmentType 0.
            sSQL = "SELECT * FROM FitDefaults WHERE ChartName = 'Temp Defaults' AND GarmentType = 0 " _
                   & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)

            da.Fill(dt)

            If dt.Rows.Count = 0 Then

                CheckforTempFitDefaultsRecord = False

            Else

                ' Any count above zero returns True, including more than one temp row for this
                ' ProgramFlag.
                CheckforTempFitDefaultsRecord = True

            End If

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            dt.Dispose()
            cn.Dispose()
        End Try

    End Function

    '//***************************************************************
    '//  Update Temp Fit Defaults
    '//***************************************************************
    Friend Sub UpdateTempFitDefaults()

        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim cmd As SqlCeCommand = New SqlCeCommand()
        Dim sqlStr As String = Nothing

        Try

            cmd.Connection = cn
            cn.Open()
            sqlStr = "UPDATE FitDefaults SET " _
                      & "ChestEase = " & udtDefault.ChestEase.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", WaistEase = " & udtDefault.WaistEase.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", HipEase = " & udtDefault.HipEase.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", CrotchEase = " & udtDefault.CrotchEase.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SideArmPoint = " & udtDefault.SideArmPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SideWaistPoint = " & udtDefault.SideWaistPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SideHipPoint = " & udtDefault.SideHipPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", ArmHoleDepth = " & udtDefault.ArmDrop.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", TummyAdj = " & udtDefault.TummyAdj.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", ShoulderHeight = " & udtDefault.ShoulderHeight.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", ShoulderPoint = " & udtDefault.ShoulderPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FNeckDepth = " & udtDefault.FNeckDepth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BNeckDepth = " & udtDefault.BNeckDepth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", NeckPoint = " & udtDefault.NeckPoint.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", NeckSplit = " & udtDefault.NeckSplit.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", NeckWidth = " & udtDefault.NeckWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FLDart = " & udtDefault.LFDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BLDart = " & udtDefault.LBDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FUDart = " & udtDefault.UFDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BUDart = " & udtDefault.UBDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BShoulderDart = " & udtDefault.BShoulderDartLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", DartOverride = " & udtDefault.DartOverride.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", ShldBust = " & udtDefault.ShldBust.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BustApex = " & udtDefault.BustApex.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FTorsoDarts = " & udtDefault.NumFTorsoDarts.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BTorsoDarts = " & udtDefault.NumBTorsoDarts.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FWaistDarts = " & udtDefault.NumFWaistDarts.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BWaistDarts = " & udtDefault.NumBWaistDarts.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FDartPosition = " & udtDefault.FDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BDartPosition = " & udtDefault.BDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BTorsoDartPosition = " & udtDefault.BTorsoDartPosition.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SSMove = " & udtDefault.SSMove.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", CfDrop = " & udtDefault.CfDrop.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", CbDrop = " & udtDefault.CbDrop.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SsDrop = " & udtDefault.SsDrop.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FCrotchExt = " & udtDefault.FCrotchExt.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BCrotchExt = " & udtDefault.BCrotchExt.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", WildCut = '" & udtDefault.WildCut _
                      & "', HipShape = " & udtDefault.HipShape.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", LowWaist = " & udtDefault.LowWaist.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", HipDepth = " & udtDefault.HipDepth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FChestLevel = " & udtDefault.FChestLevel.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FChestWidth = " & udtDefault.FChestWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BChestLevel = " & udtDefault.BChestLevel.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BChestWidth = " & udtDefault.BChestWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FCrotchHeight = " & udtDefault.FCrotchHeight.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BCrotchHeight = " & udtDefault.BCrotchHeight.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FCrotchWidth = " & udtDefault.FCrotchWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", BCrotchWidth = " & udtDefault.BCrotchWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", FinLength = " & udtDefault.ShellFinLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", KneeDepth = " & udtDefault.ShellKneeDepth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", KneeWidth = " & udtDefault.ShellKneeWidth.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", PantLength = " & udtDefault.ShellPantLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", PantHemCir = " & udtDefault.ShellPantHemCir.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SleeveLength = " & udtDefault.ShellSleeveLength.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", SleeveHemCir = " & udtDefault.ShellSleeveHemCir.ToString(Globalization.CultureInfo.InvariantCulture) _
                      & ", Notes = @Notes" _
                      & " WHERE ChartName = 'Temp Defaults' AND GarmentType = 0 AND ProgramFlag = " & udtGlobal.ProgramFlag

            cmd.CommandText = sqlStr
            cmd.Parameters.AddWithValue("@Notes", If(udtDefault.FitNotes, ""))
            ' Every temp row for this ProgramFlag is updated. If none exists, the statement
            ' changes nothing, so the row has to be created first.
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            cn.Close()
        End Try

    End Sub

    '//***************************************************************
    '//  Save Temp Fit Defaults 
    '//***************************************************************
    Friend Sub SaveTempFitDefaults()

        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim cmd As SqlCeCommand = New SqlCeCommand()
        Dim sqlStr As String = Nothing

        Try

            cmd.Connection = cn
            cn.Open()
            ' The temp key row is inserted without an existence check. UpdateTempFitDefaults runs
            ' after the Try whether or not this insert succeeded.
            sqlStr = "INSERT INTO FitDefaults(ChartName, GarmentType, ProgramFlag) VALUES ('Temp Defaults', 0, " _
                        & CStr(udtGlobal.ProgramFlag) & ")"

            cmd.CommandText = sqlStr
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            cn.Close()
        End Try

        'Update Temp Fit Defaults record
        UpdateTempFitDefaults()

    End Sub

    '//***************************************************************
    '//  Delete a FitDefaults record given the chart name
    '//  and garment type
    '//***************************************************************
    Friend Sub DeleteFitDefaultsRecord()

        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim cmd As SqlCeCommand = New SqlCeCommand()
        Dim sqlStr As String = Nothing

        Try

            cmd.Connection = cn
            cn.Open()
            ' Every row matching the current chart name, udtDefault.GarmentType and ProgramFlag is
            ' removed, duplicates included. The chart's other garment types and other program
            ' flags are kept.
            sqlStr = "DELETE FROM FitDefaults WHERE ChartName = @ChartName AND GarmentType = " & CStr(udtDefault.GarmentType) & " AND ProgramFlag = " & udtGlobal.ProgramFlag

            cmd.CommandText = sqlStr
            cmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            cn.Close()
        End Try

    End Sub

    '//***************************************************************
    '//  Delete a Temp FitDefaults record if there is one
    '//***************************************************************
    Friend Sub DeleteTempFitDefaultsRecord()

        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim cmd As SqlCeCommand = New SqlCeCommand()
        Dim sqlStr As String = Nothing

        Try

            cmd.Connection = cn
            cn.Open()
            ' The temp row is removed only for the current ProgramFlag. Temp rows under other
            ' flags stay.
            sqlStr = "DELETE FROM FitDefaults WHERE ChartName = 'Temp Defaults' AND GarmentType = 0 AND ProgramFlag = " & udtGlobal.ProgramFlag

            cmd.CommandText = sqlStr
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            cn.Close()
        End Try

    End Sub

    '//***************************************************************
    '//  Load the Shell Defaults record (for the master chart) 
    '//***************************************************************
    Friend Sub LoadShellDefaultsRecord()

        ' Load the Defaults
        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim sSQL As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow

        Try

            ' The shell record always uses GarmentType 1, whatever udtDefault.GarmentType holds.
            sSQL = "SELECT * FROM FitDefaults WHERE ChartName = @ChartName AND GarmentType = 1 AND ProgramFlag = " & udtGlobal.ProgramFlag
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)
            ' With no shell row, the built-in shell settings are loaded and the method returns at
            ' once. On that path BraCupSize and UnderBust at the end are not set.
            If dt.Rows.Count = 0 Then
                Call LoadShellDefaultSettings()
                Exit Sub
            End If

            ' Load the default structure
            dr = dt.Rows(0)

            ' A null column leaves the existing udtShell value in place, and only the first
            ' matching row is read.
            If Not DBNull.Value.Equals(dr("ChestEase")) Then
                udtShell.ChestEase = dr("ChestEase")
            End If

            If Not DBNull.Value.Equals(dr("WaistEase")) Then
                udtShell.WaistEase = dr("WaistEase")
            End If

            If Not DBNull.Value.Equals(dr("HipEase")) Then
                udtShell.HipEase = dr("HipEase")
            End If

            If Not DBNull.Value.Equals(dr("CrotchEase")) Then
                udtShell.CrotchEase = dr("CrotchEase")
            End If

            If Not DBNull.Value.Equals(dr("SideArmPoint")) Then
                udtShell.SideArmPoint = dr("SideArmPoint")
            End If

            If Not DBNull.Value.Equals(dr("SideWaistPoint")) Then
                udtShell.SideWaistPoint = dr("SideWaistPoint")
            End If

            If Not DBNull.Value.Equals(dr("SideHipPoint")) Then
                udtShell.SideHipPoint = dr("SideHipPoint")
            End If

            If Not DBNull.Value.Equals(dr("ArmHoleDepth")) Then
                udtShell.ArmDropSetting = dr("ArmholeDepth")
            End If

            If Not DBNull.Value.Equals(dr("TummyAdj")) Then
                udtShell.TummyAdj = dr("TummyAdj")
            End If

            If Not DBNull.Value.Equals(dr("ShoulderHeight")) Then
                udtShell.ShoulderHeight = dr("ShoulderHeight")
            End If

            If Not DBNull.Value.Equals(dr("ShoulderPoint")) Then
                udtShell.ShoulderPoint = dr("ShoulderPoint")
            End If

            If Not DBNull.Value.Equals(dr("FNeckDepth")) Then
                udtShell.FNeckDepth = dr("FNeckDepth")
            End If

            If Not DBNull.Value.Equals(dr("BNeckDepth")) Then
                udtShell.BNeckDepth = dr("BNeckDepth")
            End If

            If Not DBNull.Value.Equals(dr("NeckPoint")) Then
                udtShell.NeckPoint = dr("NeckPoint")
            End If

            If Not DBNull.Value.Equals(dr("NeckWidth")) Then
                udtShell.NeckWidth = dr("NeckWidth")
            End If

            If Not DBNull.Value.Equals(dr("NeckSplit")) Then
                udtShell.NeckSplit = dr("NeckSplit")
            End If

            If Not DBNull.Value.Equals(dr("SleeveLength")) Then
                udtShell.SleeveLength = dr("SleeveLength")
            End If

            If Not DBNull.Value.Equals(dr("SleeveHemCir")) Then
                udtShell.SleeveHem = dr("SleeveHemCir")
            End If

            If Not DBNull.Value.Equals(dr("FLDart")) Then
                udtShell.LFDartLength = dr("FLDart")
            End If

            If Not DBNull.Value.Equals(dr("BLDart")) Then
                udtShell.LBDartLength = dr("BLDart")
            End If

            If Not DBNull.Value.Equals(dr("FUDart")) Then
                udtShell.UFDartLength = dr("FUDart")
            End If

            If Not DBNull.Value.Equals(dr("BUDart")) Then
                udtShell.UBDartLength = dr("BUDart")
            End If

            If Not DBNull.Value.Equals(dr("DartOverride")) Then
                udtShell.DartOverride = dr("DartOverride")
            End If

            If Not DBNull.Value.Equals(dr("ShldBust")) Then
                udtShell.ShldBust = dr("ShldBust")
            End If

            If Not DBNull.Value.Equals(dr("BustApex")) Then
                udtShell.BustApex = dr("BustApex")
            End If

            If Not DBNull.Value.Equals(dr("FTorsoDarts")) Then
                udtShell.NumFTorsoDarts = dr("FTorsoDarts")
            End If

            If Not DBNull.Value.Equals(dr("BTorsoDarts")) Then
                udtShell.NumBTorsoDarts = dr("BTorsoDarts")
            End If

            If Not DBNull.Value.Equals(dr("FWaistDarts")) Then
                udtShell.NumFWaistDarts = dr("FWaistDarts")
            End If

            If Not DBNull.Value.Equals(dr("BWaistDarts")) Then
                udtShell.NumBWaistDarts = dr("BWaistDarts")
            End If

            If Not DBNull.Value.Equals(dr("FDartPosition")) Then
                udtShell.FDartPosition = dr("FDartPosition")
            End If

            If Not DBNull.Value.Equals(dr("BDartPosition")) Then
                udtShell.BDartPosition = dr("BDartPosition")
            End If

            If Not DBNull.Value.Equals(dr("BTorsoDartPosition")) Then
                udtShell.BTorsoDartPosition = dr("BTorsoDartPosition")
            End If

            If Not DBNull.Value.Equals(dr("HipDepth")) Then
                udtShell.HipDepth = dr("HipDepth")
            End If

            If Not DBNull.Value.Equals(dr("FChestLevel")) Then
                udtShell.FChestLevel = dr("FChestLevel")
            End If

            If Not DBNull.Value.Equals(dr("FChestWidth")) Then
                udtShell.FChestWidth = dr("FChestWidth")
            End If

            If Not DBNull.Value.Equals(dr("BChestLevel")) Then
                udtShell.BChestLevel = dr("BChestLevel")
            End If

            If Not DBNull.Value.Equals(dr("BChestWidth")) Then
                udtShell.BChestWidth = dr("BChestWidth")
            End If

            If Not DBNull.Value.Equals(dr("SSMove")) Then
                udtShell.SsMove = dr("SsMove")
            End If

            If Not DBNull.Value.Equals(dr("PantHemMove")) Then
                udtShell.PantHemMove = dr("PantHemMove")
            End If

            If Not DBNull.Value.Equals(dr("CfDrop")) Then
                udtShell.CfDrop = dr("CfDrop")
            End If

            If Not DBNull.Value.Equals(dr("CbDrop")) Then
                udtShell.CbDrop = dr("CbDrop")
            End If

            If Not DBNull.Value.Equals(dr("SsDrop")) Then
                udtShell.SsDrop = dr("SsDrop")
            End If

            If Not DBNull.Value.Equals(dr("FCrotchExt")) Then
                udtShell.FCrotchExt = dr("FCrotchExt")
            End If

            If Not DBNull.Value.Equals(dr("BCrotchExt")) Then
                udtShell.BCrotchExt = dr("BCrotchExt")
            End If

            If Not DBNull.Value.Equals(dr("WildCut")) Then
                udtShell.WildCut = dr("WildCut")
            End If

            If Not DBNull.Value.Equals(dr("LowWaist")) Then
                udtShell.LowWaist = dr("LowWaist")
            End If

            If Not DBNull.Value.Equals(dr("KneeDepth")) Then
                udtShell.KneeDepth = dr("KneeDepth")
            End If

            If Not DBNull.Value.Equals(dr("KneeWidth")) Then
                udtShell.KneeWidth = dr("KneeWidth")
            End If

            If Not DBNull.Value.Equals(dr("PantLength")) Then
                ' On the shell, PantLength fills PantsFinLength and PantHemCir fills PantsHemCir.
                ' In the fit defaults loaders the same columns fill ShellPantLength and
                ' ShellPantHemCir.
                udtShell.PantsFinLength = dr("PantLength")
            End If

            If Not DBNull.Value.Equals(dr("PantHemCir")) Then
                udtShell.PantsHemCir = dr("PantHemCir")
            End If

            If Not DBNull.Value.Equals(dr("FinLength")) Then
                udtShell.FinLength = dr("FinLength")
            End If

            If Not DBNull.Value.Equals(dr("FCrotchHeight")) Then
                udtShell.FCrotchHeight = dr("FCrotchHeight")
            End If

            If Not DBNull.Value.Equals(dr("BCrotchHeight")) Then
                udtShell.BCrotchHeight = dr("BCrotchHeight")
            End If

            If Not DBNull.Value.Equals(dr("FCrotchWidth")) Then
                udtShell.FCrotchWidth = dr("FCrotchWidth")
            End If

            If Not DBNull.Value.Equals(dr("BCrotchWidth")) Then
                udtShell.BCrotchWidth = dr("BCrotchWidth")
            End If

            'Calculate Default Neck Settings
            If udtShell.NeckPoint = 0 Then
                ' Same sign rule as the fit defaults loader: front = -NeckPoint, back = NeckPoint.
                udtShell.FNeckPoint = 0
                udtShell.BNeckPoint = 0
            ElseIf udtShell.NeckPoint > 0 Then
                udtShell.FNeckPoint = -udtShell.NeckPoint
                udtShell.BNeckPoint = udtShell.NeckPoint
            ElseIf udtShell.NeckPoint < 0 Then
                udtShell.FNeckPoint = Math.Abs(udtShell.NeckPoint)
                udtShell.BNeckPoint = udtShell.NeckPoint
            End If

            If udtShell.NeckSplit = 0 Then
                ' NeckSplit follows the same sign rule as NeckPoint: front = -NeckSplit, back =
                ' NeckSplit. Example: 0.25 gives front -0.25 and back 0.25. Only the shell loader
                ' derives these split values.
                udtShell.FNeckSplit = 0
                udtShell.BNeckSplit = 0
            ElseIf udtShell.NeckSplit > 0 Then
                udtShell.FNeckSplit = -udtShell.NeckSplit
                udtShell.BNeckSplit = udtShell.NeckSplit
            ElseIf udtShell.NeckSplit < 0 Then
                udtShell.FNeckSplit = Math.Abs(udtShell.NeckSplit)
                udtShell.BNeckSplit = udtShell.NeckSplit
            End If

            'Calculate Default Shoulder Settings
            If udtShell.ShoulderPoint = 0 Then
                ' Same sign rule for the shoulder: front = -ShoulderPoint, back = ShoulderPoint,
                ' and zero gives 0 on both sides.
                udtShell.FShoulderPoint = 0
                udtShell.BShoulderPoint = 0
            ElseIf udtShell.ShoulderPoint > 0 Then
                udtShell.FShoulderPoint = -udtShell.ShoulderPoint
                udtShell.BShoulderPoint = udtShell.ShoulderPoint
            ElseIf udtShell.ShoulderPoint < 0 Then
                udtShell.FShoulderPoint = Math.Abs(udtShell.ShoulderPoint)
                udtShell.BShoulderPoint = udtShell.ShoulderPoint
            End If

            ' Get the shell style BraCupSize and underbust
            udtShell.BraCupSize = udtMeas.BraCupSize
            udtShell.UnderBust = GetShellUnderbustMeasurement()

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            dt.Dispose()
            cn.Dispose()
        End Try

    End Sub

    '//***************************************************************
    '//  Load the Temp Fit Defaults record
    '//***************************************************************
    Friend Sub LoadTempFitDefaultsRecord()

        ' Load the Defaults
        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim sSQL As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow
        Dim iRecordCount As Integer = 0

        Try

            sSQL = "SELECT * FROM FitDefaults WHERE ChartName = 'Temp Defaults' AND GarmentType = 0 AND ProgramFlag = " & udtGlobal.ProgramFlag
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)
            ' With no temp row, the fields keep their current values, but the ShldBust, BustApex
            ' and LowWaist steps below still run.
            If dt.Rows.Count <> 0 Then

                ' Load the settings structure
                dr = dt.Rows(0)

                If Not DBNull.Value.Equals(dr("ChestEase")) Then
                    udtDefault.ChestEase = dr("ChestEase")
                End If

                If Not DBNull.Value.Equals(dr("WaistEase")) Then
                    udtDefault.WaistEase = dr("WaistEase")
                End If

                If Not DBNull.Value.Equals(dr("HipEase")) Then
                    udtDefault.HipEase = dr("HipEase")
                End If

                If Not DBNull.Value.Equals(dr("CrotchEase")) Then
                    udtDefault.CrotchEase = dr("CrotchEase")
                End If

                If Not DBNull.Value.Equals(dr("SideArmPoint")) Then
                    udtDefault.SideArmPoint = dr("SideArmPoint")
                End If

                If Not DBNull.Value.Equals(dr("SideWaistPoint")) Then
                    udtDefault.SideWaistPoint = dr("SideWaistPoint")
                End If

                If Not DBNull.Value.Equals(dr("SideHipPoint")) Then
                    udtDefault.SideHipPoint = dr("SideHipPoint")
                End If

                If Not DBNull.Value.Equals(dr("ArmHoleDepth")) Then
                    udtDefault.ArmDrop = dr("ArmholeDepth")
                End If

                If Not DBNull.Value.Equals(dr("TummyAdj")) Then
                    udtDefault.TummyAdj = dr("TummyAdj")
                End If

                If Not DBNull.Value.Equals(dr("ShoulderHeight")) Then
                    udtDefault.ShoulderHeight = dr("ShoulderHeight")
                End If

                If Not DBNull.Value.Equals(dr("ShoulderPoint")) Then
                    udtDefault.ShoulderPoint = dr("ShoulderPoint")
                End If

                If Not DBNull.Value.Equals(dr("FNeckDepth")) Then
                    udtDefault.FNeckDepth = dr("FNeckDepth")
                End If

                If Not DBNull.Value.Equals(dr("BNeckDepth")) Then
                    udtDefault.BNeckDepth = dr("BNeckDepth")
                End If

                If Not DBNull.Value.Equals(dr("NeckPoint")) Then
                    udtDefault.NeckPoint = dr("NeckPoint")
                End If

                If Not DBNull.Value.Equals(dr("NeckWidth")) Then
                    udtDefault.NeckWidth = dr("NeckWidth")
                End If

                If Not DBNull.Value.Equals(dr("NeckSplit")) Then
                    udtDefault.NeckSplit = dr("NeckSplit")
                End If

                If Not DBNull.Value.Equals(dr("FLDart")) Then
                    udtDefault.LFDartLength = dr("FLDart")
                End If

                If Not DBNull.Value.Equals(dr("BLDart")) Then
                    udtDefault.LBDartLength = dr("BLDart")
                End If

                If Not DBNull.Value.Equals(dr("FUDart")) Then
                    udtDefault.UFDartLength = dr("FUDart")
                End If

                If Not DBNull.Value.Equals(dr("BUDart")) Then
                    udtDefault.UBDartLength = dr("BUDart")
                End If

                If Not DBNull.Value.Equals(dr("BShoulderDart")) Then
                    udtDefault.BShoulderDartLength = dr("BShoulderDart")
                End If

                If Not DBNull.Value.Equals(dr("DartOverride")) Then
                    udtDefault.DartOverride = dr("DartOverride")
                End If

                If Not DBNull.Value.Equals(dr("ShldBust")) Then
                    udtDefault.ShldBust = dr("ShldBust")
                End If

                If Not DBNull.Value.Equals(dr("BustApex")) Then
                    udtDefault.BustApex = dr("BustApex")
                End If

                If Not DBNull.Value.Equals(dr("FTorsoDarts")) Then
                    udtDefault.NumFTorsoDarts = dr("FTorsoDarts")
                End If

                If Not DBNull.Value.Equals(dr("BTorsoDarts")) Then
                    udtDefault.NumBTorsoDarts = dr("BTorsoDarts")
                End If

                If Not DBNull.Value.Equals(dr("FWaistDarts")) Then
                    udtDefault.NumFWaistDarts = dr("FWaistDarts")
                End If

                If Not DBNull.Value.Equals(dr("BWaistDarts")) Then
                    udtDefault.NumBWaistDarts = dr("BWaistDarts")
                End If

                If Not DBNull.Value.Equals(dr("FChestLevel")) Then
                    udtDefault.FChestLevel = dr("FChestLevel")
                End If

                If Not DBNull.Value.Equals(dr("FChestWidth")) Then
                    udtDefault.FChestWidth = dr("FChestWidth")
                End If

                If Not DBNull.Value.Equals(dr("BChestLevel")) Then
                    udtDefault.BChestLevel = dr("BChestLevel")
                End If

                If Not DBNull.Value.Equals(dr("BChestWidth")) Then
                    udtDefault.BChestWidth = dr("BChestWidth")
                End If

                If Not DBNull.Value.Equals(dr("FDartPosition")) Then
                    udtDefault.FDartPosition = dr("FDartPosition")
                End If

                If Not DBNull.Value.Equals(dr("BDartPosition")) Then
                    udtDefault.BDartPosition = dr("BDartPosition")
                End If

                If Not DBNull.Value.Equals(dr("BTorsoDartPosition")) Then
                    udtDefault.BTorsoDartPosition = dr("BTorsoDartPosition")
                End If

                If Not DBNull.Value.Equals(dr("SSMove")) Then
                    udtDefault.SSMove = dr("SsMove")
                End If

                If Not DBNull.Value.Equals(dr("CfDrop")) Then
                    udtDefault.CfDrop = dr("CfDrop")
                End If

                If Not DBNull.Value.Equals(dr("CbDrop")) Then
                    udtDefault.CbDrop = dr("CbDrop")
                End If

                If Not DBNull.Value.Equals(dr("SsDrop")) Then
                    udtDefault.SsDrop = dr("SsDrop")
                End If

                If Not DBNull.Value.Equals(dr("FCrotchExt")) Then
                    udtDefault.FCrotchExt = dr("FCrotchExt")
                End If

                If Not DBNull.Value.Equals(dr("BCrotchExt")) Then
                    udtDefault.BCrotchExt = dr("BCrotchExt")
                End If

                If Not DBNull.Value.Equals(dr("WildCut")) Then
                    udtDefault.WildCut = dr("WildCut")
                End If

                If Not DBNull.Value.Equals(dr("LowWaist")) Then
                    udtDefault.LowWaist = dr("LowWaist")
                End If

                If Not DBNull.Value.Equals(dr("HipShape")) Then
                    udtDefault.HipShape = dr("HipShape")
                End If

                If Not DBNull.Value.Equals(dr("HipDepth")) Then
                    udtDefault.HipDepth = dr("HipDepth")
                End If

                If Not DBNull.Value.Equals(dr("FCrotchHeight")) Then
                    udtDefault.FCrotchHeight = dr("FCrotchHeight")
                End If

                If Not DBNull.Value.Equals(dr("BCrotchHeight")) Then
                    udtDefault.BCrotchHeight = dr("BCrotchHeight")
                End If

                If Not DBNull.Value.Equals(dr("FCrotchWidth")) Then
                    udtDefault.FCrotchWidth = dr("FCrotchWidth")
                End If

                If Not DBNull.Value.Equals(dr("BCrotchWidth")) Then
                    udtDefault.BCrotchWidth = dr("BCrotchWidth")
                End If

                If Not DBNull.Value.Equals(dr("FinLength")) Then
                    udtDefault.ShellFinLength = dr("FinLength")
                End If

                If Not DBNull.Value.Equals(dr("SleeveLength")) Then
                    udtDefault.ShellSleeveLength = dr("SleeveLength")
                End If

                If Not DBNull.Value.Equals(dr("SleeveHemCir")) Then
                    udtDefault.ShellSleeveHemCir = dr("SleeveHemCir")
                End If

                If Not DBNull.Value.Equals(dr("KneeDepth")) Then
                    udtDefault.ShellKneeDepth = dr("KneeDepth")
                End If

                If Not DBNull.Value.Equals(dr("KneeWidth")) Then
                    udtDefault.ShellKneeWidth = dr("KneeWidth")
                End If

                If Not DBNull.Value.Equals(dr("PantLength")) Then
                    udtDefault.ShellPantLength = dr("PantLength")
                End If

                If Not DBNull.Value.Equals(dr("PantHemCir")) Then
                    udtDefault.ShellPantHemCir = dr("PantHemCir")
                End If

            End If

            ' A ShldBust of 0, whether stored in the row or left from before, counts as unset and
            ' is rebuilt from the chart. This runs even when no temp row was found. Example: Cf =
            ' 15 gives 15 / 3 * 2 + 2 = 12 before RoundQtr.
            If udtDefault.ShldBust = 0 Then
                udtDefault.ShldBust = RoundQtr((udtMeas.Cf / 3) * 2 + 2)     ' 2/3 back width of average chart + 2"
            End If

            ' A BustApex of 0 is rebuilt the same way. Example: FWidth = 14 gives 14 / 4 = 3.5
            ' before RoundQtr.
            If udtDefault.BustApex = 0 Then
                udtDefault.BustApex = RoundQtr(udtMeas.FWidth / 4)     ' 1/4 of Front width
            End If

            ' LowWaist is always replaced by the chart's WaistCir, so a LowWaist stored on the
            ' temp record never survives this load.
            udtDefault.LowWaist = udtMeas.WaistCir

            'Set the default designer globals
            If Not gbLoadStyle Then
                ' This runs after the ShldBust, BustApex and LowWaist steps above, so those values
                ' are already in udtDefault when it is called.
                SetNewFitDefaultsGlobals()
            End If

        Catch ex As Exception
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            dt.Dispose()
            cn.Dispose()
        End Try

    End Sub

End Module
