''' <summary>
''' Adjusts the first group of the style gallery (galleryStyle.Gallery.Groups(0)) to suit the option
''' picked in gsCurrentNav, the garment type and the style values already chosen. When a stored
''' choice in udtStyle belongs to an item these routines pass to SetGalleryItemVisible, they move
''' that value and its label in udtStyleText to a fallback, and most of them then check the matching
''' item through GetGalleryItemIndex. GalleryGrp and iIndex are shared module scratch state, so each
''' routine must load GalleryGrp before using it. VELSANIASetStylesVisible dispatches to the
''' per-option routines, and every routine except VELSANIASetBodiceLengthOptionsVisible reports its
''' own exceptions through GeneralError.
''' </summary>
Module modVELSANIASetStylesVisible
    ''' <summary>
    ''' Starts False and nothing in this module assigns it, so every call below that passes bVisible
    ''' passes False.
    ''' </summary>
    Dim bVisible As Boolean = False
    ''' <summary>
    ''' Holds the item position returned by GetGalleryItemIndex just long enough to check that item.
    ''' </summary>
    Dim iIndex As Integer = 0

    ''' <summary>
    ''' Each routine replaces this starting instance with a reference to the gallery's first group
    ''' before it uses it.
    ''' </summary>
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

    '---------------------------------------------------------------------------------------
    ' Procedure : VELSANIASetStylesVisible
    ' DateTime  : 4/23/2009 15:57
    ' Purpose   : Sets which styles are visible based on the currently selected style choice
    '---------------------------------------------------------------------------------------
    '
    Friend Sub VELSANIASetStylesVisible()
        Try
            ' This runs for every value of gsCurrentNav, including values the Select below does
            ' not list.
            VELSANIASetGarmentArmType()

            ' Matching is on the exact label text, so these strings must stay in step with the
            ' values written to gsCurrentNav. An unlisted value changes nothing after
            ' VELSANIASetGarmentArmType.
            Select Case gsCurrentNav
                '
                ' Set checklist box item visibility based on the first style option
                '
                Case "Front Darts"
                    VELSANIASetFrontDartsVisible()

                Case "Back Darts"
                    VELSANIASetBackDartsVisible()

                Case "Front Neckline"
                    VELSANIASetFrontNecklinesVisible()

                Case "Back Neckline"
                    VELSANIASetBackNecklinesVisible()

                Case "Front Closure"
                    VELSANIASetFrontClosuresVisible()

                Case "Back Closure"
                    VELSANIASetBackClosuresVisible()

                Case "SleeveStyle"
                    VELSANIASetSleeveStylesVisible()

                Case "CollarStyle"
                    VELSANIASetCollarStylesVisible()

                Case "Pleats"
                    ' Garment types other than 2, 3 and 4 leave the pleat options unchanged.
                    Select Case giGarmentType
                        Case 3  '--- Dress/Skirt

                            VELSANIASetDressSkirtPleatOptionsVisible()

                        Case 2, 4 '--- Tops, Jackets and Outerwear

                            VELSANIASetUpperPleatOptionsVisible()
                    End Select
                    '
                    '
                Case "Hemline Sweep"

                    GalleryGrp = galleryStyle.Gallery.Groups(0)

                    ' Only types 2 and 4 act here. For any other garment type this branch only
                    ' loads GalleryGrp.
                    Select Case giGarmentType

                        Case 2, 4 '--- Top

                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                            ' The stored value matches the number just passed to
                            ' SetGalleryItemVisible, so it falls back to 1 ("Straight"). The item
                            ' is checked only when this reset happens. Otherwise the current check
                            ' is left alone.
                            If udtStyle.HemlineSweep = 3 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep)
                                GalleryGrp.Items(iIndex).Checked = True
                            End If

                    End Select

                ' These three tests are independent. UStyle "Peplum" with PeplumStyle "Gathered"
                ' and LStyle "Gathered" calls the routine twice. The second and third tests cannot
                ' both match, because LStyle holds only one value.
                Case "Hemline Treatment"

                    If udtStyleText.UStyle = "Peplum" And udtStyleText.PeplumStyle = "Gathered" Then
                        VELSANIASetGatheredSkirtHemTreatmentsVisible()
                    End If

                    If udtStyleText.LStyle = "Gathered" Then
                        VELSANIASetGatheredSkirtHemTreatmentsVisible()
                    End If

                    If udtStyleText.LStyle = "Yoked" And udtStyleText.LYoke = "Gathered" Then
                        VELSANIASetGatheredSkirtHemTreatmentsVisible()
                    End If

                Case "Hem Shape"

                    ' Unlike Pleats, the Case Else sends every garment type other than 3,
                    ' including unlisted ones, to the upper hem shape routine.
                    Select Case giGarmentType
                        Case 3's   - Dress/Skirt

                            VELSANIASetDressSkirtHemShapeVisible()

                        Case Else

                            VELSANIASetUpperHemShapeVisible()
                    End Select

                Case "Bodice Length"

                    VELSANIASetBodiceLengthOptionsVisible()

                ' This branch and IntegratedPocket load the gallery's first group into GalleryGrp
                ' before use.
                Case "Pant Style"

                    GalleryGrp = galleryStyle.Gallery.Groups(0)

                    ' Both cases force LStyle to 1 ("Classic") whatever it held before. ULength
                    ' values other than 1 and 3 leave LStyle unchanged.
                    Select Case udtStyle.ULength
                        Case 3

                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"

                        Case 1
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"

                    End Select

                    ' This runs for every ULength, so the current LStyle item is re-checked even
                    ' when nothing was reset.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LStyle)
                    GalleryGrp.Items(iIndex).Checked = True

                Case "IntegratedPocket"

                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    ' This only re-checks the stored pocket choice. It passes nothing to
                    ' SetGalleryItemVisible.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
                    GalleryGrp.Items(iIndex).Checked = True

            End Select

        Catch ex As System.Exception

            ' Exceptions from called routines that have no Try of their own, such as
            ' VELSANIASetBodiceLengthOptionsVisible, also land here and are reported under this
            ' procedure's name. Style values reset before the failure are kept.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The message is reported and the procedure returns normally, so the caller cannot
            ' tell that it failed.
            Call GeneralError(sProcName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : VELSANIASetBodiceLengthOptionsVisible
    ' DateTime  : 4/22/2010
    ' Purpose   : Assigns visible checklist items
    '---------------------------------------------------------------------------------------
    '
    Friend Sub VELSANIASetBodiceLengthOptionsVisible()

        ' There is no Try here, so any exception goes back to the caller.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        If giGarmentType = 5 Then
            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
        End If

        Select Case udtStyleText.UStyle
            ' For these bodice styles a stored ULength of 3 drops to 1 ("Waist Length"). Other
            ' lengths are kept.
            Case "Raglan", "Tie Top", "Kimono", "Dolman", "Sundress", "Halter", "Jumper", "Bib Top"
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                Select Case udtStyle.ULength
                    Case 3
                        udtStyle.ULength = 1
                        udtStyleText.ULength = "Waist Length"
                End Select

            ' For "Leotard" a stored ULength of 1 drops to 0 ("No Waistline").
            Case "Leotard"
                SetGalleryItemVisible(GalleryGrp, 1, bVisible)

                Select Case udtStyle.ULength
                    Case 1
                        udtStyle.ULength = 0
                        udtStyleText.ULength = "No Waistline"
                End Select

        End Select

        ' This applies when either yoke flag is set, on top of the style cases. A yoked "Raglan"
        ' goes through both rules, and the second reset then finds ULength already at 1. Unlike
        ' the swimwear routines, no item is re-checked after these resets.
        If udtStyle.FYoke Or udtStyle.BYoke Then
            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            Select Case udtStyle.ULength
                Case 3
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Passes gallery item numbers to SetGalleryItemVisible according to ULength, and within
    ''' lengths 1 and 2 according to WaistFit and UClosure. It then applies a waist-style rule for
    ''' every length. It changes no stored style values and re-checks no item.
    ''' </summary>
    Friend Sub VELSANIASetDressSkirtStylesVisible()
        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyle.ULength

                Case 1, 2

                    Select Case udtStyle.WaistFit
                        Case 2

                            ' Item 2 is included for WaistFit 2 only when there are no front torso
                            ' darts.
                            If udtStyle.NumFTorsoDarts = 0 Then
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            End If
                            SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 20, bVisible)

                        Case Else

                            Select Case udtStyle.UClosure
                                ' Closures 0 and 5 pass no items.
                                Case 0, 5

                                Case 3
                                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)

                                Case Else
                                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                            End Select
                    End Select

                Case 3

                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)

                    ' The test is "greater than 1". Later, a separate test uses "not equal to 1"
                    ' and runs for every ULength, so items 3, 7 and 11 can be passed twice here.
                    If udtStyle.FWaistStyle > 1 Or udtStyle.BWaistStyle > 1 Then
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    End If

                Case 4

                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
            End Select

            ' This also fires for values below 1. For example, FWaistStyle 0 with BWaistStyle 1
            ' skips the test at 258 but passes items 3, 7, 11, 17 and 18 here.
            If (udtStyle.FWaistStyle <> 1) Or (udtStyle.BWaistStyle <> 1) Then
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                SetGalleryItemVisible(GalleryGrp, 18, bVisible)
            End If

        Catch ex As System.Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : VELSANIASetSwimwearBodiceStylesVisible
    ' DateTime  : 6/26/2010
    ' Purpose   : Sets the visibility of swimwear style items
    '---------------------------------------------------------------------------------------
    '
    Friend Sub VELSANIASetSwimwearBodiceStylesVisible()
        Try

            ' This routine passes a literal False rather than bVisible.
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyleText.UStyle
                Case "Tankini"

                    SetGalleryItemVisible(GalleryGrp, 4, False)
                    ' For "Tankini" a stored BodiceStyle of 4 falls back to 1 ("Tank").
                    Select Case udtStyle.BodiceStyle
                        Case 4
                            udtStyle.BodiceStyle = 1
                            udtStyleText.BodiceStyle = "Tank"
                    End Select

                Case "Bikini"

                    SetGalleryItemVisible(GalleryGrp, 3, False)
                    SetGalleryItemVisible(GalleryGrp, 4, False)
                    ' For "Bikini", both 3 and 4 fall back to 1 ("Tank").
                    Select Case udtStyle.BodiceStyle
                        Case 3, 4
                            udtStyle.BodiceStyle = 1
                            udtStyleText.BodiceStyle = "Tank"
                    End Select
            End Select

            ' This runs for every UStyle, so the stored bodice item is checked even when UStyle is
            ' neither swimwear style.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BodiceStyle)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As System.Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)

        End Try
    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : VELSANIASetSwimwearLegStylesVisible
    ' DateTime  : 6/26/2010
    ' Purpose   : Sets visibility of swimwear items
    '---------------------------------------------------------------------------------------
    '
    Friend Sub VELSANIASetSwimwearLegStylesVisible()
        Try
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyleText.UStyle
                ' Three independent tests follow, and each can pass item 5 and move
                ' LeotardLegStyle 5 to 1 ("Hip Cut"). The first reset makes later resets find 1,
                ' so those tests only repeat the item 5 call.
                Case "Bikini", "Tankini"
                    SetGalleryItemVisible(GalleryGrp, 5, False)

                    If udtStyle.LeotardLegStyle = 5 Then
                        udtStyle.LeotardLegStyle = 1
                        udtStyleText.LeotardLegStyle = "Hip Cut"
                    End If

            End Select

            ' The Princess and Flounced tests apply only when ULength is 0.
            Select Case udtStyleText.FDarts
                Case "Princess"
                    Select Case udtStyle.ULength
                        Case 0
                            SetGalleryItemVisible(GalleryGrp, 5, False)
                            If udtStyle.LeotardLegStyle = 5 Then
                                udtStyle.LeotardLegStyle = 1
                                udtStyleText.LeotardLegStyle = "Hip Cut"
                            End If
                    End Select
            End Select

            Select Case udtStyleText.BodiceStyle
                Case "Flounced"
                    Select Case udtStyle.ULength
                        Case 0
                            SetGalleryItemVisible(GalleryGrp, 5, False)
                            If udtStyle.LeotardLegStyle = 5 Then
                                udtStyle.LeotardLegStyle = 1
                                udtStyleText.LeotardLegStyle = "Hip Cut"
                            End If
                    End Select
            End Select

            ' The check runs whether or not any reset happened, so the stored leg style is always
            ' re-selected.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LeotardLegStyle)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As System.Exception

            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)

        End Try
    End Sub

End Module
