' Loads the shell fitting settings for the master chart from the FitDefaults table of a SQL Server
' Compact database into the shared udtShell structure. One row is selected by chart name from
' udtMeas, garment type and program flag, and each non-null column overwrites one udtShell field.
' Front and back neck, neck split and shoulder values are then derived from single signed values,
' and bra cup size and underbust are set from the measurements. If no row matches, the work passes
' to LoadShellDefaultSettings. Errors are reported through GeneralError, and the table and
' connection are released in Finally.
Imports System.Globalization
Imports System.reflection
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlServerCe

Module modFitDefaultsDBRecords

    '//***************************************************************
    '//  Load the Shell Defaults record (for the master chart) 
    '//***************************************************************
    Friend Sub LoadShellDefaultsRecord()

        ' Load the Defaults
        Dim cn As SqlCeConnection = New SqlCeConnection(gsLibStylesData)
        Dim sSQL As String = ""
        ' The table and the connection are both created before Try so that Finally can dispose
        ' them whatever happens inside.
        Dim dt As DataTable = New DataTable
        Dim dr As DataRow

        Try

            ' The shell record always uses GarmentType 1, whatever udtDefault.GarmentType holds.
            sSQL = "SELECT * FROM FitDefaults WHERE ChartName = @ChartName AND GarmentType = 1 AND ProgramFlag = " & udtGlobal.ProgramFlag
            ' The adapter opens the connection for Fill and closes it again, so cn is never opened
            ' directly.
            Dim da As SqlCeDataAdapter = New SqlCeDataAdapter(sSQL, cn)
            ' A Nothing chart name is sent as an empty string, so it matches only rows whose
            ' ChartName is empty.
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ' Every column named below must exist in this result. A missing column throws inside
            ' Try, which leaves the fields already assigned with their new values and skips the
            ' neck, shoulder, cup and underbust steps.
            da.Fill(dt)
            ' With no shell row, the built-in shell settings are loaded and the method returns at
            ' once. On that path BraCupSize and UnderBust at the end are not set.
            If dt.Rows.Count = 0 Then
                Call LoadShellDefaultSettings()
                ' Exit Sub inside Try still runs the Finally block, so the table and connection
                ' are released on this path too.
                Exit Sub
            End If

            ' Load the default structure
            dr = dt.Rows(0)

            ' A null column leaves the existing udtShell value in place, and only the first
            ' matching row is read.
            If Not DBNull.Value.Equals(dr("ChestEase")) Then
                ' dr(...) returns Object, and the assignment converts it to the field's type. A
                ' value that cannot convert throws into the Catch, and the fields set before it
                ' stay updated.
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
                ' The check uses ArmHoleDepth and the read uses ArmholeDepth. DataRow lookup by
                ' name falls back to a case-insensitive match, so both reach the same column.
                ' SSMove and SsMove below work the same way. The value goes into ArmDropSetting,
                ' not a field named after the column.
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
                ' Column SleeveHemCir fills SleeveHem.
                udtShell.SleeveHem = dr("SleeveHemCir")
            End If

            If Not DBNull.Value.Equals(dr("FLDart")) Then
                ' Dart length columns and fields put their letters in a different order: FLDart
                ' fills LFDartLength, BLDart fills LBDartLength, FUDart fills UFDartLength and
                ' BUDart fills UBDartLength.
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
                ' The four dart count columns fill fields that carry an extra Num prefix.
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
                ' Example: NeckPoint 0.5 gives FNeckPoint -0.5 and BNeckPoint 0.5.
                udtShell.FNeckPoint = -udtShell.NeckPoint
                udtShell.BNeckPoint = udtShell.NeckPoint
            ElseIf udtShell.NeckPoint < 0 Then
                ' A negative value flips: NeckPoint -0.5 gives FNeckPoint 0.5 and BNeckPoint -0.5.
                ' Math.Abs of a negative equals its negation, so the front is always the negation
                ' of the back.
                udtShell.FNeckPoint = Math.Abs(udtShell.NeckPoint)
                udtShell.BNeckPoint = udtShell.NeckPoint
            End If

            ' NeckPoint, NeckSplit and ShoulderPoint keep their earlier udtShell value when their
            ' column was null. The derived front and back values then follow that earlier value,
            ' not the database.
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
                ' Example: NeckSplit -0.25 gives FNeckSplit 0.25 and BNeckSplit -0.25.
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
                ' Example: ShoulderPoint -0.125 gives FShoulderPoint 0.125 and BShoulderPoint
                ' -0.125.
                udtShell.FShoulderPoint = Math.Abs(udtShell.ShoulderPoint)
                udtShell.BShoulderPoint = udtShell.ShoulderPoint
            End If

            ' Get the shell style BraCupSize and underbust
            udtShell.BraCupSize = udtMeas.BraCupSize
            ' Cup size and underbust do not come from the row. They are set after all column
            ' values on each call that finds a row.
            udtShell.UnderBust = GetShellUnderbustMeasurement()

        Catch ex As Exception
            ' The exception goes to GeneralError, which shows a dialog and appends to error.txt,
            ' and is not rethrown. The caller carries on with udtShell only partly updated.
            Dim strProcName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        Finally
            ' Release the objects.
            dt.Dispose()
            ' Disposing the connection closes it if it is still open. This runs on the normal
            ' path, on the early exit and after the Catch.
            cn.Dispose()
        End Try

    End Sub

End Module
