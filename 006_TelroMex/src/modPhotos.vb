' Shows user-chosen photos in picture boxes, writes size-limited copies of them to disk, and moves
' image bytes to and from columns of the Charts, StylePhotos and Layouts tables. OpenPhoto and
' OpenMeasPhoto pick a target size and pass it to resizeImage, which uses the module-level fName,
' iSourceImage and newImage. The database routines name the image column through sField and find
' the row from the current udtMeas, udtStyle or udtLayout record. Load routines copy the stored
' bytes into a Bitmap so the picture does not depend on the MemoryStream after it is disposed.
Imports System.IO
Imports System.Data.SqlServerCe
Imports System.Drawing.Text

Module modPhotos
    ''' <summary>
    ''' Output path and opened source image for resizeImage; kept at module level, so each call
    ''' overwrites them.
    ''' </summary>
    Dim fName As String
    Dim iSourceImage As Bitmap
    ''' <summary>
    ''' Shared Photo instance whose ResizePhoto makes each resized bitmap that gets saved.
    ''' </summary>
    Private newImage As Photo = New Photo()
    Private destFileName As String = ""

    ''' <summary>
    ''' Shows the chosen file in picPhoto(senderTag) and saves a copy at most 240 pixels wide under
    ''' destFolder plus destFileName.
    ''' </summary>
    Friend Sub OpenPhoto(senderTag As Integer, destFolder As String, destFileName As String, sFileName As String)
        Dim cWidth As Integer = 0
        Dim cHeight As Integer = 0

        Try
            picPhoto(senderTag).Load(sFileName)
            picPhoto(senderTag).SizeMode = PictureBoxSizeMode.Zoom

            ' Opened only to read the dimensions; the picture box loads the file separately.
            Dim iSource As Bitmap = New Bitmap(sFileName)
            ' Wider images are scaled to 240 wide, keeping the aspect ratio: a 960 x 720 photo
            ' gives 240 x CInt(720 * 0.25) = 240 x 180. Images 240 or narrower keep their own
            ' size.
            If iSource.Width > 240 Then
                cWidth = 240
                cHeight = CInt(iSource.Height * (240 / iSource.Width))
                resizeImage(sFileName, destFolder, destFileName, cWidth, cHeight)
            Else
                cWidth = iSource.Width
                cHeight = iSource.Height
                resizeImage(sFileName, destFolder, destFileName, cWidth, cHeight)
            End If
            ' Disposed after resizeImage has finished with the file.
            iSource.Dispose()
        Catch ex As Exception
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same sizing as OpenPhoto, but the preview goes to picMeasPhoto(senderTag).
    ''' </summary>
    Friend Sub OpenMeasPhoto(senderTag As Integer, destFolder As String, destFileName As String, sFileName As String)
        Dim cWidth As Integer = 0
        Dim cHeight As Integer = 0

        Try
            picMeasPhoto(senderTag).Load(sFileName)
            picMeasPhoto(senderTag).SizeMode = PictureBoxSizeMode.Zoom

            Dim iSource As Bitmap = New Bitmap(sFileName)
            If iSource.Width > 240 Then
                cWidth = 240
                cHeight = CInt(iSource.Height * (240 / iSource.Width))
                resizeImage(sFileName, destFolder, destFileName, cWidth, cHeight)
            Else
                cWidth = iSource.Width
                cHeight = iSource.Height
                resizeImage(sFileName, destFolder, destFileName, cWidth, cHeight)
            End If
            iSource.Dispose()
        Catch ex As Exception
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the source image at x by y pixels to destFolder &amp; destFileName. If destFolder
    ''' does not exist, nothing is written and no error is raised.
    ''' </summary>
    Private Sub resizeImage(sourceFileName As String, destFolder As String, destFileName As String, x As Integer, y As Integer)
        Try
            If IO.Directory.Exists(destFolder) = True Then
                ' Plain concatenation, so destFolder has to end with a path separator.
                fName = destFolder + destFileName
                iSourceImage = CType(Image.FromFile(sourceFileName), Bitmap)

                ' The extension picks the save format: ".jpg" and ".jpeg" match in all-lowercase
                ' or all-uppercase, while ".gif", ".bmp" and ".png" match in lowercase only. Any
                ' other name falls through every branch, and no file is written.
                If fName.EndsWith(".jpg") Or fName.EndsWith(".jpeg") Or fName.EndsWith(".JPG") Or fName.EndsWith(".JPEG") Then
                    ' An existing target that FileInUse reports as busy is left as it is, and the
                    ' call still ends without an error.
                    If FileInUse(fName) = False Then
                        ' Using disposes the resized bitmap once it is saved; the source stays
                        ' open until after the branches.
                        Using resized As Bitmap = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                            resized.Save(fName, Drawing.Imaging.ImageFormat.Jpeg)
                        End Using
                    End If
                Else
                    If fName.EndsWith(".gif") Then
                        If FileInUse(fName) = False Then
                            Using resized As Bitmap = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                                resized.Save(fName, Drawing.Imaging.ImageFormat.Gif)
                            End Using
                        End If
                    Else
                        If fName.EndsWith(".bmp") Then
                            If FileInUse(fName) = False Then
                                Using resized As Bitmap = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                                    resized.Save(fName, Drawing.Imaging.ImageFormat.Bmp)
                                End Using
                            End If

                        Else
                            If fName.EndsWith(".png") Then
                                If FileInUse(fName) = False Then
                                    Using resized As Bitmap = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                                        resized.Save(fName, Drawing.Imaging.ImageFormat.Png)
                                    End Using
                                End If
                            End If
                        End If
                    End If
                End If
                ' Image.FromFile keeps the source file locked until the image is disposed, so this
                ' releases it.
                iSourceImage.Dispose()
            End If
        Catch ex As Exception
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the bytes of gsSystemPath\Charts\Photos\sImage in column sField of the Charts row
    ''' named by udtMeas.ChartName. A missing file leaves the row unchanged.
    ''' </summary>
    Sub SaveMeasImageToDB(ByVal sField As String, ByVal sImage As String)
        Try
            Dim destFolder As String = gsSystemPath + "\Charts\Photos\"
            Dim fName As String = destFolder + sImage
            If System.IO.File.Exists(fName) Then
                Using con As New SqlCeConnection(gsLibStylesData)
                Dim cmd As New SqlCeCommand("UPDATE Charts SET " & sField & " = @Image1Data WHERE ChartName = @ChartName", con)
                ' AddWithValue returns the new parameter, and assigning its Value replaces the
                ' DbType argument, so the parameter carries the file's bytes.
                cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = System.IO.File.ReadAllBytes(fName)
                ' A Nothing chart name becomes an empty string, which then matches only a row
                ' whose name is empty.
                cmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                End Using
            End If
        Catch ex As System.Data.SqlServerCe.SqlCeException
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears column sField of the current chart's row by setting it to DBNull.
    ''' </summary>
    Sub DeleteMeasImageFromDB(ByVal sField As String)
        Try
            Dim con As New SqlCeConnection(gsLibStylesData)
            Dim cmd As New SqlCeCommand("UPDATE Charts SET " & sField & " = @Image1Data WHERE ChartName = @ChartName", con)
            cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = DBNull.Value
            cmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As System.Data.SqlServerCe.SqlCeException
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the image stored in column sField of the current chart in picMeasPhoto(iImage).
    ''' </summary>
    Public Sub LoadMeasImageFromDB(ByVal sField As String, iImage As Integer)
        Dim img() As Byte

        Try
            Using con As New SqlCeConnection(gsLibStylesData)
            Dim cmd As New SqlCeCommand("SELECT " & sField & " FROM Charts WHERE ChartName = @ChartName", con)
            cmd.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
            con.Open()
            ' TryCast yields Nothing when no row matches or the column is DBNull, so the early
            ' exit leaves the picture box as it was.
            img = TryCast(cmd.ExecuteScalar, Byte())
            con.Close()
            End Using

            If img Is Nothing Then Exit Sub
            ' Image.FromStream needs its stream for as long as the image lives; copying into a new
            ' Bitmap lets both the stream and src be disposed here.
            Using ms As New MemoryStream(img), src As Image = Image.FromStream(ms)
                picMeasPhoto(iImage).Image = New Bitmap(src)
                picMeasPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom
            End Using
        Catch ex As System.Data.SqlServerCe.SqlCeException
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the StylePhotos image for the current style and giGarmentType in picPhoto(iImage); SQL
    ''' CE errors are reported without a dialog.
    ''' </summary>
    Public Sub LoadStyleImageFromDB(ByVal sField As String, iImage As Integer)
        Dim img() As Byte

        Try
            Dim con As New SqlCeConnection(gsPhotosData)
            Dim cmd As New SqlCeCommand("SELECT " & sField & " FROM StylePhotos WHERE StyleName = @StyleName AND GarmentType = @GarmentType", con)
            cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmd.Parameters.AddWithValue("@GarmentType", giGarmentType)
            con.Open()
            img = TryCast(cmd.ExecuteScalar, Byte())
            con.Close()

            If img Is Nothing Then Exit Sub
            Using ms As New MemoryStream(img), src As Image = Image.FromStream(ms)
                picPhoto(iImage).Image = New Bitmap(src)
                picPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom
            End Using
        Catch ex As System.Data.SqlServerCe.SqlCeException
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralErrorNoDialog(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a picture straight from a file path. Any exception is reported without a dialog and
    ''' leaves the box unchanged.
    ''' </summary>
    Public Sub LoadStyleImageFromFile(ByVal sFile As String, iImage As Integer)
        Try
            picPhoto(iImage).Load(sFile)
            picPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom

        Catch ex As Exception
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralErrorNoDialog(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the style photo from the garment type's Photos folder in column sField of the
    ''' matching StylePhotos row.
    ''' </summary>
    Public Sub SaveStyleImageToDB(ByVal sField As String, ByVal sImage As String)
        Try
            Dim sFilePath As String = ""
            Dim sRptPath As String = ""
            Dim destFolder As String = ""

            ' sFilePath from this call is the base folder for the garment type's Photos subfolder.
            Call GetReportsFilePath("Summary", sFilePath, sRptPath)
            destFolder = sFilePath & GetGarmentTypeForSave(giGarmentType) & "\Photos\"
            sRptPath = sFilePath & GetGarmentTypeForSave(giGarmentType) & "\Images\"
            ' The file name is upper-cased before it is checked for and read.
            Dim fName As String = destFolder + sImage.ToUpper
            If System.IO.File.Exists(fName) Then
                Dim con As New SqlCeConnection(gsPhotosData)
                Dim cmd As New SqlCeCommand("UPDATE StylePhotos SET " & sField & " = @Image1Data WHERE StyleName = @StyleName AND GarmentType = @GarmentType", con)
                cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = System.IO.File.ReadAllBytes(fName)
                cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
                cmd.Parameters.AddWithValue("@GarmentType", giGarmentType)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As System.Data.SqlServerCe.SqlCeException
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralErrorNoDialog(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets column sField of the current style's StylePhotos row to DBNull.
    ''' </summary>
    Public Sub DeleteStyleImageFromDB(ByVal sField As String)
        Try
            Dim con As New SqlCeConnection(gsPhotosData)
            Dim cmd As New SqlCeCommand("UPDATE StylePhotos SET " & sField & " = @Image1Data WHERE StyleName = @StyleName AND GarmentType = @GarmentType", con)
            cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = DBNull.Value
            cmd.Parameters.AddWithValue("@StyleName", If(udtStyle.StyleName, ""))
            cmd.Parameters.AddWithValue("@GarmentType", giGarmentType)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As System.Data.SqlServerCe.SqlCeException
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralErrorNoDialog(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' sImage is read as a full path with no existence check, so a missing file raises an IO
    ''' exception that the SqlCeException handler does not catch.
    ''' </summary>
    Public Sub SaveLayoutImageToDB(ByVal sField As String, ByVal sImage As String)
        Try
            Dim con As New SqlCeConnection(gsLibStylesData)
            Dim cmd As New SqlCeCommand("UPDATE Layouts SET " & sField & " = @Image1Data WHERE LayoutName = @LayoutName", con)
            cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = System.IO.File.ReadAllBytes(sImage)
            cmd.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As System.Data.SqlServerCe.SqlCeException
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets column sField of the current layout's row in Layouts to DBNull.
    ''' </summary>
    Public Sub DeleteSwatchImageFromDB(ByVal sField As String)
        Try
            Dim con As New SqlCeConnection(gsLibStylesData)
            Dim cmd As New SqlCeCommand("UPDATE Layouts SET " & sField & " = @Image1Data WHERE LayoutName = @LayoutName", con)
            cmd.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = DBNull.Value
            cmd.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As System.Data.SqlServerCe.SqlCeException
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the current layout's image into picPhoto(4), no matter which column sField names.
    ''' </summary>
    Public Sub LoadSwatchImageFromDB(ByVal sField As String)
        Dim img() As Byte

        Try
            Dim con As New SqlCeConnection(gsLibStylesData)
            Dim cmd As New SqlCeCommand("SELECT " & sField & " FROM Layouts WHERE LayoutName = @LayoutName", con)
            cmd.Parameters.AddWithValue("@LayoutName", If(udtLayout.LayoutName, ""))
            con.Open()
            img = TryCast(cmd.ExecuteScalar, Byte())
            con.Close()

            If img Is Nothing Then Exit Sub
            Using ms As New MemoryStream(img), src As Image = Image.FromStream(ms)
                picPhoto(4).Image = New Bitmap(src)
                picPhoto(4).SizeMode = PictureBoxSizeMode.Zoom
            End Using
        Catch ex As System.Data.SqlServerCe.SqlCeException
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try
    End Sub
End Module
