' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.Data.SqlServerCe
Imports System.Globalization

Partial Module modDesignDefaultsDBRecords

    ''' <summary>
    ''' Fills udtDefault for the chart in udtMeas.ChartName and the given garment type. When no
    ''' style is being loaded, three layers go in order: factory settings, then the temporary row,
    ''' then this chart's row. Each layer only overwrites columns that are not null, so a later
    ''' layer wins wherever it holds a value. The garment type comes from the argument, not from
    ''' udtDefault.GarmentType, so it can differ from the key that the save, update and delete
    ''' routines use.
    ''' </summary>
    Friend Sub LoadDesignDefaultsRecord(ByVal iGarmentType As Integer)

        ' This block sits outside the Try, so an exception raised while loading factory or
        ' temporary defaults is not caught here.
        If gbLoadStyle = False Then
            Call LoadFactoryDefaultSettings()
            Call LoadTempDesignDefaultsRecord()
        End If

        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim Sql As String = ""
        ' Datatable to hold records
        Dim dt As New DataTable
        Try
            Sql = "SELECT * FROM Defaults " _
                  & "WHERE ChartName = @ChartName" _
                  & " AND GarmentType = " & iGarmentType _
                  & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            ' fill datatable with records
            Dim da As New SqlCeDataAdapter(Sql, dbConnection)
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)

            Dim dRow As DataRow
            ' Only the first matching row is read; further rows with the same key are ignored.
            ' With no row, udtDefault keeps the factory and temporary values, and the neck and
            ' shoulder split below is skipped.
            If dt.Rows.Count <> 0 Then
                ' one record
                dRow = dt.Rows(0)
                ' load default values
                ' check for null values in db
                If Not DBNull.Value.Equals(dRow("Seams")) Then
                    ' Every column named here must exist in Defaults. A missing one throws, the
                    ' error goes to GeneralError, and the fields after it keep their earlier
                    ' values. A null column leaves the value already held.
                    udtDefault.SeamAll = CDbl(dRow("Seams"))
                End If
                If Not DBNull.Value.Equals(dRow("Facing")) Then
                    udtDefault.FacingWidth = CDbl(dRow("Facing"))
                End If
                If Not DBNull.Value.Equals(dRow("Hem")) Then
                    udtDefault.HemWidth = CDbl(dRow("Hem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveHemWidth")) Then
                    udtDefault.SleeveHemWidth = CDbl(dRow("SleeveHemWidth"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveElbowDepth")) Then
                    udtDefault.SleeveElbowDepth = CDbl(dRow("SleeveElbowDepth"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveElbowCir")) Then
                    udtDefault.SleeveElbowCir = CDbl(dRow("SleeveElbowCir"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveFlare")) Then
                    ' CInt rounds to the nearest whole number, with halves going to the even side.
                    ' A stored 2.5 loads as 2 and 3.5 as 4, so the columns read with CInt keep no
                    ' fraction.
                    udtDefault.SleeveFlare = CInt(dRow("SleeveFlare"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveCuffWidth")) Then
                    udtDefault.SleeveCuffWidth = CDbl(dRow("SleeveCuffWidth"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveCuffLength")) Then
                    udtDefault.SleeveCuffLength = CDbl(dRow("SleeveCuffLength"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveCapHeight")) Then
                    udtDefault.SleeveCapHeight = CDbl(dRow("SleeveCapHeight"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveGathers")) Then
                    udtDefault.SleeveGathers = CDbl(dRow("SleeveGathers"))
                End If
                If Not DBNull.Value.Equals(dRow("CollarWidth")) Then
                    udtDefault.CollarWidth = CDbl(dRow("CollarWidth"))
                End If
                If Not DBNull.Value.Equals(dRow("HemFlare")) Then
                    udtDefault.HemFlare = CInt(dRow("HemFlare"))
                End If
                If Not DBNull.Value.Equals(dRow("FlareDepth")) Then
                    udtDefault.FlareDepth = CInt(dRow("FlareDepth"))
                End If
                If Not DBNull.Value.Equals(dRow("CfExtension")) Then
                    udtDefault.CfExtension = CDbl(dRow("CfExtension"))
                End If
                If Not DBNull.Value.Equals(dRow("CbExtension")) Then
                    udtDefault.CbExtension = CDbl(dRow("CbExtension"))
                End If
                If Not DBNull.Value.Equals(dRow("WaistbandWidth")) Then
                    udtDefault.WaistbandWidth = CDbl(dRow("WaistbandWidth"))
                End If
                If Not DBNull.Value.Equals(dRow("WaistFit")) Then
                    udtDefault.WaistFit = CInt(dRow("WaistFit"))
                End If
                If Not DBNull.Value.Equals(dRow("KneeDepth")) Then
                    udtDefault.PantKneeDepth = CDbl(dRow("KneeDepth"))
                End If
                If Not DBNull.Value.Equals(dRow("KneeWidth")) Then
                    udtDefault.PantKneeWidth = CDbl(dRow("KneeWidth"))
                End If
                If Not DBNull.Value.Equals(dRow("PantFlare")) Then
                    udtDefault.PantFlare = CInt(dRow("PantFlare"))
                End If
                If Not DBNull.Value.Equals(dRow("PantHemCir")) Then
                    udtDefault.PantHemCir = CInt(dRow("PantHemCir"))
                End If
                If Not DBNull.Value.Equals(dRow("PantCrotchCut")) Then
                    udtDefault.PantCrotchCut = CInt(dRow("PantCrotchCut"))
                End If
                If Not DBNull.Value.Equals(dRow("PktOpen")) Then
                    udtDefault.PktOpen = CDbl(dRow("PktOpen"))
                End If
                If Not DBNull.Value.Equals(dRow("PktDepth")) Then
                    udtDefault.PktDepth = CDbl(dRow("PktDepth"))
                End If
                If Not DBNull.Value.Equals(dRow("PktBag")) Then
                    udtDefault.BagDepth = CDbl(dRow("PktBag"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveShortLen")) Then
                    udtDefault.SleeveShortLen = CDbl(dRow("SleeveShortLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveShortHem")) Then
                    udtDefault.SleeveShortHem = CDbl(dRow("SleeveShortHem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveElbowLen")) Then
                    udtDefault.SleeveElbowLen = CDbl(dRow("SleeveElbowLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveElbowHem")) Then
                    udtDefault.SleeveElbowHem = CDbl(dRow("SleeveElbowHem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveThreeQtrLen")) Then
                    udtDefault.SleeveThreeQtrLen = CDbl(dRow("SleeveThreeQtrLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveThreeQtrHem")) Then
                    udtDefault.SleeveThreeQtrHem = CDbl(dRow("SleeveThreeQtrHem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveWristLen")) Then
                    udtDefault.SleeveWristLen = CDbl(dRow("SleeveWristLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveWristHem")) Then
                    udtDefault.SleeveWristHem = CDbl(dRow("SleeveWristHem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveLengthOption")) Then
                    udtDefault.SleeveLengthOption = CInt(dRow("SleeveLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathShortLen")) Then
                    udtDefault.SheathShortLen = CInt(dRow("SheathShortLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathMiniLen")) Then
                    udtDefault.SheathMiniLen = CInt(dRow("SheathMiniLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathKneeLen")) Then
                    udtDefault.SheathKneeLen = CInt(dRow("SheathKneeLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathMidiLen")) Then
                    udtDefault.SheathMidiLen = CInt(dRow("SheathMidiLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathMaxiLen")) Then
                    udtDefault.SheathMaxiLen = CInt(dRow("SheathMaxiLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathFloorLen")) Then
                    udtDefault.SheathFloorLen = CInt(dRow("SheathFloorLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathLengthOption")) Then
                    udtDefault.SheathLenOption = CInt(dRow("SheathLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("TopWaistLen")) Then
                    udtDefault.TopWaistLen = CInt(dRow("TopWaistLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopHighHipLen")) Then
                    udtDefault.TopHighHipLen = CInt(dRow("TopHighHipLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopHipLen")) Then
                    udtDefault.TopHipLen = CInt(dRow("TopHipLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopMidThighLen")) Then
                    udtDefault.TopMidThighLen = CInt(dRow("TopMidThighLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopKneeLen")) Then
                    udtDefault.TopKneeLen = CInt(dRow("TopKneeLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopLengthOption")) Then
                    udtDefault.TopLenOption = CInt(dRow("TopLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtMiniLen")) Then
                    udtDefault.SkirtMiniLen = CInt(dRow("SkirtMiniLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtKneeLen")) Then
                    udtDefault.SkirtKneeLen = CInt(dRow("SkirtKneeLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtMidiLen")) Then
                    udtDefault.SkirtMidiLen = CInt(dRow("SkirtMidiLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtMaxiLen")) Then
                    udtDefault.SkirtMaxiLen = CInt(dRow("SkirtMaxiLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtFloorLen")) Then
                    udtDefault.SkirtFloorLen = CInt(dRow("SkirtFloorLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtLengthOption")) Then
                    udtDefault.SkirtLenOption = CInt(dRow("SkirtLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsAnkle")) Then
                    udtDefault.PantAnkleLen = CInt(dRow("PantsAnkle"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsAnkleHem")) Then
                    udtDefault.PantAnkleHem = CDbl(dRow("PantsAnkleHem"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsBermuda")) Then
                    udtDefault.PantBermudaLen = CInt(dRow("PantsBermuda"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsBermudaHem")) Then
                    udtDefault.PantBermudaHem = CDbl(dRow("PantsBermudaHem"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsCapri")) Then
                    udtDefault.PantCapriLen = CInt(dRow("PantsCapri"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsCapriHem")) Then
                    udtDefault.PantCapriHem = CDbl(dRow("PantsCapriHem"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsKnee")) Then
                    udtDefault.PantKneeLen = CInt(dRow("PantsKnee"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsKneeHem")) Then
                    udtDefault.PantKneeHem = CDbl(dRow("PantsKneeHem"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsShorts")) Then
                    udtDefault.PantShortsLen = CInt(dRow("PantsShorts"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsShortsHem")) Then
                    udtDefault.PantShortsHem = CDbl(dRow("PantsShortsHem"))
                End If
                If Not DBNull.Value.Equals(dRow("PantLengthOption")) Then
                    udtDefault.PantLengthOption = CInt(dRow("PantLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("Notes")) Then
                    ' Notes is read only from a chart row. The temporary load leaves it as it was.
                    udtDefault.Notes = CStr(dRow("Notes"))
                End If

                ' Runs after every column is loaded and before the split below, so any value it
                ' sets in NeckPoint or ShoulderPoint is used there.
                If gbLoadStyle = False Then
                    Call SetNewDesignGlobals()
                End If

                ' NeckPoint is not read from the row; the value already held in udtDefault is
                ' split into front and back. The front always gets the negated value and the back
                ' the value itself. For example, NeckPoint 0.25 gives FNeckPoint -0.25 and
                ' BNeckPoint 0.25, and NeckPoint -0.25 gives FNeckPoint 0.25 and BNeckPoint -0.25.
                If udtDefault.NeckPoint = 0 Then
                    udtDefault.FNeckPoint = 0.0#
                    udtDefault.BNeckPoint = 0.0#
                ElseIf udtDefault.NeckPoint > 0 Then
                    udtDefault.FNeckPoint = -udtDefault.NeckPoint
                    udtDefault.BNeckPoint = udtDefault.NeckPoint
                ElseIf udtDefault.NeckPoint < 0 Then
                    udtDefault.FNeckPoint = Math.Abs(udtDefault.NeckPoint)
                    udtDefault.BNeckPoint = udtDefault.NeckPoint
                End If

                ' Same split for the shoulder. ShoulderPoint 0.5 gives FShoulderPoint -0.5 and
                ' BShoulderPoint 0.5, and zero sets both to 0.
                If udtDefault.ShoulderPoint = 0 Then
                    udtDefault.FShoulderPoint = 0.0#
                    udtDefault.BShoulderPoint = 0.0#
                ElseIf udtDefault.ShoulderPoint > 0 Then
                    udtDefault.FShoulderPoint = -udtDefault.ShoulderPoint
                    udtDefault.BShoulderPoint = udtDefault.ShoulderPoint
                ElseIf udtDefault.ShoulderPoint < 0 Then
                    udtDefault.FShoulderPoint = Math.Abs(udtDefault.ShoulderPoint)
                    udtDefault.BShoulderPoint = udtDefault.ShoulderPoint
                End If

            End If

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            dt.Dispose()
            dbConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same check as CheckforDesignDefaultsRecord, but for the temporary row keyed by 'Temp
    ''' Defaults', GarmentType 0 and the current ProgramFlag. This key must match the one in
    ''' LoadTempDesignDefaultsRecord, SaveTempDesignDefaults, UpdateTempDesignDefaults and
    ''' DeleteTempDesignDefaultsRecord.
    ''' </summary>
    Friend Function CheckforTempDesignDefaultsRecord() As Boolean

        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim Sql As String = ""
        Dim dt As New DataTable

        ' A query error leaves False, the same result as no temporary row.
        CheckforTempDesignDefaultsRecord = False
        Try

            Sql = "SELECT * FROM Defaults " _
                  & "WHERE ChartName = 'Temp Defaults'" _
                  & " AND GarmentType = 0 AND ProgramFlag = " & udtGlobal.ProgramFlag
            ' fill datatable with records
            Dim da As New SqlCeDataAdapter(Sql, dbConnection)
            ' Fill opens the closed connection itself and closes it again, so no Open call is
            ' needed.
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                CheckforTempDesignDefaultsRecord = False
            Else
                CheckforTempDesignDefaultsRecord = True
            End If

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            dt.Dispose()
            dbConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Writes udtDefault to the temporary row of the current program flag. The column list matches
    ''' UpdateDesignDefaultsRecord except for WaistFit, which is left as stored.
    ''' </summary>
    Friend Sub UpdateTempDesignDefaults()

        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim cmdSQL As New SqlCeCommand
        Dim Sql As String = Nothing
        Try
            cmdSQL.Connection = dbConnection

            ' open connection
            dbConnection.Open()
            ' create SQL string
            Sql = "UPDATE Defaults SET Seams = " & udtDefault.SeamAll.ToString(CultureInfo.InvariantCulture) _
                  & ", Facing = " & udtDefault.FacingWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", Hem = " & udtDefault.HemWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveHemWidth = " & udtDefault.SleeveHemWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveElbowDepth = " & udtDefault.SleeveElbowDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveElbowCir = " & udtDefault.SleeveElbowCir.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveFlare = " & udtDefault.SleeveFlare.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveCuffWidth = " & udtDefault.SleeveCuffWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveCuffLength = " & udtDefault.SleeveCuffLength.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveCapHeight = " & udtDefault.SleeveCapHeight.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveGathers = " & udtDefault.SleeveGathers.ToString(CultureInfo.InvariantCulture) _
                  & ", CollarWidth = " & udtDefault.CollarWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", WaistbandWidth = " & udtDefault.WaistbandWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", KneeDepth = " & udtDefault.PantKneeDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", KneeWidth = " & udtDefault.PantKneeWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", PantFlare = " & udtDefault.PantFlare.ToString(CultureInfo.InvariantCulture) _
                  & ", PantLengthOption = " & udtDefault.PantLengthOption.ToString(CultureInfo.InvariantCulture) _
                  & ", PantHemCir = " & udtDefault.PantHemCir.ToString(CultureInfo.InvariantCulture) _
                  & ", PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(CultureInfo.InvariantCulture) _
                  & ", HemFlare = " & udtDefault.HemFlare.ToString(CultureInfo.InvariantCulture) _
                  & ", FlareDepth = " & udtDefault.FlareDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", CfExtension = " & udtDefault.CfExtension.ToString(CultureInfo.InvariantCulture) _
                  & ", CbExtension = " & udtDefault.CbExtension.ToString(CultureInfo.InvariantCulture) _
                  & ", PktOpen = " & udtDefault.PktOpen.ToString(CultureInfo.InvariantCulture) _
                  & ", PktDepth = " & udtDefault.PktDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", PktBag = " & udtDefault.BagDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveShortLen = " & udtDefault.SleeveShortLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveShortHem = " & udtDefault.SleeveShortHem.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveElbowLen = " & udtDefault.SleeveElbowLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveElbowHem = " & udtDefault.SleeveElbowHem.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveThreeQtrLen = " & udtDefault.SleeveThreeQtrLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveThreeQtrHem = " & udtDefault.SleeveThreeQtrHem.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveWristLen = " & udtDefault.SleeveWristLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveWristHem = " & udtDefault.SleeveWristHem.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveLengthOption = " & udtDefault.SleeveLengthOption.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathShortLen = " & udtDefault.SheathShortLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathMiniLen = " & udtDefault.SheathMiniLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathKneeLen = " & udtDefault.SheathKneeLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathMidiLen = " & udtDefault.SheathMidiLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathMaxiLen = " & udtDefault.SheathMaxiLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathFloorLen = " & udtDefault.SheathFloorLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathLengthOption = " & udtDefault.SheathLenOption.ToString(CultureInfo.InvariantCulture) _
                  & ", TopWaistLen = " & udtDefault.TopWaistLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopHighHipLen = " & udtDefault.TopHighHipLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopHipLen = " & udtDefault.TopHipLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopMidThighLen = " & udtDefault.TopMidThighLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopKneeLen = " & udtDefault.TopKneeLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopLengthOption = " & udtDefault.TopLenOption.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtMiniLen = " & udtDefault.SkirtMiniLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtKneeLen = " & udtDefault.SkirtKneeLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtMidiLen = " & udtDefault.SkirtMidiLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtMaxiLen = " & udtDefault.SkirtMaxiLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtFloorLen = " & udtDefault.SkirtFloorLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtLengthOption = " & udtDefault.SkirtLenOption.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsAnkle = " & udtDefault.PantAnkleLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsAnkleHem = " & udtDefault.PantAnkleHem.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsBermuda = " & udtDefault.PantBermudaLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsBermudaHem = " & udtDefault.PantBermudaHem.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsCapri = " & udtDefault.PantCapriLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsCapriHem = " & udtDefault.PantCapriHem.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsKnee = " & udtDefault.PantKneeLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsKneeHem = " & udtDefault.PantKneeHem.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsShorts = " & udtDefault.PantShortsLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsShortsHem = " & udtDefault.PantShortsHem.ToString(CultureInfo.InvariantCulture) _
                  & ", Notes = @Notes" _
                  & " WHERE ChartName = 'Temp Defaults'" _
                  & " AND GarmentType = " & 0 _
                  & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            ' The chart name and garment type are fixed in the text, so only Notes needs a
            ' parameter.
            cmdSQL.CommandText = Sql
            cmdSQL.Parameters.AddWithValue("@Notes", If(udtDefault.Notes, ""))
            cmdSQL.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            ' close connection
            dbConnection.Close()
        End Try
    End Sub

    Friend Sub SaveTempDesignDefaults()

        ' Creates the temporary row with only its key columns, then fills it through
        ' UpdateTempDesignDefaults. The update runs even when the insert failed.
        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim cmdSQL As New SqlCeCommand
        Dim Sql As String = Nothing
        Try
            cmdSQL.Connection = dbConnection

            ' open connection
            dbConnection.Open()
            ' create SQL string
            Sql = "INSERT INTO Defaults(ChartName, GarmentType, ProgramFlag)" _
                & " VALUES ('Temp Defaults', 0, " & udtGlobal.ProgramFlag & ")"
            cmdSQL.CommandText = Sql
            cmdSQL.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            ' close connection
            dbConnection.Close()
        End Try
        ' now update record
        Call UpdateTempDesignDefaults()
    End Sub

    Friend Function CheckforDesignDefaultsRecord() As Boolean

        ' Tells whether a row exists for the current chart name, udtDefault.GarmentType and
        ' udtGlobal.ProgramFlag. More than one matching row still gives True.
        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim Sql As String = ""
        Dim dt As New DataTable

        ' False stays the result when the query fails, so a database error reads the same as a
        ' missing record.
        CheckforDesignDefaultsRecord = False
        Try
            ' Each row belongs to one program flag, so the same chart and garment type can hold
            ' separate defaults for each ProgramFlag value.
            Sql = "SELECT * FROM Defaults " _
                  & "WHERE ChartName = @ChartName" _
                  & " AND GarmentType = " & udtDefault.GarmentType _
                  & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            ' fill datatable with records
            Dim da As New SqlCeDataAdapter(Sql, dbConnection)
            ' A Nothing chart name is matched as an empty string, so it finds only rows saved
            ' under an empty name. The chart name goes in as a parameter, while the two numeric
            ' keys are written into the text.
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                CheckforDesignDefaultsRecord = False
            Else
                CheckforDesignDefaultsRecord = True
            End If

        Catch ex As Exception
            ' The method name is taken at run time, so the error report names this routine without
            ' a fixed string.
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            dt.Dispose()
            dbConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Writes every udtDefault field to the rows with the current chart name,
    ''' udtDefault.GarmentType and udtGlobal.ProgramFlag. With no matching row, nothing changes and
    ''' no error is raised. Every field is written whatever its value, so a zero here replaces a
    ''' stored value instead of leaving it.
    ''' </summary>
    Friend Sub UpdateDesignDefaultsRecord()

        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim cmdSQL As New SqlCeCommand
        Dim Sql As String = Nothing
        Try
            cmdSQL.Connection = dbConnection

            ' open connection
            dbConnection.Open()
            ' create SQL string
            Sql = "UPDATE Defaults SET Seams = " & udtDefault.SeamAll.ToString(CultureInfo.InvariantCulture) _
                  & ", Facing = " & udtDefault.FacingWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", Hem = " & udtDefault.HemWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveHemWidth = " & udtDefault.SleeveHemWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveElbowDepth = " & udtDefault.SleeveElbowDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveElbowCir = " & udtDefault.SleeveElbowCir.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveFlare = " & udtDefault.SleeveFlare.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveCuffWidth = " & udtDefault.SleeveCuffWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveCuffLength = " & udtDefault.SleeveCuffLength.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveCapHeight = " & udtDefault.SleeveCapHeight.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveGathers = " & udtDefault.SleeveGathers.ToString(CultureInfo.InvariantCulture) _
                  & ", CollarWidth = " & udtDefault.CollarWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", HemFlare = " & udtDefault.HemFlare.ToString(CultureInfo.InvariantCulture) _
                  & ", FlareDepth = " & udtDefault.FlareDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", CfExtension = " & udtDefault.CfExtension.ToString(CultureInfo.InvariantCulture) _
                  & ", CbExtension = " & udtDefault.CbExtension.ToString(CultureInfo.InvariantCulture) _
                  & ", WaistbandWidth = " & udtDefault.WaistbandWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", WaistFit = " & udtDefault.WaistFit.ToString(CultureInfo.InvariantCulture) _
                  & ", KneeDepth = " & udtDefault.PantKneeDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", KneeWidth = " & udtDefault.PantKneeWidth.ToString(CultureInfo.InvariantCulture) _
                  & ", PantFlare = " & udtDefault.PantFlare.ToString(CultureInfo.InvariantCulture) _
                  & ", PantHemCir = " & udtDefault.PantHemCir.ToString(CultureInfo.InvariantCulture) _
                  & ", PantCrotchCut = " & udtDefault.PantCrotchCut.ToString(CultureInfo.InvariantCulture) _
                  & ", PktOpen = " & udtDefault.PktOpen.ToString(CultureInfo.InvariantCulture) _
                  & ", PktDepth = " & udtDefault.PktDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", PktBag = " & udtDefault.BagDepth.ToString(CultureInfo.InvariantCulture) _
                  & ", PantLengthOption = " & udtDefault.PantLengthOption.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveShortLen = " & udtDefault.SleeveShortLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveShortHem = " & udtDefault.SleeveShortHem.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveElbowLen = " & udtDefault.SleeveElbowLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveElbowHem = " & udtDefault.SleeveElbowHem.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveThreeQtrLen = " & udtDefault.SleeveThreeQtrLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveThreeQtrHem = " & udtDefault.SleeveThreeQtrHem.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveWristLen = " & udtDefault.SleeveWristLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveWristHem = " & udtDefault.SleeveWristHem.ToString(CultureInfo.InvariantCulture) _
                  & ", SleeveLengthOption = " & udtDefault.SleeveLengthOption.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathShortLen = " & udtDefault.SheathShortLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathMiniLen = " & udtDefault.SheathMiniLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathKneeLen = " & udtDefault.SheathKneeLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathMidiLen = " & udtDefault.SheathMidiLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathMaxiLen = " & udtDefault.SheathMaxiLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathFloorLen = " & udtDefault.SheathFloorLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SheathLengthOption = " & udtDefault.SheathLenOption.ToString(CultureInfo.InvariantCulture) _
                  & ", TopWaistLen = " & udtDefault.TopWaistLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopHighHipLen = " & udtDefault.TopHighHipLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopHipLen = " & udtDefault.TopHipLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopMidThighLen = " & udtDefault.TopMidThighLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopKneeLen = " & udtDefault.TopKneeLen.ToString(CultureInfo.InvariantCulture) _
                  & ", TopLengthOption = " & udtDefault.TopLenOption.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtMiniLen = " & udtDefault.SkirtMiniLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtKneeLen = " & udtDefault.SkirtKneeLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtMidiLen = " & udtDefault.SkirtMidiLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtMaxiLen = " & udtDefault.SkirtMaxiLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtFloorLen = " & udtDefault.SkirtFloorLen.ToString(CultureInfo.InvariantCulture) _
                  & ", SkirtLengthOption = " & udtDefault.SkirtLenOption.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsAnkle = " & udtDefault.PantAnkleLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsAnkleHem = " & udtDefault.PantAnkleHem.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsBermuda = " & udtDefault.PantBermudaLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsBermudaHem = " & udtDefault.PantBermudaHem.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsCapri = " & udtDefault.PantCapriLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsCapriHem = " & udtDefault.PantCapriHem.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsKnee = " & udtDefault.PantKneeLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsKneeHem = " & udtDefault.PantKneeHem.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsShorts = " & udtDefault.PantShortsLen.ToString(CultureInfo.InvariantCulture) _
                  & ", PantsShortsHem = " & udtDefault.PantShortsHem.ToString(CultureInfo.InvariantCulture) _
                  & ", Notes = @Notes" _
                  & " WHERE ChartName = @ChartName" _
                  & " AND GarmentType = " & udtDefault.GarmentType _
                  & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            ' Each number above goes through InvariantCulture so it is written with a point as the
            ' decimal separator. Under a culture that uses commas, 1.5 would otherwise become 1,5
            ' and split the SET list into extra items.
            cmdSQL.CommandText = Sql
            ' Notes goes in as a parameter so its text needs no quoting. A Nothing Notes is stored
            ' as an empty string.
            cmdSQL.Parameters.AddWithValue("@Notes", If(udtDefault.Notes, ""))
            cmdSQL.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            cmdSQL.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            ' close connection
            dbConnection.Close()
        End Try
    End Sub

    Friend Sub SaveDesignDefaultsRecord()

        ' Creates the row for the current chart, garment type and program flag with only its key
        ' columns. The remaining columns are then filled through UpdateDesignDefaultsRecord.
        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim cmdSQL As New SqlCeCommand
        Dim Sql As String = Nothing
        Try
            ' The connection is opened explicitly because ExecuteNonQuery, unlike a data adapter's
            ' Fill, needs an open connection.
            cmdSQL.Connection = dbConnection

            ' open connection
            dbConnection.Open()
            ' create SQL string
            Sql = "INSERT INTO Defaults(ChartName, GarmentType, ProgramFlag)" _
                & " VALUES (@ChartName, " _
                & udtDefault.GarmentType & ", " _
                & udtGlobal.ProgramFlag _
                & ")"
            cmdSQL.CommandText = Sql
            ' A Nothing chart name is saved as an empty string, the same mapping the check, load
            ' and delete queries use.
            cmdSQL.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            cmdSQL.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            ' close connection
            dbConnection.Close()
        End Try
        ' Runs after the Finally even when the insert failed, so the update still writes to any
        ' existing row with this key. It uses the same key, so it finds the row just inserted. If
        ' rows with this key already existed, the insert replaces none of them, and the update
        ' writes all of them alike.
        Call UpdateDesignDefaultsRecord()

    End Sub

    Friend Sub DeleteDesignDefaultsRecord()

        ' Removes every row for the current chart name, udtDefault.GarmentType and
        ' udtGlobal.ProgramFlag. With no match, nothing changes and no error is raised.
        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim cmdSQL As New SqlCeCommand
        Dim Sql As String = Nothing
        Try
            cmdSQL.Connection = dbConnection
            Dim iGarmentType As Integer

            ' open connection
            dbConnection.Open()
            ' The garment type is read from udtDefault at delete time, so it must already hold the
            ' type of the record to remove.
            iGarmentType = udtDefault.GarmentType
            ' create SQL string
            Sql = "DELETE FROM Defaults WHERE ChartName = @ChartName" _
                & " AND GarmentType = " & iGarmentType _
                & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            cmdSQL.CommandText = Sql
            ' A Nothing chart name deletes rows saved under the empty name, matching the save.
            cmdSQL.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            cmdSQL.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            ' close connection
            dbConnection.Close()
        End Try
    End Sub

    Friend Sub DeleteTempDesignDefaultsRecord()

        ' Removes the temporary row of the current program flag only; temporary rows of other
        ' program flags stay.
        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim cmdSQL As New SqlCeCommand
        Dim Sql As String = Nothing

        Try
            cmdSQL.Connection = dbConnection

            ' open connection
            dbConnection.Open()
            ' create SQL string
            Sql = "DELETE FROM Defaults WHERE ChartName = 'Temp Defaults'" _
                & " AND GarmentType = " & 0 _
                & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            cmdSQL.CommandText = Sql
            cmdSQL.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            ' close connection
            dbConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Overlays udtDefault with the temporary row column by column. A field keeps its value when
    ''' its column is null or when this routine does not read it. WaistFit and Notes are not taken
    ''' from the temporary row, unlike in LoadDesignDefaultsRecord.
    ''' </summary>
    Friend Sub LoadTempDesignDefaultsRecord()

        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim Sql As String = ""
        ' Datatable to hold records
        Dim dt As New DataTable
        Dim dRow As DataRow
        Dim iGarmentType As Integer = 0
        Try
            ' The chart name is fixed text, so no parameter is needed. GarmentType 0 keeps the
            ' temporary row apart from rows of other garment types.
            Sql = "SELECT * FROM Defaults " _
                  & "WHERE ChartName = 'Temp Defaults'" _
                  & " AND GarmentType = 0 AND ProgramFlag = " & udtGlobal.ProgramFlag

            ' fill datatable with records
            Dim da As New SqlCeDataAdapter(Sql, dbConnection)
            da.Fill(dt)

            ' one record
            If dt.Rows.Count() <> 0 Then
                ' Only the first matching temporary row is read.
                dRow = dt.Rows(0)
                ' load default values
                ' check for null values in db
                If Not DBNull.Value.Equals(dRow("Seams")) Then
                    udtDefault.SeamAll = CDbl(dRow("Seams"))
                End If
                If Not DBNull.Value.Equals(dRow("Facing")) Then
                    udtDefault.FacingWidth = CDbl(dRow("Facing"))
                End If
                If Not DBNull.Value.Equals(dRow("Hem")) Then
                    udtDefault.HemWidth = CDbl(dRow("Hem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveHemWidth")) Then
                    udtDefault.SleeveHemWidth = CDbl(dRow("SleeveHemWidth"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveElbowDepth")) Then
                    udtDefault.SleeveElbowDepth = CDbl(dRow("SleeveElbowDepth"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveElbowCir")) Then
                    udtDefault.SleeveElbowCir = CDbl(dRow("SleeveElbowCir"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveFlare")) Then
                    udtDefault.SleeveFlare = CInt(dRow("SleeveFlare"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveCuffWidth")) Then
                    udtDefault.SleeveCuffWidth = CDbl(dRow("SleeveCuffWidth"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveCuffLength")) Then
                    udtDefault.SleeveCuffLength = CDbl(dRow("SleeveCuffLength"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveCapHeight")) Then
                    udtDefault.SleeveCapHeight = CDbl(dRow("SleeveCapHeight"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveGathers")) Then
                    udtDefault.SleeveGathers = CDbl(dRow("SleeveGathers"))
                End If
                If Not DBNull.Value.Equals(dRow("CollarWidth")) Then
                    udtDefault.CollarWidth = CDbl(dRow("CollarWidth"))
                End If
                If Not DBNull.Value.Equals(dRow("HemFlare")) Then
                    udtDefault.HemFlare = CInt(dRow("HemFlare"))
                End If
                If Not DBNull.Value.Equals(dRow("FlareDepth")) Then
                    udtDefault.FlareDepth = CInt(dRow("FlareDepth"))
                End If
                If Not DBNull.Value.Equals(dRow("CfExtension")) Then
                    udtDefault.CfExtension = CDbl(dRow("CfExtension"))
                End If
                If Not DBNull.Value.Equals(dRow("CbExtension")) Then
                    udtDefault.CbExtension = CDbl(dRow("CbExtension"))
                End If
                If Not DBNull.Value.Equals(dRow("WaistbandWidth")) Then
                    udtDefault.WaistbandWidth = CDbl(dRow("WaistbandWidth"))
                End If
                ' WaistFit is neither read here nor written by UpdateTempDesignDefaults, so it
                ' keeps the value loaded before.
                If Not DBNull.Value.Equals(dRow("KneeDepth")) Then
                    udtDefault.PantKneeDepth = CDbl(dRow("KneeDepth"))
                End If
                If Not DBNull.Value.Equals(dRow("KneeWidth")) Then
                    udtDefault.PantKneeWidth = CDbl(dRow("KneeWidth"))
                End If
                If Not DBNull.Value.Equals(dRow("PantFlare")) Then
                    udtDefault.PantFlare = CInt(dRow("PantFlare"))
                End If
                If Not DBNull.Value.Equals(dRow("PantHemCir")) Then
                    udtDefault.PantHemCir = CInt(dRow("PantHemCir"))
                End If
                If Not DBNull.Value.Equals(dRow("PantCrotchCut")) Then
                    udtDefault.PantCrotchCut = CInt(dRow("PantCrotchCut"))
                End If
                If Not DBNull.Value.Equals(dRow("PktOpen")) Then
                    udtDefault.PktOpen = CDbl(dRow("PktOpen"))
                End If
                If Not DBNull.Value.Equals(dRow("PktDepth")) Then
                    udtDefault.PktDepth = CDbl(dRow("PktDepth"))
                End If
                If Not DBNull.Value.Equals(dRow("PktBag")) Then
                    udtDefault.BagDepth = CDbl(dRow("PktBag"))
                End If
                If Not DBNull.Value.Equals(dRow("PantLengthOption")) Then
                    udtDefault.PantLengthOption = CInt(dRow("PantLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtLengthOption")) Then
                    udtDefault.SkirtLenOption = CInt(dRow("SkirtLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveLengthOption")) Then
                    udtDefault.SleeveLengthOption = CInt(dRow("SleeveLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathLengthOption")) Then
                    udtDefault.SheathLenOption = CInt(dRow("SheathLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveShortHem")) Then
                    udtDefault.SleeveShortHem = CDbl(dRow("SleeveShortHem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveElbowHem")) Then
                    udtDefault.SleeveElbowHem = CDbl(dRow("SleeveElbowHem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveThreeQtrHem")) Then
                    udtDefault.SleeveThreeQtrHem = CDbl(dRow("SleeveThreeQtrHem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveWristHem")) Then
                    udtDefault.SleeveWristHem = CDbl(dRow("SleeveWristHem"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveShortLen")) Then
                    udtDefault.SleeveShortLen = CDbl(dRow("SleeveShortLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveElbowLen")) Then
                    udtDefault.SleeveElbowLen = CDbl(dRow("SleeveElbowLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveThreeQtrLen")) Then
                    udtDefault.SleeveThreeQtrLen = CDbl(dRow("SleeveThreeQtrLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveWristLen")) Then
                    udtDefault.SleeveWristLen = CDbl(dRow("SleeveWristLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathShortLen")) Then
                    udtDefault.SheathShortLen = CInt(dRow("SheathShortLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathMiniLen")) Then
                    udtDefault.SheathMiniLen = CInt(dRow("SheathMiniLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathKneeLen")) Then
                    udtDefault.SheathKneeLen = CInt(dRow("SheathKneeLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathMidiLen")) Then
                    udtDefault.SheathMidiLen = CInt(dRow("SheathMidiLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathMaxiLen")) Then
                    udtDefault.SheathMaxiLen = CInt(dRow("SheathMaxiLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SheathFloorLen")) Then
                    udtDefault.SheathFloorLen = CInt(dRow("SheathFloorLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopWaistLen")) Then
                    udtDefault.TopWaistLen = CInt(dRow("TopWaistLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopHighHipLen")) Then
                    udtDefault.TopHighHipLen = CInt(dRow("TopHighHipLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopHipLen")) Then
                    udtDefault.TopHipLen = CInt(dRow("TopHipLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopMidThighLen")) Then
                    udtDefault.TopMidThighLen = CInt(dRow("TopMidThighLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopKneeLen")) Then
                    udtDefault.TopKneeLen = CInt(dRow("TopKneeLen"))
                End If
                If Not DBNull.Value.Equals(dRow("TopLengthOption")) Then
                    udtDefault.TopLenOption = CInt(dRow("TopLengthOption"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtMiniLen")) Then
                    udtDefault.SkirtMiniLen = CInt(dRow("SkirtMiniLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtKneeLen")) Then
                    udtDefault.SkirtKneeLen = CInt(dRow("SkirtKneeLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtMidiLen")) Then
                    udtDefault.SkirtMidiLen = CInt(dRow("SkirtMidiLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtMaxiLen")) Then
                    udtDefault.SkirtMaxiLen = CInt(dRow("SkirtMaxiLen"))
                End If
                If Not DBNull.Value.Equals(dRow("SkirtFloorLen")) Then
                    udtDefault.SkirtFloorLen = CInt(dRow("SkirtFloorLen"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsAnkle")) Then
                    udtDefault.PantAnkleLen = CInt(dRow("PantsAnkle"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsAnkleHem")) Then
                    udtDefault.PantAnkleHem = CDbl(dRow("PantsAnkleHem"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsBermuda")) Then
                    udtDefault.PantBermudaLen = CInt(dRow("PantsBermuda"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsBermudaHem")) Then
                    udtDefault.PantBermudaHem = CDbl(dRow("PantsBermudaHem"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsCapri")) Then
                    udtDefault.PantCapriLen = CInt(dRow("PantsCapri"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsCapriHem")) Then
                    udtDefault.PantCapriHem = CDbl(dRow("PantsCapriHem"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsKnee")) Then
                    udtDefault.PantKneeLen = CInt(dRow("PantsKnee"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsKneeHem")) Then
                    udtDefault.PantKneeHem = CDbl(dRow("PantsKneeHem"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsShorts")) Then
                    udtDefault.PantShortsLen = CInt(dRow("PantsShorts"))
                End If
                If Not DBNull.Value.Equals(dRow("PantsShortsHem")) Then
                    udtDefault.PantShortsHem = CDbl(dRow("PantsShortsHem"))
                End If

            End If

            ' Runs whether or not a temporary row was found, so LowWaist starts from the current
            ' waist circumference unless the query failed before this point.
            udtDefault.LowWaist = udtMeas.WaistCir

            ' When called from LoadDesignDefaultsRecord with no style loading, this runs before
            ' the chart row is read. It runs again there once a chart row is loaded.
            If gbLoadStyle = False Then
                Call SetNewDesignGlobals()
            End If

        Catch ex As Exception
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            dt.Dispose()
            dbConnection.Dispose()
        End Try
    End Sub

End Module
