' Applies the gallery hiding rules for whichever page gsCurrentNav names. It always sets the arm
' type first, then picks a rule routine from the page name. A few pages are handled inline
' instead: they hide an item, clamp a stored count that pointed at the hidden item, and check the
' gallery item matching the stored value. Failures are reported through GeneralError.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors

Module modCYVERASetStylesVisible

    ''' <summary>
    ''' Never set to True in this module, so the SetGalleryItemVisible calls below hide items.
    ''' </summary>
    Private bVisible As Boolean = False
    Private iIndex As Integer = 0
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()

    ''' <summary>
    ''' Applies the hiding rules for the page named by gsCurrentNav. Names must match exactly,
    ''' including "SleeveStyle" and "CollarStyle" without a space. Any other value only runs
    ''' CYVERASetGarmentArmType.
    ''' </summary>
    Friend Sub CYVERASetStylesVisible()

        Try
            ' Called before the page switch, so it runs for every page, including names the switch
            ' does not list.
            CYVERASetGarmentArmType()

            Select Case gsCurrentNav

                Case "Front Darts"
                    CYVERASetFrontDartsVisible()

                Case "Back Darts"
                    CYVERASetBackDartsVisible()

                Case "Number Front Torso Darts"
                    ' Front dart styles 1 to 3 hide item 2 and move a stored count of 2 to 1. For
                    ' example, a count of 2 becomes 1, and the item that GetGalleryItemIndex
                    ' returns for 1 is then checked.
                    Select Case udtStyle.FDarts
                        Case 1, 2, 3
                            GalleryGrp = galleryStyle.Gallery.Groups(0)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            If udtStyle.NumFTorsoDarts = 2 Then
                                udtStyle.NumFTorsoDarts = 1
                            End If
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.NumFTorsoDarts)
                            GalleryGrp.Items(iIndex).Checked = True
                    End Select

                Case "Number Back Torso Darts"
                    ' Follows the same pattern as the front darts, but for back dart styles 5 and
                    ' 6 and NumBTorsoDarts.
                    Select Case udtStyle.BDarts
                        Case 5, 6
                            GalleryGrp = galleryStyle.Gallery.Groups(0)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            If udtStyle.NumBTorsoDarts = 2 Then
                                udtStyle.NumBTorsoDarts = 1
                            End If
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.NumBTorsoDarts)
                            GalleryGrp.Items(iIndex).Checked = True
                    End Select

                Case "Front Neckline"
                    CYVERASetFrontNecklinesVisible()

                Case "Front Closure"
                    CYVERASetFrontClosuresVisible()

                Case "Back Closure"
                    CYVERASetBackClosuresVisible()

                Case "SleeveStyle"
                    CYVERASetSleeveStylesVisible()

                Case "CollarStyle"
                    CYVERASetCollarStylesVisible()

                Case "Hem Shape"
                    CYVERASetUpperHemShapeVisible()

                ' This page hides nothing; it only checks the item for the stored LPocket value.
                Case "IntegratedPocket"
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
                    GalleryGrp.Items(iIndex).Checked = True

            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub

End Module
