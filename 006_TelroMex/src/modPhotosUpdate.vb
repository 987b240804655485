' Copies style photos into the photos database once, then removes the StylePhotos rows from the
' library styles database. StylePhotosUpdate backs up the charts database and, only when that
' backup does not yet exist, runs LoadStylePhotosRecord followed by DeleteAllStylePhotos. For each
' StyleOptions row, the loader copies the name, type and view file names into the shared udtStyle.
' It then makes sure a StylePhotos row exists for that name and type, and writes each found
' photo's bytes into its image column. Every query keys on udtStyle.StyleName and
' udtStyle.GarmentType, so those must be set before each call.
Imports System.Data.SqlServerCe
Module modPhotosUpdate
    ''' <summary>
    ''' Shared command used by DeleteStylePhotosFromChartsDB; its parameters are cleared on each
    ''' call so values from the previous row are not kept.
    ''' </summary>
    Dim cmd As New SqlCeCommand
    Dim sql As String = Nothing
    ''' <summary>
    ''' Elements 1 to 3 mark the front, back and side views of the row being processed; each is set
    ''' when its view is handled, and all are reset before the next row.
    ''' </summary>
    Dim bUpdateStylePhotos(3) As Boolean

    Friend Sub StylePhotosUpdate()
        Dim sSourceDB As String, sBackUpDB As String

        Try
            sSourceDB = gsSystemPath & "\Databases\" & udtGlobal.Program & "Charts" & gsChartsExt
            sBackUpDB = gsSystemPath & "\BackUp\" & udtGlobal.Program & "Charts_Photos" & gsChartsExt

            ' The missing backup acts as a run-once marker: after the first copy the file exists,
            ' so later calls skip the whole step. The copy is made before any database is changed.
            If (IO.File.Exists(sSourceDB) = True) And (IO.File.Exists(sBackUpDB) = False) Then
                IO.File.Copy(sSourceDB, sBackUpDB, True)

                ' Both routines use udtStyle as their working record, so when this pair returns,
                ' udtStyle holds the last name and type read by DeleteAllStylePhotos.
                LoadStylePhotosRecord()
                DeleteAllStylePhotos()
            End If

        Catch ex As Exception
            Dim Error_Name As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralErrorNoDialog(Error_Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when at least one StylePhotos row matches the current udtStyle name and
    ''' garment type; a failed query is logged and yields False, which leads the caller to insert a
    ''' row.
    ''' </summary>
    Private Function CheckForStylePhotos() As Boolean
        Dim PhotosConn As New SqlCeConnection(gsPhotosData)
        Dim sql1 As String = ""
        Dim dt1 As DataTable = New DataTable
        Dim iRowCnt As Integer = 0
        Dim dr As DataRow

        CheckForStylePhotos = False

        Try
            sql1 = "SELECT * FROM StylePhotos WHERE StyleName = @StyleName AND " &
                    "GarmentType = @GarmentType"

            Dim adap As New SqlCeDataAdapter(sql1, PhotosConn)
            ' A Nothing name is sent as an empty string so the parameter always has a value.
            adap.SelectCommand.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            adap.SelectCommand.Parameters.AddWithValue("@GarmentType", udtStyle.GarmentType)
            adap.Fill(dt1)

            If dt1.Rows.Count > 0 Then
                CheckForStylePhotos = True
                Exit Function
            End If

        Catch ex As Exception
            Dim Error_Name As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralErrorNoDialog(Error_Name, ex)
        Finally
            dt1.Dispose()
            PhotosConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Walks every StyleOptions row of the library styles database. The photo folder is the Summary
    ''' reports path plus a subfolder for giGarmentType, the current global, not the row's
    ''' GarmentType. An exception on any row is logged and ends the loop, so later rows are not
    ''' processed.
    ''' </summary>
    Private Sub LoadStylePhotosRecord()
        Dim MyConn As New SqlCeConnection(gsLibStylesData)
        Dim sql As String = ""
        Dim dt As DataTable = New DataTable
        Dim iRowCnt As Integer = 0
        Dim dr As DataRow
        Dim sPhotoFolder As String = ""
        Dim sPhotosPath As String = ""
        Dim sImagesPath As String = ""

        Call GetReportsFilePath("Summary", sPhotoFolder, sImagesPath)

        Try
            sql = "SELECT * FROM StyleOptions"

            Dim adap As New SqlCeDataAdapter(sql, MyConn)
            adap.Fill(dt)

            If dt.Rows.Count = 0 Then
                Exit Sub
            End If

            For Each drTemp As DataRow In dt.Rows
                dr = dt.Rows(iRowCnt)

                ' A DBNull name or type is skipped, so that field keeps the previous row's value.
                ' A DBNull view is cleared.
                If Not DBNull.Value.Equals(dr("StyleName")) Then udtStyle.StyleName = dr("StyleName")
                If Not DBNull.Value.Equals(dr("GarmentType")) Then udtStyle.GarmentType = dr("GarmentType")
                If Not DBNull.Value.Equals(dr("FrontView")) Then udtStyle.FrontView = dr("FrontView") Else udtStyle.FrontView = ""
                If Not DBNull.Value.Equals(dr("BackView")) Then udtStyle.BackView = dr("BackView") Else udtStyle.BackView = ""
                If Not DBNull.Value.Equals(dr("SideView")) Then udtStyle.SideView = dr("SideView") Else udtStyle.SideView = ""

                sPhotosPath = sPhotoFolder & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
                sImagesPath = sPhotoFolder & GetGarmentTypeForSave(giGarmentType) & "\Images\"

                ' A view is handled only if its name is set and its file is in the Photos folder;
                ' the StylePhotos row is created on first need, then the image column is updated.
                ' For example, a row with front and side files present inserts one row at the
                ' front check, finds it at the side check, and fills Image1Data and Image3Data.
                If (udtStyle.FrontView <> "") And IO.File.Exists(sPhotosPath & udtStyle.FrontView) Then
                    bUpdateStylePhotos(1) = True
                    If CheckForStylePhotos() = False Then
                        SaveStylePhotos()
                    End If
                    UpdateStylePhotos(1)
                End If

                If (udtStyle.BackView <> "") And IO.File.Exists(sPhotosPath & udtStyle.BackView) Then
                    bUpdateStylePhotos(2) = True

                    If CheckForStylePhotos() = False Then
                        SaveStylePhotos()
                    End If
                    UpdateStylePhotos(2)
                End If

                If (udtStyle.SideView <> "") And IO.File.Exists(sPhotosPath & udtStyle.SideView) Then
                    bUpdateStylePhotos(3) = True
                    If CheckForStylePhotos() = False Then
                        SaveStylePhotos()
                    End If
                    UpdateStylePhotos(3)
                End If

                bUpdateStylePhotos(1) = False
                bUpdateStylePhotos(2) = False
                bUpdateStylePhotos(3) = False

                iRowCnt = iRowCnt + 1
            Next
        Catch ex As Exception
            Dim Error_Name As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralErrorNoDialog(Error_Name, ex)
        Finally
            dt.Dispose()
            MyConn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a row holding only the name and garment type; the image columns are filled later by
    ''' the UPDATE in SaveStyleImageToDB, which matches nothing unless this row exists.
    ''' </summary>
    Private Sub SaveStylePhotos()
        Dim sql1 As String
        Dim PhotosConn As New SqlCeConnection(gsPhotosData)
        Dim saveCmd As New SqlCeCommand

        sql1 = Nothing

        Try
            saveCmd.Connection = PhotosConn
            PhotosConn.Open()

            sql1 = "INSERT INTO StylePhotos(StyleName, GarmentType) VALUES (@StyleName, @GarmentType)"

            saveCmd.CommandText = sql1
            saveCmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            saveCmd.Parameters.AddWithValue("@GarmentType", udtStyle.GarmentType)
            saveCmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim Error_Name As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralErrorNoDialog(Error_Name, ex)
        Finally
            PhotosConn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Maps the view number to its column and file: 1 is Image1Data with FrontView, 2 is Image2Data
    ''' with BackView, 3 is Image3Data with SideView; any other number does nothing.
    ''' </summary>
    Private Sub UpdateStylePhotos(ByVal senderTag As Integer)
        Dim sPhotoFolder As String = ""
        Dim sPhotosPath As String = ""
        Dim sImagesPath As String = ""

        Call GetReportsFilePath("Summary", sPhotoFolder, sImagesPath)
        sPhotosPath = sPhotoFolder & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
        sImagesPath = sPhotoFolder & GetGarmentTypeForSave(giGarmentType) & "\Images\"

        Select Case senderTag
            Case 1
                SaveStyleImageToDB(sPhotosPath, "Image1Data", udtStyle.FrontView)
            Case 2
                SaveStyleImageToDB(sPhotosPath, "Image2Data", udtStyle.BackView)
            Case 3
                SaveStyleImageToDB(sPhotosPath, "Image3Data", udtStyle.SideView)
        End Select
    End Sub

    ' For Clear and Update to Database
    Private Sub SaveStyleImageToDB(ByVal sourceFolder As String, ByVal sField As String, ByVal sImage As String)
        ' The file name is upper-cased before the existence check; Windows paths ignore case, so
        ' the check still finds the file.
        Dim PhotoPath As String = sourceFolder & sImage.ToUpper()
        Dim PhotosConn As SqlCeConnection
        Dim sCmd As SqlCeCommand

        Try
            If IO.File.Exists(PhotoPath) = True Then
                PhotosConn = New SqlCeConnection(gsPhotosData)
                ' sField is joined into the SQL text, so it must be a column name supplied by
                ' code, while all values go through parameters. The parameter is named @Image1Data
                ' whichever column is being set.
                sCmd = New SqlCeCommand("UPDATE StylePhotos SET " &
                                          sField & " = @Image1Data WHERE StyleName = @StyleName" &
                                          " AND GarmentType = @GarmentType", PhotosConn)

                ' AddWithValue first receives the DbType enum as its value; the returned
                ' parameter's Value is then replaced with the whole file's bytes.
                sCmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = IO.File.ReadAllBytes(PhotoPath)
                sCmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
                sCmd.Parameters.AddWithValue("@GarmentType", udtStyle.GarmentType)
                PhotosConn.Open()
                sCmd.ExecuteNonQuery()
                PhotosConn.Close()
            End If

        Catch ex As SqlCeException
            Dim Error_Name As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralErrorNoDialog(Error_Name, ex)
        End Try
    End Sub

    ' For Update to Library Style
    Private Sub SaveStyleImageToDB(ByVal sField As String, ByVal sImage As String)
        ' Unlike the overload above, this one builds the Photos folder itself from the Summary
        ' path and giGarmentType, so callers pass just the column and the file name.
        Dim PhotoPath As String
        Dim PhotosConn As SqlCeConnection
        Dim sCmd As SqlCeCommand
        Dim sPhotoFolder As String = ""
        Dim sPhotosPath As String = ""
        Dim sImagesPath As String = ""

        Try
            Call GetReportsFilePath("Summary", sPhotoFolder, sImagesPath)
            sPhotosPath = sPhotoFolder & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
            sImagesPath = sPhotoFolder & GetGarmentTypeForSave(giGarmentType) & "\Images\"

            PhotoPath = sPhotosPath & sImage.ToUpper()

            If IO.File.Exists(PhotoPath) = True Then
                PhotosConn = New SqlCeConnection(gsPhotosData)
                sCmd = New SqlCeCommand("UPDATE StylePhotos SET " &
                                          sField & " = @Image1Data WHERE StyleName = @StyleName" &
                                          " AND GarmentType = @GarmentType", PhotosConn)

                sCmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = IO.File.ReadAllBytes(PhotoPath)
                sCmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
                sCmd.Parameters.AddWithValue("@GarmentType", udtStyle.GarmentType)
                PhotosConn.Open()
                sCmd.ExecuteNonQuery()
                PhotosConn.Close()
            End If

        Catch ex As SqlCeException
            Dim Error_Name As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralErrorNoDialog(Error_Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reads every StylePhotos row of the library styles database and, for each, loads its name and
    ''' type into udtStyle and deletes all rows with that pair. Rows are filled into a table first,
    ''' so deleting inside the loop does not disturb it; a DBNull name or type keeps the previous
    ''' row's value, so that pair is deleted again.
    ''' </summary>
    Private Sub DeleteAllStylePhotos()
        Dim MyConn As New SqlCeConnection(gsLibStylesData)
        Dim sql As String = ""
        Dim dt As DataTable = New DataTable
        Dim iRowCnt As Integer = 0
        Dim dr As DataRow
        Dim sError As String = ""

        Try
            sql = "SELECT * FROM StylePhotos"

            Dim adap As New SqlCeDataAdapter(sql, MyConn)
            adap.Fill(dt)

            If dt.Rows.Count = 0 Then
                Exit Sub
            End If

            For Each drTemp As DataRow In dt.Rows
                dr = dt.Rows(iRowCnt)

                If Not DBNull.Value.Equals(dr("StyleName")) Then udtStyle.StyleName = dr("StyleName")
                If Not DBNull.Value.Equals(dr("GarmentType")) Then udtStyle.GarmentType = dr("GarmentType")

                DeleteStylePhotosFromChartsDB()
                iRowCnt = iRowCnt + 1
            Next
        Catch ex As Exception
            Dim Error_Name As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralErrorNoDialog(Error_Name, ex)
        Finally
            dt.Dispose()
            MyConn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new connection to the library styles database for each delete and disposes it
    ''' afterwards; the shared command is pointed at that connection each time.
    ''' </summary>
    Private Sub DeleteStylePhotosFromChartsDB()
        Dim MyConn As New SqlCeConnection(gsLibStylesData)
        Dim sql1 As String = ""

        Try
            cmd.Connection = MyConn
            MyConn.Open()

            sql1 = "DELETE FROM StylePhotos WHERE StyleName = @StyleName AND GarmentType = @GarmentType"

            cmd.CommandText = sql1
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmd.Parameters.AddWithValue("@GarmentType", udtStyle.GarmentType)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            Dim Error_Name As String = Reflection.MethodInfo.GetCurrentMethod.Name

            GeneralErrorNoDialog(Error_Name, ex)
        Finally
            MyConn.Dispose()
        End Try
    End Sub
End Module
