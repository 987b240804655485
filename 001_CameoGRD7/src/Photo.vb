Imports System.Drawing.Imaging
Public Class Photo
    Inherits Object
    Public Function ResizePhoto(ByVal isourcePhoto As Bitmap, ByVal newSize As System.Drawing.Size) As Bitmap
        ' The Bitmap constructor already scales the source to newSize, and the DrawImage below
        ' then redraws it over the whole area with bicubic interpolation.
        Dim bm As New Bitmap(isourcePhoto, newSize.Width, newSize.Height)
        Dim g As Graphics = Graphics.FromImage(bm)
        ' The output is set to 96 DPI whatever the source's resolution.
        bm.SetResolution(96.0F, 96.0F)
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        g.DrawImage(isourcePhoto, 0, 0, newSize.Width, newSize.Height)
        ' Only the Graphics is disposed here; the caller owns the returned bitmap and must dispose
        ' it.
        g.Dispose()

        Return bm

    End Function
    ''' <summary>
    ''' Same steps as ResizePhoto, so it gives the same result.
    ''' </summary>
    Public Function ResizePhoto1(ByVal iSourcePhoto As Bitmap, ByVal newSize As System.Drawing.Size) As Bitmap
        Dim bm As New Bitmap(iSourcePhoto, newSize.Width, newSize.Height)
        Dim g As Graphics = Graphics.FromImage(bm)
        bm.SetResolution(96.0F, 96.0F)
        g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        g.DrawImage(iSourcePhoto, 0, 0, newSize.Width, newSize.Height)
        g.Dispose()

        Return bm

    End Function

    Public Function CropPhoto(ByVal inputPhoto As Bitmap, ByVal cropShape As Rectangle) As Bitmap
        ' The output is always 24-bit RGB, so any source transparency is lost.
        Dim localPhoto As New Bitmap(cropShape.Width, cropShape.Height, PixelFormat.Format24bppRgb)
        Dim localGraphic As Graphics
        localGraphic = Graphics.FromImage(localPhoto)
        ' cropShape is read in source pixels and copied to the origin; for example, Rectangle(10,
        ' 20, 100, 50) gives a 100x50 bitmap of source columns 10-109 and rows 20-69.
        localGraphic.DrawImage(inputPhoto, New Rectangle(0, 0, cropShape.Width, _
               cropShape.Height), cropShape, GraphicsUnit.Pixel)
        localGraphic.Dispose()
        Return localPhoto


    End Function
End Class
