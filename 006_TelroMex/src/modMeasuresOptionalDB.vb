' Stores and reads one optional-measurements record per chart in the OptionalData table of a SQL
' Server Compact database, found through the gsStylesData connection string and keyed by
' udtMeas.ChartName. CheckForOptionalMeasurementRecord reports whether a row exists.
' LoadOptionalMeasurementChart copies that row into the shared udtOptionalChart structure.
' SaveOptionalMeasurementChart inserts a row holding only the name and then calls
' UpdateOptionalMeasurementChart to write every value from udtOptionalChart.
' DeleteOptionalMeasurementRecord removes the name's rows. Each routine builds its own connection,
' turns a null chart name into an empty string, and reports exceptions through GeneralError
' instead of throwing.
Imports System.Data.SqlServerCe

Friend Module modMeasuresOptionalDB

    ''' <summary>
    ''' Returns True when at least one OptionalData row has the current chart name. On any exception
    ''' the error is reported and the False set below is what the caller gets, so a database failure
    ''' looks the same as a missing record.
    ''' </summary>
    Friend Function CheckForOptionalMeasurementRecord() As Boolean
        Dim SqlConnectionObj As New SqlCeConnection(gsStylesData)
        Dim SqlQuery2 As String = ""
        Dim dT As New DataTable

        ' Set before the Try so that a failure in the query still leaves a defined False result.
        CheckForOptionalMeasurementRecord = False

        Try
            SqlQuery2 = "SELECT * FROM OptionalData WHERE ChartName = @ChartName"
            ' No explicit Open is needed because Fill opens the closed connection itself and
            ' closes it again afterwards.
            Dim SqlDataAdapter As New SqlCeDataAdapter(SqlQuery2, SqlConnectionObj)
            ' A Nothing chart name is sent as an empty string, so it matches only rows whose name
            ' is the empty string. The value is passed as a parameter, so names containing quotes
            ' match as written.
            SqlDataAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            SqlDataAdapter.Fill(dT)

            If dT.Rows.Count = 0 Then ' No Data Exists, return false
                CheckForOptionalMeasurementRecord = False
            Else
                CheckForOptionalMeasurementRecord = True ' Data Exists, return true
            End If

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            ' Runs on success, on error and on the early return, so the table and connection are
            ' always released.
            dT.Dispose()
            SqlConnectionObj.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Copies the first row for the current chart name into udtOptionalChart. Columns holding
    ''' DBNull are skipped, so those fields keep whatever value they already held, possibly from a
    ''' previously loaded chart. When no row exists the structure is left untouched.
    ''' </summary>
    Friend Sub LoadOptionalMeasurementChart()

        Dim SqlConnectionObj As New SqlCeConnection(gsStylesData)
        Dim SqlQuery2 As String = ""
        Dim dT As New DataTable
        Dim dR As DataRow
        Dim iIndex As Integer = 0

        Try
            SqlQuery2 = "SELECT * FROM OptionalData WHERE ChartName = @ChartName"
            Dim SqlDataAdapter As New SqlCeDataAdapter(SqlQuery2, SqlConnectionObj)
            SqlDataAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            SqlDataAdapter.Fill(dT)

            ' Exit Sub inside the Try still runs the Finally block, so disposal happens on this
            ' path too.
            If dT.Rows.Count = 0 Then Exit Sub ' No Data Exists

            ' Only the first matching row is read. Any further rows with the same chart name are
            ' ignored.
            dR = dT.Rows(0)
            ' The first six columns go through CInt, which rounds a fractional stored value to the
            ' nearest even integer on ties, e.g. 2.5 becomes 2 and 3.5 becomes 4. The columns read
            ' after them keep fractions through CDbl.
            If Not DBNull.Value.Equals(dR.Item("ShortLength")) Then udtOptionalChart.ShortLength = CInt(dR.Item("ShortLength"))
            If Not DBNull.Value.Equals(dR.Item("KneeLength")) Then udtOptionalChart.KneeLength = CInt(dR.Item("KneeLength"))
            If Not DBNull.Value.Equals(dR.Item("FloorLength")) Then udtOptionalChart.FloorLength = CInt(dR.Item("FloorLength"))
            If Not DBNull.Value.Equals(dR.Item("InseamLength")) Then udtOptionalChart.InseamLength = CInt(dR.Item("InseamLength"))
            If Not DBNull.Value.Equals(dR.Item("KneeDepth")) Then udtOptionalChart.KneeDepth = CInt(dR.Item("KneeDepth"))
            If Not DBNull.Value.Equals(dR.Item("SideseamFloor")) Then udtOptionalChart.SideseamFloor = CInt(dR.Item("SideseamFloor"))
            If Not DBNull.Value.Equals(dR.Item("ElbowLength")) Then udtOptionalChart.ElbowLength = CDbl(dR.Item("ElbowLength"))
            If Not DBNull.Value.Equals(dR.Item("WristLength")) Then udtOptionalChart.WristLength = CDbl(dR.Item("WristLength"))
            If Not DBNull.Value.Equals(dR.Item("UnderBust")) Then udtOptionalChart.UnderBust = CDbl(dR.Item("UnderBust"))
            If Not DBNull.Value.Equals(dR.Item("HighHipCir")) Then udtOptionalChart.HighHipCir = CDbl(dR.Item("HighHipCir"))

            'Measurements
            If Not DBNull.Value.Equals(dR.Item("Meas1")) Then udtOptionalChart.Meas1 = CDbl(dR.Item("Meas1"))
            ' The ten numbered measurements are read as Double. Update writes these columns as
            ' quoted text, so they must convert back through CDbl here.
            If Not DBNull.Value.Equals(dR.Item("Meas2")) Then udtOptionalChart.Meas2 = CDbl(dR.Item("Meas2"))
            If Not DBNull.Value.Equals(dR.Item("Meas3")) Then udtOptionalChart.Meas3 = CDbl(dR.Item("Meas3"))
            If Not DBNull.Value.Equals(dR.Item("Meas4")) Then udtOptionalChart.Meas4 = CDbl(dR.Item("Meas4"))
            If Not DBNull.Value.Equals(dR.Item("Meas5")) Then udtOptionalChart.Meas5 = CDbl(dR.Item("Meas5"))
            If Not DBNull.Value.Equals(dR.Item("Meas6")) Then udtOptionalChart.Meas6 = CDbl(dR.Item("Meas6"))
            If Not DBNull.Value.Equals(dR.Item("Meas7")) Then udtOptionalChart.Meas7 = CDbl(dR.Item("Meas7"))
            If Not DBNull.Value.Equals(dR.Item("Meas8")) Then udtOptionalChart.Meas8 = CDbl(dR.Item("Meas8"))
            If Not DBNull.Value.Equals(dR.Item("Meas9")) Then udtOptionalChart.Meas9 = CDbl(dR.Item("Meas9"))
            If Not DBNull.Value.Equals(dR.Item("Meas10")) Then udtOptionalChart.Meas10 = CDbl(dR.Item("Meas10"))

            ' Labels are copied as strings. Update stores a missing label as an empty string, so
            ' after a save-and-load round trip a label is "" rather than Nothing.
            If Not DBNull.Value.Equals(dR.Item("Meas1Text")) Then udtOptionalChart.MeasText1 = dR.Item("Meas1Text").ToString
            If Not DBNull.Value.Equals(dR.Item("Meas2Text")) Then udtOptionalChart.MeasText2 = dR.Item("Meas2Text").ToString
            If Not DBNull.Value.Equals(dR.Item("Meas3Text")) Then udtOptionalChart.MeasText3 = dR.Item("Meas3Text").ToString
            If Not DBNull.Value.Equals(dR.Item("Meas4Text")) Then udtOptionalChart.MeasText4 = dR.Item("Meas4Text").ToString
            If Not DBNull.Value.Equals(dR.Item("Meas5Text")) Then udtOptionalChart.MeasText5 = dR.Item("Meas5Text").ToString
            If Not DBNull.Value.Equals(dR.Item("Meas6Text")) Then udtOptionalChart.MeasText6 = dR.Item("Meas6Text").ToString
            If Not DBNull.Value.Equals(dR.Item("Meas7Text")) Then udtOptionalChart.MeasText7 = dR.Item("Meas7Text").ToString
            If Not DBNull.Value.Equals(dR.Item("Meas8Text")) Then udtOptionalChart.MeasText8 = dR.Item("Meas8Text").ToString
            If Not DBNull.Value.Equals(dR.Item("Meas9Text")) Then udtOptionalChart.MeasText9 = dR.Item("Meas9Text").ToString
            If Not DBNull.Value.Equals(dR.Item("Meas10Text")) Then udtOptionalChart.MeasText10 = dR.Item("Meas10Text").ToString

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            dT.Dispose()
            SqlConnectionObj.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a row containing only the chart name and then fills its other columns through
    ''' UpdateOptionalMeasurementChart. Nothing here checks for an existing row first.
    ''' CheckForOptionalMeasurementRecord is the routine that tells whether a row is already there.
    ''' </summary>
    Friend Sub SaveOptionalMeasurementChart()

        Dim SqlConnectionObj As New SqlCeConnection(gsStylesData)
        Dim SqlCommandObj As New SqlCeCommand
        Dim SqlQuery2 As String = Nothing

        Try
            SqlCommandObj.Connection = SqlConnectionObj
            ' The command shares this connection, which must be open before ExecuteNonQuery.
            ' Unlike the adapter in the routines above, a command does not open the connection on
            ' its own.
            SqlConnectionObj.Open()

            SqlQuery2 = "INSERT INTO OptionalData(ChartName) VALUES (@ChartName)"
            SqlCommandObj.CommandText = SqlQuery2
            SqlCommandObj.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            SqlCommandObj.ExecuteNonQuery()

        Catch ex As Exception

            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        Finally

            SqlConnectionObj.Close()

        End Try

        ' Called after the Finally block, so it runs even when the insert failed. It opens its own
        ' connection because this one has already been closed. If no row exists for the name, the
        ' update changes nothing.
        UpdateOptionalMeasurementChart()

    End Sub

    ''' <summary>
    ''' Writes every field of udtOptionalChart into all rows whose ChartName equals the current
    ''' chart name. When no such row exists, zero rows change and no error is raised.
    ''' </summary>
    Friend Sub UpdateOptionalMeasurementChart()

        Dim SqlConnectionObj As New SqlCeConnection(gsStylesData)
        Dim SqlCommandObj As New SqlCeCommand
        Dim SqlQuery2 As String = Nothing

        Try
            SqlCommandObj.Connection = SqlConnectionObj
            SqlConnectionObj.Open()

            ' Numbers are written straight into the SQL text, while labels and the chart name go
            ' in as parameters. Each Double is formatted with InvariantCulture so its decimal
            ' separator is a point. For example, 12.5 stays "12.5" instead of "12,5", which would
            ' split the comma-separated SET list. The Integer fields have no fraction and use the
            ' default conversion. Meas1 to Meas10 are wrapped in quotes and so are sent as string
            ' literals.
            SqlQuery2 = "UPDATE OptionalData SET " &
                "ShortLength = " & udtOptionalChart.ShortLength & ", " &
                "KneeLength = " & udtOptionalChart.KneeLength & ", " &
                "FloorLength = " & udtOptionalChart.FloorLength & ", " &
                "InseamLength = " & udtOptionalChart.InseamLength & ", " &
                "ElbowLength = " & udtOptionalChart.ElbowLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
                "WristLength = " & udtOptionalChart.WristLength.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
                "UnderBust = " & udtOptionalChart.UnderBust.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
                "HighHipCir = " & udtOptionalChart.HighHipCir.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
                "KneeDepth = " & udtOptionalChart.KneeDepth.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", " &
                "SideseamFloor = " & udtOptionalChart.SideseamFloor & ", " &
                "Meas1 = '" & udtOptionalChart.Meas1.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas2 = '" & udtOptionalChart.Meas2.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas3 = '" & udtOptionalChart.Meas3.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas4 = '" & udtOptionalChart.Meas4.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas5 = '" & udtOptionalChart.Meas5.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas6 = '" & udtOptionalChart.Meas6.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas7 = '" & udtOptionalChart.Meas7.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas8 = '" & udtOptionalChart.Meas8.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas9 = '" & udtOptionalChart.Meas9.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas10 = '" & udtOptionalChart.Meas10.ToString(System.Globalization.CultureInfo.InvariantCulture) & "', " &
                "Meas1Text = @Meas1Text, " &
                "Meas2Text = @Meas2Text, " &
                "Meas3Text = @Meas3Text, " &
                "Meas4Text = @Meas4Text, " &
                "Meas5Text = @Meas5Text, " &
                "Meas6Text = @Meas6Text, " &
                "Meas7Text = @Meas7Text, " &
                "Meas8Text = @Meas8Text, " &
                "Meas9Text = @Meas9Text, " &
                "Meas10Text = @Meas10Text" &
                " WHERE ChartName = @ChartName"

            ' The parameters below must use the same @names that appear in the SQL text built
            ' above.
            SqlCommandObj.CommandText = SqlQuery2
            ' Each missing label is stored as an empty string instead of a null.
            SqlCommandObj.Parameters.AddWithValue("@Meas1Text", If(udtOptionalChart.MeasText1, ""))
            SqlCommandObj.Parameters.AddWithValue("@Meas2Text", If(udtOptionalChart.MeasText2, ""))
            SqlCommandObj.Parameters.AddWithValue("@Meas3Text", If(udtOptionalChart.MeasText3, ""))
            SqlCommandObj.Parameters.AddWithValue("@Meas4Text", If(udtOptionalChart.MeasText4, ""))
            SqlCommandObj.Parameters.AddWithValue("@Meas5Text", If(udtOptionalChart.MeasText5, ""))
            SqlCommandObj.Parameters.AddWithValue("@Meas6Text", If(udtOptionalChart.MeasText6, ""))
            SqlCommandObj.Parameters.AddWithValue("@Meas7Text", If(udtOptionalChart.MeasText7, ""))
            SqlCommandObj.Parameters.AddWithValue("@Meas8Text", If(udtOptionalChart.MeasText8, ""))
            SqlCommandObj.Parameters.AddWithValue("@Meas9Text", If(udtOptionalChart.MeasText9, ""))
            SqlCommandObj.Parameters.AddWithValue("@Meas10Text", If(udtOptionalChart.MeasText10, ""))
            ' Gives the WHERE clause the same key that Check, Load and Delete use, with Nothing
            ' mapped to an empty string.
            SqlCommandObj.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            SqlCommandObj.ExecuteNonQuery()

        Catch ex As Exception

            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        Finally

            ' Closing here keeps the connection from staying open when ExecuteNonQuery throws.
            SqlConnectionObj.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Removes every OptionalData row for the current chart name. Only the database is changed;
    ''' udtOptionalChart keeps its values.
    ''' </summary>
    Friend Sub DeleteOptionalMeasurementRecord()

        Dim SqlConnectionObj As New SqlCeConnection(gsStylesData)
        Dim SqlCommandObj As New SqlCeCommand
        Dim SqlQuery2 As String = Nothing

        Try
            SqlCommandObj.Connection = SqlConnectionObj
            SqlConnectionObj.Open()

            SqlQuery2 = "DELETE FROM OptionalData WHERE ChartName = @ChartName"
            SqlCommandObj.CommandText = SqlQuery2
            SqlCommandObj.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ' When no row matches, nothing is deleted and no error is raised.
            SqlCommandObj.ExecuteNonQuery()

        Catch ex As Exception

            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            SqlConnectionObj.Close()
        End Try
    End Sub

End Module
