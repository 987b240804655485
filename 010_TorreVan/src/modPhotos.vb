' Shows measurement photos in the picMeasPhoto picture boxes, writes a copy no wider than 240
' pixels into a destination folder, and stores or loads image bytes in the Charts table for the
' chart named by udtMeas.ChartName. OpenMeasPhoto displays the chosen file and works out the
' target size. resizeImage then saves the copy in the format given by the file extension, using
' the module fields fName and iSourceImage as working state. SaveMeasImageToDB and
' LoadMeasImageFromDB take the column name as an argument, so one pair of routines serves several
' image columns.
Imports System.IO
Imports System
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports CadEngineCOM
Imports System.Runtime.InteropServices

Module modPhotos

    ''' <summary>
    ''' Working state for resizeImage; the module-level destFileName is shadowed by parameters of
    ''' the same name in OpenMeasPhoto and resizeImage.
    ''' </summary>
    Dim fName As String
    Dim iSourceImage As Bitmap
    ''' <summary>
    ''' Shared Photo instance whose ResizePhoto produces each scaled bitmap.
    ''' </summary>
    Dim newImage As New Photo
    Dim destFileName As String = ""

    Friend Sub OpenMeasPhoto(senderTag As Integer, destFolder As String, destFileName As String, sFileName As String)

        Dim width As Integer = 0
        Dim height As Integer = 0
        Dim bmp As Bitmap

        Try

            picMeasPhoto(senderTag).Load(sFileName)
            picMeasPhoto(senderTag).SizeMode = PictureBoxSizeMode.Zoom

            bmp = New Bitmap(sFileName)

            ' Wide images are scaled to 240 pixels, keeping their proportions: 800x600 gives
            ' 240/800 = 0.3 and a height of 180, with the Double product rounded on assignment to
            ' Integer.
            If bmp.Width > 240 Then

                width = 240

                ' Set the height proportionate to the width so
                '   the image isn't squished or stretched.
                height = bmp.Height * (240 / bmp.Width)

                resizeImage(sFileName, destFolder, destFileName, width, height)
            Else

                ' Images 240 pixels wide or less keep their size but are still written out through
                ' resizeImage.
                width = bmp.Width

                ' Set the height proportionate to the width so
                '   the image isn't squished or stretched.
                height = bmp.Height

                resizeImage(sFileName, destFolder, destFileName, width, height)

            End If
            ' Releases the hold this Bitmap keeps on sFileName.
            bmp.Dispose()

        Catch ex As Exception

            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        End Try

    End Sub

    Private Sub resizeImage(sourceFileName As String, destFolder As String, destFileName As String, x As Integer, y As Integer)

        Try

            ' If the folder does not exist, nothing is written and no error is raised; the file
            ' name is joined directly, so destFolder must end with a path separator.
            If Directory.Exists(destFolder) Then

                fName = destFolder & destFileName
                iSourceImage = Bitmap.FromFile(sourceFileName)


                ' These tests are case-sensitive: only .jpg, .jpeg, .JPG and .JPEG select JPEG,
                ' and only lowercase .gif, .bmp and .png match the others; any other extension
                ' writes nothing.
                If fName.EndsWith(".jpg") Or fName.EndsWith(".jpeg") Or fName.EndsWith(".JPG") Or fName.EndsWith(".JPEG") Then

                    ' When FileInUse reports the target as busy, the copy is skipped without
                    ' notice.
                    If FileInUse(fName) = False Then
                        Using resized As Bitmap = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                            resized.Save(fName, ImageFormat.Jpeg)
                        End Using
                    End If

                ElseIf fName.EndsWith(".gif") Then

                    If FileInUse(fName) = False Then
                        Using resized As Bitmap = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                            resized.Save(fName, ImageFormat.Gif)
                        End Using
                    End If

                ElseIf fName.EndsWith(".bmp") Then

                    If FileInUse(fName) = False Then
                        Using resized As Bitmap = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                            resized.Save(fName, ImageFormat.Bmp)
                        End Using
                    End If

                ElseIf fName.EndsWith(".png") Then

                    If FileInUse(fName) = False Then
                        Using resized As Bitmap = newImage.ResizePhoto(iSourceImage, New Size(x, y))
                            resized.Save(fName, ImageFormat.Png)
                        End Using
                    End If

                End If
                ' Disposing the source releases the file it was loaded from.
                iSourceImage.Dispose()

            End If

        Catch ex As Exception

            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        End Try

    End Sub

    Public Sub SaveMeasImageToDB(ByVal sField As String, ByVal sImage As String)

        Try

            Dim sFolder As String = gsSystemPath & "\Charts\Photos\"
            Dim sFile = sFolder + sImage

            ' A missing photo file ends the routine quietly, leaving the database unchanged.
            If Not IO.File.Exists(sFile) Then
                Exit Sub      ' bail if image doesn't exist
            End If

            Using cn As New SqlCeConnection(gsStylesData)
                ' The column name in sField goes into the SQL text because parameters can carry
                ' only values; the chart name is passed as a parameter.
                Dim cm As New SqlCeCommand("UPDATE Charts SET " & sField & " = @Image1Data WHERE ChartName = @ChartName", cn)

                ' Only SqlCeException is handled below, so an error reading the file reaches the
                ' caller.
                Dim data As Byte() = IO.File.ReadAllBytes(sFile)
                ' AddWithValue returns the new parameter, and its Value is then set to the file's
                ' bytes, replacing the DbType.Binary first given.
                cm.Parameters.AddWithValue("@Image1Data", DbType.Binary).Value = data
                cm.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

                cn.Open()
                cm.ExecuteNonQuery()
                cn.Close()
            End Using

        Catch ex As SqlCeException

            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        End Try

    End Sub

    Public Sub LoadMeasImageFromDB(ByVal sField As String, ByVal iImage As Integer)

        Try

            Using cn As New SqlCeConnection(gsStylesData)
                Dim cm As New SqlCeCommand("SELECT " & sField & " FROM Charts WHERE ChartName = @ChartName", cn)
                cm.Parameters.AddWithValue("@ChartName", If(udtMeas.ChartName, ""))

                cn.Open()
                ' ExecuteScalar returns the first column of the first row. A missing chart row or
                ' a NULL value makes this conversion or the MemoryStream fail, with an exception
                ' the SqlCeException handler does not catch.
                Dim data As Byte() = cm.ExecuteScalar()
                cn.Close()

                Using ms As New MemoryStream(data)
                    Using img As Image = Image.FromStream(ms)
                        ' Image.FromStream needs its stream for the image's lifetime, so a
                        ' separate Bitmap copy is stored, letting both the stream and img be
                        ' disposed.
                        picMeasPhoto(iImage).Image = New Bitmap(img)
                    End Using
                    picMeasPhoto(iImage).SizeMode = PictureBoxSizeMode.Zoom
                End Using
            End Using

        Catch ex As SqlCeException

            Dim strModName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModName, ex)

        End Try

    End Sub

End Module
