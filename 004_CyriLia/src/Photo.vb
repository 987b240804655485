Imports CADEngineCameo.NET
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Public Class Photo
    ''' <summary>
    ''' The Bitmap constructor already scales the source to newSize. The returned bitmap is new, and
    ''' the caller must dispose it.
    ''' </summary>
    Public Function ResizePhoto(ByVal isourcePhoto As Bitmap, ByVal newSize As Size) As Bitmap

        Dim newPhoto As New Bitmap(isourcePhoto, newSize.Width, newSize.Height)
        Dim graphicImage As Graphics = Graphics.FromImage(newPhoto)
        ' This sets the DPI of the returned bitmap and leaves the caller's source bitmap as it was.
        newPhoto.SetResolution(96, 96)
        graphicImage.InterpolationMode = InterpolationMode.HighQualityBicubic
        graphicImage.DrawImage(isourcePhoto, 0, 0, newSize.Width, newSize.Height)
        graphicImage.Dispose()

        Return newPhoto

    End Function
    ''' <summary>
    ''' cropShape is in source pixels, and its width and height must be above zero or the Bitmap
    ''' constructor throws. The result is 24-bit RGB, so alpha is dropped. The caller must dispose
    ''' the result, and the input is left as it was.
    ''' </summary>
    Public Function CropPhoto(ByVal inputPhoto As Bitmap, ByVal cropShape As Rectangle) As Bitmap
        ' Create the new bitmap and associated graphics object
        Dim bmp As New Bitmap(cropShape.Width, cropShape.Height, PixelFormat.Format24bppRgb)
        Dim g As Graphics = Graphics.FromImage(bmp)

        ' Draw the specified section of the source bitmap to the new one
        g.DrawImage(inputPhoto, New Rectangle(0, 0, cropShape.Width, cropShape.Height), cropShape, GraphicsUnit.Pixel)

        ' Clean up
        g.Dispose()

        ' Return the bitmap
        Return bmp
    End Function

End Class
