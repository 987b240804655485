Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Public Class Photo

    ''' <summary>
    ''' The Bitmap constructor already scales the source. DrawImage then repaints it with bicubic
    ''' interpolation.
    ''' </summary>
    Public Function ResizePhoto(isourcePhoto As Bitmap, newSize As Size) As Bitmap
        ' We will start by creating a bitmap of the requested size.
        Dim destination As New Bitmap(isourcePhoto, newSize.Width, newSize.Height)
        ' Create the Graphics object we will use as the "destination."
        Dim destG As Graphics = Graphics.FromImage(destination)
        ' Set the resized bitmap's resolution to 96 dpi.
        destination.SetResolution(96, 96)
        ' Select the highest quality interpolation mode.
        destG.InterpolationMode = InterpolationMode.HighQualityBicubic
        ' Draw the source image to the destination area, stretching 
        ' the source (if necessary) to fit into the destination rectangle
        ' Do the "paint" job.
        destG.DrawImage(isourcePhoto, 0, 0, newSize.Width, newSize.Height)
        destG.Dispose()
        ' Return the resized bitmap.
        Return destination
    End Function

    Public Function CropPhoto(inputPhoto As Bitmap, cropShape As Rectangle) As Bitmap
        ' The output is always 24-bit RGB, so any alpha in the input is dropped. A width or height
        ' of zero makes the Bitmap constructor throw.
        Dim newPhoto As New Bitmap(cropShape.Width, cropShape.Height, PixelFormat.Format24bppRgb)
        Dim graphic As Graphics = Graphics.FromImage(newPhoto)
        ' The cropShape area of the input, in pixels, maps onto the whole new bitmap starting at
        ' its top-left corner.
        graphic.DrawImage(inputPhoto, New Rectangle(0, 0, cropShape.Width, cropShape.Height), cropShape, GraphicsUnit.Pixel)
        graphic.Dispose()
        Return newPhoto
    End Function
End Class
