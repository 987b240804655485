Imports System.Reflection
Imports CADEngineCameo.NET

Module modBLBSetStylesVisible
    ''' <summary>
    ''' Nothing in this module assigns this flag, so every call here that passes it hides the item,
    ''' the same as passing False.
    ''' </summary>
    Private bVisible As Boolean = False    'Even JA=visible, 0,2,4 or 6 = hide
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Shared by the routines of this module and replaced with the first ribbon group before each
    ''' use, so the empty group created here is never read.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup


    ''' <summary>
    ''' Hides options that don't fit the current garment for the section in gsCurrentNav, resets
    ''' stored choices those options would have held, and checks the current one. A nav value with
    ''' no case changes nothing.
    ''' </summary>
    Friend Sub BLBSetActivewearStylesVisible()
        '***********************************************************************************
        'Show available style options drawing is for (disable groups that were not hidden
        'using the console - Look at SetWorksheetObjectVisible procedure. Then evaluate
        'the values for the various options and disable those where the no option can't be exercised
        '***********************************************************************************
        Try

            ' Runs first for every section, before any branch reads the style data.
            Call PELNETOSetGarmentArmType()

            Select Case gsCurrentNav
                Case "Bodice Style"
                    'Disable styles not available
                    If udtStyleText.UStyle = "Bodysuit" Then
                        GalleryGrp = galleryStyle.Gallery.Groups.Item(0)         'Must point to correct gallery
                        'Garment Bottom Presentation -- make hidden
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    End If
                Case "Front Darts"
                    Call modPELNETOSetUpperGarmentsVisible.PELNETOSetFrontDartsVisible()
                Case "Back Darts"
                    Call modPELNETOSetUpperGarmentsVisible.PELNETOSetBackDartsVisible()
                Case "Front Neckline"
                    Call modBLBSetNecklinesVisible.BLBSetFrontNecklinesVisible()
                Case "Back Neckline"
                    Call modBLBSetNecklinesVisible.BLBSetBackNecklinesVisible()
                ' Both section names get the same closure handling.
                Case "Front Closure", "Closure"
                    Call modPELNETOSetUpperGarmentsVisible.PELNETOSetFrontClosuresVisible()
                Case "SleeveStyle"
                    Call modBLBSetSleevesVisible.BLBSetSleeveStylesVisible()
                Case "CollarStyle"
                    Call modBLBSetNecklinesVisible.BLBSetCollarStylesVisible()
                Case "Hemline Treatment"
                    If udtStyleText.UStyle = "Bodysuit" Then
                        Select Case udtStyleText.LStyle
                            Case "Briefs", "Booty Shorts"
                                GalleryGrp = galleryStyle.Gallery.Groups.Item(0)         'Must point to correct gallery
                                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                                SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        End Select
                    Else
                        GalleryGrp = galleryStyle.Gallery.Groups.Item(0)         'Must point to correct gallery
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    End If
                Case "Pant Style"
                    Select Case udtStyle.ULength
                        Case 0
                            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)     'Must point to correct gallery
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    End Select
                Case "Leg Style"
                    Select Case udtStyleText.BodiceStyle
                        Case "Ballerina", "One Shoulder"
                            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)   'Must point to correct gallery
                            SetGalleryItemVisible(GalleryGrp, 5, False)
                            If udtStyle.LeotardLegStyle = 5 Then
                                ' The numeric and text values are changed together so they stay
                                ' paired. This branch hides item 5 but checks no item afterwards.
                                udtStyle.LeotardLegStyle = 1    'If there is no change when slim is clicked-slim will be turned off
                                udtStyleText.LeotardLegStyle = "Hip Cut"
                            End If
                    End Select
                Case "Pant Leg Style"
                    Select Case udtStyleText.LStyle
                        Case "Chevron"
                            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)     'Must point to correct gallery
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            ' Stored values 2 and 4 are moved to 1 before the check below, so the
                            ' checked item is not one of the options excluded for chevron.
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4
                                    udtStyle.PantLegStyle = 1        'If there is no change when slim is clicked-slim will be turned off
                                    udtStyleText.PantLegStyle = "Slim Cut"
                            End Select
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLegStyle)
                            GalleryGrp.Items.Item(iIndex).Checked = True
                            'Can't use chevron with pant leg options 2 and 4
                    End Select
                Case "Pant Length"
                    ' Set before the inner Select so that the hiding and checking further down
                    ' also work when LStyle is not "Chevron".
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)   'Must point to correct gallery
                    Select Case udtStyleText.LStyle
                        Case "Chevron"
                            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)   'Must point to correct gallery
                            'Can't use chevron with pant leg styles 2 and 4
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)  'Pant upper panels
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Tight pant leg style
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)  'Tight pant leg style
                    End Select
                    ' With chevron, values 1 to 3 become 5; other leg styles keep them here.
                    If udtStyleText.LStyle = "Chevron" Then
                        Select Case udtStyle.PantLenOption
                            Case 1, 2, 3
                                udtStyle.PantLenOption = 5         'Set default to Pant
                                udtStyleText.PantLenOption = "Pant"
                        End Select
                    End If
                    Select Case udtStyle.PantLegStyle
                        Case 3, 5
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)  'Pant upper panels
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Tight pant leg style
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)  'Tight pant leg style
                            If udtStyle.PantLenOption <> 4 And udtStyle.PantLenOption <> 5 Then
                                udtStyle.PantLenOption = 5         'Set default to Pant
                                udtStyleText.PantLenOption = "Pant"
                            End If
                    End Select
                    ' Runs after every reset so the checked item follows the stored value. A bad
                    ' index throws and goes to GeneralError, and the earlier hides and resets are
                    ' kept.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLenOption)
                    GalleryGrp.Items.Item(iIndex).Checked = True
                Case "Skirt Style"
                    If udtStyleText.UStyle <> "Leotard" Then        'Hide the Pleats
                        GalleryGrp = galleryStyle.Gallery.Groups.Item(0)         'Must point to correct gallery
                        SetGalleryItemVisible(GalleryGrp, 0, False)  'Hide the Top Pleat
                    End If
                Case "IntegratedPocket"
                    GalleryGrp = galleryStyle.Gallery.Groups.Item(0)         'Must point to correct gallery
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
                    GalleryGrp.Items.Item(iIndex).Checked = True
            End Select
        Catch excep As Exception

            ' Reports the running method's name. The error is handled here and not passed to the
            ' caller.
            Dim sSubname As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sSubname, excep)

        End Try
    End Sub

End Module
