' Reads chart records from the Charts table in the SQL Server Compact database at gsStylesData,
' keyed on the global body type and udtMeas.ChartType. The routines fill frmMain.cmbCharts with
' the matching chart names, test whether a chart named udtMeas.ChartName exists, and copy that
' chart's columns into udtMeas. udtMeas.ChartType and udtMeas.ChartName must be set before the
' lookups run. Each routine builds its own connection and adapter, and Fill opens and closes the
' connection itself. Every exception goes to GeneralError with the method name.
Imports System.Data.SqlServerCe
Imports System.Reflection

''' <summary>
''' Chart storage for the current udtMeas, filtered by the global units and body type (the
''' sibling libraries' modMeasuresDB, with the members this program reads).
''' </summary>
Module modMeasuresDB

    ''' <summary>
    ''' Rebuilds the chart list from the active charts in Charts of this body type and chart type.
    ''' </summary>
    Friend Sub LoadMeasurementChartListBox()

        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCharts As New DataTable
        Dim MeasChartRow As DataRow

        Try
            ' The whole table is loaded and then filtered in the loop below, so body type and
            ' chart type are compared in memory rather than in SQL.
            Dim MeasChartDbAdapter As New SqlCeDataAdapter("SELECT * FROM Charts", MeasConnection)
            MeasChartDbAdapter.Fill(MeasCharts)

            frmMain.cmbCharts.Properties.Items.Clear()
            For Each MeasChartRow In MeasCharts.Rows
                ' A DBNull in BodyType or ChartType makes CInt throw, which goes to the Catch and
                ' leaves the list filled only up to that row.
                If CInt(MeasChartRow.Item("BodyType")) = udtGlobal.BodyType And CInt(MeasChartRow.Item("ChartType")) = udtMeas.ChartType Then
                    ' Or evaluates both sides, so ChartActive is still converted with CBool even
                    ' when ShowAllCharts lets inactive charts through.
                    If udtGlobal.ShowAllCharts Or CBool(MeasChartRow.Item("ChartActive")) Then frmMain.cmbCharts.Properties.Items.Add(CStr(MeasChartRow.Item("ChartName")))
                End If
            Next
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        Finally
            MeasCharts.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Tells whether a chart with the current name, body type and chart type exists.
    ''' </summary>
    Friend Function CheckforMeasurementRecord() As Boolean

        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCharts As New DataTable

        ' The Catch does not return a value, so a failed query reports False, the same as no
        ' match.
        CheckforMeasurementRecord = False
        Try
            ' Only the name is passed as a parameter. The body type and chart type are integers
            ' written straight into the SQL text.
            Dim MeasChartDbAdapter As New SqlCeDataAdapter("SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " & udtGlobal.BodyType & " AND ChartType = " & udtMeas.ChartType, MeasConnection)
            ' A Nothing name is sent as an empty string, so the query can still run.
            MeasChartDbAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            MeasChartDbAdapter.Fill(MeasCharts)
            ' Any number of matching rows, duplicates included, gives True. The Finally block
            ' still disposes the table after this Return.
            Return MeasCharts.Rows.Count <> 0
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        Finally
            MeasCharts.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Copies the matching chart's columns into udtMeas. When no row matches, udtMeas stays as it
    ''' was.
    ''' </summary>
    Friend Sub LoadMeasurementChart()

        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCharts As New DataTable
        Dim MeasChartRow As DataRow

        Try
            Dim MeasChartDbAdapter As New SqlCeDataAdapter("SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " & udtGlobal.BodyType & " AND ChartType = " & udtMeas.ChartType, MeasConnection)
            MeasChartDbAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            MeasChartDbAdapter.Fill(MeasCharts)

            If MeasCharts.Rows.Count <> 0 Then
                MeasChartRow = MeasCharts.Rows(0)
                ' Only the first matching row is read. A null column leaves the matching udtMeas
                ' field at its earlier value instead of clearing it.
                If Not DBNull.Value.Equals(MeasChartRow.Item("Chest")) Then udtMeas.ChestCir = MeasChartRow.Item("Chest")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Cb")) Then udtMeas.Cb = MeasChartRow.Item("Cb")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BWidth")) Then udtMeas.BWidth = MeasChartRow.Item("BWidth")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Neck")) Then udtMeas.NeckCir = MeasChartRow.Item("Neck")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Waist")) Then udtMeas.WaistCir = MeasChartRow.Item("Waist")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Hip")) Then udtMeas.HipCir = MeasChartRow.Item("Hip")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Bicep")) Then udtMeas.Bicep = MeasChartRow.Item("Bicep")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Height")) Then udtMeas.Height = MeasChartRow.Item("Height")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BustDepth")) Then udtMeas.BustDepth = MeasChartRow.Item("BustDepth")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BustPt")) Then udtMeas.BustPoint = MeasChartRow.Item("BustPt")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BraSize")) Then udtMeas.BraCupSize = MeasChartRow.Item("BraSize").ToString
                If Not DBNull.Value.Equals(MeasChartRow.Item("SeatedFigure")) Then udtMeas.SeatedFigure = CBool(MeasChartRow.Item("SeatedFigure"))
            End If

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        Finally
            MeasCharts.Dispose()
        End Try

    End Sub

End Module
