' Scales and crops GDI+ bitmaps, with each call returning a new Bitmap that the caller owns.
' ResizePhoto and ResizePhoto1 have identical bodies. CropPhoto copies one pixel rectangle into a
' 24-bit RGB bitmap.
Imports System.Drawing.Imaging

Public Class Photo

    Public Function ResizePhoto(isourcePhoto As Bitmap, newSize As Size) As Bitmap
        ' The constructor already scales the source to newSize; the bicubic redraw below then
        ' repaints the whole target over that result.
        Dim targetPhoto = New Bitmap(isourcePhoto, newSize.Width, newSize.Height)
        Dim photoGraph = Graphics.FromImage(targetPhoto)
        targetPhoto.SetResolution(96, 96)
        photoGraph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        photoGraph.DrawImage(isourcePhoto, 0, 0, newSize.Width, newSize.Height)
        photoGraph.Dispose()
        Return targetPhoto
    End Function

    Public Function ResizePhoto1(iSourcePhoto As Bitmap, newSize As Size) As Bitmap
        Dim targetPhoto = New Bitmap(iSourcePhoto, newSize.Width, newSize.Height)
        Dim photoGraph = Graphics.FromImage(targetPhoto)
        targetPhoto.SetResolution(96, 96)
        photoGraph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        photoGraph.DrawImage(iSourcePhoto, 0, 0, newSize.Width, newSize.Height)
        photoGraph.Dispose()
        Return targetPhoto
    End Function

    Public Function CropPhoto(inputPhoto As Bitmap, cropShape As Rectangle) As Bitmap
        Dim originalImg As Bitmap = New Bitmap(cropShape.Width, cropShape.Height, PixelFormat.Format24bppRgb)
        Dim GrphObject As Graphics = Graphics.FromImage(originalImg)
        ' The destination rectangle matches the crop size, so pixels copy unscaled: cropShape
        ' (10,20,100,50) takes source columns 10–109 and rows 20–69 into a 100×50 image.
        GrphObject.DrawImage(inputPhoto, New Rectangle(0, 0, cropShape.Width, cropShape.Height), cropShape, GraphicsUnit.Pixel)
        GrphObject.Dispose()
        Return originalImg
    End Function
End Class
