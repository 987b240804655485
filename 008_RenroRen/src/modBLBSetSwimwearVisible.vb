Imports System.Reflection
Imports CADEngineCameo.NET

Module modBLBSetSwimwearVisible
    ''' <summary>
    ''' iIndex and GalleryGrp are shared by every routine here and reassigned before each read, so
    ''' nothing carries from one call to the next.
    ''' </summary>
    Private iIndex As Integer = 0
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    Private bVisible As Boolean = False

    ''' <summary>
    ''' Routes the style sticker click by gsCurrentNav. Only the bodice, styleline and waistline
    ''' sections are handled here, and any other value changes nothing.
    ''' </summary>
    Friend Sub BLBSetSwimwearStylesVisible()
        '*************************************************************************
        'Call with the styles sticker button is clicked.  Set Available style options
        '*************************************************************************
        Try
            Select Case gsCurrentNav          'Based on Current Nav
                Case "Bodice Style"
                    Call BLBSetSwimwearBodiceStylesVisible()
                Case "Styleline"  'Alter Style Info
                    ' The front and back torso dart counts follow FDarts only for 0 and 1. Any
                    ' other value leaves both counts as they were.
                    Select Case udtStyle.FDarts
                        Case 0   'If no darts
                            udtStyle.NumFTorsoDarts = 0
                            udtStyle.NumBTorsoDarts = 0
                        Case 1   'If one dart
                            udtStyle.NumFTorsoDarts = 1
                            udtStyle.NumBTorsoDarts = 1
                    End Select
                Case "Waistline"
                    Select Case udtStyleText.BodiceStyle
                        Case "Ballerina"
                            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)         'Must point to correct gallery
                            SetGalleryItemVisible(GalleryGrp, 3, False)
                            ' Waistline item 3 is hidden for Ballerina, so a stored 3 falls back
                            ' to 0, with its text, before the check below.
                            If udtStyle.ULength = 3 Then
                                udtStyle.ULength = 0
                                udtStyleText.ULength = "No Waistline"
                            End If
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.ULength)
                            GalleryGrp.Items.Item(iIndex).Checked = True
                        ' Other bodice styles keep all waistline options, and no item is checked.
                        Case Else

                    End Select
            End Select


        Catch excep As Exception

            ' Errors are logged under the routine's own name and not rethrown, so any hides or
            ' resets made before the failure stay in place.
            Dim sSubname As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sSubname, excep)

        End Try
    End Sub

    Friend Sub BLBSetSwimwearFrontNecklinesVisible()
        'Called by Objects_Checked Function when form is loaded
        '*******************************************************
        Try

            ' The group is fetched before the Select because the check below runs for every bodice
            ' style, not only Spaghetti Strap.
            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)         'Must point to correct gallery

            Select Case udtStyleText.BodiceStyle
                Case "Spaghetti Strap"
                    SetGalleryItemVisible(GalleryGrp, 1, False)
                    SetGalleryItemVisible(GalleryGrp, 28, False)
                    SetGalleryItemVisible(GalleryGrp, 16, False)
                    SetGalleryItemVisible(GalleryGrp, 4, False)
                    SetGalleryItemVisible(GalleryGrp, 17, False)
                    SetGalleryItemVisible(GalleryGrp, 5, False)
                    SetGalleryItemVisible(GalleryGrp, 6, False)
            End Select

            'Now set the index of neckline style
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FNeckline)
            GalleryGrp.Items.Item(iIndex).Checked = True    'This turns on neckline style when loaded

        Catch excep As Exception

            Dim sSubname As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sSubname, excep)

        End Try
    End Sub

    Friend Sub BLBSetSwimwearBodiceStylesVisible()
        'Unique to place bodice styles on the panels
        '**********************************************************************
        Try
            ' Fetched before the Select since the check below runs for every upper style,
            ' including ones that hide nothing.
            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)         'Must point to correct gallery

            Select Case udtStyleText.UStyle
                Case "Maillot"      'Hide Front and Back Torso Darts
                    SetGalleryItemVisible(GalleryGrp, 8, False)
                    SetGalleryItemVisible(GalleryGrp, 9, False)
                    SetGalleryItemVisible(GalleryGrp, 10, False)
                    SetGalleryItemVisible(GalleryGrp, 11, False)
                Case "Bikini"
                    'Hide leotard options
                    'No legs only shorts
                    SetGalleryItemVisible(GalleryGrp, 4, False)
                    SetGalleryItemVisible(GalleryGrp, 5, False)
                    SetGalleryItemVisible(GalleryGrp, 12, False)
                Case "Tankini"      'Hide Front and Back Torso Darts
                    SetGalleryItemVisible(GalleryGrp, 4, False)
                    SetGalleryItemVisible(GalleryGrp, 5, False)
                    SetGalleryItemVisible(GalleryGrp, 8, False)
                    SetGalleryItemVisible(GalleryGrp, 9, False)
                    SetGalleryItemVisible(GalleryGrp, 10, False)
                    SetGalleryItemVisible(GalleryGrp, 11, False)
            End Select
            'Now set the index of bodice style
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BodiceStyle)
            GalleryGrp.Items.Item(iIndex).Checked = True    'This turns on bodice style after form is loaded

        Catch excep As Exception

            Dim sSubname As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sSubname, excep)

        End Try
    End Sub

    ''' <summary>
    ''' Three independent blocks can each hide options and reset the leg style. All resets go to 1,
    ''' "Hip Cut", so their order does not change the result.
    ''' </summary>
    Friend Sub BLBSetSwimwearLegStylesVisible()
        'Called by Objects_Checked Function when form is loaded or style isautoequipped
        '*******************************************************
        Try

            GalleryGrp = galleryStyle.Gallery.Groups.Item(0)         'Must point to correct gallery

            Select Case udtStyleText.UStyle
                Case "Bikini", "Tankini"
                    SetGalleryItemVisible(GalleryGrp, 5, False)  'Skinny (slim)
                    If udtStyle.LeotardLegStyle = 5 Then
                        udtStyle.LeotardLegStyle = 1    'If there is no change when slim is clicked-slim will be turned off
                        udtStyleText.LeotardLegStyle = "Hip Cut"
                    End If
            End Select

            Select Case udtStyleText.BodiceStyle
                ' This can hide item 5 a second time after the block above. Each block resets the
                ' stored value on its own.
                Case "Ballerina", "One Shoulder", "Cut Out"
                    SetGalleryItemVisible(GalleryGrp, 5, False)  'Skinny (slim)
                    If udtStyle.LeotardLegStyle = 5 Then
                        udtStyle.LeotardLegStyle = 1    'If there is no change when slim is clicked-slim will be turned off
                        udtStyleText.LeotardLegStyle = "Hip Cut"
                    End If
            End Select

            Select Case udtStyle.FDarts
                Case 1
                    ' Only with one front dart and no waistline are items 3 and 5 hidden. A stored
                    ' 3 or 5 then falls back to 1.
                    Select Case udtStyle.ULength
                        Case 0     'No Waistline
                            SetGalleryItemVisible(GalleryGrp, 3, False)
                            SetGalleryItemVisible(GalleryGrp, 5, False)
                            If udtStyle.LeotardLegStyle = 3 Or udtStyle.LeotardLegStyle = 5 Then
                                udtStyle.LeotardLegStyle = 1    'If there is no change when skinny is clicked-skinny will be turned off
                                udtStyleText.LeotardLegStyle = "Hip Cut"
                            End If
                    End Select
            End Select
            'Now set the index of leg style
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LeotardLegStyle)
            ' Checked after all resets so the checked item follows the final stored leg style. An
            ' out-of-range index goes to GeneralError.
            GalleryGrp.Items.Item(iIndex).Checked = True    'This turns on legstyle after form is loaded

        Catch excep As Exception

            Dim sSubname As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sSubname, excep)

        End Try
    End Sub

End Module
