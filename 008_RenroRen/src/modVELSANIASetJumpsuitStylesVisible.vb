' Hides jumpsuit gallery options that do not fit the current upper style, length or yoke, and then
' re-checks the gallery item that matches the stored choice. The entry sub calls
' VELSANIASetGarmentArmType and then uses gsCurrentNav to pick one section, which is either a sub
' here or a short inline branch. Each section takes the first group of galleryStyle and passes
' bVisible to SetGalleryItemVisible for a list of item indexes. Some sections also rewrite
' udtStyle and udtStyleText to a default, then check the item that GetGalleryItemIndex finds for
' the stored value. All subs share the three module fields: GalleryGrp and iIndex are overwritten
' on every call, and bVisible is only read.
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraEditors

Module modVELSANIASetJumpsuitStylesVisible

    ''' <summary>
    ''' A module-level Dim is private to this module, and nothing here assigns it. So every
    ''' SetGalleryItemVisible call that uses it passes False.
    ''' </summary>
    Dim bVisible As Boolean = False
    ''' <summary>
    ''' Scratch slot for the gallery index found by GetGalleryItemIndex. Each sub overwrites it just
    ''' before checking an item, so no value carries from one call to the next.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' The initial New group is never used: every path replaces it with
    ''' galleryStyle.Gallery.Groups(0) before touching items.
    ''' </summary>
    Dim GalleryGrp As New GalleryItemGroup

    ''' <summary>
    ''' Entry point for the jumpsuit style page. It routes on gsCurrentNav, and each branch changes
    ''' only the gallery that section shows.
    ''' </summary>
    Friend Sub VELSANIASetJumpsuitStylesVisible()

        Try

            ' Runs first on every pass, before any branch, even when gsCurrentNav matches no case.
            VELSANIASetGarmentArmType()

            ' Matching is exact string comparison. A value not listed here does nothing beyond the
            ' arm type call above.
            Select Case gsCurrentNav
                Case "Front Darts"
                    VELSANIASetJumpsuitFrontDartsVisible()
                Case "Back Darts"
                    VELSANIASetJumpsuitBackDartsVisible()
                Case "Front Neckline"
                    VELSANIASetJumpsuitFrontNecklinesVisible()
                Case "Back Neckline"
                    VELSANIASetJumpsuitBackNecklinesVisible()
                Case "Front Closure"
                    VELSANIASetJumpsuitFrontClosuresVisible()
                Case "Back Closure"
                    VELSANIASetJumpsuitBackClosuresVisible()
                Case "SleeveStyle"
                    VELSANIASetSleeveStylesVisible()
                Case "CollarStyle"
                    VELSANIASetCollarStylesVisible()
                Case "Jumpsuit Pant Style"
                    ' The pant style branch only hides items. ULength 3 hides items 2 and 4,
                    ' ULength 1 hides item 3, and any other length hides none. No item is
                    ' re-checked here.
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    Select Case udtStyle.ULength
                        Case 3
                            ' Jumpsuit-Multiplicity
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        Case 1
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select

                Case "IntegratedPocket"
                    ' The pocket branch hides nothing and only checks the item that
                    ' GetGalleryItemIndex returns for udtStyle.LPocket.
                    GalleryGrp = galleryStyle.Gallery.Groups(0)

                    ' Figure which setting for LPocket
                    ' and select appropriate button
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
                    GalleryGrp.Items(iIndex).Checked = True
            End Select

        Catch ex As Exception
            ' Any exception raised in this sub, including one thrown from a called section sub
            ' that does not catch it itself, is reported under this method's name, and the sub
            ' returns.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Filters front dart choices by upper style. Then it checks the item for udtStyle.FDarts,
    ''' after Dolman or Kimono may have reset it.
    ''' </summary>
    Friend Sub VELSANIASetJumpsuitFrontDartsVisible()

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            ' Upper styles not listed here hide no dart items, and FDarts is kept as stored.
            Select Case udtStyleText.UStyle
                Case "Tee Shirt"    ' Jumpsuits don't have this style

                    ' Jumpsuits have these darts 
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)    ' Curve into Shoulder from Front Yoke

                Case "Sundress"     ' Jumpsuits have these dart sets
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Curve Out into Bust Shaping
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)   ' Curve into Shoulder from Front Yoke
                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)    ' No Darts
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Curve Out into Bust Shaping

                Case "Dolman", "Kimono"

                    ' Jumpsuit-Multiplicity
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Curve into Shoulder Front Yoke
                    ' Dolman and Kimono force FDarts to 0 whatever it held. For example, a stored
                    ' 9 becomes 0, and the check below then lands on the item for 0 rather than 9.
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"

                Case "Raglan"

                    ' Jumpsuit-Multiplicity
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Curve Out into Bust Shaping
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Curve into Shoulder Front Yoke
            End Select

            ' Figure which setting for iFDarts
            ' and select appropriate button
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FDarts)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Filters back dart choices by upper style, resets BDarts for some styles, and checks the
    ''' matching item.
    ''' </summary>
    Friend Sub VELSANIASetJumpsuitBackDartsVisible()

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyleText.UStyle

                Case "Tee Shirt"    ' Jumpsuits don't have this style

                    ' Only the text is changed for Tee Shirt. Numeric BDarts keeps its old value,
                    ' so the item checked below still follows that number.
                    udtStyleText.BDarts = "No Darts"

                ' An explicit empty case, so Sleeveless hides nothing and keeps BDarts as stored.
                Case "Sleeveless"   ' Jumpsuits have no sleeves

                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)    ' Smaller Neck-1 Dart (no notch)
                    ' Item 5 is hidden only when both hold, giGarmentType 5 and ULength 3. With
                    ' ULength 1, for example, Halter hides only item 6.
                    If giGarmentType = 5 And udtStyle.ULength = 3 Then
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)    ' Two Back Waist-1 Dart, Floating Small Angles
                    End If
                    ' Halter and Dolman/Kimono reset both the number and the text, so the check
                    ' below always targets the item for 0 in these cases.
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Dolman", "Kimono"

                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
            End Select

            ' Figure which setting for iBDarts
            ' and select appropriate button
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BDarts)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Filters front neckline choices by upper style and front darts, may reset FNeckline to Jewel,
    ''' and checks the stored item. It then adjusts yoke-based items and two udtCount flags.
    ''' </summary>
    Friend Sub VELSANIASetJumpsuitFrontNecklinesVisible()

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            ' Jumpsuit-Multiplicity
            SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Curve Out into Bust Shaping
            SetGalleryItemVisible(GalleryGrp, 20, bVisible)  ' Princess

            Select Case udtStyleText.UStyle

                ' Jumpsuit-Multiplicity
                Case "Classic", "Sleeveless"
                    ' Only FDarts 8 narrows the list for Classic and Sleeveless. Any other dart
                    ' value leaves all necklines shown.
                    Select Case udtStyle.FDarts
                        Case 8
                            ' Curve into Neck
                            SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 34, bVisible)  ' Heart Boat
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)   ' v-Heart
                            SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ' U
                            SetGalleryItemVisible(GalleryGrp, 12, bVisible)  ' V
                            SetGalleryItemVisible(GalleryGrp, 13, bVisible)  ' V-V
                            SetGalleryItemVisible(GalleryGrp, 14, bVisible)  ' Low Jewel
                            SetGalleryItemVisible(GalleryGrp, 27, bVisible)  ' iBoat
                            SetGalleryItemVisible(GalleryGrp, 26, bVisible)  ' Pilgrum
                            SetGalleryItemVisible(GalleryGrp, 29, bVisible)  ' Sweetheart
                            SetGalleryItemVisible(GalleryGrp, 35, bVisible)     ' DeepV Cornered
                            ' Change to Jewel if configuration doesn't work
                            Select Case udtStyle.FNeckline
                                ' The reset list covers more values than the items hidden just
                                ' above, for example 7, 15, 20, 24 and 25. A stored 28 becomes 1
                                ' "Jewel", while a stored 1 or 2 is kept.
                                Case 7, 8, 9, 10, 11, 12, 13, 14, 15, 18, 20, 24, 25, 26, 27, 28, 29, 30, 33, 34, 35
                                    udtStyle.FNeckline = 1
                                    udtStyleText.FNeckline = "Jewel"
                            End Select
                        Case Else
                            ' Snug Neck
                    End Select

                Case "Halter"
                    ' Halter, the leotard styles and Raglan only hide items. None of them resets
                    ' FNeckline, so a stored value whose item was just hidden is still the one
                    ' checked below.
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) ' Low Jewel

                Case "Leotard", "Bodysuit"
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ' U
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)  ' V
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)  ' V-V
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  ' Low Jewel
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  ' iBoat
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)  ' Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)   ' UHeart

                Case "Skirted Leotard"
                    ' Jumpsuit-Multiplicity
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)  ' Dartless
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)   ' v-Heart
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ' U
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)  ' V
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)  ' V-V
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  ' Low Jewel
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) ' Not Jewel
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  ' iBoat
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  ' Pilgrum
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  ' Heart Boat
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)  ' DeepV Cornered
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)  ' Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)   ' UHeart

                Case "Raglan"
                    ' Jumpsuit-Multiplicity
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)  ' Dartless
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   ' Bateau
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)         ' Horizontal Raglan
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ' U
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)  ' V
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)  ' V-V
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  ' Low Jewel
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) ' Not Jewel
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  ' iBoat
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  ' Pilgrum
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  ' Heart Boat
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)  ' DeepV Cornered

            End Select

            ' Figure which setting for iFNeckline
            ' and select appropriate button
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FNeckline)
            GalleryGrp.Items(iIndex).Checked = True

            Select Case udtStyle.FNeckline
                ' These necklines clear udtCount.BNeck. Nothing in this sub sets it back to True.
                Case 8, 22, 23, 33, 34, 35
                    udtCount.BNeck = False

            End Select

            ' A back yoke clears BNeck whatever the neckline is.
            If udtStyle.BYoke Then
                udtCount.BNeck = False
            End If

            If udtStyle.FYoke Then
                ' YokeSeam 2 and 3 hide the same list except item 6, which only seam 2 hides.
                ' Other seams hide nothing extra. This block runs after the checked item is chosen
                ' and changes no stored value.
                Select Case udtStyle.YokeSeam
                    Case 2
                        ' Garment does not actually have support for Scallop Yoke styles on front and back(always)
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)   'OpenBoat
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'HeartBoat
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' U
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible) ' V
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible) ' V-V
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible) ' Low Jewel
                        SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Pilgrum
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'iBoat
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'Sweetheart
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible) ' DeepV Cornered

                    Case 3
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)   'OpenBoat
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'HeartBoat
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' U
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible) ' V
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible) ' V-V
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible) ' Low Jewel
                        SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Pilgrum
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'iBoat
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'Sweetheart
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible) ' DeepV Cornered
                End Select
            End If

            Select Case udtStyle.FNeckline
                ' This clears the flag in udtCount. It does not touch udtStyle.UClosure, which the
                ' front closure sub reads.
                Case 11, 12, 13, 14, 29, 30
                    udtCount.UClosure = False
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides a few back neckline items for some styles, then always forces the back neckline to
    ''' Jewel and checks it.
    ''' </summary>
    Friend Sub VELSANIASetJumpsuitBackNecklinesVisible()

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyleText.UStyle
                Case "Bodysuit", "Leotard", "Skirted Leotard"
                    ' The three leotard styles hide items 14 and 7. Raglan adds item 5. Every
                    ' other style hides nothing here.
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) ' Low Jewel
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)   'OpenBoat
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Bateau
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) ' Low Jewel
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)   'OpenBoat
            End Select

            ' Jumpsuit-Multiplicity
            udtStyle.BNeckline = 1
            ' Set for every style, so whatever BNeckline held before, the item checked below is
            ' always the one for 1.
            udtStyleText.BNeckline = "Jewel"

            ' Figure which setting for iBNeckline
            ' and select appropriate button
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BNeckline)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides front closure items by upper style and then by front neckline. Both filters add to
    ''' each other, and neither resets UClosure.
    ''' </summary>
    Friend Sub VELSANIASetJumpsuitFrontClosuresVisible()
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try

            ' Jumpsuit-Multiplicity
            SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Slit to Neck (Open)
            ' Items 5 and 15 are hidden for every style.
            SetGalleryItemVisible(GalleryGrp, 15, bVisible) ' U-Neck Dart

            Select Case udtStyleText.UStyle

                Case "Leotard", "Skirted Leotard"

                    ' Leotard/Skirted Leotard and Bodysuit hide the same four items, 1, 2, 8 and
                    ' 7.
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)

                Case "Overalls", "Sundress", "Tie Top", "Bib Top"

                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)

                Case "Bodysuit"

                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)

            End Select

            ' Jumpsuit-Multiplicity
            Select Case udtStyle.FNeckline
                Case 4, 6, 7, 8, 13, 14, 15
                Case 9, 10, 18
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case 11, 12
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case 34
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case 3, 5, 16, 17, 19, 26, 27, 28
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            End Select


            ' Figure which setting for iFClosure
            ' and select appropriate button
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UClosure)
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides back closure items, resets BClosure 2 to 4 to No Closure, and checks the matching
    ''' item.
    ''' </summary>
    Friend Sub VELSANIASetJumpsuitBackClosuresVisible()

        Try
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' Items 4 and 2 are hidden for every upper style.
            SetGalleryItemVisible(GalleryGrp, 4, bVisible) ''With Dart infront of Slit
            SetGalleryItemVisible(GalleryGrp, 2, bVisible)    ' Zipper Slit

            Select Case udtStyleText.UStyle

                Case "Leotard", "Skirted Leotard", "Bodysuit"
                    ' Item 3 is hidden only for the three leotard styles. The Case Else below
                    ' leaves it shown for all others.
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)    ' closedButtons

                Case Else

            End Select

            Select Case udtStyle.BClosure

                ' The reset applies to every style, so a stored 3 becomes 0 even where item 3
                ' stays visible. The check then always targets a value outside 2 to 4.
                Case 2, 3, 4
                    ' Jumpsuit-Multiplicity
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
            End Select

            ' Figure which setting for iBClosure
            ' and select appropriate button
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BClosure)
            GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides two leg styles for Skirted Leotard and checks the stored leg style. It passes a
    ''' literal False rather than bVisible, and gsCurrentNav in this module never routes here.
    ''' </summary>
    Friend Sub VELSANIASetLeotardLegStylesVisible()

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)
            Select Case udtStyleText.UStyle

                Case "Skirted Leotard"

                    SetGalleryItemVisible(GalleryGrp, 5, False)    ' Club Cut (LeotardLegStyle)
                    SetGalleryItemVisible(GalleryGrp, 6, False)    ' Two Point Crosstie (LeotardLegStyle)

                    ' Only value 5 is moved, so a stored 5 becomes 1 "Hip Cut". Any other value,
                    ' including 6, is kept as stored.
                    If udtStyle.LeotardLegStyle = 5 Then
                        udtStyle.LeotardLegStyle = 1
                        udtStyleText.LeotardLegStyle = "Hip Cut"
                    End If

            End Select

            ' Figure which setting for LeotardLegStyle
            ' and select appropriate button
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LeotardLegStyle)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            ' Any failure from the group lookup onward, including an index outside Items, is
            ' reported under this method's name.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

End Module
