' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.Data.SqlServerCe

Partial Module modMeasuresOptionalDB

    ''' <summary>
    ''' Copies the first matching row into udtOptionalChart. A column that holds NULL leaves that
    ''' field with whatever value it had before this call. Nothing in udtOptionalChart is cleared
    ''' first.
    ''' </summary>
    Friend Sub LoadOptionalMeasurementChart()
        ''Purpose: Loads Optional chart data from database
        Dim oSqlConn As New SqlCeConnection(gsStylesData)
        Dim oSqlAdapter As SqlCeDataAdapter
        Dim sSelect As String = ""
        Dim oDataTabled As New DataTable
        Dim oDataRow As DataRow
        Dim liCtr As Integer = 0

        Try
            sSelect = "SELECT * FROM OptionalData " & _
                            "WHERE ChartName = @ChartName"
            oSqlAdapter = New SqlCeDataAdapter(sSelect, oSqlConn)
            oSqlAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            oSqlAdapter.Fill(oDataTabled)

            ' With no row, udtOptionalChart and gbChartLoadedFlag are both left unchanged.
            If oDataTabled.Rows.Count = 0 Then
                Exit Sub
            End If

            ' If several rows share the chart name, only the first one is read.
            oDataRow = oDataTabled.Rows(0)

            ' These six columns are read with CInt, which rounds a fractional value to the nearest
            ' even whole number. For example, 2.5 becomes 2 and 3.5 becomes 4.
            If Not (DBNull.Value.Equals(oDataRow.Item("ShortLength"))) Then
                udtOptionalChart.ShortLength = CInt(oDataRow.Item("ShortLength"))
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("KneeLength"))) Then
                udtOptionalChart.KneeLength = CInt(oDataRow.Item("KneeLength"))
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("FloorLength"))) Then
                udtOptionalChart.FloorLength = CInt(oDataRow.Item("FloorLength"))
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("InseamLength"))) Then
                udtOptionalChart.InseamLength = CInt(oDataRow.Item("InseamLength"))
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("KneeDepth"))) Then
                udtOptionalChart.KneeDepth = CInt(oDataRow.Item("KneeDepth"))
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("SideseamFloor"))) Then
                udtOptionalChart.SideseamFloor = CInt(oDataRow.Item("SideseamFloor"))
            End If
            ' From here the numeric columns are read as Double and keep their fractions.
            If Not (DBNull.Value.Equals(oDataRow.Item("ElbowLength"))) Then
                udtOptionalChart.ElbowLength = CDbl(oDataRow.Item("ElbowLength"))
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("WristLength"))) Then
                udtOptionalChart.WristLength = CDbl(oDataRow.Item("WristLength"))
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("UnderBust"))) Then
                udtOptionalChart.UnderBust = CDbl(oDataRow.Item("UnderBust"))
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("HighHipCir"))) Then
                udtOptionalChart.HighHipCir = CDbl(oDataRow.Item("HighHipCir"))
            End If
            If Not (DBNull.Value.Equals(oDataRow.Item("Meas1"))) Then
                udtOptionalChart.Meas1 = CDbl(oDataRow.Item("Meas1"))
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas2"))) Then
                udtOptionalChart.Meas2 = CDbl(oDataRow.Item("Meas2"))
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas3"))) Then
                udtOptionalChart.Meas3 = CDbl(oDataRow.Item("Meas3"))
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas4"))) Then
                udtOptionalChart.Meas4 = CDbl(oDataRow.Item("Meas4"))
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas5"))) Then
                udtOptionalChart.Meas5 = CDbl(oDataRow.Item("Meas5"))
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas6"))) Then
                udtOptionalChart.Meas6 = CDbl(oDataRow.Item("Meas6"))
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas7"))) Then
                udtOptionalChart.Meas7 = CDbl(oDataRow.Item("Meas7"))
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas8"))) Then
                udtOptionalChart.Meas8 = CDbl(oDataRow.Item("Meas8"))
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas9"))) Then
                udtOptionalChart.Meas9 = CDbl(oDataRow.Item("Meas9"))
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas10"))) Then
                udtOptionalChart.Meas10 = CDbl(oDataRow.Item("Meas10"))
            End If

            ' The column names are MeasNText, but the fields they fill are MeasTextN.
            If Not (DBNull.Value.Equals(oDataRow.Item("Meas1Text"))) Then
                udtOptionalChart.MeasText1 = oDataRow.Item("Meas1Text").ToString()
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas2Text"))) Then
                udtOptionalChart.MeasText2 = oDataRow.Item("Meas2Text").ToString()
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas3Text"))) Then
                udtOptionalChart.MeasText3 = oDataRow.Item("Meas3Text").ToString()
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas4Text"))) Then
                udtOptionalChart.MeasText4 = oDataRow.Item("Meas4Text").ToString()
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas5Text"))) Then
                udtOptionalChart.MeasText5 = oDataRow.Item("Meas5Text").ToString()
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas6Text"))) Then
                udtOptionalChart.MeasText6 = oDataRow.Item("Meas6Text").ToString()
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas7Text"))) Then
                udtOptionalChart.MeasText7 = oDataRow.Item("Meas7Text").ToString()
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas8Text"))) Then
                udtOptionalChart.MeasText8 = oDataRow.Item("Meas8Text").ToString()
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas9Text"))) Then
                udtOptionalChart.MeasText9 = oDataRow.Item("Meas9Text").ToString()
            End If

            If Not (DBNull.Value.Equals(oDataRow.Item("Meas10Text"))) Then
                udtOptionalChart.MeasText10 = oDataRow.Item("Meas10Text").ToString()
            End If
            ' Reached only when a row exists and every column above was read. A missing column
            ' throws, leaving the earlier fields set and this flag unchanged.
            gbChartLoadedFlag = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            oDataTabled.Dispose()
            oSqlConn.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when at least one row matches the current chart name. An error is reported
    ''' through GeneralError and the function then returns False, so False means either no record or
    ''' a failed query.
    ''' </summary>
    Friend Function CheckForOptionalMeasurementRecord() As Boolean
        ''Purpose: Checks to see if there is an optional chart record
        ''Returns True if there is a record and False if there is not

        Dim oSqlConn As New SqlCeConnection(gsStylesData)
        Dim oSqlAdapter As SqlCeDataAdapter
        Dim sSelect As String = ""
        Dim oDataTabled As New DataTable

        ' Set before the Try so the error path still returns False.
        CheckForOptionalMeasurementRecord = False

        Try

            sSelect = "SELECT * FROM OptionalData " & _
                            "WHERE ChartName = @ChartName"

            oSqlAdapter = New SqlCeDataAdapter(sSelect, oSqlConn)
            ' A Nothing chart name is sent as an empty string here and in every other routine in
            ' this module, so a row saved under a Nothing name is found again by the same lookup.
            oSqlAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ' Fill opens the closed connection itself and closes it again, so no Open call is
            ' needed before it.
            oSqlAdapter.Fill(oDataTabled)

            If oDataTabled.Rows.Count = 0 Then
                CheckForOptionalMeasurementRecord = False
                Exit Function
            End If

            CheckForOptionalMeasurementRecord = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            oDataTabled.Dispose()
            oSqlConn.Dispose()
        End Try

    End Function

End Module
