' Narrows the style options a ribbon gallery offers for a jumpsuit design, based on the navigation
' step held in gsCurrentNav and the choices already stored in udtStyle and udtStyleText.
' VELROVEXSetJumpsuitStylesVisible is the entry point: it first calls VELROVEXSetGarmentArmType,
' then either adjusts a gallery group inline or hands off to one of the per-step methods below, or
' to the sleeve and collar methods. Each step takes group 0 of the relevant gallery into the
' module-level GalleryGrp and passes False to SetGalleryItemVisible for the item indices that
' clash with earlier choices. It then resets any stored choice the step no longer allows, and
' finally checks the item that GetGalleryItemIndex finds for the stored code. Later steps read
' values that earlier ones stored or reset: front darts feed the back darts and front necklines,
' and the front neckline feeds the front closures. Errors go to GeneralError with the failing
' method's name and are not rethrown.
Imports DevExpress.XtraBars.Ribbon

Module modVELROVEXSetJumpsuitStylesVisible

    ''' <summary>
    ''' Visibility value handed to every SetGalleryItemVisible call in this module. It starts as
    ''' False and nothing here assigns it, so each listed index receives False; changing it would
    ''' flip every call in the module at once.
    ''' </summary>
    Dim bVisible As Boolean = False
    ''' <summary>
    ''' Scratch result of GetGalleryItemIndex. It is overwritten just before each use to pick the
    ''' item to check, so no earlier value is ever read.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' Group currently being edited, shared by all methods here. The New instance is not used by
    ''' any shown path, because each path assigns group 0 of a live gallery before touching it.
    ''' After a nested call returns, this still points at whatever group that call last assigned.
    ''' </summary>
    Dim GalleryGrp As New GalleryItemGroup

    ''' <summary>
    ''' Entry point for one navigation step. Small cases do their work inline; the rest delegate to
    ''' the methods below. Those methods report their own failures under their own names, except for
    ''' the group lookups some of them make before their Try, which surface in this method's Catch.
    ''' </summary>
    Friend Sub VELROVEXSetJumpsuitStylesVisible()
        Try
            ' Runs on every call before the navigation value is examined, so it also runs for
            ' steps that match no Case below.
            VELROVEXSetGarmentArmType()

            ' Matching is on exact strings. A value with no Case here falls through the Select
            ' without touching any gallery or stored choice.
            Select Case gsCurrentNav
                Case "Front Darts"
                    VELROVEXSetJumpsuitFrontDartsVisible()
                Case "Back Darts"
                    VELROVEXSetJumpsuitBackDartsVisible()
                Case "Number Front Torso Darts"
                    ' Both torso-dart counts use the same rule on galleryOptions1: for ULength 2
                    ' or 3, items 3 and 4 get False. Other lengths leave the group as it is, and
                    ' nothing is checked on this step.
                    GalleryGrp = galleryOptions1.Gallery.Groups(0)
                    Select Case udtStyle.ULength
                        Case 2, 3
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End Select
                Case "Number Back Torso Darts"
                    ' Same rule and same group as the front count above.
                    GalleryGrp = galleryOptions1.Gallery.Groups(0)
                    Select Case udtStyle.ULength
                        Case 2, 3
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End Select
                Case "Front Neckline"
                    VELROVEXSetJumpsuitFrontNecklinesVisible()
                Case "Back Neckline"
                    VELROVEXSetJumpsuitBackNecklinesVisible()
                Case "Front Closure"
                    VELROVEXSetJumpsuitFrontClosuresVisible()
                Case "Back Closure"
                    VELROVEXSetJumpsuitBackClosuresVisible()
                Case "SleeveStyle"
                    VELROVEXSetSleeveStylesVisible()
                Case "CollarStyle"
                    VELROVEXSetCollarStylesVisible()
                Case "Front Waist Style"
                    ' For a Strapless upper style, item 2 is passed False in group 0 of both
                    ' galleryOptions1 and galleryOptions2. Any other style leaves both groups
                    ' unchanged, and no item is checked here.
                    GalleryGrp = galleryOptions1.Gallery.Groups(0)
                    Select Case udtStyleText.UStyle
                        Case "Strapless"
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    End Select
                    GalleryGrp = galleryOptions2.Gallery.Groups(0)
                    Select Case udtStyleText.UStyle
                        Case "Strapless"
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    End Select
                Case "Jumpsuit Pant Style"
                    ' Pant style items depend on ULength: 1 or 2 drops item 3, 3 drops items 2 and
                    ' 4, and 0 or any other value changes nothing.
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    Select Case udtStyle.ULength
                        Case 1, 2
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        Case 3
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    End Select

                Case "Jumpsuit Pant Leg Style"
                    ' No gallery work here, only hemline state. Leg styles 3 and 5 clear
                    ' udtCount.PantsHemline and reset the stored hemline to code 0 with text None.
                    ' Any other leg style sets the flag back to True but leaves the stored hemline
                    ' as it was.
                    Select Case udtStyle.PantLegStyle
                        Case 3, 5
                            udtCount.PantsHemline = False
                            udtStyle.PantsHemline = 0
                            udtStyleText.PantsHemline = "None"
                        Case Else
                            udtCount.PantsHemline = True
                    End Select
                Case "Hemline"
                    ' Three passes run in order, and each later pass sees what the earlier ones
                    ' changed. A hemline of 1 clears udtCount.PantLenOption and forces the pant
                    ' length to 5 with text Pant. Any other hemline sets that flag True and keeps
                    ' the stored length.
                    Select Case udtStyle.PantsHemline
                        Case 1
                            udtCount.PantLenOption = False
                            udtStyle.PantLenOption = 5
                            udtStyleText.PantLenOption = "Pant"
                        Case Else
                            udtCount.PantLenOption = True
                    End Select

                    Select Case udtStyle.PantLenOption
                        ' Lengths 1 to 4 pass False for item 1 in the style group, then check the
                        ' item found for the stored hemline. Lengths outside 1 to 4, including the
                        ' 5 forced above, skip this block. For example, hemline 0 with length 3
                        ' drops item 1 and checks the item for code 0.
                        Case 1 To 4
                            GalleryGrp = galleryStyle.Gallery.Groups(0)
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)

                            Select Case udtStyle.PantsHemline
                                Case 1
                                    udtStyle.PantsHemline = 0
                                    udtStyleText.PantsHemline = "None"
                            End Select

                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantsHemline)
                            GalleryGrp.Items(iIndex).Checked = True
                    End Select

                    Select Case udtStyleText.LStyle
                        ' Culottes pass False for items 1, 2, 4, 5, 9, 10 and 11 whatever the
                        ' length. Example: hemline 1 with Culottes first forces length 5 above and
                        ' skips the length block. The hemline is then reset here to 0, None, and
                        ' the item for code 0 is checked.
                        Case "Culottes"
                            GalleryGrp = galleryStyle.Gallery.Groups(0)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)

                            Select Case udtStyle.PantsHemline
                                Case 1
                                    udtStyle.PantsHemline = 0
                                    udtStyleText.PantsHemline = "None"
                            End Select

                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantsHemline)
                            GalleryGrp.Items(iIndex).Checked = True
                    End Select

                Case "IntegratedPocket"
                    ' The pocket step drops nothing; it only re-checks the item that
                    ' GetGalleryItemIndex maps from the stored LPocket code.
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
                    GalleryGrp.Items(iIndex).Checked = True
            End Select

        Catch ex As Exception
            ' Errors are reported, not rethrown, so the caller carries on after a failed step.
            ' GetCurrentMethod.Name yields the enclosing method's own name, which GeneralError
            ' receives along with the exception; each method below closes with the same pattern.
            Dim msg As String
            msg = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(msg, ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Front dart choices for the current upper style. Items 10 and 16 are always passed False,
    ''' then a per-style list, then a per-length list. The lists add up, so an item named in either
    ''' is passed False. Only the Dolman and Kimono case resets the stored FDarts before the check
    ''' at the end.
    ''' </summary>
    Friend Sub VELROVEXSetJumpsuitFrontDartsVisible()
        ' Assigned before the Try, so a failure here is not caught by this method's handler. When
        ' called from VELROVEXSetJumpsuitStylesVisible, the caller's Catch reports it instead.
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try
            SetGalleryItemVisible(GalleryGrp, 10, bVisible)
            SetGalleryItemVisible(GalleryGrp, 16, bVisible)

            Select Case udtStyleText.UStyle
                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                Case "Yoked"
                    ' Yoked drops items only when FYoke is True and YokeSeam is 1. A Yoked style
                    ' with any other seam, or without a front yoke, keeps every item apart from
                    ' 10, 16 and any length-based ones.
                    Select Case udtStyle.FYoke
                        Case True
                            Select Case udtStyle.YokeSeam
                                Case 1
                                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                            End Select
                    End Select
                Case "Sundress"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                Case "Dolman", "Kimono"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)

                    ' Resetting to 0 with text No Darts before the check below means the item
                    ' checked is the one for code 0, not the earlier stored choice.
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Case "Off Shoulder"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
            End Select

            ' Worked case: a Sundress with ULength 2 gets items 10 and 16 first. Its style then
            ' adds 0, 4, 5, 6, 7, 8, 9, 12 and 13, and its length adds 0, 2, 3, 13 and, for
            ' Sundress only, 11. Indices named twice are simply passed False again. ULength 1 adds
            ' nothing here.
            Select Case udtStyle.ULength
                Case 0
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                Case 2, 3
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)

                    Select Case udtStyleText.UStyle
                        Case "Sundress"
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    End Select
            End Select

            ' Checks the item for the stored FDarts after all the visibility calls. An index
            ' outside the Items collection raises an exception, which the Catch below reports.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FDarts)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim msg As String
            msg = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(msg, ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Back dart choices, driven by the upper style, the garment type, the stored front darts and
    ''' the length. Most style cases also reset BDarts to 0, No Darts. The Yoked case with seam 1,
    ''' and the FDarts and length rules, drop items without touching the stored value.
    ''' </summary>
    Friend Sub VELROVEXSetJumpsuitBackDartsVisible()
        ' Taken outside the Try, as in the front darts method, so a failure here reaches the
        ' caller rather than this method's Catch.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyleText.UStyle
                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Sleeveless"
                    ' For Sleeveless, item 8 is dropped early only when giGarmentType is 5 and
                    ' ULength is 0 or 3. The length rule further down also drops 8 for lengths 0,
                    ' 2 and 3, whatever the garment type.
                    Select Case giGarmentType
                        Case 5
                            Select Case udtStyle.ULength
                                Case 0, 3
                                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                            End Select
                    End Select
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Yoked"
                    ' Seam 4 drops items 1 to 9 and resets BDarts. Seam 1 drops the same set
                    ' without items 1 and 5, and keeps the stored value. Other seams change
                    ' nothing.
                    Select Case udtStyle.YokeSeam
                        Case 4
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                        Case 1
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    End Select
                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)


                    ' Visual Basic's And evaluates both comparisons here. Item 5 is dropped only
                    ' when the garment type is 5 and the length is 3 together.
                    If giGarmentType = 5 And udtStyle.ULength = 3 Then
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    End If
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Off Shoulder"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Dolman", "Kimono"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
            End Select

            ' Ties the back to the front: a stored front dart code of 11, set on the front darts
            ' step, drops items 5 to 8 here whatever the upper style.
            Select Case udtStyle.FDarts
                Case 11
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            End Select

            Select Case udtStyle.ULength
                Case 0, 2, 3
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            End Select

            ' Checked last, after any reset above, so for the styles that reset BDarts this
            ' selects the item for code 0.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BDarts)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim msg As String
            msg = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(msg, ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Front neckline choices. Items 8, 20 and 21 are always dropped, then a per-style list is
    ''' applied; only the Classic and Sleeveless path can reset the stored neckline. After the
    ''' check, two udtCount flags are cleared based on the final neckline and the back yoke. They
    ''' are only ever cleared here, never set True.
    ''' </summary>
    Friend Sub VELROVEXSetJumpsuitFrontNecklinesVisible()
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try
            SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            SetGalleryItemVisible(GalleryGrp, 20, bVisible)
            SetGalleryItemVisible(GalleryGrp, 21, bVisible)

            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless"
                    ' Classic and Sleeveless lose their long list only when the stored front darts
                    ' are 4, 6, 7 or 8, so this depends on the FDarts value left by the front
                    ' darts step.
                    Select Case udtStyle.FDarts
                        Case 4, 6, 7, 8
                            SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 35, bVisible)

                            ' Any neckline code in this list is replaced by code 1, Jewel, before
                            ' the check below. Example: FDarts 6 with FNeckline 12 becomes 1,
                            ' while FNeckline 3 stays because it is not in the list.
                            Select Case udtStyle.FNeckline
                                Case 7, 8, 9, 10, 11, 12, 13, 14, 15, 18, 20, 21, 24, 25, 26, 27, 28, 29, 30, 33, 34, 35
                                    udtStyle.FNeckline = 1
                                    udtStyleText.FNeckline = "Jewel"
                            End Select
                    End Select
                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                Case "Yoked"
                    Select Case udtStyle.FYoke
                        Case True
                            ' The seam 3 list is the seam 2 list without item 6. Any other seam,
                            ' or FYoke False, drops nothing beyond items 8, 20 and 21.
                            Select Case udtStyle.YokeSeam
                                Case 2
                                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)

                                Case 3
                                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                            End Select
                    End Select
                Case "Coveralls"
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                Case "Straight Arm"
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                Case "Dolman", "Kimono", "Jumper"
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                Case "Off Shoulder"
                    ' Together with the three fixed items, Off Shoulder leaves only indices 0, 2,
                    ' 3, 31 and 32, of 0 to 35, untouched by this method.
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
            End Select

            ' The flags below are derived from the neckline as it stands after any Jewel reset
            ' above.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FNeckline)
            GalleryGrp.Items(iIndex).Checked = True

            ' Necklines 8, 22, 23 and 33 to 35 clear udtCount.BNeck. With neckline 12 and no back
            ' yoke the flag keeps whatever value it already had.
            Select Case udtStyle.FNeckline
                Case 8, 22, 23, 33 To 35
                    udtCount.BNeck = False
            End Select

            ' A back yoke clears the same flag regardless of the neckline.
            If udtStyle.BYoke Then
                udtCount.BNeck = False
            End If

            ' Necklines 11 to 14, 29 and 30 clear udtCount.UClosure. The front closures method
            ' below works from the stored UClosure code, not from this flag.
            Select Case udtStyle.FNeckline
                Case 11 To 14, 29, 30
                    udtCount.UClosure = False
            End Select

        Catch ex As Exception
            Dim msg As String
            msg = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(msg, ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Back neckline: only Off Shoulder drops items, namely 1, 5, 6, 7 and 14. Every style then
    ''' checks the item for the stored BNeckline, which is never reset here.
    ''' </summary>
    Friend Sub VELROVEXSetJumpsuitBackNecklinesVisible()
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try

            Select Case udtStyleText.UStyle
                Case "Off Shoulder"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            End Select

            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BNeckline)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim msg As String
            msg = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(msg, ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Front closure choices. Items 0 and 5 are always dropped, then items by upper style, then
    ''' items by the stored front neckline. The lists add up, and UClosure itself is never reset, so
    ''' the check uses the stored code unchanged.
    ''' </summary>
    Friend Sub VELROVEXSetJumpsuitFrontClosuresVisible()
        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try
            SetGalleryItemVisible(GalleryGrp, 0, bVisible)
            SetGalleryItemVisible(GalleryGrp, 5, bVisible)

            Select Case udtStyleText.UStyle
                Case "Yoked"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case "Sundress"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case "Overalls"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            End Select

            Select Case udtStyle.FNeckline
                ' The neckline decides the rest: codes 3, 5, 7, 11, 12, 15 to 17, 19 to 21 and 26
                ' to 28 drop items 7 and 8. Codes 9, 10, 18 and 34 also drop 2, and codes 24 and
                ' 25 drop 1, 2, 7 and 8. Example: neckline 24 with Overalls drops 0, 5, 7, 8, 1
                ' and 2.
                Case 3, 5, 7, 15, 16, 17, 19, 20, 21, 26, 27, 28
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case 34
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case 9, 10, 18
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case 11, 12
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case 24, 25
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            End Select

            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UClosure)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim msg As String
            msg = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(msg, ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Back closure choices. Unlike the other step methods, the group lookup sits inside the Try,
    ''' so its failure is reported under this method's name.
    ''' </summary>
    Friend Sub VELROVEXSetJumpsuitBackClosuresVisible()
        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyleText.UStyle
                ' These six upper styles drop items 2 and 4.
                Case "Sundress", "Halter", "Strapless", "Strapped", "Off Shoulder", "Tie Top"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End Select

            ' Any back neckline other than code 1 drops the same two items; a back yoke then drops
            ' item 4 on its own.
            If udtStyle.BNeckline <> 1 Then
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
            End If

            If udtStyle.BYoke Then
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            End If

            ' Codes 2 and 4 are reset to 0, No Closure, whatever the style, neckline or yoke.
            ' Example: a Classic style with back neckline 1, no back yoke and BClosure 2 passes
            ' False for no item, yet the stored closure still becomes 0 before the check.
            If udtStyle.BClosure = 2 Or udtStyle.BClosure = 4 Then
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            End If

            ' Because of the reset above, the code passed here is never 2 or 4.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BClosure)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim msg As String
            msg = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(msg, ex)

        Finally

        End Try
    End Sub
End Module
