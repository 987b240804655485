' Keeps the Charts table in the styles database (gsStylesData) in step with the shared udtMeas
' structure and the chart list on frmMeasure, finding each row by chart name, body type and chart
' type. The load and check routines select by that key. Saving inserts a row holding only the key
' and then calls UpdateMeasurementChart to write every other column. Update and delete both end by
' rebuilding the list box, and the update also writes the flagged photos to disk and to the
' database. Errors are caught and passed to GeneralError, or to GeneralErrorNoDialog for the
' insert, so callers never see an exception.
Imports Cameo7.modGlobals
Imports System.Data.SqlTypes
Imports System.Data.SqlServerCe
Imports Cameo7.modStructures
Imports Cameo7.modErrorCodes
Imports System.Reflection
Imports System.IO
Imports Cameo7.modPhotos
Imports Cameo7.modFilePaths
Imports System.Globalization

Module modMeasuresDB


#Region "Measurement Charts"
#Region "Measurement Chart Listbox"
    ''' <summary>
    ''' Rebuilds frmMeasure.lstCharts by reading every Charts row and filtering in memory. A row is
    ''' kept only when its Units, BodyType and ChartType match udtGlobal.iUnits, udtGlobal.BodyType
    ''' and udtMeas.ChartType, and rows with a null Units are skipped. When udtShow.ShowAllCharts is
    ''' set, each match is added with a second argument of 1 if active and 0 if not. Otherwise only
    ''' active matches are added, with 1. For example, an inactive chart is listed with 0 when all
    ''' charts are shown and not listed at all when they are not.
    ''' </summary>
    Friend Sub LoadMeasurementChartListBox()

        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCharts As New DataTable
        Dim MeasChartRow As DataRow
        Dim sSelect As String = ""
        Dim i As Integer = 0

        Try
            'Collect the item info and store in the collection
            sSelect = "SELECT * FROM Charts"
            ' Fill opens the closed connection itself and closes it again, so this method never
            ' opens or closes MeasConnection.
            Dim MeasChartDbAdapter As New SqlCeDataAdapter(sSelect, MeasConnection)
            MeasChartDbAdapter.Fill(MeasCharts)

            'Clear the chart listbox.
            frmMeasure.lstCharts.Items.Clear()

            'Load the chart listbox
            For Each MeasChartRow In MeasCharts.Rows
                ' i is advanced once per pass, so Rows(i) is the same row that For Each has just
                ' supplied.
                MeasChartRow = MeasCharts.Rows(i)

                'Load the items
                If Not DBNull.Value.Equals(MeasChartRow.Item("Units")) _
                    Then If CInt(MeasChartRow.Item("Units")) = udtGlobal.iUnits _
                        Then If CInt(MeasChartRow.Item("BodyType")) = udtGlobal.BodyType _
                            Then If CInt(MeasChartRow.Item("ChartType")) = udtMeas.ChartType _
                                Then If udtShow.ShowAllCharts _
                            Then If CBool(MeasChartRow.Item("ChartActive")) = True _
                            Then frmMeasure.lstCharts.Items.Add(CStr(MeasChartRow.Item("ChartName")),
                                1) _
                            Else frmMeasure.lstCharts.Items.Add(CStr(MeasChartRow.Item("ChartName")),
                                0) _
                        Else If CBool(MeasChartRow.Item("ChartActive")) = True Then frmMeasure.lstCharts.Items.Add(CStr(MeasChartRow.Item("ChartName")),
                            1)
                i += 1
            Next
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            MeasCharts.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when at least one Charts row has the current key, and False when none does.
    ''' When the query throws, the error is reported and the function still returns False.
    ''' </summary>
    Friend Function CheckforMeasurementRecord() As Boolean

        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCharts As New DataTable
        Dim sSelect As String = ""

        ' This default is what the caller gets if an exception skips both Return statements.
        CheckforMeasurementRecord = False

        Try
            ' Only the chart name is passed as a parameter; body type and chart type are appended
            ' as numbers. For example, BodyType 1 and ChartType 2 end the query with "AND BodyType
            ' = 1 AND ChartType = 2".
            sSelect = "SELECT * FROM Charts WHERE ChartName = @ChartName" _
                    & " AND BodyType = " _
                    & udtGlobal.BodyType _
                    & " AND ChartType = " _
                    & udtMeas.ChartType

            Dim MeasChartDbAdapter As New SqlCeDataAdapter(sSelect, MeasConnection)
            ' A Nothing name is sent as an empty string, so an unnamed chart can match only a row
            ' whose name is empty.
            MeasChartDbAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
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

