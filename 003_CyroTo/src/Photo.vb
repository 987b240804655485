Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class Photo
    ''' <summary>
    ''' Scales the whole source to newSize with no aspect-ratio check.
    ''' </summary>
    Public Function ResizePhoto(ByVal isourcePhoto As System.Drawing.Bitmap, _
        ByVal newSize As Size) As System.Drawing.Bitmap

        ' This constructor already scales the source into a bitmap of newSize, so the result holds
        ' the resized picture before any drawing.
        Dim resizedPhoto As New System.Drawing.Bitmap(CType(isourcePhoto, Image), _
            newSize.Width, newSize.Height)

        ' Create the new graphic
        Dim g As Graphics = Graphics.FromImage(CType(resizedPhoto, Image))
        ' Ensure the resolution is set at 96 dpi.
        resizedPhoto.SetResolution(96, 96)
        'Define the way images are scaled                                 
        g.InterpolationMode = InterpolationMode.HighQualityBicubic
        ' Draw the created graphic without
        ' the background.
        g.DrawImage(CType(isourcePhoto, Image), 0, 0, newSize.Width, newSize.Height)
        g.Dispose()

        ' Return the new, resized graphic.
        Return resizedPhoto
    End Function

    ''' <summary>
    ''' Example: cropShape (10, 20, 100, 50) gives a 100 x 50 bitmap of source pixels x 10-109, y
    ''' 20-69. The result is 24-bit with no alpha channel.
    ''' </summary>
    Public Function CropPhoto(ByVal inputPhoto As System.Drawing.Bitmap, _
        ByVal cropShape As System.Drawing.Rectangle) As System.Drawing.Bitmap

        'Set up the bitmap and copy the cropped portion of the photo into it

        ' Create the bitmap
        Dim croppedPhoto As New Bitmap( _
            cropShape.Width, _
            cropShape.Height, _
            Imaging.PixelFormat.Format24bppRgb)

        ' Create the graphic
        Dim GFX As Graphics = Graphics.FromImage(croppedPhoto)

        ' Draw the image
        GFX.DrawImage(inputPhoto, _
            New Rectangle(0, 0, cropShape.Width, cropShape.Height), _
            cropShape, _
            GraphicsUnit.Pixel)

        ' Dispose the graphic (cleanup)
        GFX.Dispose()

        ' Return the cropped photo
        Return croppedPhoto

    End Function

End Class
