' Sets which front and back dart options the ribbon's galleryStyle gallery offers, marks the item
' for the current dart choice as checked, and refreshes the udtCount flags that say which
' dependent options are offered. The two visibility methods point the shared GalleryGrp at group 0
' of galleryStyle. They branch mainly on udtStyleText.UStyle, passing bVisible with a list of item
' indices to SetGalleryItemVisible, and they may overwrite the udtStyle and udtStyleText dart
' fields before checking the item for the resulting value. For garment type 3, the front method
' also applies the bodice-length rules. The two count methods query VELROVEXGetOptionCount and
' then clear flags according to the dart choice. The back methods read FDarts, which the front
' methods can rewrite, so the order of the front and back calls changes what the back side sees.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery

Module modVELROVEXSetDartsVisible
    ''' <summary>
    ''' Visibility value passed to every SetGalleryItemVisible call in the module. It is private to
    ''' the module and never assigned here, so each call passes False.
    ''' </summary>
    Dim bVisible As Boolean = False
    ''' <summary>
    ''' Scratch slot for the item position returned by GetGalleryItemIndex. It is written just
    ''' before the Checked assignment in each visibility method, so no value is carried between
    ''' calls.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' This is shared by the three gallery methods. The front and back methods point it at group 0
    ''' of galleryStyle before use. VELROVEXSetDressDartsByBodiceLengthVisible does not, so it acts on
    ''' whatever group was assigned last.
    ''' </summary>
    Dim GalleryGrp As New GalleryItemGroup


    ''' <summary>
    ''' Sets the front dart item visibility for the current style, may force FDarts and its text,
    ''' and then checks the item matching FDarts. The style branch runs first, then the
    ''' garment-type-3 bodice-length rules, then the check, so the checked item reflects any value
    ''' the earlier steps forced.
    ''' </summary>
    Friend Sub VELROVEXSetFrontDartsVisible()
        ' This assignment sits before the Try, so an exception raised while getting group 0 goes
        ' to the caller and not to GeneralError.
        GalleryGrp = CType(galleryStyle.Gallery, BaseGallery).Groups(0)

        Try
            ' Styles not listed here fall through with no items changed, and FDarts is left as it
            ' is.
            Select Case udtStyleText.UStyle
                ' Each style case names its own set of item indices. Indices are positions in
                ' group 0, and the order of the calls within a case has no effect on the result.
                Case "Wrap Dress"
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                ' "Crop Top" and "Cropped" pass the same six indices.
                Case "Crop Top"
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Case "Cropped"
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                ' Only item 7 is affected for this style, and for "Sleeveless" only item 10.
                Case "Scarf Wrap"
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case "Tee Shirt"
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                Case "Sleeveless"
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                Case "Side Placket"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Case "Yoked"
                    ' Yoked styles change items only when FYoke is True and YokeSeam is 1. Seam 2,
                    ' other seams, and FYoke False leave every front item as it is.
                    Select Case udtStyle.FYoke
                        Case True
                            Select Case udtStyle.YokeSeam
                                Case 1
                                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                                Case 2
                                Case Else
                            End Select
                        Case Else
                    End Select
                ' "Dress Shirt" is one of the cases that also writes the style record. After its
                ' items are set, it forces the front dart choice to 0 with matching text, so the
                ' final Checked step lands on the item for value 0.
                Case "Dress Shirt"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                    ' Both torso dart counts are reset to 1 here, including the back one, which
                    ' the back methods do not reset for this style.
                    udtStyle.NumFTorsoDarts = 1
                    udtStyle.NumBTorsoDarts = 1
                Case "Weskit"
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                ' After its items are set, "Yoked Swing" forces FDarts to 4 with the text
                ' "Shoulder", whatever the user had chosen.
                Case "Yoked Swing"
                    Call SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    udtStyle.FDarts = 4
                    udtStyleText.FDarts = "Shoulder"
                Case "Sundress"
                    Call SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                Case "Halter"
                    Call SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                ' "Dolman" and "Kimono" share one list and both force FDarts to 0 ("No Darts").
                Case "Dolman", "Kimono"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    udtStyle.FDarts = 0
                    udtStyleText.FDarts = "No Darts"
                Case "Raglan"
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    ' For garment types 3 and 5, item 3 is added to the Raglan list. For other
                    ' types, item 3 keeps its state.
                    Select Case giGarmentType
                        Case 3, 5
                            Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select
                Case "Strapped"
                    Call SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                Case "Off Shoulder"
                    Call SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Case "One Shoulder"
                    Call SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Case "Criss Cross"
                    Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)

                    ' Only values 0 and 1 survive. For example, a Criss Cross style with FDarts 5
                    ' is rewritten to 0 and "No Darts", while FDarts 1 is kept. Both comparisons
                    ' are always evaluated, which is harmless here because neither has side
                    ' effects.
                    If udtStyle.FDarts <> 0 And udtStyle.FDarts <> 1 Then
                        udtStyle.FDarts = 0
                        udtStyleText.FDarts = "No Darts"
                    End If
                Case "Peplum"
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)


                    ' Items 3 and 10 are always set for Peplum, and items 1, 16 and 2 are added
                    ' only when the front is belted.
                    If udtStyle.BeltedFront = True Then
                        Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    End If

            End Select

            ' The bodice-length rules run after the style branch, so they can add to the style's
            ' list and may overwrite the FDarts value the style case left, for example forcing 3
            ' for a Jumper bodice of length 1.
            Select Case giGarmentType
                Case 3
                    VELROVEXSetDressDartsByBodiceLengthVisible()
            End Select

            ' Looks up the item position for the final FDarts value. It uses the value as it
            ' stands after both the style and bodice-length steps.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FDarts)
            ' Marks the item at that position as checked in the gallery group so the current
            ' choice is shown selected.
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As System.Exception
            ' Takes the running method's name through reflection and passes it with the exception
            ' to GeneralError, so any failure inside the Try is reported under this method's name.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of the front method. It sets back dart item visibility by style, then adds
    ''' items ruled out by the front dart choice and by the front neckline, and finally checks the
    ''' item for BDarts.
    ''' </summary>
    Friend Sub VELROVEXSetBackDartsVisible()
        ' As in the front method, this runs outside the Try and re-targets the shared GalleryGrp
        ' at the same group 0.
        GalleryGrp = CType(galleryStyle.Gallery, BaseGallery).Groups(0)

        Try
            Select Case udtStyleText.UStyle
                ' "Box", "Slant Seam", "Blazer", "Side Placket", "Swing" and "Tent" all pass items
                ' 5 through 8 and force BDarts to 1 with the text "Shoulder".
                Case "Box"
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    udtStyle.BDarts = 1
                    udtStyleText.BDarts = "Shoulder"
                Case "Slant Seam"
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    udtStyle.BDarts = 1
                    udtStyleText.BDarts = "Shoulder"
                Case "Blazer"
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    udtStyle.BDarts = 1
                    udtStyleText.BDarts = "Shoulder"
                ' "Tee Shirt" passes items 1 through 4 and forces BDarts to 0, "No Darts".
                Case "Tee Shirt"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Sleeveless"
                    ' Only garment type 5 with ULength 0 or 3 adds item 8. Every Sleeveless back
                    ' always gets items 1 to 4 and 9, plus the reset to 0 below.
                    Select Case giGarmentType
                        Case 5
                            Select Case udtStyle.ULength
                                Case 0, 3
                                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                                Case Else
                            End Select
                    End Select

                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Dress Shirt"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Yoked"
                    ' Only yoke seams 4 and 1 change back items. Seam 4 passes items 1 to 9 and
                    ' forces BDarts to 0, while seam 1 passes 2, 3, 4 and 6 to 9 and leaves BDarts
                    ' as it was. Other seams do nothing.
                    Select Case udtStyle.YokeSeam
                        Case 4
                            Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                            udtStyle.BDarts = 0
                            udtStyleText.BDarts = "No Darts"
                        Case 1
                            Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    End Select
                Case "Halter"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)


                    ' For garment type 5 with ULength 3, item 5 is added to the Halter list. For
                    ' example, type 5 with length 2 leaves item 5 untouched.
                    If giGarmentType = 5 Then
                        If udtStyle.ULength = 3 _
                            Then
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        End If
                    End If

                    ' The Halter case forces BDarts to 0 regardless of the garment-type branch
                    ' above.
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Off Shoulder"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Side Placket"
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    udtStyle.BDarts = 1
                    udtStyleText.BDarts = "Shoulder"
                Case "Swing", "Tent"
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    udtStyle.BDarts = 1
                    udtStyleText.BDarts = "Shoulder"
                Case "Dolman", "Kimono"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                Case "Strapped"
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"
                ' "Belted" and "Twist" pass items 5 to 8 like "Box" but, unlike it, leave BDarts
                ' and its text unchanged.
                Case "Belted"
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                Case "Twist"
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            End Select

            ' Applied after the style branch and independent of it. Front dart values 10 and 11
            ' add back items 5 to 8 even for styles that did not name them, so a front method that
            ' rewrote FDarts earlier affects this result.
            Select Case udtStyle.FDarts
                Case 10, 11
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            End Select

            ' The front neckline also limits back darts. Values 4 and 17 add items 1, 2, 3, 4 and
            ' 9 on top of whatever the style and front dart steps set.
            Select Case udtStyle.FNeckline
                Case 4, 17
                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
            End Select

            ' Checks the item for the final BDarts value, which may be a value the style case just
            ' forced, such as 1 for "Box" or 0 for "Halter".
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BDarts)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' This relies on GalleryGrp already holding the front gallery group, as
    ''' VELROVEXSetFrontDartsVisible sets it before calling here. It only adds hides and may force FDarts
    ''' to Waist. It has no Try, so when called from the front method an exception is reported under
    ''' that method's name.
    ''' </summary>
    Friend Sub VELROVEXSetDressDartsByBodiceLengthVisible()

        ' ULength values outside 1 to 4 match no case, so no items change and FDarts is kept.
        Select Case udtStyle.ULength
            ' For length 1, "Jumper" and "Tie Top" pass a long list that leaves out item 3, while
            ' every other style passes only item 3. In both cases item 16 is added after the inner
            ' Select.
            Case 1
                Select Case udtStyleText.UStyle
                    Case "Jumper", "Tie Top"
                        Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                        Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)

                        ' Keeps 0 and 3 and rewrites any other value to 3. For example, FDarts 7
                        ' becomes 3 with the text "Waist", and the front method then checks the
                        ' item for 3.
                        If udtStyle.FDarts <> 0 And udtStyle.FDarts <> 3 Then
                            udtStyle.FDarts = 3
                            udtStyleText.FDarts = "Waist"
                        End If
                    Case Else
                        Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                End Select

                ' Applies to every style at length 1, after either inner branch.
                Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
            Case 2
                Select Case udtStyleText.UStyle
                    ' The listed styles keep item 0 at length 2. Every other style has item 0
                    ' passed, and all styles then get items 16, 3, 2 and 10.
                    Case "Dolman", "Kimono", "Jumper", "Tie Top", "Sundress", "Yoked"

                    Case Else
                        Call SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                End Select

                Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
            ' Length 3 repeats the length 2 rule for item 0 but passes only 16, 2 and 10, so item
            ' 3 is left for the style branch to decide.
            Case 3
                Select Case udtStyleText.UStyle
                    Case "Dolman", "Kimono", "Jumper", "Tie Top", "Sundress", "Yoked"

                    Case Else
                        Call SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                End Select

                Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
            ' At length 4, only the five listed styles add item 16. Other styles at this length
            ' change nothing here.
            Case 4
                Select Case udtStyleText.UStyle
                    Case "Asian", "Off Shoulder", "Criss Cross", "Strapless", "One Shoulder"
                        Call SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Sets which dependent options are offered, through the udtCount flags from VELROVEXGetOptionCount.
    ''' It then narrows them by the front dart choice and resets yoke style, closure or torso dart
    ''' count where the choice rules them out.
    ''' </summary>
    Friend Sub VELROVEXSetFrontDartCounts()

        Try
            ' FNeck and UClosure are always re-queried, so any False left by an earlier run is
            ' replaced before the dart cases below can clear them again.
            udtCount.FNeck = VELROVEXGetOptionCount("FNeck")

            'Check the Body Length and do not allow the selection of some options
            If udtStyle.ULength <> 3 And udtStyle.ULength <> 2 Then udtCount.NumFTorsoDarts = VELROVEXGetOptionCount("NumFTorsoDarts")
            ' For garment types 3 and 5, HemShape is not queried and keeps whatever value it
            ' already held.
            If giGarmentType <> 3 And giGarmentType <> 5 Then udtCount.HemShape = VELROVEXGetOptionCount("HemShape")
            udtCount.UClosure = VELROVEXGetOptionCount("UClosure")

            ' Each case adjusts udtCount flags or style fields after the queries above, so a
            ' case's False overrides the queried value. Values with no case leave the queried
            ' flags as they are.
            Select Case udtStyle.FDarts
                ' For values 1 and 2, and also 16 and 8 below, a "Yoked" style has YokeStyle reset
                ' to 1, "Straight".
                Case 1, 2 'All darts have been selected or Selection is only for side seams
                    Select Case udtStyleText.UStyle
                        Case "Yoked"
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                    End Select
                ' Value 16 turns off hem shape and front torso dart count and pins NumFTorsoDarts
                ' to 1. For example, a garment of type 1 and length 1 has NumFTorsoDarts queried
                ' at first and then cleared here.
                Case 16
                    udtCount.HemShape = False
                    udtCount.NumFTorsoDarts = False
                    udtStyle.NumFTorsoDarts = 1

                    Select Case udtStyleText.UStyle
                        Case "Yoked"
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                    End Select
                ' Value 3 always clears HemShape. It sets NumFTorsoDarts from the style, so "Criss
                ' Cross" has the flag set True even when ULength 2 or 3 skipped the query.
                Case 3
                    udtCount.HemShape = False

                    Select Case udtStyleText.UStyle
                        Case "Criss Cross"
                            udtCount.NumFTorsoDarts = True
                        Case Else
                            udtCount.NumFTorsoDarts = False
                    End Select

                    ' The count is pinned to 1 for every style under value 3, including "Criss
                    ' Cross" whose count flag stays on.
                    udtStyle.NumFTorsoDarts = 1
                ' Value 7 leaves the flags alone but resets closures 1, 2, 7, 8 and 13 to 0, "No
                ' Closure". Other closures are kept.
                Case 7
                    Select Case udtStyle.UClosure
                        Case 1, 2, 7, 8, 13 'Do not allow the selection of these closure options with this fullness
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                    End Select
                Case 8
                    Select Case udtStyleText.UStyle
                        Case "Yoked"
                            udtStyle.YokeStyle = 1
                            udtStyleText.YokeStyle = "Straight"
                    End Select
                ' Value 13 clears the same two flags as 16 but does not change the stored torso
                ' dart count.
                Case 13
                    udtCount.HemShape = False
                    udtCount.NumFTorsoDarts = False
                ' Value 12 clears FNeck, overriding the query made at the top of this method.
                Case 12
                    udtCount.FNeck = False
                ' HemlineSweep is only ever set False in this module, never queried, so once
                ' cleared here it stays False until code elsewhere sets it.
                Case 10
                    udtCount.HemlineSweep = False
                    udtCount.HemShape = False
                ' Value 11 clears the most flags: both waist styles, both torso dart counts and
                ' all hem options, including back ones. VELROVEXSetBackDartCounts does not re-query
                ' NumBTorsoDarts while FDarts is 11, so that flag stays False.
                Case 11
                    udtCount.FWaistStyle = False
                    udtCount.BWaistStyle = False
                    udtCount.NumFTorsoDarts = False
                    udtCount.NumBTorsoDarts = False
                    udtCount.HemlineSweep = False
                    udtCount.HemShape = False
                    udtCount.HemlineTreatment = False
            End Select

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the back-side udtCount flags and then clears some by back dart choice. It reads
    ''' FDarts and HemShape, which VELROVEXSetFrontDartCounts also handles, so the result depends on
    ''' which of the two runs last.
    ''' </summary>
    Friend Sub VELROVEXSetBackDartCounts()

        Try
            ' NumBTorsoDarts is queried only when the back is not belted, FDarts is neither 10 nor
            ' 11, and ULength is neither 2 nor 3. For example, ULength 2 leaves the flag at its
            ' previous value.
            If Not udtStyle.BeltedBack And udtStyle.FDarts <> 11 And udtStyle.FDarts <> 10 And udtStyle.ULength <> 3 And udtStyle.ULength <> 2 Then udtCount.NumBTorsoDarts = VELROVEXGetOptionCount("NumBTorsoDarts")
            ' BNeck and BClosure are always re-queried, so a False set by an earlier BDarts case
            ' does not persist.
            udtCount.BNeck = VELROVEXGetOptionCount("BNeck")
            udtCount.BClosure = VELROVEXGetOptionCount("BClosure")

            ' If this runs after VELROVEXSetFrontDartCounts, this query replaces any HemShape = False
            ' that a front dart case set, for garment types other than 3 and 5.
            If giGarmentType <> 3 And giGarmentType <> 5 Then udtCount.HemShape = VELROVEXGetOptionCount("HemShape")

            ' As on the front side, these cases run after the queries so their False values win.
            ' Values with no case keep the queried flags.
            Select Case udtStyle.BDarts
                ' Values 2, 4 and 7 clear only BNeck and change no style field.
                Case 2, 4, 7 'Do not allow the neckline for some Darts options
                    udtCount.BNeck = False
                ' Value 8 clears hem shape and the back torso dart count flag, and pins
                ' NumBTorsoDarts to 2. This is the only place in the module that sets that count
                ' to something other than 1.
                Case 8
                    udtCount.HemShape = False
                    udtCount.NumBTorsoDarts = False
                    udtStyle.NumBTorsoDarts = 2
            End Select

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)

        End Try

    End Sub

End Module
