' Moves base measurement charts (ChartType 2) of the current udtGlobal.BodyType between the Charts
' table of the gsStylesData database and the shared udtMeas structure. LoadMeasurementChart finds
' a row by udtMeas.ChartName and copies its non-null columns into udtMeas.
' LoadMeasurementChartsComboBox offers the chart names for that same body type in
' frmMeasure.cboChart. UpdateMeasurementChart writes the measurement fields back under the same
' key, so udtMeas.ChartName and udtGlobal.BodyType must still name the loaded row. Each routine
' reports an exception through GeneralError and then returns normally.
Imports System.Data.SqlServerCe
Imports System.Reflection
Imports System.Globalization
Module modMeasuresDB

    ''' <summary>
    ''' Copies the first matching row into udtMeas. When no row matches, it returns without touching
    ''' udtMeas or gbChartLoadedFlag.
    ''' </summary>
    Friend Sub LoadMeasurementChart()

        ' The adapter's Fill opens this connection when it is closed and closes it again
        ' afterwards, so no Open call is made here.
        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dr As DataRow
        Dim dt As New DataTable

        Try


            ' Find the base measurement chart (ChartType 2, as LoadBaseMeasurementsComboBox lists
            ' them) based on the body type
            sSQL = "SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " & CStr(udtGlobal.BodyType) & " AND ChartType = 2"

            ' Load the dataset to reflect the changes
            Dim da As New SqlCeDataAdapter(sSQL, ConADO)
            ' A null chart name is passed as an empty string, so the parameter never carries
            ' Nothing; an empty name matches only a row whose ChartName is itself empty.
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)

            ' Only a successful read sets gbChartLoadedFlag to True, so a caller that clears the
            ' flag first can tell this case apart.
            If dt.Rows.Count = 0 Then
                Exit Sub
            Else

                ' Only the first row is read if more than one row shares the key.
                dr = dt.Rows(0)

                ' Retrieve the values from the table and assign to gloabal structure
                If Not System.DBNull.Value.Equals(dr("Chest")) Then
                    ' A null column leaves the previous udtMeas value in place, so a field can
                    ' keep the value from a chart loaded earlier.
                    udtMeas.ChestCir = CDbl(dr("Chest"))
                End If

                ' Each column lookup throws if Charts has no column of that name; the Catch then
                ' reports it, fields copied before that point stay changed, and gbChartLoadedFlag
                ' is not set.
                If Not System.DBNull.Value.Equals(dr("Cb")) Then
                    udtMeas.Cb = CDbl(dr("Cb"))
                End If

                If Not System.DBNull.Value.Equals(dr("BWidth")) Then
                    udtMeas.BWidth = CDbl(dr("BWidth"))
                End If

                If Not System.DBNull.Value.Equals(dr("BSlope")) Then
                    udtMeas.BSlope = CDbl(dr("BSlope"))
                End If

                If Not System.DBNull.Value.Equals(dr("Neck")) Then
                    udtMeas.NeckCir = CDbl(dr("Neck"))
                End If

                If Not System.DBNull.Value.Equals(dr("Waist")) Then
                    udtMeas.WaistCir = CDbl(dr("Waist"))
                End If

                If Not System.DBNull.Value.Equals(dr("Hip")) Then
                    udtMeas.HipCir = CDbl(dr("Hip"))
                End If

                If Not System.DBNull.Value.Equals(dr("CrotchLength")) Then
                    udtMeas.CrotchLength = CDbl(dr("CrotchLength"))
                End If

                If Not System.DBNull.Value.Equals(dr("ShWrist")) Then
                    udtMeas.ShWrist = CDbl(dr("ShWrist"))
                End If

                If Not System.DBNull.Value.Equals(dr("Bicep")) Then
                    udtMeas.Bicep = CDbl(dr("Bicep"))
                End If

                If Not System.DBNull.Value.Equals(dr("Height")) Then
                    udtMeas.Height = CDbl(dr("Height"))
                End If

                ' Age, Photo1-3, Notes and DateEntered are taken as text through ToString while
                ' measurements go through CDbl; UpdateMeasurementChart writes none of these text
                ' fields back.
                If Not System.DBNull.Value.Equals(dr("Age")) Then
                    udtMeas.Age = dr("Age").ToString
                End If

                If Not System.DBNull.Value.Equals(dr("BustDepth")) Then
                    udtMeas.BustDepth = CDbl(dr("BustDepth"))
                End If

                If Not System.DBNull.Value.Equals(dr("BustPt")) Then
                    udtMeas.BustPoint = CDbl(dr("BustPt"))
                End If

                ' BraCupSize is what GetUnderbustMeasurement reads, so a stored value outside AA
                ' to Q makes that function return 0.
                If Not System.DBNull.Value.Equals(dr("BraSize")) Then
                    udtMeas.BraCupSize = dr("BraSize").ToString
                End If

                If Not System.DBNull.Value.Equals(dr("BraBustCir")) Then
                    udtMeas.BraBustCir = CDbl(dr("BraBustCir"))
                End If

                If Not System.DBNull.Value.Equals(dr("BraBustPt")) Then
                    udtMeas.BraBustPt = CDbl(dr("BraBustPt"))
                End If

                If Not System.DBNull.Value.Equals(dr("BustCurve")) Then
                    udtMeas.BustCurve = CDbl(dr("BustCurve"))
                End If

                If Not System.DBNull.Value.Equals(dr("BustMound")) Then
                    udtMeas.BustMound = CDbl(dr("BustMound"))
                End If

                If Not System.DBNull.Value.Equals(dr("BustRadius")) Then
                    udtMeas.BustRadius = CDbl(dr("BustRadius"))
                End If


                If Not System.DBNull.Value.Equals(dr("Photo1")) Then
                    udtMeas.Photo1 = dr("Photo1").ToString
                End If

                If Not System.DBNull.Value.Equals(dr("Photo2")) Then
                    udtMeas.Photo2 = dr("Photo2").ToString
                End If

                If Not System.DBNull.Value.Equals(dr("Photo3")) Then
                    udtMeas.Photo3 = dr("Photo3").ToString
                End If

                If Not System.DBNull.Value.Equals(dr("Notes")) Then
                    udtMeas.Notes = dr("Notes").ToString
                End If

                If Not System.DBNull.Value.Equals(dr("DateEntered")) Then
                    udtMeas.DateEntered = dr("DateEntered").ToString
                End If

                ' ChartActive and Units are likewise read here but never written by
                ' UpdateMeasurementChart.
                If Not System.DBNull.Value.Equals(dr("ChartActive")) Then
                    udtMeas.ChartActive = CBool(dr("ChartActive"))
                End If

                If Not System.DBNull.Value.Equals(dr("Units")) Then
                    udtMeas.Units = CInt(dr("Units"))
                End If

                ' Flag that a chart was loaded from the db
                gbChartLoadedFlag = True

            End If

        Catch ex As System.Exception
            ' Reflection supplies this method's name as the routine name in the error report.
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Lists the base measurement charts (ChartType 2) of the current body type, the charts
    ''' LoadMeasurementChart reads.
    ''' </summary>
    Friend Sub LoadMeasurementChartsComboBox()

        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim dt As New DataTable

        Try
            ' Body type is a parameter here but is inserted into the SQL text in
            ' LoadMeasurementChart; both filter on ChartType 2, so each name listed can be loaded
            ' by that routine. Without an ORDER BY, the list order is whatever the database
            ' returns.
            Dim da As New SqlCeDataAdapter("SELECT ChartName FROM Charts WHERE BodyType = @BodyType AND ChartType = 2", ConADO)
            da.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            da.Fill(dt)

            ' Clearing first keeps repeated calls from duplicating names; a body type with no
            ' charts leaves the list empty.
            frmMeasure.cboChart.Properties.Items.Clear()
            For Each dr As DataRow In dt.Rows
                ' A null ChartName becomes an empty entry, since DBNull converts to an empty
                ' string.
                frmMeasure.cboChart.Properties.Items.Add(dr("ChartName").ToString)
            Next

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the udtMeas values back to the chart row LoadMeasurementChart read.
    ''' </summary>
    Friend Sub UpdateMeasurementChart()

        ' Unlike the load routines, this one opens the connection itself, because ExecuteNonQuery
        ' needs an open connection.
        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCmd As New SqlCeCommand

        Try
            MeasCmd.Connection = MeasConnection
            MeasConnection.Open()
            ' The WHERE clause uses the same three-part key as LoadMeasurementChart, but every
            ' matching row is updated while the load reads only the first; with no match nothing
            ' changes and no error is raised.
            MeasCmd.CommandText = "UPDATE Charts SET Chest = @Chest, Cb = @Cb, BWidth = @BWidth, BSlope = @BSlope, Neck = @Neck" &
                ", Waist = @Waist, Hip = @Hip, CrotchLength = @CrotchLength, ShWrist = @ShWrist, Bicep = @Bicep, Height = @Height" &
                ", BustDepth = @BustDepth, BustPt = @BustPt, BraSize = @BraSize, BraBustCir = @BraBustCir, BraBustPt = @BraBustPt" &
                ", BustMound = @BustMound, BustCurve = @BustCurve, BustRadius = @BustRadius, SeatedFigure = @SeatedFigure" &
                " WHERE ChartName = @ChartName AND BodyType = @BodyType AND ChartType = 2"
            MeasCmd.Parameters.AddWithValue("@Chest", udtMeas.ChestCir)
            MeasCmd.Parameters.AddWithValue("@Cb", udtMeas.Cb)
            MeasCmd.Parameters.AddWithValue("@BWidth", udtMeas.BWidth)
            MeasCmd.Parameters.AddWithValue("@BSlope", udtMeas.BSlope)
            MeasCmd.Parameters.AddWithValue("@Neck", udtMeas.NeckCir)
            MeasCmd.Parameters.AddWithValue("@Waist", udtMeas.WaistCir)
            MeasCmd.Parameters.AddWithValue("@Hip", udtMeas.HipCir)
            MeasCmd.Parameters.AddWithValue("@CrotchLength", udtMeas.CrotchLength)
            MeasCmd.Parameters.AddWithValue("@ShWrist", udtMeas.ShWrist)
            MeasCmd.Parameters.AddWithValue("@Bicep", udtMeas.Bicep)
            MeasCmd.Parameters.AddWithValue("@Height", udtMeas.Height)
            MeasCmd.Parameters.AddWithValue("@BustDepth", udtMeas.BustDepth)
            MeasCmd.Parameters.AddWithValue("@BustPt", udtMeas.BustPoint)
            MeasCmd.Parameters.AddWithValue("@BraSize", If(udtMeas.BraCupSize, ""))
            MeasCmd.Parameters.AddWithValue("@BraBustCir", udtMeas.BraBustCir)
            MeasCmd.Parameters.AddWithValue("@BraBustPt", udtMeas.BraBustPt)
            MeasCmd.Parameters.AddWithValue("@BustMound", udtMeas.BustMound)
            MeasCmd.Parameters.AddWithValue("@BustCurve", udtMeas.BustCurve)
            MeasCmd.Parameters.AddWithValue("@BustRadius", udtMeas.BustRadius)
            ' SeatedFigure is written although LoadMeasurementChart never reads it, so the stored
            ' value is whatever udtMeas.SeatedFigure holds at this point.
            MeasCmd.Parameters.AddWithValue("@SeatedFigure", udtMeas.SeatedFigure)
            ' If ChartName or BodyType changed since the chart was loaded, the values go to
            ' another chart or to none.
            MeasCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            MeasCmd.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            ' The count of changed rows is discarded, so the caller gets no sign of whether a row
            ' was found.
            MeasCmd.ExecuteNonQuery()

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)
        Finally
            ' Close runs even when Open or the update throws; closing a connection that never
            ' opened does nothing.
            MeasConnection.Close()
        End Try

    End Sub

End Module
