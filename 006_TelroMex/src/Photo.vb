Public Class Photo
    ''' <summary>
    ''' Builds a bitmap already scaled to newSize, sets it to 96 DPI, then redraws the source over
    ''' it with bicubic interpolation, so the final pixels come from that pass; the caller must
    ''' dispose the returned bitmap.
    ''' </summary>
    Public Function ResizePhoto(isourcePhoto As Bitmap, ByVal newSize As Size) As Bitmap
        Dim newphoto As New Bitmap(isourcePhoto, newSize.Width, newSize.Height)
        Dim gr As Graphics = Graphics.FromImage(newphoto)
        newphoto.SetResolution(96, 96)

        gr.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        gr.DrawImage(isourcePhoto, 0, 0, newSize.Width, newSize.Height)
        gr.Dispose()
        Return newphoto
    End Function
    ''' <summary>
    ''' Follows exactly the same steps as ResizePhoto and gives the same result.
    ''' </summary>
    Public Function ResizePhoto1(iSourcePhoto As Bitmap, ByVal newSize As Size) As Bitmap
        Dim iNewPhoto As New Bitmap(iSourcePhoto, newSize.Width, newSize.Height)
        Dim gr As Graphics = Graphics.FromImage(iNewPhoto)
        iNewPhoto.SetResolution(96, 96)

        gr.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        gr.DrawImage(iSourcePhoto, 0, 0, newSize.Width, newSize.Height)
        gr.Dispose()
        Return iNewPhoto
    End Function
    Public Function CropPhoto(inputPhoto As Bitmap, cropShape As Rectangle) As Bitmap 'crop image
        Dim croppedPhoto As New Bitmap(cropShape.Width, cropShape.Height, Imaging.PixelFormat.Format24bppRgb)
        Dim g As Graphics = Graphics.FromImage(croppedPhoto)
        ' Maps the source pixel rectangle 1:1 onto the origin, so cropShape (10,20,100,50) yields
        ' a 100x50 bitmap of pixels x 10..109, y 20..69.
        g.DrawImage(inputPhoto, New Rectangle(0, 0, cropShape.Width, cropShape.Height),
            cropShape, GraphicsUnit.Pixel)
        g.Dispose()
        Return croppedPhoto
    End Function
End Class