#End Region

    ''' <summary>
    ''' Copies the chart with the current key into udtMeas one column at a time. A null column
    ''' leaves that udtMeas field holding whatever it had before, so values from an earlier chart
    ''' can remain. When no row matches, udtMeas and gbChartLoadedFlag are left unchanged.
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
            MeasChartDbAdapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
            MeasChartDbAdapter.Fill(MeasCharts)

            'Fill the udtMeas variable
            If MeasCharts.Rows.Count <> 0 Then
                ' If several rows share the key, only the first one the adapter returns is read.
                MeasChartRow = MeasCharts.Rows(0)

                ' The numeric fields are assigned directly from Object, which relies on Visual
                ' Basic's implicit conversion. Text fields go through ToString, and the flags go
                ' through CBool.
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

                ' Set only after a row has been copied, so a missing chart does not change the
                ' flag.
                gbChartLoadedFlag = True
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            MeasCharts.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Creates a chart by inserting a row that holds only the key columns, then calls
    ''' UpdateMeasurementChart to fill the rest. The insert has to come first because the update's
    ''' WHERE clause finds the row by that same key. If the insert throws, the update is skipped and
    ''' the error goes to GeneralErrorNoDialog instead of GeneralError.
    ''' </summary>
    Friend Sub SaveMeasurementChart()

        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            'Save the chart record
            MeasCmd.Connection = MeasConnection
            MeasConnection.Open()
            sSQL = "INSERT INTO Charts(ChartName, BodyType, ChartType) VALUES (@ChartName, " &
                    udtGlobal.BodyType & ", " & udtMeas.ChartType & ")"
            MeasCmd.CommandText = sSQL
            MeasCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
            MeasCmd.ExecuteNonQuery()

            ' Called while this method's connection is still open; the update opens its own
            ' connection to the same database.
            UpdateMeasurementChart()
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            MeasConnection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes every udtMeas field into the row with the current key, stores any changed photos,
    ''' then refreshes the chart list. Numbers are formatted with the invariant culture so the
    ''' decimal separator is always a point. For example, 36.5 stays "36.5" rather than becoming
    ''' "36,5", which the SQL would read as two values. Text fields are passed as parameters, with
    ''' Nothing sent as an empty string. ChartActive and SeatedFigure are Booleans joined into
    ''' quotes, so they are written as 'True' or 'False'.
    ''' </summary>
    Friend Sub UpdateMeasurementChart()

        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCmd As New SqlCeCommand
        Dim sSQL As String = Nothing
        ' Create variable to store where to save the file.
        Dim NewImagePathPhoto As String = ""
        Dim sChartFilePath As String = ""
        Dim NewImagePathImage As String = ""
        ' This call sits outside the Try block, so an exception from it is not reported by this
        ' method's handler.
        GetReportsFilePath("Chart", sChartFilePath, NewImagePathImage)
        ' Chart photos are kept in the Charts\Photos folder that GetReportsFilePath gives.
        NewImagePathPhoto = NewImagePathImage

        Try
            'Save the chart record
            MeasCmd.Connection = MeasConnection
            MeasConnection.Open()
            sSQL = "UPDATE Charts SET Chest = " & udtMeas.ChestCir.ToString(CultureInfo.InvariantCulture) _
                   & ", Cb = " & udtMeas.Cb.ToString(CultureInfo.InvariantCulture) _
                   & ", BWidth = " & udtMeas.BWidth.ToString(CultureInfo.InvariantCulture) _
                   & ", BSlope = " & udtMeas.BSlope.ToString(CultureInfo.InvariantCulture) _
                   & ", Neck = " & udtMeas.NeckCir.ToString(CultureInfo.InvariantCulture) _
                   & ", Waist = " & udtMeas.WaistCir.ToString(CultureInfo.InvariantCulture) _
                   & ", Hip = " & udtMeas.HipCir.ToString(CultureInfo.InvariantCulture) _
                   & ", CrotchLength = " & udtMeas.CrotchLength.ToString(CultureInfo.InvariantCulture) _
                   & ", ShWrist = " & udtMeas.ShWrist.ToString(CultureInfo.InvariantCulture) _
                   & ", Bicep = " & udtMeas.Bicep.ToString(CultureInfo.InvariantCulture) _
                   & ", Height = " & udtMeas.Height.ToString(CultureInfo.InvariantCulture) _
                   & ", BustDepth = " & udtMeas.BustDepth.ToString(CultureInfo.InvariantCulture) _
                   & ", BustPt = " & udtMeas.BustPoint.ToString(CultureInfo.InvariantCulture) _
                   & ", BraSize = @BraSize" _
                   & ", BraBustCir = " & udtMeas.BraBustCir.ToString(CultureInfo.InvariantCulture) _
                   & ", BraBustPt = " & udtMeas.BraBustPt.ToString(CultureInfo.InvariantCulture) _
                   & ", BustMound = " & udtMeas.BustMound.ToString(CultureInfo.InvariantCulture) _
                   & ", BustCurve = " & udtMeas.BustCurve.ToString(CultureInfo.InvariantCulture) _
                   & ", BustRadius = " & udtMeas.BustRadius.ToString(CultureInfo.InvariantCulture) _
                   & ", Units = " & udtMeas.Units _
                   & ", DateEntered = @DateEntered" _
                   & ", ChartActive = '" & udtMeas.ChartActive _
                   & "', SeatedFigure = '" & udtMeas.SeatedFigure _
                   & "', Photo1 = @Photo1" _
                   & ", Photo2 = @Photo2" _
                   & ", Photo3 = @Photo3" _
                   & ", Notes = @Notes" _
                   & " WHERE ChartName = @ChartName AND BodyType = " & udtGlobal.BodyType _
                   & " AND ChartType = " & udtMeas.ChartType

            MeasCmd.CommandText = sSQL
            MeasCmd.Parameters.AddWithValue("@BraSize", If(udtMeas.BraCupSize, ""))
            MeasCmd.Parameters.AddWithValue("@DateEntered", If(udtMeas.DateEntered, ""))
            MeasCmd.Parameters.AddWithValue("@Photo1", If(udtMeas.Photo1, ""))
            MeasCmd.Parameters.AddWithValue("@Photo2", If(udtMeas.Photo2, ""))
            MeasCmd.Parameters.AddWithValue("@Photo3", If(udtMeas.Photo3, ""))
            MeasCmd.Parameters.AddWithValue("@Notes", If(udtMeas.Notes, ""))
            MeasCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
            MeasCmd.ExecuteNonQuery()

            'Save photos to File or DB
            If gbUpdateMeasPhoto(1) = True Then
                If Not picMeasPhoto(1).Image Is Nothing Then
                    If udtMeas.Photo1 <> "" And Not FileInUse(NewImagePathPhoto & udtMeas.Photo1) = True Then
                        ' Save image to file.
                        picMeasPhoto(1).Image.Save(NewImagePathPhoto & udtMeas.Photo1, Imaging.ImageFormat.Png)
                        ' Save image to database.
                        SaveMeasImageToDB("Image1Data", udtMeas.Photo1)
                    End If
                Else
                    DeleteMeasImageFromDB("Image1Data")
                End If

            End If

            ' Same steps as slot 1, for slot 2 and the Image2Data column.
            If gbUpdateMeasPhoto(2) = True Then
                If Not picMeasPhoto(2).Image Is Nothing Then
                    If udtMeas.Photo2 <> "" And Not FileInUse(NewImagePathPhoto & udtMeas.Photo2) = True Then
                        ' Save image to file.
                        picMeasPhoto(2).Image.Save(NewImagePathPhoto & udtMeas.Photo2, Imaging.ImageFormat.Png)
                        ' Save image to the database.
                        SaveMeasImageToDB("Image2Data", udtMeas.Photo2)
                    End If
                Else
                    DeleteMeasImageFromDB("Image2Data")
                End If

            End If

            ' Same steps as slot 1, for slot 3 and the Image3Data column.
            If gbUpdateMeasPhoto(3) = True Then
                If Not picMeasPhoto(3).Image Is Nothing Then
                    If udtMeas.Photo3 <> "" And Not FileInUse(NewImagePathPhoto & udtMeas.Photo3) = True Then
                        ' Save image to file.
                        picMeasPhoto(3).Image.Save(NewImagePathPhoto & udtMeas.Photo3, Imaging.ImageFormat.Png)
                        ' Save image to the database.
                        SaveMeasImageToDB("Image3Data", udtMeas.Photo3)
                    End If
                Else
                    DeleteMeasImageFromDB("Image3Data")
                End If

            End If
            ' The flags are cleared even for a slot that was skipped because its name was empty or
            ' its file was in use. If an exception is thrown before this point, the flags stay
            ' set.
            gbUpdateMeasPhoto(1) = False
            gbUpdateMeasPhoto(2) = False
            gbUpdateMeasPhoto(3) = False

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            MeasConnection.Close()
        End Try
        ' Runs after Finally, so the list is rebuilt even when the update failed.
        LoadMeasurementChartListBox()

    End Sub

    ''' <summary>
    ''' Deletes every Charts row with the current key, which can be more than one row if several
    ''' share it. This method deletes no photo files from disk.
    ''' </summary>
    Friend Sub DeleteMeasurementRecord()

        Dim MeasConnection As SqlCeConnection = New SqlCeConnection(gsStylesData)
        Dim MeasCmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try
            'Delete the chart record
            MeasCmd.Connection = MeasConnection
            MeasConnection.Open()
            sSQL = "DELETE FROM Charts WHERE ChartName = @ChartName AND BodyType = " _
                    & udtGlobal.BodyType & " AND ChartType = " & udtMeas.ChartType
            MeasCmd.CommandText = sSQL
            MeasCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName(0), ""))
            MeasCmd.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            MeasConnection.Close()
        End Try
        ' Runs after Finally, so the list is refreshed whether or not the delete succeeded.
        LoadMeasurementChartListBox()

    End Sub

#End Region

End Module
