' Shows a measurement photo in a picture box, writes a resized copy to a destination folder, and
' stores or reloads image bytes in the Charts table of a SQL Server Compact database.
' OpenMeasPhoto picks the target size and hands off to resizeImage, which loads the source into
' the module-level iSourceImage and saves through the shared Photo instance. The database routines
' pick the column by name and the row by udtMeas.ChartName. Errors go to GeneralError with the
' failing method's name.
Imports System.Data.SqlServerCe
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Reflection
Module modPhotos
    ''' <summary>
    ''' Holds the last source image loaded by resizeImage; it stays open until the next call
    ''' disposes it.
    ''' </summary>
    Private iSourceImage As Bitmap
    Private newImage As Photo = New Photo
    Private fName As String = ""
    Private destFileName As String = ""

    Friend Sub OpenMeasPhoto(ByVal senderTag As Integer, ByVal destFolder As String, ByVal destFileName As String, ByVal sFileName As String)

        Dim newWidth As Integer = 0
        Dim newHeight As Integer = 0
        Dim iSourceImage1 As Bitmap = Nothing

        Try
            picMeasPhoto(senderTag).Load(sFileName)
            picMeasPhoto(senderTag).SizeMode = PictureBoxSizeMode.Zoom
            iSourceImage1 = New Bitmap(sFileName)
            ' Wide images are scaled to 240 pixels wide with the aspect ratio kept: 960x720 gives
            ' 240 x 180; narrower images keep their own size.
            If iSourceImage1.Width > 240 Then
                newWidth = 240
                newHeight = iSourceImage1.Height * (240.0 / iSourceImage1.Width)
                resizeImage(sFileName, destFolder, destFileName, newWidth, newHeight)
            Else
                newWidth = iSourceImage1.Width
                newHeight = iSourceImage1.Height
                resizeImage(sFileName, destFolder, destFileName, newWidth, newHeight)
            End If

        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        Finally
            ' Disposing the Bitmap releases the file it was read from, whether or not resizing
            ' succeeded.
            If iSourceImage1 IsNot Nothing Then iSourceImage1.Dispose()
        End Try

    End Sub

    Private Sub resizeImage(ByVal sourceFileName As String, ByVal destFolder As String, ByVal destFileName As String, ByVal x As Integer, ByVal y As Integer)

        ' Code to resize the photo so it is not distorted and saved to the new photosize.
        Try
            If Directory.Exists(destFolder) Then
                ' Folder and file name are joined with no separator, so destFolder must already
                ' end in a backslash.
                fName = destFolder & destFileName
                ' The previous source image is disposed before loading the new one, so at most one
                ' source file stays open through this field.
                If iSourceImage IsNot Nothing Then iSourceImage.Dispose()
                iSourceImage = Image.FromFile(sourceFileName)

                ' The extension picks the save format; only JPEG is matched in upper case, and any
                ' other extension writes nothing.
                If fName.EndsWith(".jpg") Or fName.EndsWith(".jpeg") Or fName.EndsWith(".JPG") Or fName.EndsWith(".JPEG") Then
                    ' When FileInUse reports the target busy, the save is skipped without an
                    ' error.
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
            End If

        Catch ex As Exception
            Dim st As String = MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

    Public Sub SaveMeasImageToDB(ByVal sField As String, ByVal sImage As String)

        Try
            Dim sFolder As String
            Dim sFileName1 As String
            ' Only files in the Charts\Photos folder under the system path are read; a missing
            ' file leaves the database untouched.
            sFolder = gsSystemPath & "\Charts\Photos\"
            sFileName1 = sFolder & sImage
            If File.Exists(sFileName1) Then
                ' Create the connection
                Using Con As New SqlCeConnection(gsStylesData)

                    ' Create a command to insert the file
                    Dim cmdIns As New SqlCeCommand("UPDATE Charts SET " & sField & " = @Image1Data WHERE ChartName = @ChartName", Con)

                    ' Create a parameter, open the connection and save the file to the Name
                    cmdIns.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = File.ReadAllBytes(sFileName1)
                    ' The image parameter is first created with DbType.Binary as its value and
                    ' then given the file bytes; a null ChartName is sent as an empty string.
                    cmdIns.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))
                    Con.Open()
                    ' If no row has this ChartName, nothing is updated; only SqlCeException is
                    ' caught, so file or other errors reach the caller.
                    cmdIns.ExecuteNonQuery()
                    Con.Close()
                End Using
            End If

        Catch ex As SqlCeException
            Dim st As String = MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub
    Public Sub LoadMeasImageFromDB(ByVal sField As String, ByVal iImage As Integer)

        Try
            ' Create the connection
            Using Con As New SqlCeConnection(gsStylesData)

                ' Create a command to retrieve the image from the database
                Dim cmdLoad As New SqlCeCommand("SELECT " & sField & " FROM Charts WHERE ChartName = @ChartName", Con)
                ' The column name in sField is joined into the SQL text, because column names
                ' cannot be passed as parameters.
                cmdLoad.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

                ' Open the connection and get the image as a byte array
                Con.Open()
                ' ExecuteScalar returns the first column of the first row; with no matching row
                ' imageData is Nothing and the MemoryStream constructor throws, and a NULL column
                ' fails the cast, neither being caught here.
                Dim imageData As Byte() = DirectCast(cmdLoad.ExecuteScalar(), Byte())
                Con.Close()

                ' Create a new MemoryStream object to hold the body of the image returned as a byte() array.
                Using ms As New MemoryStream(imageData)
                    ' Load the image into the PictureBox
                    Using img As Image = Image.FromStream(ms)
                        ' A copy is made because an image from FromStream needs its stream to stay
                        ' open, and the stream is disposed at the end of this block.
                        picMeasPhoto(iImage).Image = New Bitmap(img)
                    End Using

                    ' Set the size mode for the PictureBox
                    picMeasPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom
                End Using
            End Using
        Catch ex As SqlCeException
            Dim st As String = MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try

    End Sub

End Module
