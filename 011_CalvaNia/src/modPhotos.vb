' Copies user-chosen pictures into application folders at a bounded width, shows them in
' picture-box arrays, and moves image bytes between files and two SQL Server Compact tables:
' Charts, keyed by the current chart name, and StylePhotos, keyed by style name, garment type and
' program flag. The Open subs display the chosen file, work out a target size with width capped at
' 240 pixels, and hand off to resizeImage, which writes the copy in a format picked from the
' destination file's extension. The Save subs read a file from a fixed folder into a named column,
' the Delete subs set that column to null, and LoadStyleImageFromDB reads it back into a picture
' box. resizeImage keeps its path, source image and resizer in module fields shared by every call.
Imports System.Data.SqlServerCe
Imports System.Drawing.Imaging
Imports System.IO

Module modPhotos

    Private fName As String
    Private iSourceImage As System.Drawing.Bitmap  'as the image to resize
    ''' <summary>
    ''' One Photo instance serves every resize; each Image it returns is disposed right after it is
    ''' saved.
    ''' </summary>
    Private newImage As Photo = New Photo()
    Private destFileName As String = ""

    ''' <summary>
    ''' Shows sFileName in picPhoto(senderTag) and writes a copy named destFileName into destFolder,
    ''' with width capped at 240 pixels and the aspect ratio kept; any exception goes to
    ''' GeneralError under this method's name.
    ''' </summary>
    Friend Sub OpenPhoto(ByVal senderTag As Int32, ByVal destFolder As String, ByVal destFileName As String, ByVal sFileName As String)

        Try
            picPhoto(senderTag).Load(sFileName)
            picPhoto(senderTag).SizeMode = PictureBoxSizeMode.Zoom

            Dim iNewWidth As Int32
            Dim iNewHeight As Int32

            ' This Bitmap only supplies the source dimensions, and it holds the file open until
            ' the Dispose below.
            Dim bmp As New Bitmap(sFileName)

            If bmp.Width > 240 Then

                iNewWidth = 240
                ' The / operator yields a Double, which is rounded into the Int32 on assignment;
                ' for a 700 × 500 photo, 240 / 700 ≈ 0.342857 and 500 × 0.342857 ≈ 171.43, giving
                ' 240 × 171.
                iNewHeight = bmp.Height * (240 / bmp.Width)

                ResizeImage(sFileName, destFolder, destFileName, iNewWidth, iNewHeight)

            Else

                ' Images 240 pixels wide or narrower keep their size but still pass through
                ' resizeImage, so a copy is written either way.
                iNewWidth = bmp.Width
                iNewHeight = bmp.Height

                ResizeImage(sFileName, destFolder, destFileName, iNewWidth, iNewHeight)

            End If

            bmp.Dispose()

        Catch myException As Exception

            Dim ErrProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrProc, myException)

        End Try

    End Sub

    ''' <summary>
    ''' Same sizing and copying as OpenPhoto, except that the preview goes to
    ''' picMeasPhoto(senderTag).
    ''' </summary>
    Friend Sub OpenMeasPhoto(ByVal senderTag As Int32, ByVal destFolder As String, ByVal destFileName As String, ByVal sFileName As String)

        Try
            picMeasPhoto(senderTag).Load(sFileName)
            picMeasPhoto(senderTag).SizeMode = PictureBoxSizeMode.Zoom

            Dim iNewWidth As Int32
            Dim iNewHeight As Int32

            Dim bmp As New Bitmap(sFileName)

            If bmp.Width > 240 Then

                iNewWidth = 240
                iNewHeight = bmp.Height * (240 / bmp.Width)

                ResizeImage(sFileName, destFolder, destFileName, iNewWidth, iNewHeight)

            Else

                iNewWidth = bmp.Width
                iNewHeight = bmp.Height

                ResizeImage(sFileName, destFolder, destFileName, iNewWidth, iNewHeight)

            End If

            bmp.Dispose()

        Catch myException As Exception

            Dim ErrProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrProc, myException)

        End Try

    End Sub

    ''' <summary>
    ''' Writes the source scaled to x by y pixels; when destFolder does not exist, nothing is loaded
    ''' or written.
    ''' </summary>
    Private Sub resizeImage(ByVal sourceFileName As String, ByVal destFolder As String, ByVal destFileName As String, ByVal x As Int32, ByVal y As Int32)

        Try
            If Directory.Exists(destFolder) Then
                ' The folder and the name are joined without a separator, so destFolder must end
                ' with a backslash.
                fName = destFolder & destFileName
                iSourceImage = Image.FromFile(sourceFileName)

                'Save the resized image to the destination filename
                If fName.EndsWith(".jpg") Or fName.EndsWith(".jpeg") Or fName.EndsWith(".JPG") Or fName.EndsWith(".JPEG") Then

                    ' When FileInUse reports the destination as busy, the copy is skipped without
                    ' an error.
                    If Not FileInUse(fName) Then
                        Using resized As Image = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                            resized.Save(fName, ImageFormat.Jpeg)
                        End Using
                    End If

                ElseIf fName.EndsWith(".gif") Then

                    If Not FileInUse(fName) Then
                        Using resized As Image = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                            resized.Save(fName, ImageFormat.Gif)
                        End Using
                    End If

                ElseIf fName.EndsWith(".bmp") Then

                    If Not FileInUse(fName) Then
                        Using resized As Image = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                            resized.Save(fName, ImageFormat.Bmp)
                        End Using
                    End If

                ElseIf fName.EndsWith(".png") Then
                    If Not FileInUse(fName) Then
                        Using resized As Image = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                            resized.Save(fName, ImageFormat.Png)
                        End Using
                    End If

                End If

                iSourceImage.Dispose()

            End If

        Catch myException As Exception

            Dim ErrProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrProc, myException)

        End Try

    End Sub

    ''' <summary>
    ''' Stores the bytes of Charts\Photos\sImage under gsSystemPath in column sField of the current
    ''' chart's row; nothing happens if the file is absent, and a Nothing chart name is matched as
    ''' an empty string.
    ''' </summary>
    Friend Sub SaveMeasImageToDB(ByVal sField As String, ByVal sImage As String)

        Try
            Dim sImagesFolder As String = gsSystemPath & "\" & "Charts" & "\" & "Photos" & "\"

            Dim sLibImageFileName As String = sImagesFolder & sImage
            If File.Exists(sLibImageFileName) Then

                Dim conn As SqlCeConnection = New SqlCeConnection(gsStylesData)

                Dim command As SqlCeCommand
                ' sField is concatenated into the SQL text because a column name cannot be a
                ' parameter, so callers must pass an existing Charts column; the data and the key
                ' go in as parameters.
                command = New SqlCeCommand("UPDATE Charts SET " & sField & " = @Image1Data WHERE ChartName = @ChartName", conn)

                command.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = System.IO.File.ReadAllBytes(sLibImageFileName)
                command.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

                conn.Open()
                command.ExecuteNonQuery()
                conn.Close()

            End If

        Catch myException As SqlCeException

            ' Only SqlCeException reaches this handler; an error from reading the file, or of any
            ' other type, goes to the caller.
            Dim ErrProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrProc, myException)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the sField image of the current chart's row by writing DBNull, and leaves the other
    ''' columns as they are.
    ''' </summary>
    Friend Sub DeleteMeasImageFromDB(ByVal sField As String)

        Try

            Dim conn As SqlCeConnection = New SqlCeConnection(gsStylesData)

            Dim command As SqlCeCommand
            command = New SqlCeCommand("UPDATE Charts SET " & sField & " = @Image1Data WHERE ChartName = @ChartName", conn)

            command.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = DBNull.Value
            command.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

            conn.Open()
            command.ExecuteNonQuery()
            conn.Close()

        Catch myException As SqlCeException

            Dim ErrProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ErrProc, myException)

        End Try

    End Sub

    ''' <summary>
    ''' Reads column sField of the StylePhotos row for the current style, garment type and program
    ''' flag, and shows it in picPhoto(iImage).
    ''' </summary>
    Friend Sub LoadStyleImageFromDB(ByVal sField As String, ByVal iImage As Int32)

        Try

            Using conn As SqlCeConnection = New SqlCeConnection(gsPhotosData)

                Dim cmd As SqlCeCommand = New SqlCeCommand("SELECT " & sField & " FROM StylePhotos WHERE StyleName = @StyleName AND GarmentType = @GarmentType AND ProgramFlag = @ProgramFlag", conn)

                cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
                cmd.Parameters.AddWithValue("@GarmentType", giGarmentType)
                cmd.Parameters.AddWithValue("@ProgramFlag", udtGlobal.ProgramFlag)

                conn.Open()
                Dim Image() As Byte = CType(cmd.ExecuteScalar, Byte())
                conn.Close()

                Using ms As MemoryStream = New MemoryStream(Image)
                    Using src As System.Drawing.Image = System.Drawing.Image.FromStream(ms)
                        ' The decoded image is copied into a new Bitmap, because GDI+ needs the
                        ' stream behind a stream-loaded image to stay open and these Using blocks
                        ' dispose both the stream and the source image.
                        picPhoto(iImage).Image = New Bitmap(src)
                    End Using
                    picPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom
                End Using

            End Using

        Catch myException As SqlCeException

            Dim ErrProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(ErrProc, myException)

        End Try

    End Sub

    Friend Sub LoadStyleImageFromFile(ByVal sFile As String, ByVal iImage As Int32)

        Try

            picPhoto(iImage).Load(sFile)
            picPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom

        Catch myException As System.Data.SqlServerCe.SqlCeException

            Dim ErrProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(ErrProc, myException)

        End Try

    End Sub

    ''' <summary>
    ''' Stores a photo's bytes in column sField of the current StylePhotos row; the photo comes from
    ''' the Photos folder for the garment type under the summary reports path.
    ''' </summary>
    Friend Sub SaveStyleImageToDB(ByVal sField As String, ByVal sImage As String)

        Try

            Dim sImagesFolder As String = ""
            Dim sSummaryPath As String = ""
            Dim sReportsPath As String = ""

            ' After this call, the photo folder is sSummaryPath plus the folder name from
            ' GetGarmentTypeForSave and Photos.
            Call GetReportsFilePath("Summary", sSummaryPath, sReportsPath)

            sImagesFolder = sSummaryPath & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
            sReportsPath = sSummaryPath & GetGarmentTypeForSave(giGarmentType) & "\Images\"

            ' The image name is upper-cased before the existence check and the read.
            Dim sLibImageFileName As String = sImagesFolder & sImage.ToUpper
            If File.Exists(sLibImageFileName) Then

                Dim conn As SqlCeConnection = New SqlCeConnection(gsPhotosData)

                Dim command As SqlCeCommand
                ' The WHERE clause uses the same three keys as the load and delete subs, so this
                ' image is found again only while the style, giGarmentType and
                ' udtGlobal.ProgramFlag are unchanged; when no row matches, the UPDATE changes
                ' nothing and inserts no row.
                command = New SqlCeCommand("UPDATE StylePhotos SET " & sField & " = @Image1Data WHERE StyleName = @StyleName AND GarmentType = @GarmentType AND ProgramFlag = @ProgramFlag", conn)

                command.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = System.IO.File.ReadAllBytes(sLibImageFileName)
                command.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
                command.Parameters.AddWithValue("@GarmentType", giGarmentType)
                command.Parameters.AddWithValue("@ProgramFlag", udtGlobal.ProgramFlag)

                conn.Open()
                command.ExecuteNonQuery()
                conn.Close()

            End If

        Catch myException As SqlCeException

            Dim ErrProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(ErrProc, myException)

        End Try

    End Sub

    ''' <summary>
    ''' Sets column sField of the current style's row to DBNull, using the same keys as the other
    ''' StylePhotos subs.
    ''' </summary>
    Friend Sub DeleteStyleImageFromDB(ByVal sField As String)

        Try

            Dim conn As SqlCeConnection = New SqlCeConnection(gsPhotosData)

            Dim command As SqlCeCommand
            command = New SqlCeCommand("UPDATE StylePhotos SET " & sField & " = @Image1Data WHERE StyleName = @StyleName AND GarmentType = @GarmentType AND ProgramFlag = @ProgramFlag", conn)

            command.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = DBNull.Value
            command.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            command.Parameters.AddWithValue("@GarmentType", giGarmentType)
            command.Parameters.AddWithValue("@ProgramFlag", udtGlobal.ProgramFlag)

            conn.Open()
            command.ExecuteNonQuery()
            conn.Close()

        Catch myException As SqlCeException

            Dim ErrProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(ErrProc, myException)

        End Try

    End Sub

End Module
