''' <summary>
''' Narrows the pocket choices in the first group of the style gallery to suit the garment being
''' designed, then checks the gallery item for the pocket that remains selected. Each procedure
''' reads the shared style records in modStructures (udtStyle numbers and udtStyleText names). For
''' styles or waist codes that exclude certain pockets, it passes those pocket numbers with False to
''' SetGalleryItemVisible. It also resets a stored pocket that is now excluded to 0 with the text
''' "No Pocket", and this reset must come before GetGalleryItemIndex so the checked item matches the
''' stored pocket. GalleryGrp and iIndex are module-level but are reassigned on every call, so
''' nothing carries over between calls.
''' </summary>
Module modBLBDesignerPockets
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' Each procedure fetches group 0 of galleryStyle's gallery into this field again before using
    ''' it, instead of relying on an earlier value.
    ''' </summary>
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    Dim bVisible As Boolean = False
    Friend Sub BLBSetIntegratedActivewearPocketsVisible()
        ' This local flag shadows the module field and never changes, so every
        ' SetGalleryItemVisible call below passes False.
        Dim bVisible As Boolean = False

        Try

            GalleryGrp = CType(modControlArrays.galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)

            ' Only these three UStyle texts change anything; any other style skips straight to
            ' re-checking the current pocket.
            Select Case modStructures.udtStyleText.UStyle
                Case "Leotard", "Yoga Top", "Sports Top"
                    ' make pockets invisible
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)


                    ' Pockets 3 and 8 are exactly the numbers just passed with False, so a stored
                    ' selection of either one falls back to pocket 0.
                    Select Case udtStyle.LPocket
                        Case 3, 8
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            ' Example: a "Leotard" with LPocket 8 is reset to 0, so the index looked up here
            ' belongs to pocket 0 and that item becomes checked.
            iIndex = GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.LPocket)
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch ex As Exception
            ' Reflection supplies the procedure name, so the error report names this method
            ' without a hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Friend Sub BLBSetIntegratedPantsPocketsVisible()
        Dim bVisible As Boolean = False

        Try

            GalleryGrp = CType(modControlArrays.galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)

            ' Six style texts keep every pocket, seven remove pockets 3, 5, 6, 7, 9 and 10, and
            ' any other text reaches the waist test unchanged.
            Select Case udtStyleText.LStyle
                Case "Classic", "Princess", "Chevron", "Sweat Pants", "Bike Pants", "Boyfriend"
                    ''Do not change layout
                Case "No Sideseam", "No Ss Boyfriend", "Stretch Yoke", "Running Shorts", "Boxers", "Booty Shorts", "Leggings"
                    ' make pockets invisible
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.LPocket
                        Case 3, 5, 6, 7, 9, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select

            End Select

            ' Waist codes 3, 12 and 13 remove pockets 5, 6, 7 and 9 whatever the style, so this
            ' test can trim further after the style test. Example: "Classic" with waist 12 and
            ' pocket 6 ends with pocket 0, while pocket 3 would stay 3.
            Select Case udtStyle.LWaist
                Case 3, 12, 13
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.LPocket
                        Case 5, 6, 7, 9
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            ' The lookup happens only after both resets, so the checked item reflects the final
            ' pocket value.
            iIndex = GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.LPocket)
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
    Friend Sub BLBSetIntegratedSkirtPocketsVisible()
        Dim bVisible As Boolean = False

        Try

            GalleryGrp = CType(modControlArrays.galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)

            ' "Classic" and "Flared" keep all pockets, "Side Panel" removes the same four pockets
            ' as the narrow waists, and the other seven styles remove six pockets.
            Select Case udtStyleText.LStyle

                Case "Classic", "Flared"
                    ''No change

                Case "Side Panel"

                    ' make pockets invisible
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.LPocket
                        Case 5, 6, 7, 9
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select

                ' These styles remove the same six pockets as the next case, listed separately.
                Case "Sarong", "Cabana"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.LPocket
                        Case 3, 5, 6, 7, 9, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select

                Case "Circle", "Handkerchief", "One Seam", "Slash Waist", "Stretch Yoke"

                    ' make pockets invisible
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.LPocket
                        Case 3, 5, 6, 7, 9, 10
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select

            End Select

            ' This is the same waist rule as for pants; for "Side Panel" it repeats work already
            ' done, and for "Classic" or "Flared" it is the only restriction.
            Select Case udtStyle.LWaist
                Case 3, 12, 13
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.LPocket
                        Case 5, 6, 7, 9
                            udtStyle.LPocket = 0
                            udtStyleText.LPocket = "No Pocket"
                    End Select
            End Select

            iIndex = GetGalleryItemIndex(GalleryGrp, modStructures.udtStyle.LPocket)
            ' As in the other two procedures, an exception anywhere above skips this check and is
            ' reported by name through GeneralError.
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
