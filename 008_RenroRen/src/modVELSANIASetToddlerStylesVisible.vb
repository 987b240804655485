''' <summary>
''' Adjusts the toddler style gallery to the current garment, reading and updating the shared
''' udtStyle codes and their udtStyleText labels. Each Set…Visible routine takes the first group of
''' galleryStyle's gallery and calls SetGalleryItemVisible on item indexes that depend on style,
''' neckline, leg or armhole. Wherever the selected code is one of those items, it is replaced with
''' a fallback. VELSANIASetToddlerStylesVisible dispatches by group name to the closure, skirt or
''' inline hemline logic. VELSANIASetDesignerToddlerClosures runs separately and copies the upper
''' closure into the lower and back closure fields.
''' </summary>
Module modVELSANIASetToddlerStylesVisible
    ''' <summary>
    ''' Shared by the closure and sleeve routines; holds the last index returned by
    ''' GetGalleryItemIndex.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' Every routine reassigns this to Groups(0) before use, so the group created here is replaced.
    ''' </summary>
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    ''' <summary>
    ''' Nothing in this module assigns this, so every SetGalleryItemVisible call here passes False.
    ''' </summary>
    Dim bVisible As Boolean = False


    Friend Sub VELSANIASetToddlerStylesVisible(ByVal sStyleGroup As String)
        Try

            ' Any group name other than these three falls through and nothing changes.
            Select Case sStyleGroup
                Case Is = "Closure"
                    VELSANIASetToddlerClosuresVisible()
                Case Is = "Hemline Treatment"
                    GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
                    Select Case udtStyleText.UStyle
                        Case Is = "Classic Pants", "Jeans", "Panel Pants", "Sweat Pants", "Playsuit", "Sleeper", "Bib Top"
                            ' Pant leg style 4 leaves item 13 and the hemline alone. For any other
                            ' leg style, the hemline is reset to 0/"None" even when it was not 13.
                            If udtStyle.PantLegStyle <> 4 Then
                                SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                                udtStyle.HemlineTreatment = 0
                                udtStyleText.HemlineTreatment = "None"
                            End If

                        ' Culottes flag items 2, 8 and 13 but keep the current hemline value.
                        Case Is = "Culottes"
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 13, bVisible)

                        Case Else
                            SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    End Select

                Case Is = "Skirt Style"
                    VELSANIASetToddlerDressSkirtsVisible()

            End Select


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub VELSANIASetToddlerDressSkirtsVisible()
        Try



            GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)

            ' Each dress branch resets LStyle to 1 "Straight" only when its current value is one
            ' of the indexes just flagged. For example, a Two Piece Dress with LStyle 5 becomes 1,
            ' while LStyle 4 is kept.
            Select Case udtStyleText.UStyle
                Case Is = "Yoked Dress"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Select Case udtStyle.LStyle
                        Case 2, 3, 4, 5, 7, 8
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Straight"
                    End Select
                Case Is = "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)

                    Select Case udtStyle.LStyle
                        Case 3, 5, 8
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Straight"
                    End Select
                ' A plain skirt flags no items and is always forced to LStyle 1.
                Case Is = "Skirt"
                    udtStyle.LStyle = 1
                    udtStyleText.LStyle = "Straight"
            End Select


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub VELSANIASetToddlerClosuresVisible()
        Try
            GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)

            ' Neckline 11 is tested first, and the style block below may flag the same items
            ' again. Its fallback makes UClosure 1.
            Select Case udtStyle.FNeckline
                Case 11
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.UClosure
                        Case 0, 3, 4
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Front Button"
                    End Select
            End Select

            Select Case udtStyleText.UStyle
                Case Is = "Overalls", "Vest", "Jumpsuit", "Playsuit"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Select Case udtStyle.UClosure
                        Case 0, 3, 4
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Front Button"
                    End Select
                ' Order matters here. A Circle skirt with UClosure 1 is first reset to 0 "No
                ' Closure", and the inner check then moves it to 4 "Back Zipper".
                Case Is = "Skirt"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Select Case udtStyle.UClosure
                        Case 1, 3
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                    End Select
                    Select Case udtStyleText.LStyle
                        Case Is = "Circle", "Handkerchief"
                            SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                            Select Case udtStyle.UClosure
                                Case 0
                                    udtStyle.UClosure = 4
                                    udtStyleText.UClosure = "Back Zipper"
                            End Select
                    End Select
            End Select

            ' Maps the final closure code to a gallery position so that item is shown as checked.
            ' A failing lookup or index lands in the Catch and goes to GeneralError.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UClosure)

            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


    Friend Sub VELSANIASetToddlerSleeveStylesVisible()
        ' This local shadows the module field and is also False.
        Dim bVisible As Boolean = False
        ' This runs before the Try, so an error getting the group is not sent to GeneralError.
        GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)

        Try
            ' Armhole types 6, 7 and 8 map to sleeve styles 21, 22 and 23 (type plus 15; for
            ' example, 7 gives 22). Types 2 and 3 flag items but leave SleeveStyle as it is.
            Select Case udtStyle.ArmholeType
                Case 2, 3
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                Case 6
                    udtStyle.SleeveStyle = 21

                Case 7
                    udtStyle.SleeveStyle = 22

                Case 8
                    udtStyle.SleeveStyle = 23

            End Select

            Select Case udtStyleText.UStyle
                Case Is = "Vest", "Bolero Vest"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            End Select

            ' The sleeve is checked with whatever SleeveStyle is current, including a value set by
            ' the armhole mapping above.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.SleeveStyle)

            GalleryGrp.Items(iIndex).Checked = True


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Has no Try block, so any exception goes to the caller.
    ''' </summary>
    Friend Sub VELSANIASetDesignerToddlerClosures()
        ' The back closure is cleared first and only set again in the Back Zipper case, so each
        ' call leaves it either 0 or 1.
        udtStyle.BClosure = 0
        udtStyleText.BClosure = "No Closure"

        ' A UClosure value outside 0, 1, 3 and 4 leaves LClosure and its text unchanged.
        Select Case udtStyle.UClosure

            Case 0
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"

            Case 1
                udtStyle.LClosure = 1
                udtStyleText.LClosure = "Front Button"

            Case 3
                udtStyle.LClosure = 3
                udtStyleText.LClosure = "Front Zipper"

            Case 4
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"

                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"

        End Select
    End Sub

End Module
