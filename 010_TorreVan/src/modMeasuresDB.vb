' Reads and writes measurement charts in the Charts table of the SQL Server Compact database named
' by gsStylesData, working through the shared udtMeas, udtGlobal and udtShow state. The load,
' check, insert and update all address a row by ChartName and ChartType from udtMeas and BodyType
' from udtGlobal: the name goes in as a parameter and the two numbers are concatenated into the
' SQL. GetChartNames feeds the list and combo loaders, and LoadMeasurementChart copies one row
' into udtMeas. Saving a new chart takes two steps: SaveMeasurementChart inserts the key row, then
' UpdateMeasurementChart writes every field and the changed photos. Errors inside the Try blocks
' go to GeneralError or GeneralErrorNoDialog, so callers see defaults such as an empty list, False
' or an unchanged udtMeas rather than exceptions.
Imports System.Data.SqlServerCe
Imports System.Reflection
Imports System.Globalization

Module modMeasuresDB

    ''' <summary>
    ''' Fills lstCharts (frmAlterSetup's, set by LoadAlterSetupArrays) with the client charts.
    ''' </summary>
    Friend Sub LoadAlterChartListBox()
        ' Cleared first so a reload does not duplicate names; GetChartNames returns them already
        ' filtered and sorted by ChartName.
        lstCharts.Items.Clear()
        For Each sName As String In GetChartNames(1)
            lstCharts.Items.Add(sName)
        Next
    End Sub

    ''' <summary>
    ''' Fills cboBaseSize (frmAlterSetup's or frmPrintSettings', as modControlArrays last set it)
    ''' with the base-size charts.
    ''' </summary>
    Friend Sub LoadBaseSizeComboBox()
        cboBaseSize.Properties.Items.Clear()
        For Each sName As String In GetChartNames(2)
            cboBaseSize.Properties.Items.Add(sName)
        Next
    End Sub

    ''' <summary>
    ''' The names of the charts of one ChartType (1 client, 2 base size) for the current body type
    ''' and units. Inactive charts are listed only when ShowAllCharts is set.
    ''' </summary>
    Friend Function GetChartNames(ByVal iChartType As Integer) As List(Of String)

        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As New DataTable
        Dim dr As DataRow

        ' The result is created before the Try, so a failed query still returns an empty list
        ' rather than Nothing, and callers can loop over it without a check.
        GetChartNames = New List(Of String)
        Try

            ' Units and ChartActive are not in the WHERE clause; they are tested row by row below
            ' so that NULLs can be handled separately.
            sSQL = "SELECT * FROM Charts WHERE BodyType = @BodyType AND ChartType = @ChartType ORDER BY ChartName"

            Dim da As New SqlCeDataAdapter(sSQL, ConADO)
            da.SelectCommand.Parameters.AddWithValue("@BodyType", udtGlobal.BodyType)
            da.SelectCommand.Parameters.AddWithValue("@ChartType", iChartType)
            ' Fill opens the closed connection for the query and closes it again afterwards, which
            ' is why ConADO is never opened here.
            da.Fill(dt)

            For Each dr In dt.Rows
                ' A row with NULL Units is never listed, even with ShowAllCharts, and a row is
                ' listed only when its Units equals udtGlobal.iUnits: with iUnits 1, a chart saved
                ' with Units 0 is left out.
                If Not System.DBNull.Value.Equals(dr("Units")) Then
                    If CInt(dr("Units")) = udtGlobal.iUnits Then
                        ' Show only the active charts unless all charts are shown
                        If udtShow.ShowAllCharts OrElse System.DBNull.Value.Equals(dr("ChartActive")) OrElse CBool(dr("ChartActive")) Then
                            ' A NULL ChartActive counts as active, so such rows are listed even
                            ' when ShowAllCharts is off.
                            GetChartNames.Add(CStr(dr("ChartName")))
                        End If
                    End If
                End If
            Next dr

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)
        Finally
            ' Only the DataTable is disposed; the names already copied into the list stay valid.
            dt.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Copies the Charts row that matches the current key into udtMeas and then sets
    ''' gbChartLoadedFlag. A NULL column leaves its udtMeas field at whatever it held before, so
    ''' values from an earlier chart survive unless the caller clears udtMeas first. With no
    ''' matching row it returns at once and neither udtMeas nor the flag changes; with several
    ''' matching rows, only the first is used.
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
            ' A Nothing name is sent as empty text, so the parameter always carries a string
            ' value.
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)

            If dt.Rows.Count = 0 Then
                ' Exit Sub inside the Try still runs the Finally block, so dt is disposed on this
                ' path too.
                Exit Sub
            Else

                dr = dt.Rows(0)

                ' Retrieve the values from the table and assign to gloabal structure
                If Not System.DBNull.Value.Equals(dr("Chest")) Then
                    ' Numeric columns go through CDbl. A value that cannot convert throws and
                    ' GeneralError reports it; the fields already copied stay changed, and
                    ' gbChartLoadedFlag stays unset.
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
                    ' Age and BraSize are kept as text, as are the photo names, the notes and the
                    ' date below.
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
                    ' ChartActive and Units are the columns GetChartNames filters on when it lists
                    ' charts.
                    udtMeas.ChartActive = CBool(dr("ChartActive"))
                End If

                If Not System.DBNull.Value.Equals(dr("Units")) Then
                    udtMeas.Units = CInt(dr("Units"))
                End If

                If Not System.DBNull.Value.Equals(dr("SeatedFigure")) Then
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
    ''' Creates a chart in two steps: an INSERT of the key columns only, then
    ''' UpdateMeasurementChart, which writes every other column into that row by matching the same
    ''' key. Nothing here checks whether the key already exists; CheckforMeasurementRecord gives
    ''' that answer. An error in the INSERT skips the update and is logged with
    ''' GeneralErrorNoDialog.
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
            ' BodyType and ChartType are concatenated as numbers; only the name is a parameter,
            ' and Nothing is sent as empty text.
            myCmd.CommandText = sSQL
            myCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

            ' Exceute SQL command
            myCmd.ExecuteNonQuery()

            ' Insert the rest of the record
            UpdateMeasurementChart()

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralErrorNoDialog(str, ex)
        Finally
            ' Closes only this method's connection; by this point UpdateMeasurementChart has
            ' already opened and closed its own.
            ConADO.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when at least one row has the same name, BodyType and ChartType key that the
    ''' load and update use. Any error is reported by GeneralError and the result stays False, so a
    ''' failure reads the same as "no record".
    ''' </summary>
    Friend Function CheckforMeasurementRecord() As Boolean

        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim sSQL As String = ""
        Dim dt As DataTable = New DataTable

        CheckforMeasurementRecord = False

        Try

            ' Find measurement charts based on the body type
            sSQL = "SELECT * FROM Charts WHERE ChartName = @ChartName AND BodyType = " &
                    CStr(udtGlobal.BodyType) & " AND ChartType = " & CStr(udtMeas.ChartType)

            ' Load the dataset to reflect the changes
            Dim da As New SqlCeDataAdapter(sSQL, ConADO)
            da.SelectCommand.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            da.Fill(dt)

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
    ''' Writes every udtMeas field to the row keyed by ChartName, BodyType and ChartType, then saves
    ''' the photos whose update flag is set.
    ''' </summary>
    Friend Sub UpdateMeasurementChart()

        Dim ConADO As New SqlCeConnection(gsStylesData)
        Dim myCmd As New SqlCeCommand
        Dim sSQL As String = Nothing
        Dim sReportsDir As String = ""
        Dim sPhotoDir As String = ""
        Dim i As Integer

        ' Get the folder where the chart photos are stored on the HD
        GetReportsFilePath("Chart", sReportsDir, sPhotoDir)

        ' GetReportsFilePath runs before this Try, so an error there propagates to the caller
        ' instead of reaching GeneralError. Its third output, sPhotoDir, is the folder that the
        ' photo file names are appended to.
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
            ' Numbers are written as literals with CultureInfo.InvariantCulture so the decimal
            ' separator is always a point: 36.5 stays 36.5 even where the current culture would
            ' write 36,5, which would break the comma-separated SET list. ChartActive is written
            ' as the quoted text CStr gives a Boolean, True or False.
            myCmd.CommandText = sSQL
            ' Text fields go in as parameters with Nothing replaced by empty text, so such a
            ' column becomes an empty string rather than NULL, and LoadMeasurementChart reads it
            ' back that way.
            myCmd.Parameters.AddWithValue("@Age", If(udtMeas.Age, ""))
            myCmd.Parameters.AddWithValue("@BraSize", If(udtMeas.BraCupSize, ""))
            myCmd.Parameters.AddWithValue("@DateEntered", If(udtMeas.DateEntered, ""))
            myCmd.Parameters.AddWithValue("@Photo1", If(udtMeas.Photo1, ""))
            myCmd.Parameters.AddWithValue("@Photo2", If(udtMeas.Photo2, ""))
            myCmd.Parameters.AddWithValue("@Photo3", If(udtMeas.Photo3, ""))
            myCmd.Parameters.AddWithValue("@Notes", If(udtMeas.Notes, ""))
            myCmd.Parameters.AddWithValue("@SeatedFigure", udtMeas.SeatedFigure)
            ' The WHERE key matches every row with this name, BodyType and ChartType; if none
            ' exists, the UPDATE changes nothing and raises no error.
            myCmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            ' Exceute SQL command
            myCmd.ExecuteNonQuery()

            ' Save Photos: an image with a name is written as a PNG in the Photos folder and
            ' stored in the database.
            For i = 1 To 3
                ' A photo is written only when its update flag is set and the picture box holds an
                ' image; Choose picks Photo1, Photo2 or Photo3 for i = 1, 2 or 3.
                If gbUpdateMeasPhoto(i) AndAlso picMeasPhoto(i) IsNot Nothing AndAlso picMeasPhoto(i).Image IsNot Nothing Then
                    Dim sPhoto As String = Choose(i, udtMeas.Photo1, udtMeas.Photo2, udtMeas.Photo3)
                    ' An empty file name, or a target file that FileInUse reports as busy, skips
                    ' both the PNG save and the database copy for that photo.
                    If sPhoto <> "" And Not FileInUse(sPhotoDir & sPhoto) Then
                        picMeasPhoto(i).Image.Save(sPhotoDir & sPhoto, Imaging.ImageFormat.Png)
                        ' Receives the column name built from the index, Image1Data to Image3Data,
                        ' together with the photo's file name.
                        SaveMeasImageToDB("Image" & CStr(i) & "Data", sPhoto)
                    End If
                End If
                ' The flag is cleared for every index even when the save was skipped, so a skipped
                ' photo is not retried on the next update unless the flag is set again. If the
                ' UPDATE throws, the loop never runs and all the flags stay set.
                gbUpdateMeasPhoto(i) = False
            Next

        Catch ex As System.Exception
            Dim str As String = MethodInfo.GetCurrentMethod().Name
            GeneralError(str, ex)
        Finally
            ConADO.Close()
        End Try

    End Sub

End Module
