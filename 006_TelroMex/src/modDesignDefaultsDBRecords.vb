' Loads design defaults from the Defaults table of the SQL Server Compact database at
' gsLibStylesData into the shared udtDefault record, one column at a time, skipping any column
' that holds DBNull so the value already in udtDefault is kept. LoadDesignDefaultsRecord first
' runs LoadTempDesignDefaultsRecord, unless a style is being loaded, and then overlays the row for
' the current chart and garment type, so chart values win wherever they are not null and the 'Temp
' Defaults' row fills the rest. Outside style loading each routine then copies udtDefault into the
' live design settings through SetNewDesignGlobals. Both read the first matching row, and any
' failure goes to GeneralError, with the table and connection disposed in Finally.
Imports System.Data.SqlServerCe
Imports System.Globalization

Module modDesignDefaultsDBRecords
    '******************************************************************************************

    Friend Sub LoadDesignDefaultsRecord(ByVal iGarmentType As Integer)

        ' The temp row is laid down first so the chart row read below only has to override it.
        ' While gbLoadStyle is set this step is skipped, and no copy into the design settings
        ' happens here or at the end, so udtDefault and the settings keep what they already hold
        ' apart from the chart row's columns.
        If gbLoadStyle = False Then
            Call LoadTempDesignDefaultsRecord()
        End If

        ' The connection is not opened explicitly: SqlCeDataAdapter.Fill opens a closed connection
        ' for the query and closes it again, and the Finally block disposes it on every path,
        ' including when Fill throws.
        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim Sql As String = ""
        ' Datatable to hold records
        Dim dt As New DataTable
        Try
            ' ChartName is passed as the @ChartName parameter, while the garment type and
            ' udtGlobal.ProgramFlag are written into the SQL text. For garment type 2 and a
            ' program flag of 1 the statement ends WHERE ChartName = @ChartName AND GarmentType =
            ' 2 AND ProgramFlag = 1.
            Sql = "SELECT * FROM Defaults " _
                  & "WHERE ChartName = @ChartName" _
                  & " AND GarmentType = " & iGarmentType _
                  & " AND ProgramFlag = " & udtGlobal.ProgramFlag
            ' fill datatable with records
            Dim da As New SqlCeDataAdapter(Sql, dbConnection)
            ' If() turns a Nothing chart name into an empty string, so the parameter always
            ' carries a string; with no chart chosen the query looks for rows whose ChartName is
            ' empty.
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)

            Dim dRow As DataRow
            ' With no matching row nothing below runs: udtDefault keeps the temp-row values and
            ' the neck and shoulder split is not redone. With several matches only the first is
            ' read, and as the query has no ORDER BY, which row that is depends on the database.
            If dt.Rows.Count <> 0 Then
                ' one record
                dRow = dt.Rows(0)
                ' load default values
                ' check for null values in db
                If Not DBNull.Value.Equals(dRow("Seams")) Then
                    ' Every column follows the same pattern: a DBNull value skips the assignment
                    ' rather than writing zero, so a chart row that stores only a few columns
                    ' changes only those fields. A column missing from the table makes dRow throw
                    ' an ArgumentException, which ends the read at that column.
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
                    ' Flare, option and several length fields go through CInt, which rounds to the
                    ' nearest whole number with halves going to the even one: a stored 2.5 becomes
                    ' 2 and 3.5 becomes 4. Fields read with CDbl keep their fractions, as a seam
                    ' of 0.625 does.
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
                    ' WaistFit is read only from the chart row; the temp routine reads no WaistFit
                    ' or Notes column, so those two keep earlier values when the chart row leaves
                    ' them null.
                    udtDefault.WaistFit = CInt(dRow("WaistFit"))
                End If
                If Not DBNull.Value.Equals(dRow("KneeDepth")) Then
                    ' Database and record names differ here: KneeDepth feeds PantKneeDepth and
                    ' KneeWidth feeds PantKneeWidth. SetNewDesignGlobals later copies
                    ' PantKneeWidth into udtSetting.KneeCir and PantKneeDepth into KneeDepth,
                    ' replacing a zero depth with half of gdSideseam plus 3, e.g. a side seam of
                    ' 40 gives 23.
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
                    ' PantCrotchCut reaches the style, not the settings: SetNewDesignGlobals
                    ' copies it into udtStyle.CrotchCut.
                    udtDefault.PantCrotchCut = CInt(dRow("PantCrotchCut"))
                End If
                If Not DBNull.Value.Equals(dRow("PktOpen")) Then
                    udtDefault.PktOpen = CDbl(dRow("PktOpen"))
                End If
                If Not DBNull.Value.Equals(dRow("PktDepth")) Then
                    udtDefault.PktDepth = CDbl(dRow("PktDepth"))
                End If
                If Not DBNull.Value.Equals(dRow("PktBag")) Then
                    ' The PktBag column feeds BagDepth, which SetNewDesignGlobals copies into
                    ' udtSetting.BagDepth.
                    udtDefault.BagDepth = CDbl(dRow("PktBag"))
                End If
                If Not DBNull.Value.Equals(dRow("SleeveShortLen")) Then
                    ' The per-length sleeve, sheath, top, skirt and pants values from here on stay
                    ' in udtDefault; SetNewDesignGlobals copies none of them into the design
                    ' settings.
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
                    ' The five length-option columns are the ones that do move on:
                    ' SetNewDesignGlobals copies SleeveLengthOption, SheathLenOption,
                    ' TopLenOption, SkirtLenOption and PantLengthOption into the matching udtStyle
                    ' fields. The SheathLengthOption, TopLengthOption and SkirtLengthOption
                    ' columns land in fields with the shorter Len name.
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
                    ' The pants lengths come from columns named for the length alone (PantsAnkle,
                    ' PantsBermuda, PantsCapri, PantsKnee, PantsShorts) and go to the matching
                    ' PantXxxLen field; each hem column keeps its fraction through CDbl.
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
                    ' Notes is read as text with CStr and, like WaistFit, comes from the chart row
                    ' alone.
                    udtDefault.Notes = CStr(dRow("Notes"))
                End If

                If gbLoadStyle = False Then
                    ' The copy runs after every column is read, so the design settings receive the
                    ' merged temp-plus-chart values. The temp routine has already copied once;
                    ' this second copy replaces those settings with the chart's. It happens only
                    ' when a chart row was found, and not while a style is loading.
                    Call SetNewDesignGlobals()
                End If

                ' The front and back neck points are derived from the single NeckPoint value,
                ' which this routine does not read from the row, so it is whatever udtDefault
                ' already held. The front gets the opposite sign of NeckPoint and the back the
                ' same sign: 0.25 gives FNeckPoint -0.25 and BNeckPoint 0.25, while -0.25 gives
                ' FNeckPoint 0.25 and BNeckPoint -0.25. These run after SetNewDesignGlobals, which
                ' copies none of the four fields.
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

                ' ShoulderPoint is split by the same rule, e.g. 0.5 gives FShoulderPoint -0.5 and
                ' BShoulderPoint 0.5. The zero branch sets both to zero explicitly, so earlier
                ' split values do not survive a zero setting.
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
            ' On an exception, fields assigned before the failing column keep their new values and
            ' everything after it, including SetNewDesignGlobals and the point split, is skipped;
            ' GeneralError receives this routine's name.
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            ' Both disposals run on success and failure alike, releasing the table and the
            ' database connection.
            dt.Dispose()
            dbConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the shared 'Temp Defaults' row stored with garment type 0 for the current program
    ''' flag. It reads the same columns as the chart routine except WaistFit and Notes, and it does
    ''' not derive the front and back neck and shoulder points.
    ''' </summary>
    Friend Sub LoadTempDesignDefaultsRecord()

        Dim dbConnection As New SqlCeConnection(gsLibStylesData)
        Dim Sql As String = ""
        ' Datatable to hold records
        Dim dt As New DataTable
        Dim dRow As DataRow
        Dim iGarmentType As Integer = 0
        Try
            ' The chart name is a fixed literal and the garment type a fixed 0, so only the
            ' program flag varies; a database with no such row for this flag leaves udtDefault
            ' unchanged apart from LowWaist.
            Sql = "SELECT * FROM Defaults " _
                  & "WHERE ChartName = 'Temp Defaults'" _
                  & " AND GarmentType = 0 AND ProgramFlag = " & udtGlobal.ProgramFlag

            ' fill datatable with records
            Dim da As New SqlCeDataAdapter(Sql, dbConnection)
            da.Fill(dt)

            ' one record
            If dt.Rows.Count() <> 0 Then
                ' As in the chart read, only the first matching row is used and DBNull columns
                ' leave their fields untouched.
                dRow = dt.Rows(0)
                ' load default values
                ' check for null values in db
                If Not DBNull.Value.Equals(dRow("Seams")) Then
                    ' The seam, facing and hem widths read here are among the values
                    ' SetNewDesignGlobals copies at the end, e.g. a Seams value of 0.5 becomes
                    ' udtSetting.SeamAll.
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
                ' The four length-option columns are read here ahead of the lengths, unlike the
                ' chart read's order; each assignment writes a separate field, so the order has no
                ' effect on the result.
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

            ' LowWaist is set from the chart's waist circumference whenever the read gets this
            ' far, whether or not a temp row exists; the chart routine never writes it, so no
            ' Defaults row can change it. SetNewDesignGlobals does not copy it.
            udtDefault.LowWaist = udtMeas.WaistCir

            ' Unlike the chart read, this copy runs even when no temp row was found, so the design
            ' settings are reset to udtDefault as it stands. When called from
            ' LoadDesignDefaultsRecord, the second copy there replaces these settings if a chart
            ' row exists.
            If gbLoadStyle = False Then
                Call SetNewDesignGlobals()
            End If

        Catch ex As Exception
            ' Fields assigned before the failing column keep their temp values; LowWaist and the
            ' copy into the design settings are skipped.
            Dim sProc As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProc, ex)
        Finally
            dt.Dispose()
            dbConnection.Dispose()
        End Try
    End Sub

End Module
