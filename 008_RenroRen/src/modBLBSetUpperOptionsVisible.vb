Option Strict Off
Option Explicit On
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars

Module modBLBSetUpperOptionsVisible

    Private iIndex As Integer = 0
    ''' <summary>
    ''' This is shared by all three subs and keeps whichever gallery group was used last.
    ''' </summary>
    Private GalleryGrp As GalleryItemGroup = New GalleryItemGroup
    Private bVisible As Boolean = False


    Friend Sub BLBSetUpperPleatOptionsVisible()

        ' This local shadows the module field and stays False, so every call below only hides
        ' items. Nothing here makes an item visible again, and item 0 is never touched.
        Dim bVisible As Boolean = False

        ' Each check can only add hidden items, so the blocks can run in any order. The result is
        ' the union of everything any rule hides.
        Try

            'GALLERY OPTION1 BLOCK #1

            GalleryGrp = DirectCast(galleryStyle.Gallery, BaseGallery).Groups.Item(0)

            'SPECIFIC CHECKS ---------

            Select Case udtStyle.UClosure      ' 0 = none, 1 = hook/buttons, 2 = separate designs, 3 = common,   4 = rugby
                ' 5 = separate buttons, 6 = top snap/bottom hook, 7 = top hook/bottom lace, 8 = top lace/bottom hook
                Case 1, 2, 3, 7, 8, 14
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Case 0, 5
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)

            End Select


            ' box pleat buttons
            ' pleat flares can't have buttons
            Select Case udtStyle.BClosure   ' 0 = separate, 3 = stae underlap, 1 = button closure, 4 = crackhead style closure, 2 = Zipper
                Case 0
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Case 4, 2, 3, 1
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Case Else
            End Select

            Select Case udtStyle.FNeckline      ' 0 = None 1 = Asian, 2 = Scarf Wrap, 3 = Dress Shirt
                Case 7, 9, 10, 11, 12, 15, 18, 34    ' 3 = Dress Shirt, 4 = Classic Vest, 5 = Wrap, 7 = Technical Front, 8 = Underlap Front
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                Case 13, 14, 20, 21, 29, 30
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                ' These values deliberately leave the gallery as it is, the same as any value not
                ' listed.
                Case 8
                Case 16
                Case 17
                Case 19
                Case 22
                Case 23
                Case 24
                Case 25
                Case 26
                Case 27
                Case 28
            End Select


            Select Case udtStyle.BNeckline      ' 0 = none 1 = round neck, 2 = v-neck, 3 = square/camisole, 4 = scoop neck
                ' Now reassigned as 0 = none, 1 = Proper V, 2 = Classic Vest, 3 = Wrap, 4 = Dress Shirt
                Case 7, 14
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Case 8, 9
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            End Select


            Select Case udtStyle.CollarStyle     '  0 = none, 1 = convertible, 2 = bandcollar, 3 = ruffle collar, 4 = turtleneck, 5 = exaggerated
                ' 6 = Shawl, 7 = Piped, 8 = Notch, 9 = Peter Pan, 10 = Mandarin, 11 = Napoleon, 12 = Notch, 13 = Portrait,
                ' 14 = Royal, 15 = Sailor, 16 = Sailor2, 17 = Shawl Draped, 18 = toddler peter pan,19= Shawl ,20=Festival,21= Toddler housecoat
                ' 22 = ZBrand Layered Flounce, 23 = Shawl Tie, 24 = Shawl Tie Single, 25 = Faux Down
                ' 26 = Raglan, 27= Puff Collar Closed, 28 = Crop, 29 = Regal , 30 = Button Down,
                ' 31 = characterCollar, 32 = characterCollar2, 33 = Chinese, 34=Toddler Traditional Collar
                Case 11, 33
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select

            Select Case giGarmentType
                ' Garment types 2 and 5 hide items 4 and 5 whatever the other settings are.
                Case 2, 5 ' 0 = R-Front,1 = L-Front,2 = Right Back,3 = Left Back,4 = Front,5=Back ' 0 = Original 1= Modified
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            End Select

            Select Case udtStyle.HemlineSweep

                Case 2

                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                Case Else

            End Select

            'NECKLINES NOW DIFFERENT GROUP
            'Checks Style of the Garment to set the Neckline gallery visibility
            'TANKS, TEESHIRTS, BODYSUITS
            Select Case udtStyleText.UStyle
                ' Only the exact style names listed keep item 3. Any other name, including an
                ' empty one, hides it, on top of the hemline sweep rule above.
                Case "Classic", "Tee Shirt", "Sleeveless", "Tank", "Yoked", "Jumper", "Dolman", "Raglan", "Kimono", "Sundress", "Halter", "Twist", "PeasantStrapless",
                    "One Shoulder", "Strapped", "Off Shoulder", "Scarf Wrap", "Inset Yoke", "Criss Cross"
                Case Else
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select


            'CLOSURES NOW DIFFERENT GROUP
            'Checks Style of the Garment to set the Button gallery visibility
            'TANKZ
            Select Case udtStyleText.UStyle
                ' These styles hide item 1 even when the closure and neckline checks left it
                ' showing.
                Case "Wrap", "Inset Yoke", "Criss Cross", "Twist", "One Shoulder", "Asian", "Scarf Wrap", "Dress Shirt"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            End Select

            'DICEY
            'turns off jackets/vests
            Select Case udtStyleText.UStyle
                Case "Cropped", "Capelet", "Box", "Crop Top", "One Shoulder", "Scarf Wrap", "Dress Shirt", "Classic Vest"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select

            'DICEY
            'turns off peplum/princess seams
            Select Case udtStyleText.UStyle
                Case "One Shoulder"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            End Select

            Select Case udtStyleText.UStyle
                Case "Cropped", "Peplum", "Asymmetrical", "Capelet", "Box", "Crop Top", "One Shoulder", "Classic Vest"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            End Select

        Catch ex As Exception
            ' If an error occurs, the remaining checks are skipped, and items hidden before the
            ' error stay hidden.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    Friend Sub BLBSetWaistPleatsEnabled(ByVal bEnabled As Boolean)

        ' Items 0 and 1 are switched together. This has no Try, so an error here goes to the
        ' caller.
        GalleryGrp = DirectCast(galleryOptions2.Gallery, BaseGallery).Groups.Item(0)
        SetGalleryItemEnabled(GalleryGrp, 0, bEnabled)
        SetGalleryItemEnabled(GalleryGrp, 1, bEnabled)

    End Sub
    Friend Sub BLBSetDartShapeEnabled(ByVal bEnabled As Boolean)

        ' All three dart shape items share one state, and there is no Try here.
        GalleryGrp = DirectCast(galleryOptions3.Gallery, BaseGallery).Groups.Item(0)
        SetGalleryItemEnabled(GalleryGrp, 0, bEnabled)
        SetGalleryItemEnabled(GalleryGrp, 1, bEnabled)
        SetGalleryItemEnabled(GalleryGrp, 2, bEnabled)

    End Sub

End Module
