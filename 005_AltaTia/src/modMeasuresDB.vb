''' <summary>
''' Reads and writes rows of the Charts table in the SQL Server Compact database named by
''' gsStylesData, moving values between those rows and the shared udtMeas record. A chart is matched
''' on ChartName, udtGlobal.BodyType and udtMeas.ChartType together, so callers must set those three
''' values before calling any routine here. Saving inserts a row holding only those key columns,
''' then calls the update routine, which writes every other column, stores any changed photos and
''' refreshes the frmMeasure.lstCharts list. Deleting also refreshes that list. Database errors are
''' caught and passed to the shared error handlers, not thrown to the caller.
''' </summary>
Module modMeasuresDB
    ''' <summary>
    ''' Rebuilds lstCharts from every Charts row whose Units, BodyType and ChartType match the
    ''' current global and measurement settings.
    ''' </summary>
    Friend Sub LoadMeasurementChartListBox()

        ' The connection is never opened here because the data adapter's Fill opens and closes a
        ' closed connection by itself.
        Dim uMeasCon As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsStylesData)
        ' Connection to the database
        Dim sql As String = ""
        Dim recCheck As New DataTable
        Dim uRec As DataRow
        Dim iRec As Integer = 0
        Try
            ' All rows are read and then filtered in code, not in the query.
            sql = "SELECT * FROM Charts"
            Dim adapter As New SqlServerCe.SqlCeDataAdapter(sql, uMeasCon)
            adapter.Fill(recCheck)

            frmMeasure.lstCharts.Items.Clear()
            For Each uRec In recCheck.Rows
                ' iRec advances once per pass, so Rows(iRec) is the same row the For Each has just
                ' returned.
                uRec = recCheck.Rows(iRec)
                ' Rows with a null Units value are skipped. BodyType, ChartType and ChartActive
                ' are converted without a null check, so a null in any of them throws
                ' InvalidCastException. The loop then ends in the Catch with the list only partly
                ' filled.
                If Not IsDBNull(uRec("Units")) Then
                    If CInt(uRec("Units")) = udtGlobal.iUnits Then
                        If CInt(uRec("BodyType")) = udtGlobal.BodyType Then
                            If CInt(uRec("ChartType")) = udtMeas.ChartType Then
                                ' With ShowAllCharts on, inactive charts are listed too. The
                                ' second argument is the image index: 1 for an active chart and 0
                                ' for an inactive one.
                                If udtShow.ShowAllCharts = True Then
                                    If CBool(uRec("ChartActive")) Then
                                        frmMeasure.lstCharts.Items.Add(CStr(uRec("ChartName")), 1)
                                    Else
                                        frmMeasure.lstCharts.Items.Add(CStr(uRec("ChartName")), 0)
                                    End If
                                Else
                                    ' With ShowAllCharts off, only active charts are added.
                                    If CBool(uRec("ChartActive")) Then
                                        frmMeasure.lstCharts.Items.Add(CStr(uRec("ChartName")), 1)
                                    End If
                                End If

                            End If
                        End If
                    End If
                End If
                iRec = iRec + 1
            Next

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        Finally
            recCheck.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when at least one Charts row matches the current three-part key. It returns
    ''' False when no row matches, and also when the query fails.
    ''' </summary>
    Friend Function CheckforMeasurementRecord() As Boolean
        Dim uMeasCon As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsStylesData)
        ' Connection to the database
        Dim sql As String = ""
        Dim recCheck As New DataTable

        ' Set up front so that an exception caught below still returns False.
        CheckforMeasurementRecord = False
        Try
            ' BodyType and ChartType are numbers placed straight into the text, while the name
            ' goes in as a parameter.
            sql = "SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " & udtGlobal.BodyType & " AND ChartType = " & udtMeas.ChartType
            Dim adapter As New SqlServerCe.SqlCeDataAdapter(sql, uMeasCon)
            ' A ChartName of Nothing is sent as an empty string.
            adapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            adapter.Fill(recCheck)
            If recCheck.Rows.Count = 0 Then
                CheckforMeasurementRecord = False
                Exit Function
            End If
            CheckforMeasurementRecord = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        Finally
            recCheck.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Copies the first matching Charts row into udtMeas, then sets the infant, toddler and child
    ''' flags from udtMeas.Age.
    ''' </summary>
    Friend Sub LoadMeasurementChart()

        Dim uMeasCon As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsStylesData)
        ' Connection to the database
        Dim sql As String = ""
        ' Fill opens and closes the connection, as in the list loader.
        Dim recCheck As New DataTable

        Try
            sql = "SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " & udtGlobal.BodyType & " AND ChartType = " & udtMeas.ChartType
            Dim adapter As New SqlServerCe.SqlCeDataAdapter(sql, uMeasCon)
            adapter.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            adapter.Fill(recCheck)
            Dim uRec As DataRow
            ' When no row matches, every copy is skipped and gbChartLoadedFlag is left unchanged.
            ' The age flags are then set from whatever Age udtMeas already holds.
            If recCheck.Rows.Count = 0 Then GoTo LoadSuccess
            ' If duplicate keys exist, only the first row returned is used.
            uRec = recCheck.Rows(0)
            ' Each field is overwritten only when its column is not null, so a null column keeps
            ' the value udtMeas held before the call.
            If Not IsDBNull(uRec("Chest")) Then udtMeas.ChestCir = uRec("Chest")
            If Not IsDBNull(uRec("Cb")) Then udtMeas.Cb = uRec("Cb")
            If Not IsDBNull(uRec("BWidth")) Then udtMeas.BWidth = uRec("BWidth")
            If Not IsDBNull(uRec("BSlope")) Then udtMeas.BSlope = uRec("BSlope")
            If Not IsDBNull(uRec("Neck")) Then udtMeas.NeckCir = uRec("Neck")
            If Not IsDBNull(uRec("Waist")) Then udtMeas.WaistCir = uRec("Waist")
            If Not IsDBNull(uRec("Hip")) Then udtMeas.HipCir = uRec("Hip")
            If Not IsDBNull(uRec("CrotchLength")) Then udtMeas.CrotchLength = uRec("CrotchLength")
            If Not IsDBNull(uRec("ShWrist")) Then udtMeas.ShWrist = uRec("ShWrist")
            If Not IsDBNull(uRec("Bicep")) Then udtMeas.Bicep = uRec("Bicep")
            If Not IsDBNull(uRec("Height")) Then udtMeas.Height = uRec("Height")
            ' Age is kept as text because the Select below compares it with size labels.
            If Not IsDBNull(uRec("Age")) Then udtMeas.Age = uRec("Age").ToString
            If Not IsDBNull(uRec("Photo1")) Then udtMeas.Photo1 = uRec("Photo1").ToString
            If Not IsDBNull(uRec("Photo2")) Then udtMeas.Photo2 = uRec("Photo2").ToString
            If Not IsDBNull(uRec("Photo3")) Then udtMeas.Photo3 = uRec("Photo3").ToString

            If Not IsDBNull(uRec("Notes")) Then udtMeas.Notes = uRec("Notes").ToString
            If Not IsDBNull(uRec("DateEntered")) Then udtMeas.DateEntered = uRec("DateEntered").ToString
            If Not IsDBNull(uRec("ChartActive")) Then udtMeas.ChartActive = uRec("ChartActive")
            If Not IsDBNull(uRec("Units")) Then udtMeas.Units = uRec("Units")
            If Not IsDBNull(uRec("SeatedFigure")) Then udtMeas.SeatedFigure = uRec("SeatedFigure")

            ' Set only on the path where a row was actually loaded.
            gbChartLoadedFlag = True
LoadSuccess:
            'First lets set the chart type flags
            Select Case udtMeas.Age
                Case "0 mo", "3 mo", "6 mo", "9 mo", "12 mo", "18 mo"
                    gbInfantChart = True
                    gbToddlerChart = False
                    gbChildChart = False
                Case "2 T", "3 T", "4 T"
                    gbInfantChart = False
                    gbToddlerChart = True
                    gbChildChart = False
                Case Else
                    gbChildChart = True
                    gbToddlerChart = False
                    gbInfantChart = False
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        Finally
            recCheck.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Creates a new chart row and then fills it by calling UpdateMeasurementChart.
    ''' </summary>
    Friend Sub SaveMeasurementChart()
        Dim uMeasCon As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsStylesData) 'Connection to the database
        Dim myCommand As New SqlServerCe.SqlCeCommand
        Dim mySQL As String = Nothing

        Try
            myCommand.Connection = uMeasCon
            uMeasCon.Open()
            ' Only the key columns are inserted. Every other column is written by the update call
            ' that follows.
            mySQL = "INSERT INTO Charts(ChartName, BodyType, ChartType) " & "VALUES (" & "@ChartName, " & udtGlobal.BodyType & ", " & udtMeas.ChartType & ")"
            myCommand.CommandText = mySQL
            myCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            myCommand.ExecuteNonQuery()
            ' The update opens its own connection, and this one stays open until the Finally below
            ' runs.
            Call UpdateMeasurementChart()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            ' If the insert throws, the update and the list refresh are both skipped, and the
            ' error is reported without a dialog.
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            uMeasCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Writes every udtMeas field to the row matching the current key, saves changed photos, and
    ''' then reloads the chart list.
    ''' </summary>
    Friend Sub UpdateMeasurementChart()
        Dim uMeasCon As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsStylesData) 'Connection to the database
        Dim myCommand As New SqlServerCe.SqlCeCommand
        Dim mySQL As String = Nothing
        Dim sPhotoPath As String = ""
        Dim sReportPath As String = ""
        Dim sImagePath As String = ""

        ' sReportPath is used below as the base folder for the photo path.
        Call GetReportsFilePath("Chart", sReportPath, sImagePath)
        ' Photos are stored in a Photos folder under the folder for the current garment type.
        sPhotoPath = sReportPath & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
        sImagePath = sReportPath & GetGarmentTypeForSave(giGarmentType) & "\Images\"

        Try
            myCommand.Connection = uMeasCon
            uMeasCon.Open()

            ' Measurements are formatted with the invariant culture so the decimal separator is
            ' always a period. For example, 36.5 becomes "36.5", not "36,5", which would split the
            ' value inside the SQL text.
            mySQL = "UPDATE Charts SET Chest = " & udtMeas.ChestCir.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", Cb = " & udtMeas.Cb.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", BWidth = " & udtMeas.BWidth.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", BSlope = " & udtMeas.BSlope.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", Neck = " & udtMeas.NeckCir.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", Waist = " & udtMeas.WaistCir.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", Hip = " & udtMeas.HipCir.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", CrotchLength = " & udtMeas.CrotchLength.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", ShWrist = " & udtMeas.ShWrist.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", Bicep = " & udtMeas.Bicep.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", Height = " & udtMeas.Height.ToString(System.Globalization.CultureInfo.InvariantCulture) &
                    ", Age = @Age" &
                    ", Units = " & udtMeas.Units &
                    ", DateEntered = @DateEntered" &
                    ", ChartActive = @ChartActive" &
                    ", SeatedFigure = @SeatedFigure" &
                    ", Photo1 = @Photo1" &
                    ", Photo2 = @Photo2" &
                    ", Photo3 = @Photo3" &
                    ", Notes = @Notes" &
                    " WHERE ChartName = @ChartName" &
                    " AND BodyType = " & udtGlobal.BodyType &
                    " AND ChartType = " & udtMeas.ChartType
            myCommand.CommandText = mySQL
            ' Text fields are passed as parameters, and Nothing is replaced by an empty string.
            myCommand.Parameters.AddWithValue("@Age", If(udtMeas.Age, ""))
            myCommand.Parameters.AddWithValue("@DateEntered", If(udtMeas.DateEntered, ""))
            ' The Boolean fields are sent as their text form, for example True becomes "True".
            myCommand.Parameters.AddWithValue("@ChartActive", CStr(udtMeas.ChartActive))
            myCommand.Parameters.AddWithValue("@SeatedFigure", CStr(udtMeas.SeatedFigure))
            myCommand.Parameters.AddWithValue("@Photo1", If(udtMeas.Photo1, ""))
            myCommand.Parameters.AddWithValue("@Photo2", If(udtMeas.Photo2, ""))
            myCommand.Parameters.AddWithValue("@Photo3", If(udtMeas.Photo3, ""))
            myCommand.Parameters.AddWithValue("@Notes", If(udtMeas.Notes, ""))
            myCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            myCommand.ExecuteNonQuery()

            ' A photo slot is handled only when its gbUpdateMeasPhoto flag marks it as changed. If
            ' an image is present, it is written as a PNG and stored in the database, but only
            ' when the file name is not empty and FileInUse reports the file free. If the slot has
            ' no image, its stored image data is deleted.
            If gbUpdateMeasPhoto(1) = True Then
                If picMeasPhoto(1).Image IsNot Nothing Then
                    ' Because And does not short-circuit, FileInUse is called even when the file
                    ' name is empty.
                    If udtMeas.Photo1 <> "" And FileInUse(sPhotoPath & udtMeas.Photo1) = False Then
                        picMeasPhoto(1).Image.Save(sPhotoPath & udtMeas.Photo1, System.Drawing.Imaging.ImageFormat.Png)
                        SaveMeasImageToDB("Image1Data", udtMeas.Photo1)
                    End If
                Else
                    DeleteMeasImageFromDB("Image1Data")
                End If
            End If

            ' Slot 2 follows the same rule as slot 1, using the Image2Data column.
            If gbUpdateMeasPhoto(2) = True Then
                If picMeasPhoto(2).Image IsNot Nothing Then
                    If udtMeas.Photo2 <> "" And FileInUse(sPhotoPath & udtMeas.Photo2) = False Then
                        picMeasPhoto(2).Image.Save(sPhotoPath & udtMeas.Photo2, System.Drawing.Imaging.ImageFormat.Png)
                        SaveMeasImageToDB("Image2Data", udtMeas.Photo2)
                    End If
                Else
                    DeleteMeasImageFromDB("Image2Data")
                End If
            End If

            ' Slot 3 follows the same rule, using the Image3Data column.
            If gbUpdateMeasPhoto(3) = True Then
                If picMeasPhoto(3).Image IsNot Nothing Then
                    If udtMeas.Photo3 <> "" And FileInUse(sPhotoPath & udtMeas.Photo3) = False Then
                        picMeasPhoto(3).Image.Save(sPhotoPath & udtMeas.Photo3, System.Drawing.Imaging.ImageFormat.Png)
                        SaveMeasImageToDB("Image3Data", udtMeas.Photo3)
                    End If
                Else
                    DeleteMeasImageFromDB("Image3Data")
                End If
            End If

            ' The flags are cleared only after all three slots succeed. An exception above leaves
            ' them set.
            gbUpdateMeasPhoto(1) = False
            gbUpdateMeasPhoto(2) = False
            gbUpdateMeasPhoto(3) = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        Finally
            uMeasCon.Close()
        End Try

        ' This runs outside the Try, so the list is reloaded even after a failed update.
        Call LoadMeasurementChartListBox()

    End Sub
    ''' <summary>
    ''' Deletes every Charts row matching the current three-part key, then reloads the list.
    ''' </summary>
    Friend Sub DeleteMeasurementRecord()
        Dim uMeasCon As SqlServerCe.SqlCeConnection = New SqlServerCe.SqlCeConnection(gsStylesData) 'Connection to the database
        Dim myCommand As New SqlServerCe.SqlCeCommand
        Dim mySQL As String = Nothing

        Try
            myCommand.Connection = uMeasCon
            uMeasCon.Open()
            ' Any duplicate rows with the same key are all removed by this single statement.
            mySQL = "DELETE FROM Charts" & " WHERE ChartName = @ChartName" &
                    " AND BodyType = " & udtGlobal.BodyType &
                    " AND ChartType = " & udtMeas.ChartType
            myCommand.CommandText = mySQL
            myCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            myCommand.ExecuteNonQuery()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        Finally
            uMeasCon.Close()
        End Try
        ' Runs even if the delete failed, so the list always shows the table's current contents.
        Call LoadMeasurementChartListBox()
    End Sub


End Module
