' Adjusts the first group of the style and options galleries to match the current garment, as held
' in udtStyle, udtStyleText, udtCount and giGarmentType. Each routine first points the shared
' GalleryGrp at a gallery's first group. It then hides or enables numbered items according to the
' style fields. Several routines then check the item that GetGalleryItemIndex returns for the
' stored value. Some also rewrite stored values before that lookup so the choice stays among the
' items left available. Items are only ever hidden here, never shown again, and enable calls on
' galleryOptions2 from different routines overwrite one another, so call order decides the final
' state.
Imports DevExpress.XtraBars.Ribbon

Module modVELSANIASetUpperOptionsVisible

    ''' <summary>
    ''' Scratch index shared by all routines; each one assigns it just before using it.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' Shared group reference; every routine reassigns it before its first use, so the group
    ''' created here is never the one acted on.
    ''' </summary>
    Dim GalleryGrp As GalleryItemGroup = New GalleryItemGroup
    ''' <summary>
    ''' Never changed in this module, so every SetGalleryItemVisible call that passes it hides the
    ''' item.
    ''' </summary>
    Dim bVisible As Boolean = False

    Friend Sub VELSANIASetDressSkirtHemShapeVisible()

        ' Items 2, 4 and 6 are hidden for every dress skirt hem. Item 9 is also hidden only when
        ' LStyle is 6 and LYoke is 3, so LStyle 6 with LYoke 2 keeps item 9.
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        SetGalleryItemVisible(GalleryGrp, 6, bVisible)

        Select Case udtStyle.LStyle

            Case 6
                If udtStyle.LYoke = 3 Then
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                End If

        End Select

        ' HemShape is left as stored; the lookup turns it into the item position that gets
        ' checked.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape)

        GalleryGrp.Items(iIndex).Checked = True

    End Sub
    Friend Sub VELSANIASetGatheredSkirtHemTreatmentsVisible()

        ' Hides items 2 through 9 of the style group, leaving items 0 and 1 among the first ten.
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
        SetGalleryItemVisible(GalleryGrp, 9, bVisible)

        ' Keeps the stored value consistent with the hidden items. For example, HemlineTreatment 4
        ' becomes 0 with text "None", while 0 or 1 is kept unchanged.
        If udtStyle.HemlineTreatment > 1 Then
            udtStyle.HemlineTreatment = 0
            udtStyleText.HemlineTreatment = "None"
        End If

        ' Runs after the reset above, so the checked item matches the possibly rewritten value.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineTreatment)

        GalleryGrp.Items(iIndex).Checked = True

    End Sub
    Friend Sub VELSANIASetUpperHemShapeVisible()

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        ' Matches on the style's display text, so these strings must equal udtStyleText.UStyle
        ' exactly.
        Select Case udtStyleText.UStyle
            Case "Side Placket", "Ballerina", "Casual Shirt"
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)
            Case "Deco"
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)
        End Select

        ' The blocks that follow are independent and each adds to the hidden set. For example,
        ' FNeckline 8 combined with FDarts 8 hides items 3, 4, 6, 9 and 10.
        Select Case udtStyle.UClosure
            Case 0, 5, 7, 8
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)
        End Select

        Select Case udtStyle.BClosure
            Case 3, 4
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                SetGalleryItemVisible(GalleryGrp, 10, bVisible)
        End Select

        Select Case udtStyle.FNeckline
            Case 8
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
            Case 12, 13, 14
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            Case 20
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)
        End Select

        Select Case udtStyle.FDarts
            Case 8, 9
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
        End Select

        Select Case udtStyle.BDarts
            Case 5, 6
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
        End Select

        ' HemShape is not reset here, unlike HemlineTreatment in the gathered skirt routine.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape)

        GalleryGrp.Items(iIndex).Checked = True

    End Sub
    Friend Sub VELSANIASetPeplumStylesEnabled()

        ' Uses the options gallery, the same group that VELSANIASetYokeStylesEnabled and
        ' VELSANIASetWaistPleatsEnabled enable and disable items in.
        GalleryGrp = galleryOptions2.Gallery.Groups(0)

        ' PeplumStyle values outside 1 to 10, such as 0, leave udtCount.HemlineTreatment and the
        ' group untouched.
        Select Case udtStyle.PeplumStyle
            Case 1, 2
                udtCount.HemlineTreatment = True
            Case 3, 4, 5, 6, 7, 8, 10
                udtCount.HemlineTreatment = False
            ' Style 9 disables items 1 and 2 and clears both belt flags. The caption updates run
            ' after the flags are cleared, so they see the unbelted state.
            Case 9
                udtCount.HemlineTreatment = False
                SetGalleryItemEnabled(GalleryGrp, 1, False)
                SetGalleryItemEnabled(GalleryGrp, 2, False)
                udtStyle.BeltedFront = False
                udtStyle.BeltedBack = False
                VELSANIAChangeBeltsCaptions(GalleryGrp, 1)
                VELSANIAChangeBeltsCaptions(GalleryGrp, 2)

        End Select

    End Sub
    Friend Sub VELSANIASetYokeStylesEnabled()

        ' Reused for the three image names passed to VELSANIAChangeGroupImages.
        Dim sFileName As String = ""

        ' Without a front yoke, item 5 of the first options group is hidden. A seam stored as 5 is
        ' then moved to 3 ("Chest") and that item is checked, so the selection does not stay on
        ' the hidden item.
        If udtStyle.FYoke = False Then

            GalleryGrp = galleryOptions1.Gallery.Groups(0)
            SetGalleryItemVisible(GalleryGrp, 5, False)

            If udtStyle.YokeSeam = 5 Then
                udtStyle.YokeSeam = 3
                udtStyleText.YokeSeam = "Chest"
                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.YokeSeam)
                GalleryGrp.Items(iIndex).Checked = True
            End If

        End If

        ' From here on, GalleryGrp refers to the second options group, which is also the group
        ' used by the final check at the end of this routine.
        GalleryGrp = galleryOptions2.Gallery.Groups(0)

        ' Seam values outside 1 to 5 change no enable states here, but the neckline reset and the
        ' final check below still run.
        Select Case udtStyle.YokeSeam
            Case 5
                SetGalleryItemEnabled(GalleryGrp, 1, True)
                SetGalleryItemEnabled(GalleryGrp, 2, True)
                SetGalleryItemEnabled(GalleryGrp, 3, True)
                SetGalleryItemEnabled(GalleryGrp, 4, False)

                ' Inside this If, FYoke is True, so Not FYoke sets udtCount.FDarts to False.
                If udtStyle.FYoke Then
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                    udtCount.FDarts = Not udtStyle.FYoke
                End If

                udtCount.NumFTorsoDarts = True
                udtCount.NumBTorsoDarts = True
                udtCount.BDarts = True
                udtCount.FNeck = True
                ' BNeck is set False only in this case and in case 2 when there is a back yoke.
                udtCount.BNeck = False
                sFileName = "YokeTuxedoStraight.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 1)
                sFileName = "YokeTuxedoCurved.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 2)
                sFileName = "YokeTuxedoVee.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 3)

            ' All four style items are disabled and YokeStyle is forced to 1 ("Straight"), so the
            ' final lookup checks the Straight item.
            Case 4
                SetGalleryItemEnabled(GalleryGrp, 3, False)
                SetGalleryItemEnabled(GalleryGrp, 2, False)
                SetGalleryItemEnabled(GalleryGrp, 1, False)
                SetGalleryItemEnabled(GalleryGrp, 4, False)
                udtStyle.YokeStyle = 1
                udtStyleText.YokeStyle = "Straight"
                udtCount.NumFTorsoDarts = True
                udtCount.NumBTorsoDarts = True
                ' With a yoke, the matching dart flag becomes False; without one, it becomes True.
                udtCount.FDarts = Not udtStyle.FYoke
                udtCount.BDarts = Not udtStyle.BYoke
                udtCount.FNeck = False

            Case 1
                SetGalleryItemEnabled(GalleryGrp, 1, True)
                SetGalleryItemEnabled(GalleryGrp, 2, True)
                SetGalleryItemEnabled(GalleryGrp, 3, True)
                SetGalleryItemEnabled(GalleryGrp, 4, True)
                udtCount.NumFTorsoDarts = True
                udtCount.NumBTorsoDarts = True
                udtCount.FDarts = True
                udtCount.BDarts = True
                udtCount.FNeck = True
                sFileName = "YokeArmscyeStraight.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 1)
                sFileName = "YokeArmscyeCurved.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 2)
                sFileName = "YokeArmscyeVee.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 3)

            Case 3
                SetGalleryItemEnabled(GalleryGrp, 1, True)
                SetGalleryItemEnabled(GalleryGrp, 2, True)
                SetGalleryItemEnabled(GalleryGrp, 3, True)
                SetGalleryItemEnabled(GalleryGrp, 4, False)
                udtCount.FDarts = Not udtStyle.FYoke
                udtCount.BDarts = Not udtStyle.BYoke
                ' For example, with FYoke True and FDarts 2: FDarts and NumFTorsoDarts become 0,
                ' and both count flags become False. The back side follows the same steps with
                ' BYoke.
                If udtStyle.FYoke Then
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                    udtStyle.NumFTorsoDarts = 0
                    udtCount.FDarts = Not udtStyle.FYoke
                    udtCount.NumFTorsoDarts = Not udtStyle.FYoke
                End If
                If udtStyle.BYoke Then
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                    udtStyle.NumBTorsoDarts = 0
                    udtCount.BDarts = Not udtStyle.BYoke
                    udtCount.NumBTorsoDarts = Not udtStyle.BYoke
                End If
                udtCount.FNeck = True
                sFileName = "YokeChestStraight.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 1)
                sFileName = "YokeChestCurved.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 2)
                sFileName = "YokeChestVee.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 3)

            ' Items 3 and 4 are disabled here, so a stored YokeStyle of 3 is moved to 1 before the
            ' final check.
            Case 2
                SetGalleryItemEnabled(GalleryGrp, 1, True)
                SetGalleryItemEnabled(GalleryGrp, 2, True)
                SetGalleryItemEnabled(GalleryGrp, 3, False)
                SetGalleryItemEnabled(GalleryGrp, 4, False)
                If udtStyle.YokeStyle = 3 Then
                    udtStyle.YokeStyle = 1
                    udtStyleText.YokeStyle = "Straight"
                End If
                If udtStyle.FYoke Then
                    udtCount.FNeck = False
                    udtCount.FDarts = Not udtStyle.FYoke
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                End If
                If udtStyle.BYoke Then
                    udtCount.BNeck = False
                    udtCount.BDarts = Not udtStyle.BYoke
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                End If
                udtCount.NumFTorsoDarts = True
                udtCount.NumBTorsoDarts = True
                ' Each image call passes its own slot number, so the reversed order still fills
                ' slots 3, 2 and 1 independently.
                sFileName = "YokeShoulderVee.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 3)
                sFileName = "YokeShoulderCurved.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 2)
                sFileName = "YokeChestStraight.png"
                VELSANIAChangeGroupImages(GalleryGrp, sFileName, 1)
        End Select

        ' Both necklines are reset to 1 ("Jewel") on every call, whichever seam branch ran.
        udtStyle.FNeckline = 1
        udtStyleText.FNeckline = "Jewel"
        udtStyle.BNeckline = 1
        udtStyleText.BNeckline = "Jewel"

        ' Checks the YokeStyle item in the second options group, after any rewrite of YokeStyle
        ' above.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.YokeStyle)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub
    Friend Sub VELSANIASetUpperPleatOptionsVisible()

        ' This local shadows the module field with the same False value, so every call below
        ' hides.
        Dim bVisible As Boolean = False

        ' Any exception skips the remaining blocks and is reported through GeneralError with this
        ' method's name. This routine only hides items and checks no selection.
        Try
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyle.UClosure
                Case 1, 2, 3, 7, 8, 14
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                Case 0, 5
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select

            ' Alongside hiding an item, the related stored flag is cleared: BKickPleat for
            ' BClosure 0, and CbBoxPleat for BClosure 1 to 4.
            Select Case udtStyle.BClosure
                Case 0
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    udtStyle.BKickPleat = False
                Case 1, 2, 3, 4
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    udtStyle.CbBoxPleat = False
            End Select

            ' Necklines in the first list hide item 1; those in the second list hide items 1 and
            ' 4.
            Select Case udtStyle.FNeckline
                Case 7, 9, 10, 11, 12, 15, 18, 34
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                Case 8, 13, 14, 20, 29, 30
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Case 16
                Case 17
                Case 19
                Case 21
                Case 22
                Case 23
                Case 24
                Case 25
                Case 26
                Case 27
                Case 28
            End Select

            Select Case udtStyle.BNeckline
                Case 7, 14
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Case 8, 9
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            End Select

            Select Case udtStyle.CollarStyle
                Case 11, 33
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select

            ' The garment type hides items 4 and 5 for types 2 and 5, but only item 4 for type 4.
            Select Case giGarmentType
                Case 2, 5
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Case 4
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select

            Select Case udtStyle.HemlineSweep
                Case 2, 3
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select

            ' Every style not in this list loses item 3. For example, "Deco" is not listed here,
            ' so item 3 is hidden. "Deco" also appears in the lists below that hide items 1 and 4,
            ' so it ends with items 1, 3 and 4 hidden.
            Select Case udtStyleText.UStyle

                Case "Classic", "Tee Shirt", "Sleeveless", "Tank", "Jumper", "Dolman", "Raglan", "Kimono", "Sundress", "Halter", "Twist", "Peasant", "Scarf Wrap"
                    'Do Nothing

                Case Else
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select

            Select Case udtStyleText.UStyle

                Case "Ribbing Inset", "Sweatshirt", "Layered Cape", "Deco Cape", "Pleated Shrug", "Petal Capelet",
                    "Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Pinafore", "Bolero Vest",
                    "Wrap", "Waistband", "Jeans", "Bolero", "Shrug", "Bib Top"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)

            End Select

            Select Case udtStyleText.UStyle

                Case "Twist", "Sweatshirt", "Layered Cape", "Deco Cape", "Pleated Shrug", "Petal Capelet",
                    "Cloak", "Crossover Wrap", "Tie Front", "Pinafore Vest", "Pinafore", "Bolero Vest",
                    "Wrap", "Waistband", "Jeans", "Bolero", "Shrug", "Bib Top", "Scarf Wrap",
                    "Dress Shirt", "Deco", "Puzzle", "Ribbing Inset", "Ballerina"

                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)

            End Select

            Select Case udtStyleText.UStyle

                Case "Scarf Wrap", "Puzzle", "Pinafore", "Pinafore Vest", "Deco", "Ribbing Inset", "Ballerina", "Capelet", "Box",
                     "Sweatshirt", "Cropped", "Shrug", "Hoodie", "Hooded Wrap", "Kimono Robe", "Motorcyle", "Layered Cape",
                     "Poncho", "Petal Capelet", "Cloak", "Deco Cape", "Pleated Shrug", "Crossover Wrap"

                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)

            End Select

            Select Case udtStyleText.UStyle
                Case "Capelet", "Box", "Pinafore", "Pinafore Vest", "Sweatshirt", "Layered Cape", "Cropped", "Belted",
                     "Peplum", "Tail Coat", "Petal Capelet", "Deco Cape", "Pleated Shrug", "Crossover Wrap"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            End Select

        Catch ex As Exception

            ' Takes the running method's name so the error report identifies this routine.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    Friend Sub VELSANIASetDressSkirtPleatOptionsVisible()

        Dim bVisible As Boolean = False

        ' Errors go to GeneralError as in the upper pleat routine. Like that routine, this one
        ' only hides items and leaves the selection alone.
        Try
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyle.LClosure
                Case 0, 5
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Case 3
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            End Select

            ' Only BClosure 0 to 2 are handled here; other values hide neither item 2 nor item 5.
            Select Case udtStyle.BClosure
                Case 0
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Case 1, 2
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            End Select

            ' The two LStyle lists share no value. For example, LStyle 4 hides only item 3, while
            ' LStyle 7 hides items 3, 4 and 5.
            Select Case udtStyle.LStyle
                Case 4, 9, 10, 14, 18, 19
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select

            Select Case udtStyle.LStyle
                Case 3, 7, 8, 11, 12, 13, 15, 16, 17
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Item 1 of this group is also disabled by VELSANIASetPeplumStylesEnabled when PeplumStyle is 9.
    ''' Calling this with True afterwards enables it again, so the order of the two calls matters.
    ''' </summary>
    Friend Sub VELSANIASetWaistPleatsEnabled(bEnabled As Boolean)

        ' Sets items 0 and 1 of the second options group. VELSANIASetYokeStylesEnabled also writes
        ' item 1 of this group for seams 1, 2, 3 and 5, so whichever routine runs last decides its
        ' state.
        GalleryGrp = galleryOptions2.Gallery.Groups(0)
        SetGalleryItemEnabled(GalleryGrp, 0, bEnabled)
        SetGalleryItemEnabled(GalleryGrp, 1, bEnabled)

    End Sub

End Module
