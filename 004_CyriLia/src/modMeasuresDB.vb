Imports System.Data.SqlServerCe
Imports System.Reflection

''' <summary>
''' Reads the current udtMeas chart from Charts (CameoStyles), as the start picks it.
''' </summary>
Module modMeasuresDB

    ''' <summary>
    ''' Tells whether a chart with the current name, body type and chart type exists.
    ''' </summary>
    Friend Function CheckforMeasurementRecord() As Boolean

        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCharts As New DataTable
        Dim sSelect As String = ""

        ' An exception leaves this False, so a failed query reads as no chart found.
        CheckforMeasurementRecord = False

        Try
            ' A chart is keyed by name, BodyType and ChartType. Units is not checked, so a chart
            ' stored in other units still counts as existing.
            sSelect = "SELECT * FROM Charts WHERE ChartName = @ChartName" _
                    & " AND BodyType = " _
                    & udtGlobal.BodyType _
                    & " AND ChartType = " _
                    & udtMeas.ChartType

            Dim MeasChartDbAdapter As New SqlCeDataAdapter(sSelect, MeasConnection)
            MeasChartDbAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            MeasChartDbAdapter.Fill(MeasCharts)

            If MeasCharts.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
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
        Dim sSelect As String = ""

        Try
            'Collect the item info and store in the collection
            sSelect = "SELECT * FROM Charts WHERE ChartName = @ChartName" _
                    & " AND BodyType = " _
                    & udtGlobal.BodyType _
                    & " AND ChartType = " _
                    & udtMeas.ChartType

            Dim MeasChartDbAdapter As New SqlCeDataAdapter(sSelect, MeasConnection)
            MeasChartDbAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            MeasChartDbAdapter.Fill(MeasCharts)

            'Fill the udtMeas variable
            If MeasCharts.Rows.Count <> 0 Then
                ' Only the first matching row is read.
                MeasChartRow = MeasCharts.Rows(0)

                ' A null column leaves the udtMeas field unchanged, so values from a chart loaded
                ' earlier can remain.
                If Not DBNull.Value.Equals(MeasChartRow.Item("Chest")) Then udtMeas.ChestCir =
                    MeasChartRow.Item("Chest")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Cb")) Then udtMeas.Cb = MeasChartRow.Item("Cb")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BWidth")) Then udtMeas.BWidth =
                    MeasChartRow.Item("BWidth")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BSlope")) Then udtMeas.BSlope = MeasChartRow.Item("BSlope")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Neck")) Then udtMeas.NeckCir =
                    MeasChartRow.Item("Neck")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Waist")) Then udtMeas.WaistCir =
                    MeasChartRow.Item("Waist")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Hip")) Then udtMeas.HipCir = MeasChartRow.Item("Hip")
                If Not DBNull.Value.Equals(MeasChartRow.Item("CrotchLength")) Then udtMeas.CrotchLength =
                    MeasChartRow.Item("CrotchLength")
                If Not DBNull.Value.Equals(MeasChartRow.Item("ShWrist")) Then udtMeas.ShWrist =
                    MeasChartRow.Item("ShWrist")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Bicep")) Then udtMeas.Bicep = MeasChartRow.Item("Bicep")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Height")) Then udtMeas.Height =
                    MeasChartRow.Item("Height")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BustDepth")) Then udtMeas.BustDepth =
                    MeasChartRow.Item("BustDepth")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BustPt")) Then udtMeas.BustPoint =
                    MeasChartRow.Item("BustPt")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BraSize")) Then udtMeas.BraCupSize =
                    MeasChartRow.Item("BraSize").ToString
                If Not DBNull.Value.Equals(MeasChartRow.Item("BraBustCir")) Then udtMeas.BraBustCir =
                    MeasChartRow.Item("BraBustCir")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BraBustPt")) Then udtMeas.BraBustPt =
                    MeasChartRow.Item("BraBustPt")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BustCurve")) Then udtMeas.BustCurve =
                    MeasChartRow.Item("BustCurve")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BustMound")) Then udtMeas.BustMound =
                    MeasChartRow.Item("BustMound")
                If Not DBNull.Value.Equals(MeasChartRow.Item("BustRadius")) Then udtMeas.BustRadius =
                    MeasChartRow.Item("BustRadius")
                If Not DBNull.Value.Equals(MeasChartRow.Item("Photo1")) Then udtMeas.Photo1 =
                    MeasChartRow.Item("Photo1").ToString
                If Not DBNull.Value.Equals(MeasChartRow.Item("Photo2")) Then udtMeas.Photo2 =
                    MeasChartRow.Item("Photo2").ToString
                If Not DBNull.Value.Equals(MeasChartRow.Item("Photo3")) Then udtMeas.Photo3 =
                    MeasChartRow.Item("Photo3").ToString
                If Not DBNull.Value.Equals(MeasChartRow.Item("Notes")) Then udtMeas.Notes =
                    MeasChartRow.Item("Notes").ToString
                If Not DBNull.Value.Equals(MeasChartRow.Item("DateEntered")) Then udtMeas.DateEntered =
                    MeasChartRow.Item("DateEntered").ToString
                If Not DBNull.Value.Equals(MeasChartRow.Item("ChartActive")) Then udtMeas.ChartActive =
                    CBool(MeasChartRow.Item("ChartActive"))
                If Not DBNull.Value.Equals(MeasChartRow.Item("Units")) Then udtMeas.Units =
                    MeasChartRow.Item("Units")
                If Not DBNull.Value.Equals(MeasChartRow.Item("SeatedFigure")) Then udtMeas.SeatedFigure =
                    CBool(MeasChartRow.Item("SeatedFigure"))

                ' Set only when a row was found; nothing here clears it.
                gbChartLoadedFlag = True
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            MeasCharts.Dispose()
        End Try

    End Sub

End Module
