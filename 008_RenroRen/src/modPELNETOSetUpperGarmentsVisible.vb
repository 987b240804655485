' Adjusts upper-garment settings in the shared udtStyle and udtStyleText records, and in the first
' group of galleryStyle's gallery, to fit the chosen garment and bodice. PELNETOSetGarmentArmType
' derives armhole and sleeve codes from the style names. Each dart and closure routine loads
' gallery group 0 into the shared GalleryGrp and passes chosen item indexes with bVisible to
' SetGalleryItemVisible. For restricted styles it forces the stored code to a fixed value. It then
' checks the item that GetGalleryItemIndex maps to the resulting code.
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon

Module modPELNETOSetUpperGarmentsVisible

    ''' <summary>
    ''' Never reassigned in this module, so every SetGalleryItemVisible call here passes False.
    ''' </summary>
    Dim bVisible As Boolean = False
    ''' <summary>
    ''' Scratch holder for the item index to check; each gallery routine overwrites it before use.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' The New instance is replaced by gallery group 0 before each gallery routine uses it, so the
    ''' group reflects the gallery at call time.
    ''' </summary>
    Dim GalleryGrp As New GalleryItemGroup

    ''' <summary>
    ''' Uses UStyle alone except for Classic, Bodysuit and Leotard, which also consult BodiceStyle;
    ''' a style name that is not listed leaves the armhole and sleeve fields as they were.
    ''' </summary>
    Friend Sub PELNETOSetGarmentArmType()

        '**************************************************************************
        '   Purpose:        Set the armhole type and sleeve style for the garment style
        '**************************************************************************
        Try
            Select Case udtStyleText.UStyle
                Case "Classic", "Bodysuit", "Leotard"


                    ' A Classic, Bodysuit or Leotard whose bodice matches none of these cases
                    ' keeps its previous ArmholeType.
                    Select Case udtStyleText.BodiceStyle

                        Case "Classic", "Ballerina", "One Shoulder"
                            udtStyle.ArmholeType = 1

                        Case "Halter", "Bandeau", "Spaghetti Strap"
                            udtStyle.ArmholeType = 0


                        ' A Raglan bodice sets the same armhole code, sleeve code and text as the
                        ' Warm Up style below, keeping the numeric and text records in step.
                        Case "Raglan"
                            udtStyle.ArmholeType = 6
                            udtStyle.SleeveStyle = 21
                            udtStyleText.SleeveStyle = "Raglan"
                            udtStyleText.RaglanStyle = "One Piece"


                    End Select


                Case "Bike Shirt", "Panel Shirt", "Scarf Wrap"
                    udtStyle.ArmholeType = 1

                Case "Tee Shirt"
                    udtStyle.ArmholeType = 2

                Case "Sweatshirt"
                    udtStyle.ArmholeType = 3

                Case "Tank", "Sports Top"
                    udtStyle.ArmholeType = 4

                Case "Yoga Top"
                    udtStyle.ArmholeType = 0

                Case "Warm Up"
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 21
                    udtStyleText.SleeveStyle = "Raglan"
                    udtStyleText.RaglanStyle = "One Piece"

                ' Only Raglan, Warm Up, Dolman and Hoodie overwrite the sleeve style; other styles
                ' keep the sleeve that was set before.
                Case "Dolman"
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"

                Case "Hoodie"
                    udtStyle.ArmholeType = 5
                    udtStyle.SleeveStyle = 20
                    udtStyleText.SleeveStyle = "Straight"


            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try

    End Sub

    ''' <summary>
    ''' Bodice rules run first, then garment rules, and both can apply. For example, UStyle Dolman
    ''' with BodiceStyle Halter passes items 16, 8 and 12, then 16, 9 and 12, and FDarts ends as 0
    ''' either way.
    ''' </summary>
    Friend Sub PELNETOSetFrontDartsVisible()

        '***************************************************************************
        '   Purpose:        To check valid front dart options and hide nonvalid options
        '***************************************************************************
        Try

            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
            Select Case udtStyleText.BodiceStyle

                Case "Halter", "Spaghetti Strap"

                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"


                Case "Bandeau"
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"

            End Select

            Select Case udtStyleText.UStyle

                Case "Dolman"
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"


                ' These styles pass only item 16, though FDarts is still forced to 0.
                Case "Sports Top", "Bodysuit", "Leotard"
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
            End Select

            ' Checks the item for the final FDarts code. An index outside Items raises an
            ' exception that the Catch reports through GeneralError.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FDarts)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same two-stage pattern as the front darts, driven by BDarts and items 5, 6 and
    ''' 7.
    ''' </summary>
    Friend Sub PELNETOSetBackDartsVisible()

        '***************************************************************************
        '   Purpose:        To check valid back dart options and hide nonvalid options
        '***************************************************************************

        GalleryGrp = galleryStyle.Gallery.Groups.Item(0)
        Try

            Select Case udtStyleText.BodiceStyle

                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"


                ' Bandeau and Spaghetti Strap pass item 6 where Halter passes 5; every case here
                ' passes item 7.
                Case "Bandeau", "Spaghetti Strap"
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)

                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"

            End Select


            Select Case udtStyleText.UStyle

                Case "Dolman"
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
            End Select
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BDarts)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try


    End Sub

    ''' <summary>
    ''' Sets UClosure from the garment style first, then applies the neckline rule, which only
    ''' passes item 0 and never changes UClosure.
    ''' </summary>
    Friend Sub PELNETOSetFrontClosuresVisible()

        '***************************************************************************
        '   Purpose:        To ensure valid closures and hide nonvalid closures
        '***************************************************************************
        GalleryGrp = galleryStyle.Gallery.Groups.Item(0)

        Try

            Select Case udtStyleText.UStyle

                ' Bodysuit is the only case that forces a closure code other than 0, setting code
                ' 3 with its matching text.
                Case "Bodysuit"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    udtStyle.UClosure = 3
                    udtStyleText.UClosure = "Front Zipper"

                Case "Leotard"
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"

                Case "Bike Shirt"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
            End Select

            ' A neckline code of 9, 10 or 18 passes item 0 regardless of style, so a Bodysuit with
            ' such a neckline passes item 0 twice.
            Select Case udtStyle.FNeckline

                Case 9, 10, 18
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)

            End Select

            ' For styles with no case above, the previous closure code is kept and its item is
            ' checked.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UClosure)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name(), ex)
        End Try
    End Sub
End Module
