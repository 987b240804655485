' Moves one chart's optional measurements between the OptionalData table and the shared
' udtOptionalChart structure, using gsStylesData as the connection string.
' CheckForOptionalMeasurementRecord reports whether a row exists, and LoadOptionalMeasurementChart
' copies that row into udtOptionalChart and sets gbChartLoadedFlag. SaveOptionalMeasurementChart
' inserts a row holding only the chart name and then calls UpdateOptionalMeasurementChart to write
' every value. DeleteOptionalMeasurementRecord removes the row, and CheckForOptionalData inspects
' only the in-memory structure. Database errors go to GeneralError instead of reaching the caller,
' so udtMeas.ChartName(0) must be set before any of these run.
Option Strict On
Option Explicit On

Imports System.Data.SqlServerCe

''' <summary>
''' Data access for the OptionalData table. Rows are keyed by ChartName, and the current chart name
''' always comes from udtMeas.ChartName(0). Each routine opens its own connection, so callers need not
''' hold one open.
''' </summary>
Module modMeasuresOptionalDB

    ''' <summary>
    ''' Returns True when at least one OptionalData row has the current chart name; it reads no
    ''' values into udtOptionalChart.
    ''' </summary>
    Friend Function CheckForOptionalMeasurementRecord() As Boolean
        ''Purpose: Checks to see if there is an optional chart record
        ''Returns True if there is a record and False if there is not

        Dim oSqlConn As New SqlCeConnection(gsStylesData)
        Dim oSqlAdapter As SqlCeDataAdapter
        Dim sSelect As String = ""
        Dim oDataTabled As New DataTable

        ' Set before the Try so that an exception passed to GeneralError still leaves the function
        ' returning False.
        CheckForOptionalMeasurementRecord = False

        Try

            sSelect = "SELECT * FROM OptionalData " & _
                            "WHERE ChartName = @ChartName"

            oSqlAdapter = New SqlCeDataAdapter(sSelect, oSqlConn)
            ' A Nothing chart name is sent as an empty string, so it matches only rows whose
            ' ChartName is empty. Fill opens and closes the closed connection itself, so no Open
            ' call is needed here.
            oSqlAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
            oSqlAdapter.Fill(oDataTabled)

            ' Zero rows gives False; two or more rows with the same name still give True.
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

    ''' <summary>
    ''' Copies one OptionalData row into udtOptionalChart, column by column, and marks the chart as
    ''' loaded.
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
            oSqlAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
            oSqlAdapter.Fill(oDataTabled)

            ' With no matching row, udtOptionalChart and gbChartLoadedFlag are left exactly as
            ' they were.
            If oDataTabled.Rows.Count = 0 Then
                Exit Sub
            End If

            ' Only the first row is read if the chart name occurs more than once.
            oDataRow = oDataTabled.Rows(0)

            ' A NULL column is skipped, so the matching field keeps its earlier value and is not
            ' reset to zero.
            If Not (DBNull.Value.Equals(oDataRow.Item("ShortLength"))) Then
                ' CInt rounds to the nearest even integer on a tie: a stored 12.5 becomes 12 and
                ' 13.5 becomes 14.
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
            If Not (DBNull.Value.Equals(oDataRow.Item("ElbowLength"))) Then
                ' ElbowLength and the fields after it are read with CDbl, so their fractions are
                ' kept.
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

            ' Column names put the number first (Meas1Text) while the fields put it last
            ' (MeasText1).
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
            ' Reached only when a row was found and every conversion succeeded; an exception
            ' partway leaves some fields updated and the flag unchanged.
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
    ''' Creates the row in two steps: an INSERT with just the chart name, then the full UPDATE. An
    ''' existing row for the same name is not checked for first.
    ''' </summary>
    Friend Sub SaveOptionalMeasurementChart()
        ''Purpose: Saves Optional Measurements
        Dim oSqlConn As New SqlCeConnection(gsStylesData)
        Dim oSqlCmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            oSqlCmd.Connection = oSqlConn
            oSqlConn.Open()

            sSQL = "INSERT INTO OptionalData(ChartName) " & _
                        "VALUES (@ChartName)"

            ' Every column except ChartName is left for the table to fill until the UPDATE below
            ' runs.
            oSqlCmd.CommandText = sSQL
            oSqlCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
            oSqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            ' Close runs in Finally so that a failed INSERT does not leave the connection open
            ' before the second connection in the UPDATE is made.
            oSqlConn.Close()
        End Try

        ' Runs outside the Try, even after a failed INSERT; the UPDATE then changes whatever row
        ' already has this name, or none.
        Call UpdateOptionalMeasurementChart()

    End Sub

    ''' <summary>
    ''' Writes every field of udtOptionalChart over the row named udtMeas.ChartName(0).
    ''' </summary>
    Friend Sub UpdateOptionalMeasurementChart()
        Dim oSqlConn As New SqlCeConnection(gsStylesData)
        Dim oSqlCmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            oSqlCmd.Connection = oSqlConn
            ' Integer fields are joined to the SQL directly, and Meas1 to Meas10 are written as
            ' quoted text. For example, Meas1 = 12.5 becomes Meas1 = '12.5'.
            oSqlConn.Open()

            ' These five fields and Meas1 to Meas10 are formatted with InvariantCulture, so 12.5
            ' is written as 12.5 and not as 12,5 under a culture that uses a comma for decimals.
            ' The comma would otherwise be read as a column separator.
            sSQL = "UPDATE OptionalData SET " & _
                    "ShortLength = " & udtOptionalChart.ShortLength & ", " & _
                    "KneeLength = " & udtOptionalChart.KneeLength & ", " & _
                    "FloorLength = " & udtOptionalChart.FloorLength & ", " & _
                    "InseamLength = " & udtOptionalChart.InseamLength & ", " & _
                    "ElbowLength = " & udtOptionalChart.ElbowLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "WristLength = " & udtOptionalChart.WristLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "UnderBust = " & udtOptionalChart.UnderBust.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "HighHipCir = " & udtOptionalChart.HighHipCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "KneeDepth = " & udtOptionalChart.KneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " & _
                    "SideseamFloor = " & udtOptionalChart.SideseamFloor & ", " & _
                    "Meas1 = '" & udtOptionalChart.Meas1.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas2 = '" & udtOptionalChart.Meas2.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas3 = '" & udtOptionalChart.Meas3.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas4 = '" & udtOptionalChart.Meas4.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas5 = '" & udtOptionalChart.Meas5.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas6 = '" & udtOptionalChart.Meas6.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas7 = '" & udtOptionalChart.Meas7.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas8 = '" & udtOptionalChart.Meas8.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas9 = '" & udtOptionalChart.Meas9.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas10 = '" & udtOptionalChart.Meas10.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " & _
                    "Meas1Text = @Meas1Text, " & _
                    "Meas2Text = @Meas2Text, " & _
                    "Meas3Text = @Meas3Text, " & _
                    "Meas4Text = @Meas4Text, " & _
                    "Meas5Text = @Meas5Text, " & _
                    "Meas6Text = @Meas6Text, " & _
                    "Meas7Text = @Meas7Text, " & _
                    "Meas8Text = @Meas8Text, " & _
                    "Meas9Text = @Meas9Text, " & _
                    "Meas10Text = @Meas10Text " & _
                    "WHERE ChartName = @ChartName"

            ' The ten texts go in as parameters, so a label that contains an apostrophe or a comma
            ' does not change the statement.
            oSqlCmd.CommandText = sSQL
            ' A Nothing text is stored as an empty string, which CheckForOptionalData also treats
            ' as empty.
            oSqlCmd.Parameters.AddWithValue("@Meas1Text", If(udtOptionalChart.MeasText1, ""))
            oSqlCmd.Parameters.AddWithValue("@Meas2Text", If(udtOptionalChart.MeasText2, ""))
            oSqlCmd.Parameters.AddWithValue("@Meas3Text", If(udtOptionalChart.MeasText3, ""))
            oSqlCmd.Parameters.AddWithValue("@Meas4Text", If(udtOptionalChart.MeasText4, ""))
            oSqlCmd.Parameters.AddWithValue("@Meas5Text", If(udtOptionalChart.MeasText5, ""))
            oSqlCmd.Parameters.AddWithValue("@Meas6Text", If(udtOptionalChart.MeasText6, ""))
            oSqlCmd.Parameters.AddWithValue("@Meas7Text", If(udtOptionalChart.MeasText7, ""))
            oSqlCmd.Parameters.AddWithValue("@Meas8Text", If(udtOptionalChart.MeasText8, ""))
            oSqlCmd.Parameters.AddWithValue("@Meas9Text", If(udtOptionalChart.MeasText9, ""))
            oSqlCmd.Parameters.AddWithValue("@Meas10Text", If(udtOptionalChart.MeasText10, ""))
            oSqlCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
            ' If no row has this chart name, the UPDATE affects zero rows and raises no error.
            oSqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            oSqlConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Removes every OptionalData row with the current chart name; a missing row is not an error.
    ''' </summary>
    Friend Sub DeleteOptionalMeasurementRecord()

        Dim oSqlConn As New SqlCeConnection(gsStylesData)
        Dim oSqlCmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            oSqlCmd.Connection = oSqlConn
            oSqlConn.Open()

            sSQL = "DELETE FROM OptionalData " & _
                   "WHERE ChartName = @ChartName"

            oSqlCmd.CommandText = sSQL
            oSqlCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
            oSqlCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally
            oSqlConn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' True when the loaded optional chart holds any value that PrintOptionalMeasurements prints:
    ''' a non-zero measurement or a non-empty text.
    ''' </summary>
    Friend Function CheckForOptionalData() As Boolean

        With udtOptionalChart
            ' Or, unlike OrElse, evaluates every comparison, but the first group still returns as
            ' soon as any field is non-zero.
            If .ShortLength <> 0 Or .KneeLength <> 0 Or .FloorLength <> 0 Or .InseamLength <> 0 Or
                .ElbowLength <> 0 Or .WristLength <> 0 Or .KneeDepth <> 0 Or .UnderBust <> 0 Or
                .SideseamFloor <> 0 Or .HighHipCir <> 0 Then Return True

            ' Negative values count as data too, since only exact zero is treated as empty.
            If .Meas1 <> 0 Or .Meas2 <> 0 Or .Meas3 <> 0 Or .Meas4 <> 0 Or .Meas5 <> 0 Or
                .Meas6 <> 0 Or .Meas7 <> 0 Or .Meas8 <> 0 Or .Meas9 <> 0 Or .Meas10 <> 0 Then Return True

            ' Nothing and "" both count as empty, but a text of only spaces counts as data and
            ' returns True.
            For Each sText As String In New String() {.MeasText1, .MeasText2, .MeasText3, .MeasText4, .MeasText5,
                                                      .MeasText6, .MeasText7, .MeasText8, .MeasText9, .MeasText10}
                If Not String.IsNullOrEmpty(sText) Then Return True
            Next
        End With

        ' Reached only when all ten numbers in each group are zero and all ten texts are Nothing
        ' or empty.
        Return False

    End Function

End Module
