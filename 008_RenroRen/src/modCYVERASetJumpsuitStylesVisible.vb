Module modCYVERASetJumpsuitStylesVisible

    ''' <summary>
    ''' bVisible is never reassigned in this module, so every SetGalleryItemVisible call here passes
    ''' False. GalleryGrp is shared by all four subs, and each one points it at Groups(0) before
    ''' use.
    ''' </summary>
    Private bVisible As Boolean = False, iIndex As Integer = 0
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

    ''' <summary>
    ''' Adjusts the style gallery for the step named in gsCurrentNav. A step name with no matching
    ''' Case leaves the gallery unchanged.
    ''' </summary>
    Friend Sub CYVERASetJumpsuitStylesVisible()

        'Used By:  CYVERASetUpperBodyStylesVisible, CYVERADisplayAllStyles,
        'CYVERAProcessDefaultSettings, CYVERAClearStyle
        '
        'Calls CYVERASetFrontDartsVisible
        'Calls CYVERASetBackDartsVisible
        'Calls CYVERASetGarmentArmType
        'Calls SetGalleryItemVisible
        'Calls GetGalleryItemIndex
        'Calls CYVERASetSleeveStylesVisible
        'Calls CYVERASetCollarStylesVisible
        'Calls CYVERASetJumpsuitFrontNecklinesVisible
        'Calls CYVERASetJumpsuitFrontClosuresVisible
        'Calls CYVERASetJumpsuitBackClosuresVisible
        'Calls GeneralError

        Try

            'Loads and configures the garment bodystyle options
            'and loads and configures appropriate sub options

            '**********************
            'Cycles Through the Different Garment Style Options
            'Only Visible Options are Displayed in the Style Gallery

            'Computes which style to set visible
            CYVERASetGarmentArmType()
            Select Case gsCurrentNav

                Case "Front Darts"
                    CYVERASetFrontDartsVisible()

                Case "Back Darts"
                    CYVERASetBackDartsVisible()

                Case "Number Front Torso Darts"
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    ' Item 2 is passed bVisible only for front dart counts 1 to 4. Any other count
                    ' leaves the gallery as it is.
                    Select Case udtStyle.FDarts
                        Case 1 To 4
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible) '4 Darts

                    End Select

                Case "Number Back Torso Darts"
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    ' Item 2 is passed bVisible only when the back dart count is 5 or 6.
                    Select Case udtStyle.BDarts
                        Case 5, 6
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible) '4 Darts

                    End Select

                Case "Front Neckline"
                    CYVERASetJumpsuitFrontNecklinesVisible()

                Case "Front Closure"
                    CYVERASetJumpsuitFrontClosuresVisible()

                Case "Back Closure"
                    CYVERASetJumpsuitBackClosuresVisible()

                Case "Pant Leg Style"
                    Select Case udtStyleText.UStyle

                        ' Only a Bodysuit changes the pant leg gallery. For other upper styles,
                        ' GalleryGrp keeps whatever group it last pointed to.
                        Case "Bodysuit"
                            GalleryGrp = galleryStyle.Gallery.Groups(0)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Pants
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Bike
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Shorts
                            ' Codes 2, 4 and 5 fall back to 1 ("Slim Cut") and that item is checked.
                            ' Other codes leave the current check mark as it is.
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4, 5
                                    udtStyle.PantLegStyle = 1   'slim style
                                    udtStyleText.PantLegStyle = "Slim Cut"
                                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLegStyle)

                                    GalleryGrp.Items(iIndex).Checked = True
                            End Select
                    End Select

                Case "SleeveStyle"
                    CYVERASetSleeveStylesVisible()

                Case "CollarStyle"
                    CYVERASetCollarStylesVisible()

                Case "IntegratedPocket"
                    'Integrated Pocket option
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    ' This step only marks the current pocket choice and hides no items.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
                    GalleryGrp.Items(iIndex).Checked = True
            End Select

            Exit Sub

        Catch ex As Exception
            ' Any exception, including an index that GetGalleryItemIndex cannot resolve, goes to
            ' GeneralError and is not rethrown.
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name 'Sets strProcName
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the necklines that don't fit the upper style and resets an unfitting choice to Jewel
    ''' (1). It then derives the collar and front-closure flags from the final neckline.
    ''' </summary>
    Friend Sub CYVERASetJumpsuitFrontNecklinesVisible()

        'Used By: CYVERASetJumpsuitStylesVisible

        'Calls SetGalleryItemVisible
        'Calls GetGalleryItemIndex
        'Calls GeneralError

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            'Shows the appropriate neckline options to the garment
            Select Case udtStyleText.UStyle

                Case "Oversized"
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  'Scoop
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  'V
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)  'Square
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)  'Sweetheart
                    'adjust the neckline style
                    Select Case udtStyle.FNeckline
                        ' These are the same codes passed to SetGalleryItemVisible above, so the
                        ' selection can't remain on an item passed bVisible.
                        Case 4, 17, 30, 34
                            udtStyle.FNeckline = 1 'jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select

                Case "Leotard", "Bodysuit"
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  'Modified 1
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)   'Modified 2
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)  'Modified 3
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  'Modified 4
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)    'Scoop
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)    'Sweetheart
                    Select Case udtStyle.FNeckline
                        Case 11 To 14, 30, 34
                            udtStyle.FNeckline = 1 'jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select

                ' Raglan always resets to Jewel, even when the current neckline was not among the
                ' codes passed above.
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)   'Boat neck
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  'V
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)  'Square neck
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)   'Modified 2
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)  'Modified 3
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  'Modified 4
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)    'Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)    'Scoop
                    udtStyle.FNeckline = 1    'jewel
                    udtStyleText.FNeckline = "Jewel"
            End Select

            'Gets the neckline selection
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FNeckline)

            ' Runs after the resets, so the checked item reflects the possibly reset neckline. For
            ' example, Oversized with code 30 ends with item 1 checked.
            GalleryGrp.Items(iIndex).Checked = True

            ' Both of these checks run after any reset to Jewel. A neckline reset from 30
            ' therefore no longer clears UClosure.
            Select Case udtStyle.FNeckline

                Case 33, 34
                    udtCount.BNeck = False

            End Select

            'If collar is applied and you select Jewel neckline, gets rid of the collar
            If udtStyle.BYoke Then udtCount.BNeck = False

            'If the neckline is not a jewel neck to scoop neck then removes the front closure option
            Select Case udtStyle.FNeckline
                ' Codes 11 to 14 and 30 clear udtCount.UClosure.
                Case 11 To 14, 30
                    udtCount.UClosure = False

            End Select

            Exit Sub

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name 'Sets strProcName
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Item 15 is always passed bVisible. Further items depend first on the upper style and then on
    ''' the neckline, so one item may be passed twice.
    ''' </summary>
    Friend Sub CYVERASetJumpsuitFrontClosuresVisible()

        'Used By: CYVERASetJumpsuitStylesVisible

        'Calls SetGalleryITemVisible
        'Calls GetGalleryItemIndex
        'Calls GeneralError

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        'Shows only the allowable front closures

        SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'No closure

        Try

            'If it's an overall garment style, then the shoulder and side closures
            'are displayed
            Select Case udtStyleText.UStyle
                Case "Overalls"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Shoulder
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Side
                Case "Leotard"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'center front
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'off center
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Shoulder
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Side
            End Select

            'If the neckline is oversized or a bodysuit neckline, shows the shoulder and side closures
            Select Case udtStyle.FNeckline

                ' Codes 3, 16, 17, 28 and 11, 12 pass the same two items (8 and 7). Code 34 also
                ' passes item 2.
                Case 3, 16, 17, 28

                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)    'Shoulder
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)    'Side

                Case 34

                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)    'Off-Center Front
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)    'Shoulder
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)    'Side

                Case 11, 12

                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)    'Shoulder
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)    'Side

            End Select

            'Sets which option is selected
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UClosure)

            ' udtStyle.UClosure is not reset here, so the checked item can be one passed bVisible
            ' above.
            GalleryGrp.Items(iIndex).Checked = True

            Exit Sub

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name 'Sets strProcName
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Items 4 and 3 are always passed bVisible. Item 2 is passed only when the back neckline code
    ''' is not 1.
    ''' </summary>
    Friend Sub CYVERASetJumpsuitBackClosuresVisible()

        'Used By: CYVERASetJumpsuitStylesVisible

        'Calls SetGalleryItemVisible
        'Calls GetGalleryItemIndex
        'Calls GeneralError

        Try

            'Shows only the allowable back closure options
            GalleryGrp = galleryStyle.Gallery.Groups(0)
            SetGalleryItemVisible(GalleryGrp, 4, bVisible) ' None (No Back closure)
            SetGalleryItemVisible(GalleryGrp, 3, bVisible)  'With Back

            If udtStyle.BNeckline <> 1 Then
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Collar T-Shirt
            End If

            ' Codes 2, 3 and 4 reset to 0 regardless of BNeckline. This means a code of 2 is
            ' cleared even when item 2 was not passed.
            If udtStyle.BClosure = 2 Or udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then  'If shoulder or back closures, we turn it off
                udtStyle.BClosure = 0               'Set the closure to be none at the back
                udtStyleText.BClosure = "No Closure"
            End If

            ' Reads BClosure after the reset, so a former 2, 3 or 4 checks the item for 0.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BClosure)
            GalleryGrp.Items(iIndex).Checked = True

            Exit Sub

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name 'Sets strProcName
            GeneralError(strProcName, ex)
        End Try

    End Sub

End Module
