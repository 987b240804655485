''' <summary>
''' Adjusts the ribbon galleries for the upper garment so they match the current style selections
''' held in modStructures and modGlobals. Each Sub points the shared GalleryGrp at the first group
''' of one gallery, then hides, enables or disables items by position according to that state.
''' CYVERASetYokeStylesEnabled also writes back to the style data: it corrects yoke seam, yoke
''' style, dart and neckline values, updates the udtCount flags, and checks the matching yoke item.
''' The Subs do not depend on one another and can be called in any order. Every visibility change
''' made here hides an item and never shows one.
''' </summary>
Friend Module modCYVERASetUpperOptionsVisible

    ''' <summary>
    ''' Holds the position returned by GetGalleryItemIndex just before that item is checked. Only
    ''' CYVERASetYokeStylesEnabled writes it.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Shared by every Sub here. Each one reassigns it before use, and CYVERASetYokeStylesEnabled
    ''' switches it partway through.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    ''' <summary>
    ''' Stays False because nothing in the module assigns it, so every SetGalleryItemVisible call
    ''' that passes it hides the item.
    ''' </summary>
    Private bVisible As Boolean = False

    ''' <summary>
    ''' The three Select blocks run one after another and their hiding adds up. For example, "Banded
    ''' Tank" with FNeckline 13 hides items 6 and 11 from the style block, then items 6 and 4 from
    ''' the neckline block. Hiding an item twice has the same result as hiding it once.
    ''' </summary>
    Friend Sub CYVERASetUpperHemShapeVisible()

        GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)

        Select Case modStructures.udtStyleText.UStyle

            Case "Side Placket"

                modGalleryItems.SetGalleryItemVisible(GalleryGrp, 11, bVisible)

            Case "Blazer"

                modGalleryItems.SetGalleryItemVisible(GalleryGrp, 2, bVisible)

            Case "Banded Tank"

                modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                modGalleryItems.SetGalleryItemVisible(GalleryGrp, 11, bVisible)

            Case "Dress Shirt"

                modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisible)

            Case "Classic", "Panel", "Cardigan"

                ' These three styles hide items only when giGarmentType is 4; with any other
                ' garment type the block changes nothing.
                If modGlobals.giGarmentType = 4 Then

                    modGalleryItems.SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    modGalleryItems.SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    modGalleryItems.SetGalleryItemVisible(GalleryGrp, 4, bVisible)

                End If

        End Select

        Select Case modStructures.udtStyle.UClosure

            Case 0, 7, 8

                modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisible)

        End Select

        Select Case modStructures.udtStyle.FNeckline

            Case 12, 13, 14

                modGalleryItems.SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                modGalleryItems.SetGalleryItemVisible(GalleryGrp, 4, bVisible)

        End Select

    End Sub

    ''' <summary>
    ''' Disables belt items 1 and 2 of the galleryOptions2 group for peplum style 3 and enables them
    ''' for every other style.
    ''' </summary>
    Friend Sub CYVERASetPeplumStylesEnabled()

        GalleryGrp = modControlArrays.galleryOptions2.Gallery.Groups(0)

        Select Case modStructures.udtStyle.PeplumStyle

            Case 3

                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 1, False)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 2, False)
                ' Both belt flags are cleared together with the disabling, so the style data
                ' cannot keep a belt the gallery no longer offers. The captions of both items are
                ' then refreshed from the new state.
                modStructures.udtStyle.BeltedFront = False
                modStructures.udtStyle.BeltedBack = False

                modCYVERADesignerDB.CYVERAChangeBeltsCaptions(GalleryGrp, 1)
                modCYVERADesignerDB.CYVERAChangeBeltsCaptions(GalleryGrp, 2)

            ' Re-enabling the items does not restore BeltedFront or BeltedBack, so belts cleared
            ' by style 3 stay off.
            Case Else

                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 1, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 2, True)

        End Select

    End Sub

    ''' <summary>
    ''' Reconciles the yoke seam with the yoke style options and the dart and neckline settings,
    ''' then checks the yoke style item that matches.
    ''' </summary>
    Friend Sub CYVERASetYokeStylesEnabled()

        Dim sImage As String = ""

        ' Without a front yoke, item 5 of galleryOptions1 is hidden, and a seam of 5 is moved to 3
        ' "Chest" and checked. This step runs before the Select, so seam 5 with no front yoke
        ' takes the Case 3 path below.
        If Not modStructures.udtStyle.FYoke Then

            GalleryGrp = modControlArrays.galleryOptions1.Gallery.Groups(0)

            modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, False)

            If modStructures.udtStyle.YokeSeam = 5 Then

                modStructures.udtStyle.YokeSeam = 3

                modStructures.udtStyleText.YokeSeam = "Chest"

                iIndex = modGalleryItems.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.YokeSeam)

                GalleryGrp.Items(iIndex).Checked = True

            End If

        End If

        ' From here to the end of the Sub, including the final check, GalleryGrp is the first
        ' group of galleryOptions2.
        GalleryGrp = modControlArrays.galleryOptions2.Gallery.Groups(0)

        ' Each case enables or disables style items 1, 2, 3 and 5, sets the udtCount flags, and,
        ' except Case 4, replaces the images of items 1 to 3 for that seam. A seam outside 1 to 5
        ' skips straight to the neckline reset.
        Select Case modStructures.udtStyle.YokeSeam

            Case 5

                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 1, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 2, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 3, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 5, False)

                If modStructures.udtStyle.FYoke Then

                    modStructures.udtStyle.FDarts = 0

                    modStructures.udtStyleText.FDarts = "No Darts"

                    ' Inside If FYoke, Not FYoke is always False, so this clears the count flag.
                    ' The same holds for every Not FYoke and Not BYoke assignment below.
                    modStructures.udtCount.FDarts = Not modStructures.udtStyle.FYoke

                End If

                modStructures.udtCount.NumFTorsoDarts = True
                modStructures.udtCount.NumBTorsoDarts = True

                modStructures.udtCount.BDarts = True
                modStructures.udtCount.FNeck = True
                modStructures.udtCount.BNeck = False

                sImage = "YokeTuxedoStraight.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 1)

                sImage = "YokeTuxedoCurved.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 2)

                sImage = "YokeTuxedoVee.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 3)

            ' All four style items are disabled, so the style is forced to 1 "Straight" and that
            ' is what the final check selects. The item images are left unchanged.
            Case 4

                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 3, False)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 2, False)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 1, False)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 5, False)

                modStructures.udtStyle.YokeStyle = 1

                modStructures.udtStyleText.YokeStyle = "Straight"

                modStructures.udtCount.NumFTorsoDarts = True
                modStructures.udtCount.NumBTorsoDarts = True

                modStructures.udtCount.FDarts = False
                modStructures.udtCount.BDarts = False
                modStructures.udtCount.FNeck = False

            Case 1

                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 1, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 2, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 3, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 5, True)

                modStructures.udtCount.NumFTorsoDarts = True
                modStructures.udtCount.NumBTorsoDarts = True

                modStructures.udtCount.FDarts = False
                modStructures.udtCount.BDarts = True
                modStructures.udtCount.FNeck = True

                sImage = "YokeArmscyeStraight.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 1)

                sImage = "YokeArmscyeCurved.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 2)

                sImage = "YokeArmscyeVee.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 3)

            Case 3

                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 1, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 2, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 3, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 5, False)

                ' Front and back are handled separately. Each yoke that is present zeroes its
                ' darts and torso dart count and clears both matching count flags.
                If modStructures.udtStyle.FYoke Then

                    modStructures.udtStyle.FDarts = 0

                    modStructures.udtStyleText.FDarts = "No Darts"

                    modStructures.udtStyle.NumFTorsoDarts = 0

                    modStructures.udtCount.FDarts = Not modStructures.udtStyle.FYoke
                    modStructures.udtCount.NumFTorsoDarts = Not modStructures.udtStyle.FYoke

                End If

                If modStructures.udtStyle.BYoke Then

                    modStructures.udtStyle.BDarts = 0
                    modStructures.udtStyleText.BDarts = "No Darts"
                    modStructures.udtStyle.NumBTorsoDarts = 0
                    modStructures.udtCount.BDarts = Not modStructures.udtStyle.BYoke
                    modStructures.udtCount.NumBTorsoDarts = Not modStructures.udtStyle.BYoke

                End If

                modStructures.udtCount.FNeck = True


                sImage = "YokeChestStraight.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 1)

                sImage = "YokeChestCurved.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 2)

                sImage = "YokeChestVee.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 3)

            Case 2

                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 1, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 2, True)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 3, False)
                modGalleryItems.SetGalleryItemEnabled(GalleryGrp, 5, False)

                ' Item 3 is disabled for this seam, so a YokeStyle of 3 falls back to 1 "Straight"
                ' before the final check. Without this, the check would target the disabled item.
                If modStructures.udtStyle.YokeStyle = 3 Then

                    modStructures.udtStyle.YokeStyle = 1

                    modStructures.udtStyleText.YokeStyle = "Straight"

                End If

                If modStructures.udtStyle.FYoke Then

                    modStructures.udtCount.FNeck = False
                    modStructures.udtCount.FDarts = Not modStructures.udtStyle.FYoke
                    modStructures.udtStyle.FDarts = 0

                    modStructures.udtStyleText.FDarts = "No Darts"

                End If

                If modStructures.udtStyle.BYoke Then

                    modStructures.udtCount.BNeck = False
                    modStructures.udtCount.BDarts = Not modStructures.udtStyle.BYoke
                    modStructures.udtStyle.BDarts = 0

                    modStructures.udtStyleText.BDarts = "No Darts"

                End If

                modStructures.udtCount.NumFTorsoDarts = True
                modStructures.udtCount.NumBTorsoDarts = True

                sImage = "YokeShoulderVee.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 3)

                sImage = "YokeShoulderCurved.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 2)

                sImage = "YokeShoulderStraight.png"
                modCYVERADesignerDB.CYVERAChangeGroupImages(GalleryGrp, sImage, 1)

        End Select

        ' Runs after every case, including unmatched seams, so both necklines always end as 1
        ' "Jewel".
        modStructures.udtStyle.FNeckline = 1

        modStructures.udtStyleText.FNeckline = "Jewel"

        modStructures.udtStyle.BNeckline = 1

        modStructures.udtStyleText.BNeckline = "Jewel"

        ' Checks the item that corresponds to YokeStyle. For example, after seam 2 with style 3,
        ' YokeStyle is now 1, so the item for 1 is checked.
        iIndex = modGalleryItems.GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.YokeStyle)

        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    Friend Sub CYVERASetUpperPleatOptionsVisible()

        ' This local variable shadows the module field and is also False, so every call below
        ' hides its item.
        Dim bVisible As Boolean = False

        Try

            GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)

            ' The four Select blocks add up. For example, BClosure 1 with garment type 2 and
            ' "Jeans" hides item 2 (closure and style) and item 5 (garment type and style).
            Select Case modStructures.udtStyle.BClosure

                Case 0

                    modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                Case 1, 2, 3, 4

                    modGalleryItems.SetGalleryItemVisible(GalleryGrp, 2, bVisible)

            End Select

            Select Case modGlobals.giGarmentType

                Case 2, 5

                    modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisible)

            End Select

            Select Case modStructures.udtStyleText.UStyle

                Case "Bolero Vest", "Wrap Shirt", "Sweatshirt", "Classic Vest", "Formal Vest", "Jeans", "Bolero", "Banded Tank", "Hooded Wrap", "Poncho", "Hoodie", "Bike Shirt"

                    modGalleryItems.SetGalleryItemVisible(GalleryGrp, 2, bVisible)

            End Select

            Select Case modStructures.udtStyleText.UStyle

                Case "Peplum", "Tail Coat", "Bolero", "Jeans", "Hooded Wrap", "Poncho"

                    modGalleryItems.SetGalleryItemVisible(GalleryGrp, 5, bVisible)

            End Select

        Catch ex As Exception

            ' Any exception is passed to GeneralError with this Sub's name and then swallowed.
            ' Items hidden before the failure stay hidden.
            modErrorCodes.GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

End Module
