''' <summary>
''' Hides pocket choices in the style gallery that do not suit the current shirt, jumpsuit or pants
''' style, and moves a stored pocket that was just hidden back to code 0 with the text "No Pocket".
''' Each procedure takes the first group of galleryStyle's gallery and passes False to
''' SetGalleryItemVisible for certain pocket codes. It then resets udtStyle.LPocket and
''' udtStyleText.LPocket if they hold one of those codes, and checks the gallery item that
''' GetGalleryItemIndex finds for the resulting code. Nothing here passes True, so restoring hidden
''' items is left to other code.
''' </summary>
Module modCYVERADesignerPockets
    ''' <summary>
    ''' Gallery position found by the last call to GetGalleryItemIndex; all three procedures share
    ''' it and overwrite it.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Each procedure replaces this with galleryStyle's first group before using it.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    Private bVisible As Boolean = False
    ''' <summary>
    ''' Every shirt loses codes 4, 5, 6, 7, 9 and 10. The vest, wrap and cape-like styles listed
    ''' below also lose 3 and 8.
    ''' </summary>
    Friend Sub CYVERASetIntegratedShirtPocketsVisible()
        Dim bVisible As Boolean = False

        Try

            ' If the gallery has no group 0, the exception goes straight to the Catch block and
            ' nothing is hidden or reset.
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
            SetGalleryItemVisible(GalleryGrp, 6, bVisible)
            SetGalleryItemVisible(GalleryGrp, 10, bVisible)

            ' For example, a shirt stored with LPocket 7 is reset to 0 and "No Pocket", so the
            ' code never points at a hidden item.
            Select Case udtStyle.LPocket
                Case 4, 5, 7, 9, 6, 10
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
            End Select

            ' Matched on the style's display text, not a numeric code, so these strings must match
            ' what udtStyleText.UStyle holds.
            Select Case udtStyleText.UStyle
                Case "Bolero Vest", "Classic Vest", "Formal Vest", "Bolero", "Side Placket", "Panel Shirt", _
                    "Wrap Shirt", "Tail Coat", "Poncho", "Cape", "Box"

                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)

                    ' For example, "Bolero Vest" with LPocket 8 is reset here. Code 10 was already
                    ' cleared by the first reset, so repeating it changes nothing.
                    Select Case udtStyle.LPocket
                        Case 3, 8, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select

            End Select

            ' After the resets, LPocket is not one of the codes hidden in this call. An index
            ' outside Items throws, and that goes to GeneralError.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            ' The error is reported with this method's name and then swallowed. Any hiding or
            ' reset done before the failure stays in place.
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Same steps as the shirt procedure but without code 10 and with no extra style list: codes 4,
    ''' 5, 6, 7 and 9 are hidden and reset.
    ''' </summary>
    Friend Sub CYVERASetIntegratedJumpsuitPocketsVisible()
        Dim bVisible As Boolean = False

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
            SetGalleryItemVisible(GalleryGrp, 6, bVisible)

            Select Case udtStyle.LPocket
                Case 4, 5, 7, 9, 6
                    udtStyle.LPocket = 0
                    udtStyleText.LPocket = "No Pocket"
            End Select

            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally

        End Try

    End Sub
    ''' <summary>
    ''' Chooses the codes to hide from the lower style's display text. Unlisted styles fall back to
    ''' a check on the waist code.
    ''' </summary>
    Friend Sub CYVERASetIntegratedPantsPocketsVisible()
        Dim bVisible As Boolean = False

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyleText.LStyle
                Case "Classic Jeans", "Hip Huggers", "Pull On"

                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)

                    Select Case udtStyle.LPocket
                        Case 4
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
                ' For example, "Sailor" with LPocket 10 is reset to 0. Code 3 stays available,
                ' unlike the no-sideseam list below.
                Case "Sailor"

                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.LPocket
                        Case 10, 4, 5, 7, 9, 6
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
                ' This list removes the most choices: codes 3, 4, 5, 6, 7, 9 and 10.
                Case "No Sideseam", "No Ss Boyfriend", "Running Shorts", "Bikini Briefs", "Boxers", "Panel", _
                    "Side Placket", "Tap Pants", "Wrap Pants", "Tights", "Leggings", "Bloomers"

                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.LPocket
                        Case 10, 3, 4, 5, 7, 9, 6
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
                Case "Sweat Pants", "Pegged", "Briefs", "Work Out", "Inset Panel", "Stretch Yoke"

                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.LPocket
                        Case 4, 5, 7, 9, 6
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
                ' Only waist codes 3, 12 and 13 hide 4, 5, 6, 7 and 9. Any other waist leaves
                ' every item and the stored pocket as they were.
                Case Else

                    Select Case udtStyle.LWaist
                        Case 3, 12, 13

                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                            Select Case udtStyle.LPocket
                                Case 4, 5, 7, 9, 6
                                    udtStyle.LPocket = 0
                                    udtStyleText.LPocket = "No Pocket"
                            End Select
                    End Select

            End Select

            ' Rechecks the gallery item for the possibly reset pocket code, in the same way as the
            ' shirt procedure.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LPocket)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        Finally

        End Try

    End Sub
End Module
