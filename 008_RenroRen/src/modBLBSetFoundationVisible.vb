''' <summary>
''' When the styleline navigation is active, checks the gallery item matching the stored styleline,
''' after first calling SetGalleryItemVisible with False on one item for two garment styles. Any
''' error is passed to GeneralError with this method's name.
''' </summary>
Module modBLBSetFoundationVisible
    Dim iIndex As Integer = 0
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
    Dim bVisible As Boolean = False

#Region "procedure to set visibility of styleline gallery buttons"
    Friend Sub BLBSetFoundationStylesVisible()
        Try
            Select Case gsCurrentNav
                Case "Styleline"
                    ' Module fields hold the group and index between calls; only the gallery's
                    ' first group is used.
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    Select Case udtStyleText.UStyle
                        Case "Body Shaper" : SetGalleryItemVisible(GalleryGrp, 3, False)
                        Case "Paneled Corset" : SetGalleryItemVisible(GalleryGrp, 2, False)
                    End Select

                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.Styleline)
                    ' An out-of-range index throws here and is caught below.
                    GalleryGrp.Items(iIndex).Checked = True
                ' Other navigation values change nothing.
                Case Else
            End Select

        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strMethodName, ex)
        End Try
    End Sub
#End Region
End Module
