' Fills the global udtDefault fit settings from rows of the FitDefaults table in the SQL Server
' Compact database named by gsLibStylesData. LoadFitDefaultsRecord first runs the factory load and
' then LoadTempFitDefaultsRecord, unless gbLoadStyle is set. It then lays the row for the current
' chart name, garment type and udtGlobal.ProgramFlag over the result. Each column is copied only
' when it is not NULL, so every load keeps whatever earlier loads left in a field the row leaves
' empty. After the chart row is read, the signed neck and shoulder point values are split into
' front and back values. LoadTempFitDefaultsRecord reads the shared Temp Defaults row and then
' fills some fields from udtMeas.
Imports System.Globalization
Imports System.reflection
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlServerCe

Module modFitDefaultsDBRecords

    '//***************************************************************
    '//  Load the Fit Defaults record 
    '//***************************************************************
    Friend Sub LoadFitDefaultsRecord(iGarmentType As Integer)

        ' The order of the two calls matters: the temp record lies over the factory values, and
        ' the chart row below lies over both. When gbLoadStyle is True, both calls are skipped and
        ' udtDefault starts from whatever it already holds.
        If Not gbLoadStyle Then      ' We are loading from Style outside of this app

            Call LoadFactoryFitDefaultsSettings()    ' Load the factory defaults, if they don't exicts it will create and save the defaults
            Call LoadTempFitDefaultsRecord()         ' Load the locked Temp defautls, if they don't exist it will create and save the defaults

        End If

        ' Load the Defaults
        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim sSQL As String = ""
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow

        Try

            ' GarmentType and ProgramFlag are joined into the SQL as text, while ChartName goes in
            ' as a parameter. For example, iGarmentType 1 with ProgramFlag 2 gives "...
            ' GarmentType = 1 AND ProgramFlag = 2".
            sSQL = "SELECT * FROM FitDefaults WHERE ChartName = @ChartName AND GarmentType = " & CStr(iGarmentType) _
                   & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            ' The data adapter opens the closed connection for Fill and closes it again
            ' afterwards, which is why no explicit Open is needed.
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            ' If(udtMeas.ChartName, "") sends an empty string in place of a Nothing chart name.
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)
            ' No matching row leaves udtDefault as it was after the steps above. It also skips
            ' the neck and shoulder front/back values below.
            If dt.Rows.Count = 0 Then
                ' Exit Sub inside the Try still runs the Finally block, so the table and
                ' connection are disposed. This path also skips SetNewFitDefaultsGlobals. When
                ' several rows match, only the first one (Rows(0)) is used.
                Exit Sub
            End If

            ' Load the settings structure
            dr = dt.Rows(0)

            ' A DBNull check guards every field copy, so a NULL column keeps the value the factory
            ' or temp load left. The Object taken from the row is converted at run time to the
            ' type of the udtDefault field.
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

            ' The check uses "ArmHoleDepth" and the read uses "ArmholeDepth". DataRow lookup by
            ' name falls back to a case-insensitive match, so both reach the same column. The same
            ' holds for SSMove and SsMove further down.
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
                ' Field names do not always match column names: FLDart fills LFDartLength,
                ' ArmHoleDepth fills ArmDrop.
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

            ' These columns hold counts of darts and go into the Num* fields rather than fields
            ' with the column's name.
            If Not DBNull.Value.Equals(dr("FTorsoDarts")) Then
                udtDefault.NumFTorsoDarts = dr("FTorsoDarts")
            End If

            If Not DBNull.Value.Equals(dr("BTorsoDarts")) Then
                udtDefault.NumBTorsoDarts = dr("BTorsoDarts")
            End If

            ' LoadTempFitDefaultsRecord does not read FWaistDarts, BWaistDarts, PantHemMove or
            ' Notes. Only the chart row ever sets those fields here.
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

            If Not DBNull.Value.Equals(dr("Notes")) Then
                ' The Notes column goes into FitNotes.
                udtDefault.FitNotes = dr("Notes")
            End If

            'Set the default designer globals
            If Not gbLoadStyle Then
                ' This runs only when a chart row was found and no style is loading. In that case
                ' it already ran at the end of LoadTempFitDefaultsRecord, and it runs again so the
                ' globals pick up the chart row's values.
                Call SetNewFitDefaultsGlobals()
            End If

            'Calculate Default Neck Settings
            If udtDefault.NeckPoint = 0 Then
                ' NeckPoint is one signed value split into mirrored front and back offsets: the
                ' back keeps the value and the front gets its negation. For example, NeckPoint
                ' 0.25 gives FNeckPoint -0.25 and BNeckPoint 0.25. NeckPoint -0.25 gives
                ' FNeckPoint 0.25 through Math.Abs and BNeckPoint -0.25.
                udtDefault.FNeckPoint = 0
                udtDefault.BNeckPoint = 0
            ElseIf udtDefault.NeckPoint > 0 Then
                udtDefault.FNeckPoint = -udtDefault.NeckPoint
                udtDefault.BNeckPoint = udtDefault.NeckPoint
            ElseIf udtDefault.NeckPoint < 0 Then
                udtDefault.FNeckPoint = Math.Abs(udtDefault.NeckPoint)
                udtDefault.BNeckPoint = udtDefault.NeckPoint
            End If

            ' ShoulderPoint is split the same way as NeckPoint. For example, ShoulderPoint 0.5
            ' gives FShoulderPoint -0.5 and BShoulderPoint 0.5, and zero gives zero on both sides.
            If udtDefault.ShoulderPoint = 0 Then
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
            ' An exception is passed to GeneralError along with this method's name. Any fields
            ' copied before the failure stay in udtDefault, and the neck and shoulder split is
            ' skipped.
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            dt.Dispose()
            ' The Finally block runs after a normal end, after Exit Sub and after an exception, so
            ' the table and connection are always disposed.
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

            ' The fixed chart name 'Temp Defaults' and garment type 0 select one shared row
            ' whatever chart is current. Only ProgramFlag changes which row is read.
            sSQL = "SELECT * FROM FitDefaults WHERE ChartName = 'Temp Defaults' AND GarmentType = 0 AND ProgramFlag = " & udtGlobal.ProgramFlag
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            da.Fill(dt)
            ' With no row, nothing is copied from the database. The ShldBust, BustApex and
            ' LowWaist steps below still run on the values already in udtDefault.
            If dt.Rows.Count <> 0 Then

                ' Load the settings structure
                dr = dt.Rows(0)

                ' This method reads fewer columns than the chart load: it skips Notes,
                ' FWaistDarts, BWaistDarts and PantHemMove, so those fields are left as they were.
                ' NULL columns are skipped the same way as in LoadFitDefaultsRecord.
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
                    ' The differently cased column name still resolves to the ArmHoleDepth column,
                    ' because DataRow lookup by name falls back to a case-insensitive match.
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
                    ' The differently cased name still resolves to the same column, for the same
                    ' reason.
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

            End If

            ' A zero ShldBust, whether read from the row or left from before, is worked out from
            ' udtMeas.Cf. For example, Cf 15 gives 15 / 3 * 2 + 2 = 12, which is then passed to
            ' RoundQtr.
            If udtDefault.ShldBust = 0 Then
                udtDefault.ShldBust = RoundQtr((udtMeas.Cf / 3) * 2 + 2)     ' 2/3 back width of average chart + 2"
            End If

            If udtDefault.BustApex = 0 Then
                ' A zero BustApex becomes a quarter of udtMeas.FWidth. For example, FWidth 14
                ' gives 3.5 before RoundQtr.
                udtDefault.BustApex = RoundQtr(udtMeas.FWidth / 4)     ' 1/4 of Front width
            End If

            ' LowWaist is always overwritten with the waist circumference, so any LowWaist read
            ' from the temp row above is discarded. In LoadFitDefaultsRecord, a non-NULL LowWaist
            ' in the chart row then replaces this value.
            udtDefault.LowWaist = udtMeas.WaistCir

            'Set the default designer globals
            If Not gbLoadStyle Then
                ' When LoadFitDefaultsRecord calls this method, gbLoadStyle is already False, so
                ' the globals are set here first and set again after the chart row is read.
                Call SetNewFitDefaultsGlobals()
            End If

        Catch ex As Exception
            ' An exception is passed to GeneralError. This skips the fallbacks above if it happens
            ' before they run, but fields copied earlier are kept.
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            dt.Dispose()
            ' The Finally block disposes the table and connection whether or not a row was found
            ' or an exception was raised.
            cn.Dispose()
        End Try

    End Sub

End Module
