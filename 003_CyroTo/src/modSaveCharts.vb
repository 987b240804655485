' Copies one measurement chart from the shared udtMeas and udtGlobal records into the Charts table
' of the Cameo v7 database at gsStylesData. A chart is identified by the triple ChartName,
' BodyType and ChartType, and every statement here filters or inserts on that same triple.
' CheckforChartRecord reports whether a row with the triple already exists. SaveMeasurementChart
' inserts a row holding only the triple and then calls UpdateMeasurementChart, which fills in
' every other column. Each method opens its own connection, and errors go to GeneralError without
' being rethrown.
Imports System.Data.SqlServerCe
Imports System.Reflection

Module modSaveCharts

    Friend Function CheckforChartRecord() As Boolean

        '=================================================================================
        ' PURPOSE:  This function checks the Charts table in Cameo v7
        '           to see if the measurement chart is already recorded.
        ' input: none
        ' output: boolean, True if the chart is already recorded
        '================================================================================

        Dim ChartsCn As New SqlCeConnection(gsStylesData)
        Dim ChartSQLrc As String = ""
        Dim ChartsDt As New DataTable

        ' The result starts as False, so an error caught below also returns False, which is the
        ' same answer as "no record".
        CheckforChartRecord = False

        Try
            ' Build SQL string to check for Charts Records with the same name.
            ChartSQLrc = "SELECT * FROM Charts " &
                    "WHERE ChartName = @ChartName " &
                    "AND BodyType = @BodyType " &
                    "AND ChartType = @ChartType"
            ' The data adapter opens the closed connection for Fill and closes it again
            ' afterwards, so no explicit Open is needed.
            Dim ChartAdapt As New SqlCeDataAdapter(ChartSQLrc, ChartsCn)
            ' A chart with no name is searched for as an empty string, the same value the insert
            ' and update write. For example, ChartName Nothing, BodyType 2 and ChartType 1 looks
            ' for the row ('', 2, 1), so a nameless chart is still found again.
            ChartAdapt.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ChartAdapt.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            ChartAdapt.SelectCommand.Parameters.AddWithValue("@ChartType", udtMeas.ChartType)
            ChartAdapt.Fill(ChartsDt)
            ' Any count above zero counts as recorded, including duplicate rows with the same
            ' triple.
            If ChartsDt.Rows.Count = 0 Then
                CheckforChartRecord = False
                Exit Function
            Else
                CheckforChartRecord = True

            End If

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            ChartsDt.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Nothing in this method checks whether a row already exists; CheckforChartRecord is the
    ''' method that answers that. This method only adds the key row and then has
    ''' UpdateMeasurementChart fill in the measurements.
    ''' </summary>
    Friend Sub SaveMeasurementChart()

        '===================================================================================
        ' PURPOSE:  This routine saves changes added while reading a Cameo6 database to 
        ' Update a Cameo7 database with the pre-existing content. 
        '
        ' PARAMETERS:   none
        '===================================================================================
        Dim ChartCn As New SqlCeConnection(gsStylesData)
        Dim ChartCmd As New SqlCeCommand
        Dim ChartSQL As String = Nothing

        Try

            ChartCmd.Connection = ChartCn
            ChartCn.Open()

            ' Build the Chart record for a saved Chart.
            ChartSQL = "INSERT INTO Charts(ChartName, " &
                            "BodyType, " &
                            "ChartType) " &
                        "VALUES (@ChartName, " &
                            "@BodyType, " &
                            "@ChartType)"
            ChartCmd.CommandText = ChartSQL
            ChartCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ChartCmd.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            ChartCmd.Parameters.AddWithValue("@ChartType", udtMeas.ChartType)
            ' If the insert throws, control jumps to the Catch block and UpdateMeasurementChart
            ' never runs, so nothing further is written for this chart.
            ChartCmd.ExecuteNonQuery()

            ' The insert has already executed at this point, so the update's WHERE clause finds
            ' the new row. UpdateMeasurementChart opens its own second connection to the same
            ' database while this one is still open.
            UpdateMeasurementChart()

        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            ' The Finally block closes the connection after both success and error.
            ChartCn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Overwrites the measurement, photo and note columns with the current udtMeas values on every
    ''' row that matches the triple. If no row matches, the UPDATE changes nothing and raises no
    ''' error, so the row must be inserted first.
    ''' </summary>
    Friend Sub UpdateMeasurementChart()

        '===================================================================================
        ' PURPOSE:  This routine saves changes added while reading a Cameo6 database to 
        ' Update a Cameo7 database with the pre-existing content. 
        '
        ' PARAMETERS:   none
        '===================================================================================
        Dim ChartCn As New SqlCeConnection(gsStylesData)
        Dim ChartCmd As New SqlCeCommand
        Dim ChartSQL As String = Nothing

        Try

            ChartCmd.Connection = ChartCn
            ChartCn.Open()

            ' Build the Chart record for a saved Chart.
            ChartSQL = "UPDATE Charts SET Chest = @Chest ,Cb = @Cb ,BWidth = @BWidth ,BSlope = @BSlope ,Neck = @Neck ,Waist = @Waist ,Hip = @Hip ,CrotchLength = @CrotchLength ,ShWrist = @ShWrist ,Bicep = @Bicep ,Height = @Height ,BustDepth = @BustDepth ,BustPt = @BustPt ,BraSize = @BraSize " &
                            ",BraBustCir = @BraBustCir " &
                            ",BraBustPt = @BraBustPt " &
                            ",BustMound = @BustMound ,BustCurve = @BustCurve ,BustRadius = @BustRadius, Age = @Age ,Units = @Units " &
                            ",DateEntered = @DateEntered " &
                            ",ChartActive = @ChartActive " &
                            ",Photo1 = @Photo1 " &
                            ",Photo2 = @Photo2 " &
                            ",Photo3 = @Photo3 " &
                            ",Notes = @Notes " &
                        "WHERE ChartName = @ChartName " &
                            "AND BodyType = @BodyType " &
                            "AND ChartType = @ChartType"
            ChartCmd.CommandText = ChartSQL
            ChartCmd.Parameters.AddWithValue("@Chest", udtMeas.ChestCir)
            ChartCmd.Parameters.AddWithValue("@Cb", udtMeas.Cb)
            ChartCmd.Parameters.AddWithValue("@BWidth", udtMeas.BWidth)
            ChartCmd.Parameters.AddWithValue("@BSlope", udtMeas.BSlope)
            ChartCmd.Parameters.AddWithValue("@Neck", udtMeas.NeckCir)
            ChartCmd.Parameters.AddWithValue("@Waist", udtMeas.WaistCir)
            ChartCmd.Parameters.AddWithValue("@Hip", udtMeas.HipCir)
            ChartCmd.Parameters.AddWithValue("@CrotchLength", udtMeas.CrotchLength)
            ChartCmd.Parameters.AddWithValue("@ShWrist", udtMeas.ShWrist)
            ChartCmd.Parameters.AddWithValue("@Bicep", udtMeas.Bicep)
            ChartCmd.Parameters.AddWithValue("@Height", udtMeas.Height)
            ChartCmd.Parameters.AddWithValue("@BustDepth", udtMeas.BustDepth)
            ChartCmd.Parameters.AddWithValue("@BustPt", udtMeas.BustApex)
            ' Text fields that may be Nothing are sent as empty strings. The numeric measurement
            ' fields are passed unchanged.
            ChartCmd.Parameters.AddWithValue("@BraSize", If(udtMeas.BraCupSize, ""))
            ChartCmd.Parameters.AddWithValue("@BraBustCir", udtMeas.BraBustCir)
            ChartCmd.Parameters.AddWithValue("@BraBustPt", udtMeas.BraBustPt)
            ChartCmd.Parameters.AddWithValue("@BustMound", udtMeas.BustMound)
            ChartCmd.Parameters.AddWithValue("@BustCurve", udtMeas.BustCurve)
            ChartCmd.Parameters.AddWithValue("@BustRadius", udtMeas.BustRadius)
            ChartCmd.Parameters.AddWithValue("@Age", If(udtMeas.Age, ""))
            ChartCmd.Parameters.AddWithValue("@Units", udtMeas.Units)
            ChartCmd.Parameters.AddWithValue("@DateEntered", If(udtMeas.DateEntered, ""))
            ' ChartActive is stored as text produced by CStr; for example, True is stored as
            ' "True".
            ChartCmd.Parameters.AddWithValue("@ChartActive", CStr(udtMeas.ChartActive))
            ChartCmd.Parameters.AddWithValue("@Photo1", If(udtMeas.Photo1, ""))
            ChartCmd.Parameters.AddWithValue("@Photo2", If(udtMeas.Photo2, ""))
            ChartCmd.Parameters.AddWithValue("@Photo3", If(udtMeas.Photo3, ""))
            ChartCmd.Parameters.AddWithValue("@Notes", If(udtMeas.Notes, ""))
            ' The three key values are the same ones used by the insert and the existence check,
            ' including the empty-string substitution for a missing name.
            ChartCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ChartCmd.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            ChartCmd.Parameters.AddWithValue("@ChartType", udtMeas.ChartType)
            ChartCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            ChartCn.Close()
        End Try

    End Sub

End Module
