' Hides infant style gallery options that don't suit the current style, then marks the stored
' selection as checked. Each sub works on the first group of the style gallery, reads the current
' choices from udtStyle or udtStyleText, and hides items through SetGalleryItemVisible. It then
' finds the stored choice's position with GetGalleryItemIndex and checks that item. The subs share
' GalleryGrp and iIndex, and each sub sets both again before using them.
Option Explicit On

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Ribbon
Imports System.Reflection

Module modVELSANIASetInfantStylesVisible
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Each sub assigns this before using it, so the initial empty group is never used here.
    ''' </summary>
    Private GalleryGrp As New GalleryItemGroup
    Private bVisible As Boolean = False
    Friend Sub VELSANIASetInfantCollarStylesVisible()
        Dim bShow As Boolean = False
        ' This is outside the Try, so if the gallery has no first group, the error goes to the
        ' caller instead of GeneralError.
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try
            ' FNeckline 1 hides only LayView, 3 hides ten items by position, and any other value
            ' leaves the group as loaded.
            Select Case udtStyle.FNeckline
                Case 1
                    SetGalleryItemVisible(GalleryGrp, GalleryItemNeckline.LayView, bShow)
                Case 3
                    SetGalleryItemVisible(GalleryGrp, 2, bShow)
                    SetGalleryItemVisible(GalleryGrp, 5, bShow)
                    SetGalleryItemVisible(GalleryGrp, 8, bShow)
                    SetGalleryItemVisible(GalleryGrp, 35, bShow)
                    SetGalleryItemVisible(GalleryGrp, 9, bShow)
                    SetGalleryItemVisible(GalleryGrp, 12, bShow)
                    SetGalleryItemVisible(GalleryGrp, 13, bShow)
                    SetGalleryItemVisible(GalleryGrp, 14, bShow)
                    SetGalleryItemVisible(GalleryGrp, 15, bShow)
                    SetGalleryItemVisible(GalleryGrp, 16, bShow)
                Case Else
            End Select
            ' With FNeckline 3, item 5 is already hidden, so hiding it again for UClosure 0 or 3
            ' changes nothing.
            Select Case udtStyle.UClosure
                Case 0, 3
                    SetGalleryItemVisible(GalleryGrp, 5, bShow)
            End Select
            ' The check runs after the hiding, so the stored CollarStyle is marked no matter which
            ' items were hidden above.
            iIndex = GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.CollarStyle)
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Friend Sub VELSANIASetInfantSleeveStylesVisible()
        Dim bShow As Boolean = False
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try
            ' Values 2 and 3 hide six items. Values 6, 7 and 8 hide nothing but replace the stored
            ' SleeveStyle with 21, 22 or 23. That new value stays in udtStyle and decides the item
            ' checked below.
            Select Case udtStyle.ArmholeType
                Case 2, 3  ' 2,3 are the same set
                    SetGalleryItemVisible(GalleryGrp, GalleryItemSleeve.AngledShort, bShow)
                    SetGalleryItemVisible(GalleryGrp, GalleryItemSleeve.AngledThreeQtr, bShow)
                    SetGalleryItemVisible(GalleryGrp, GalleryItemSleeve.AngledLong, bShow)
                    SetGalleryItemVisible(GalleryGrp, GalleryItemSleeve.OffShld_LC, bShow)
                    SetGalleryItemVisible(GalleryGrp, GalleryItemSleeve.Strapless, bShow)
                    SetGalleryItemVisible(GalleryGrp, GalleryItemSleeve.DropShoulder, bShow)
                Case 6  ' 6,7,8 are the same set metric = ^
                    udtStyle.SleeveStyle = 21
                Case 7  ' ^V
                    udtStyle.SleeveStyle = 22
                Case 8  ' NGL
                    udtStyle.SleeveStyle = 23
            End Select
            iIndex = GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.SleeveStyle)
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Friend Sub VELSANIASetInfantHemlinesVisible()
        Dim bShow As Boolean = False
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try
            ' Pants and Sleeper keep every hemline option, the dress-type styles lose
            ' HemTreatments and Single2Pc, and any other style loses only Single2Pc.
            Select Case udtStyleText.UStyle
                Case "Pants", "Sleeper"
                Case "Skirt", "Cape", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Sundress"
                    SetGalleryItemVisible(GalleryGrp, GalleryItemHemline.HemTreatments, bShow)
                    SetGalleryItemVisible(GalleryGrp, GalleryItemHemline.Single2Pc, bShow)
                Case Else
                    SetGalleryItemVisible(GalleryGrp, GalleryItemHemline.Single2Pc, bShow)
            End Select
            iIndex = GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.HemlineTreatment)
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
