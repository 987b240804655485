' Reads, inserts, updates and deletes rows of the Charts table in the SQL Server Compact database
' at gsStylesData, moving values between those rows and the shared udtMeas structure. A chart row
' is identified by three values together: ChartName, udtGlobal.BodyType and udtMeas.ChartType.
' Every lookup, update and delete filters on that same key. Saving a new chart first inserts a row
' holding only the key columns, then UpdateMeasurementChart fills in the other columns and writes
' any flagged photos. Update and delete both finish by rebuilding frmMeasure.lstCharts through
' LoadMeasurementChartListBox. Exceptions are caught here and reported, so callers never see them.
Imports System.Data.SqlServerCe
Imports System.Reflection
Imports System.Globalization

Module modMeasuresDB

    ''' <summary>
    ''' Rebuilds frmMeasure.lstCharts from every Charts row whose Units, BodyType and ChartType
    ''' equal the current global values. When udtShow.ShowAllCharts is set, inactive charts are
    ''' listed too, added with 0 as the second argument, while active charts are added with 1. When
    ''' it is not set, only active charts are listed.
    ''' </summary>
    Friend Sub LoadMeasurementChartListBox()

        ' The connection is never opened here, because the data adapter's Fill opens a closed
        ' connection for the read and closes it again afterwards.
        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim i As Integer = 0

        Try


            ' Find measurement charts based on the body type
            sSQL = "SELECT * FROM Charts"

            ' Load the dataset to relfect the changes
            Dim da As New SqlCeDataAdapter(sSQL, ConADO)
            ' Loads the whole table, so all filtering by units, body type and chart type happens
            ' in the loop below rather than in SQL.
            da.Fill(dt)

            ' Clear the previous listbox entries
            frmMeasure.lstCharts.Items.Clear()

            For Each dr In dt.Rows

                ' i is incremented once per pass, so dt.Rows(i) is the same row the For Each
                ' already supplied, and the reassignment leaves dr unchanged.
                dr = dt.Rows(i)

                ' Only Units is tested for DBNull. If a row passes this test and then holds a null
                ' in BodyType, ChartType or ChartActive, the conversion throws. Control then goes
                ' to the Catch, and the list keeps only the names added before that row.
                If Not System.DBNull.Value.Equals(dr("Units")) Then

                    ' Show only the active charts unless all charts are shown
                    If CInt(dr("Units")) = udtGlobal.iUnits Then
                        If CInt(dr("BodyType")) = udtGlobal.BodyType Then
                            If CInt(dr("ChartType")) = udtMeas.ChartType Then
                                ' Example: with ShowAllCharts True, an inactive chart is still
                                ' listed with 0. With ShowAllCharts False, the same row is
                                ' skipped, and only rows whose ChartActive is True are added.
                                If udtShow.ShowAllCharts Then
                                    If CBool(dr("ChartActive")) Then
                                        frmMeasure.lstCharts.Items.Add(CStr(dr("ChartName")), 1)
                                    Else
                                        frmMeasure.lstCharts.Items.Add(CStr(dr("ChartName")), 0)
                                    End If
                                Else
                                    If CBool(dr("ChartActive")) Then
                                        frmMeasure.lstCharts.Items.Add(CStr(dr("ChartName")), 1)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                i = i + 1

            Next dr

        Catch ex As System.Exception

            ' The current method's name is taken through reflection and passed with the exception,
            ' so the error report names LoadMeasurementChartListBox.
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)

        Finally

            ' The table is disposed whether or not the read succeeded.
            dt.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Returns True when at least one Charts row matches udtMeas.ChartName together with the
    ''' current body type and chart type. It returns False when no row matches and also when the
    ''' query throws.
    ''' </summary>
    Friend Function CheckforMeasurementRecord() As Boolean

        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As DataTable = New DataTable

        ' Setting False first means an exception caught below leaves the function returning False,
        ' just as if no row had matched.
        CheckforMeasurementRecord = False

        Try

            ' Find measurement charts based on the body type
            sSQL = "SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " &
                    CStr(udtGlobal.BodyType) & " AND ChartType = " & CStr(udtMeas.ChartType)

            ' Load the dataset to reflect the changes
            Dim da As New SqlCeDataAdapter(sSQL, ConADO)
            ' A Nothing chart name is passed as an empty string, so the parameter always has a
            ' value. BodyType and ChartType are integers and are written straight into the SQL
            ' text.
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)

            ' Two or more matching rows also give True; only the presence of a row counts.
            If dt.Rows.Count = 0 Then
                CheckforMeasurementRecord = False
            Else
                CheckforMeasurementRecord = True
            End If

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)
        Finally
            dt.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Copies the first Charts row matching the three-part key into udtMeas, column by column, and
    ''' then sets gbChartLoadedFlag. A null column leaves its udtMeas field holding whatever it held
    ''' before the call.
    ''' </summary>
    Friend Sub LoadMeasurementChart()

        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dr As DataRow
        Dim dt As New DataTable

        Try


            ' Find measurement charts based on the body type
            sSQL = "SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " & CStr(udtGlobal.BodyType) & " AND ChartType = " & CStr(udtMeas.ChartType)

            ' Load the dataset to reflect the changes
            Dim da As New SqlCeDataAdapter(sSQL, ConADO)
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                ' Leaving here with no match changes neither udtMeas nor gbChartLoadedFlag. Exit
                ' Sub inside the Try still runs the Finally, so the table is disposed.
                Exit Sub
            Else

                ' If the key matches more than one row, only the first row returned is used.
                dr = dt.Rows(0)

                ' Retrieve the values from the table and assign to gloabal structure
                If Not System.DBNull.Value.Equals(dr("Chest")) Then
                    ' Table column names don't always match the field names. Chest goes to
                    ' ChestCir, Neck to NeckCir, Waist to WaistCir, Hip to HipCir, BustPt to
                    ' BustPoint and BraSize to BraCupSize, and UpdateMeasurementChart uses the
                    ' same pairs in reverse.
                    udtMeas.ChestCir = CDbl(dr("Chest"))
                End If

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

                If Not System.DBNull.Value.Equals(dr("Age")) Then
                    ' Age is read as text rather than as a number, and UpdateMeasurementChart
                    ' writes it back as text through the @Age parameter.
                    udtMeas.Age = dr("Age").ToString
                End If

                If Not System.DBNull.Value.Equals(dr("BustDepth")) Then
                    udtMeas.BustDepth = CDbl(dr("BustDepth"))
                End If

                If Not System.DBNull.Value.Equals(dr("BustPt")) Then
                    udtMeas.BustPoint = CDbl(dr("BustPt"))
                End If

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

                If Not System.DBNull.Value.Equals(dr("ChartActive")) Then
                    udtMeas.ChartActive = CBool(dr("ChartActive"))
                End If

                If Not System.DBNull.Value.Equals(dr("Units")) Then
                    udtMeas.Units = CInt(dr("Units"))
                End If

                If Not System.DBNull.Value.Equals(dr("SeatedFigure")) Then
                    ' SeatedFigure is stored as a Boolean, and UpdateMeasurementChart writes it
                    ' back as a Boolean parameter.
                    udtMeas.SeatedFigure = CBool(dr("SeatedFigure"))
                End If

                ' Flag that a chart was loaded from the db
                gbChartLoadedFlag = True

            End If

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)
        Finally
            dt.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Creates a chart row holding only ChartName, BodyType and ChartType, then calls
    ''' UpdateMeasurementChart. That method's WHERE clause uses the same three values, so it finds
    ''' the new row and writes the remaining columns. Nothing here checks whether a row with this
    ''' key already exists.
    ''' </summary>
    Friend Sub SaveMeasurementChart()

        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim myCmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            ' Create link to database
            myCmd.Connection = ConADO

            ' Open connection to database
            ConADO.Open()

            ' Insert a new chart record into the database
            sSQL = "INSERT INTO Charts(ChartName, BodyType, ChartType) VALUES " & _
                   "(@ChartName, " & CStr(udtGlobal.BodyType) & ", " & _
                   CStr(udtMeas.ChartType) & ")"
            myCmd.CommandText = sSQL
            ' As in the queries, a Nothing chart name is stored as an empty string.
            myCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

            ' Exceute SQL command
            myCmd.ExecuteNonQuery()

            ' Insert the rest of the record
            UpdateMeasurementChart()

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            ' Insert failures are reported through GeneralErrorNoDialog. An exception from
            ' ExecuteNonQuery skips the call to UpdateMeasurementChart.
            GeneralErrorNoDialog(str, ex)
        Finally
            ' UpdateMeasurementChart opens a second connection of its own, so this connection is
            ' still open while that call runs and is closed only afterwards.
            ConADO.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes every measurement field of udtMeas into the row with the three-part key. Then, for
    ''' each of the three photo slots whose gbUpdateMeasPhoto flag is set, it either saves the
    ''' picture box image as a PNG and stores it in the database, or removes the stored image when
    ''' the box is empty. It reloads the chart list at the end, even after an error.
    ''' </summary>
    Friend Sub UpdateMeasurementChart()

        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim myCmd As New SqlCeCommand
        Dim sSQL As String = Nothing
        ' Built below as sReportsDir followed by the garment folder and Photos\. Because the parts
        ' are joined as plain strings, the result is a folder inside sReportsDir only when
        ' sReportsDir ends with a separator.
        Dim sPhotoDir As String = ""
        Dim sReportsDir As String = ""
        Dim sPhotoFilePath As String = ""

        ' Get the file path where the drawings are stored on the HD
        GetReportsFilePath("Chart", sReportsDir, sPhotoFilePath)

        ' Build the path for storage
        sPhotoDir = sReportsDir & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
        sPhotoFilePath = sReportsDir & GetGarmentTypeForSave(giGarmentType) & "\Images\"

        Try

            ' Create link to database
            myCmd.Connection = ConADO

            ' Open connection to database
            ConADO.Open()

            ' Create update command
            sSQL = "UPDATE Charts SET Chest = " & udtMeas.ChestCir.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "Cb = " & udtMeas.Cb.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "BWidth = " & udtMeas.BWidth.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "BSlope = " & udtMeas.BSlope.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "Neck = " & udtMeas.NeckCir.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "Waist = " & udtMeas.WaistCir.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "Hip = " & udtMeas.HipCir.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "CrotchLength = " & udtMeas.CrotchLength.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "ShWrist = " & udtMeas.ShWrist.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "Bicep = " & udtMeas.Bicep.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "Height = " & udtMeas.Height.ToString(CultureInfo.InvariantCulture) & ", " & _
                                     "Age = @Age ," & _
                                     "BustDepth = " & udtMeas.BustDepth.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "BustPt = " & udtMeas.BustPoint.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "BraSize = @BraSize ," & _
                                     "BraBustCir = " & udtMeas.BraBustCir.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "BraBustPt = " & udtMeas.BraBustPt.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "BustMound = " & udtMeas.BustMound.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "BustCurve = " & udtMeas.BustCurve.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "BustRadius = " & udtMeas.BustRadius.ToString(CultureInfo.InvariantCulture) & " ," & _
                                     "Units = " & CStr(udtMeas.Units) & " ," & _
                                     "DateEntered = @DateEntered ," & _
                                     "ChartActive = '" & CStr(udtMeas.ChartActive) & "' ," & _
                                     "SeatedFigure = @SeatedFigure ," & _
                                     "Photo1 = @Photo1 ," & _
                                     "Photo2 = @Photo2 ," & _
                                     "Photo3 = @Photo3 ," & _
                                     "Notes = @Notes " & _
                   "WHERE ChartName = @ChartName AND BodyType = " & _
                   CStr(udtGlobal.BodyType) & " AND ChartType = " & CStr(udtMeas.ChartType)
            ' Numbers are formatted with the invariant culture so the decimal separator is always
            ' a period. For example, 36.5 is written as 36.5, never 36,5, which SQL would read as
            ' two values. Text fields go through parameters instead. ChartActive is written as the
            ' quoted text True or False produced by CStr.
            myCmd.CommandText = sSQL
            myCmd.Parameters.AddWithValue("@Age", If(udtMeas.Age, ""))
            myCmd.Parameters.AddWithValue("@BraSize", If(udtMeas.BraCupSize, ""))
            myCmd.Parameters.AddWithValue("@DateEntered", If(udtMeas.DateEntered, ""))
            myCmd.Parameters.AddWithValue("@Photo1", If(udtMeas.Photo1, ""))
            myCmd.Parameters.AddWithValue("@Photo2", If(udtMeas.Photo2, ""))
            myCmd.Parameters.AddWithValue("@Photo3", If(udtMeas.Photo3, ""))
            myCmd.Parameters.AddWithValue("@Notes", If(udtMeas.Notes, ""))
            ' SeatedFigure is passed as a Boolean parameter, while ChartActive above is embedded
            ' in the SQL as quoted text.
            myCmd.Parameters.AddWithValue("@SeatedFigure", udtMeas.SeatedFigure)
            myCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

            ' Exceute SQL command
            myCmd.ExecuteNonQuery()

            ' Save Photos
            If gbUpdateMeasPhoto(1) Then
                ' An empty picture box means the photo was removed, so its stored image data is
                ' deleted. Otherwise the image is written only when Photo1 holds a file name and
                ' that file isn't in use. VB's And evaluates both sides, so FileInUse runs even
                ' when the name is empty.
                If Not picMeasPhoto(1).Image Is Nothing Then
                    ' Save the file to the computer
                    If udtMeas.Photo1 <> "" And Not FileInUse(sPhotoDir & udtMeas.Photo1) Then
                        picMeasPhoto(1).Image.Save(sPhotoDir & udtMeas.Photo1, Imaging.ImageFormat.Png)
                        ' The PNG is written to the Photos folder first, and then
                        ' SaveMeasImageToDB stores the image under the Image1Data column using the
                        ' same file name.
                        SaveMeasImageToDB("Image1Data", udtMeas.Photo1)
                    End If
                Else
                    DeleteMeasImageFromDB("Image1Data")
                End If
            End If

            ' Slot 2 follows the same rules as slot 1, using Photo2 and the Image2Data column.
            If gbUpdateMeasPhoto(2) Then
                If Not picMeasPhoto(2).Image Is Nothing Then
                    ' Save the file to the computer
                    If udtMeas.Photo2 <> "" And Not FileInUse(sPhotoDir & udtMeas.Photo2) Then
                        picMeasPhoto(2).Image.Save(sPhotoDir & udtMeas.Photo2, Imaging.ImageFormat.Png)
                        SaveMeasImageToDB("Image2Data", udtMeas.Photo2)
                    End If
                Else
                    DeleteMeasImageFromDB("Image2Data")
                End If
            End If

            ' Slot 3 follows the same rules, using Photo3 and the Image3Data column.
            If gbUpdateMeasPhoto(3) Then
                If Not picMeasPhoto(3).Image Is Nothing Then
                    ' Save the file to the computer
                    If udtMeas.Photo3 <> "" And Not FileInUse(sPhotoDir & udtMeas.Photo3) Then
                        picMeasPhoto(3).Image.Save(sPhotoDir & udtMeas.Photo3, Imaging.ImageFormat.Png)
                        SaveMeasImageToDB("Image3Data", udtMeas.Photo3)
                    End If
                Else
                    DeleteMeasImageFromDB("Image3Data")
                End If
            End If

            ' Reset the flags to save photos
            gbUpdateMeasPhoto(1) = False
            ' The flags are cleared only when every step above succeeded. After an exception they
            ' stay set, so the next update tries the photos again. A photo skipped because its
            ' name was empty or its file was in use still has its flag cleared.
            gbUpdateMeasPhoto(2) = False
            gbUpdateMeasPhoto(3) = False

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)
        Finally
            ' Closed in the Finally, so the connection is released even when the update or a photo
            ' save throws.
            ConADO.Close()
        End Try

        ' Refresh the listbox
        LoadMeasurementChartListBox()

    End Sub

    ''' <summary>
    ''' Deletes every Charts row matching the current chart name, body type and chart type, then
    ''' rebuilds the chart list. The list is rebuilt even when the delete fails, because the refresh
    ''' comes after the Try block.
    ''' </summary>
    Friend Sub DeleteMeasurementRecord()

        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim myCmd As New SqlCeCommand
        Dim sSQL As String = Nothing

        Try

            ' Create link to database
            myCmd.Connection = ConADO

            ' Open connection to database
            ConADO.Open()

            ' Create delete command
            sSQL = "DELETE FROM Charts WHERE ChartName = @ChartName AND BodyType = " & _
                   CStr(udtGlobal.BodyType) & " AND ChartType = " & CStr(udtMeas.ChartType)
            myCmd.CommandText = sSQL
            ' The name parameter uses the same Nothing-to-empty-string rule as the insert, so a
            ' chart saved without a name can still be matched and deleted here.
            myCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

            ' Exceute SQL command
            myCmd.ExecuteNonQuery()

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)
        Finally
            ConADO.Close()
        End Try

        ' Refresh the listbox
        LoadMeasurementChartListBox()

    End Sub

End Module
