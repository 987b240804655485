''' <summary>
''' Derives which sleeve options a garment style supports and keeps the current sleeve selection in
''' line with them. The Count methods set flags in udtCount from the sleeve style, seam and cuff
''' codes in udtStyle. The Visible methods pass False to SetGalleryItemVisible for items in the
''' first gallery group, and when the current choice is among those items they write a default code
''' into udtStyle and its matching text into udtStyleText. Call order matters because these methods
''' read fields that others rewrite: SleeveStyle, SleeveSeam, SleeveLenOption, SleeveHemShape and
''' SleeveCuff can all be changed here, and a flag computed before such a change keeps the old
''' answer. All methods except the reset, the placket count and the godet method catch exceptions
''' and pass their own name to GeneralError.
''' </summary>
Module modVELSANIASetSleevesVisible
    ''' <summary>
    ''' It is private and never assigned in this module, so every call below that passes bVisible
    ''' passes False.
    ''' </summary>
    Private bVisible As Boolean = False
    Private iIndex As Integer = 0

    ''' <summary>
    ''' Shared by every method here. Each method reassigns it before use, and
    ''' VELSANIASetSleeveGodetStylesVisible leaves it pointing at galleryOptions2, so no method may rely
    ''' on the value another one left.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    ''' <summary>
    ''' Writes a default for each sleeve setting as a numeric code with its display text. The
    ''' Visible methods fall back to the same pairs (0 with "No Cuff", 1 with "Straight", 1 with
    ''' "Tapered", 4 with "Wrist"), so a changed default here should be matched there. SleeveStyle
    ''' is not reset.
    ''' </summary>
    Friend Sub VELSANIAResetSleeveSettings()
        udtStyle.SleeveCuff = 0
        udtStyleText.SleeveCuff = "No Cuff"

        udtStyle.SleevePlacket = 0
        udtStyleText.SleevePlacket = "No Placket"

        udtStyle.SleeveHemShape = 1
        udtStyleText.SleeveHemShape = "Straight"

        udtStyle.SleeveGodetStyle = 1
        udtStyleText.SleeveGodetStyle = "Triangle"

        udtStyle.SleevePleat = 1
        udtStyleText.SleevePleat = "Vertical"

        udtStyle.SleeveSeam = 1
        udtStyleText.SleeveSeam = "Tapered"

        udtStyle.RaglanStyle = 1
        udtStyleText.RaglanStyle = "One Piece"

        ' Length code 4 with "Wrist" is also the value VELSANIASetSleeveLengthVisible moves a
        ' length of 1 or 2 to.
        udtStyle.SleeveLenOption = 4
        udtStyleText.SleeveLenOption = "Wrist"

    End Sub
    ''' <summary>
    ''' Sets the udtCount flags from udtStyle.SleeveStyle in three separate Select blocks, then lets
    ''' the hem shape override the cuff flag. A style in none of the cases in the third block (for
    ''' example 27 or 49) leaves all of those flags as an earlier call set them.
    ''' </summary>
    Friend Sub VELSANIASetSleeveComponentCounts()
Try
        Select Case udtStyle.SleeveStyle
            ' The detachable flag depends only on the style: only styles 2, 20, 21 and 22 set it
            ' True.
            Case 2, 20, 21, 22
                udtCount.SleeveDetachable = True
            Case Else
                udtCount.SleeveDetachable = False
        End Select

        Select Case udtStyle.SleeveStyle
            ' The gusset list is independent of the other two blocks; for example style 16 gets a
            ' gusset even though the next block turns its cuff and length flags off.
            Case 2, 3, 5, 6, 8, 9, 10, 11, 14, 15, 16, 17, 18, 19, 20, 21, 24, 26, 30, 32, 33, 34, 35, 36, 38, 41, 44, 46, 47
                udtCount.SleeveGusset = True
            Case Else
                udtCount.SleeveGusset = False
        End Select

        Select Case udtStyle.SleeveStyle
            ' Only this case, 12/13/28/45 and the styles from 20 on that set it explicitly turn
            ' SleevePlacket off. The other cases leave SleevePlacket as it was, and
            ' VELSANIASetSleevePlacketCounts sets it from the cuff.
            Case 0, 1, 4, 7, 16, 19, 25, 31, 37, 39, 40, 43
                udtCount.SleeveCuff = False
                udtCount.SleeveLenOption = False
                udtCount.SleeveHemShape = False
                udtCount.SleeveSeam = False
                udtCount.SleevePlacket = False

            ' These styles set cuff, length, hem and seam all True; style 44 differs only in
            ' turning the hem shape off.
            Case 2, 3, 8, 11, 38, 42
                udtCount.SleeveCuff = True
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = True
                udtCount.SleeveSeam = True
            Case 44
                udtCount.SleeveCuff = True
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = False
                udtCount.SleeveSeam = True
            Case 6, 15, 22, 23, 26, 36, 41, 47
                udtCount.SleeveCuff = True
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = False
                udtCount.SleeveSeam = False

            Case 5, 34
                udtCount.SleeveCuff = False
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = False
                udtCount.SleeveSeam = False

            Case 10
                udtCount.SleeveCuff = True
                udtCount.SleeveLenOption = False
                udtCount.SleeveHemShape = True
                udtCount.SleeveSeam = True

            Case 12, 13, 28, 45
                udtCount.SleeveCuff = False
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = False
                udtCount.SleeveSeam = False
                udtCount.SleevePlacket = False

            Case 14, 18, 35, 46
                udtCount.SleeveCuff = True
                udtCount.SleeveLenOption = False
                udtCount.SleeveHemShape = False
                udtCount.SleeveSeam = False

            Case 17
                udtCount.SleeveCuff = True
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = False
                udtCount.SleeveSeam = True

            Case 20
                udtCount.SleeveCuff = True      'Straight Sleeve
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = True
                udtCount.SleeveSeam = True
                udtCount.SleevePlacket = False
            ' Style 21 is the only case that writes SleeveRaglanStyle, so other styles keep
            ' whatever raglan flag was set before.
            Case 21
                udtCount.SleeveCuff = True
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = True
                udtCount.SleeveSeam = True
                udtCount.SleeveRaglanStyle = True
                ' An exact text match. For style 21 with UStyle "Warm Up" the result is cuff True,
                ' length True, hem False, seam False and raglan False, with the placket flag
                ' untouched.
                If udtStyleText.UStyle = "Warm Up" Then
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleeveRaglanStyle = False
                End If

            Case 24
                udtCount.SleeveCuff = False
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = False
                udtCount.SleeveSeam = False
                udtCount.SleevePlacket = False

            Case 9, 29, 32, 33
                udtCount.SleeveCuff = True
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = False
                udtCount.SleeveSeam = False
                udtCount.SleevePlacket = False

            Case 30
                udtCount.SleeveCuff = False
                udtCount.SleeveLenOption = True
                udtCount.SleeveHemShape = True
                udtCount.SleeveSeam = False
                udtCount.SleevePlacket = False

        End Select


        ' Runs after the style switch, so it wins over it. For example, style 2 with hem shape 6
        ' ends with the cuff flag False even though case 2 set it True. Hem shapes outside 5 to 8
        ' leave the flag as set above.
        Select Case udtStyle.SleeveHemShape
            Case 5 To 8
            udtCount.SleeveCuff = False
        End Select
Catch ex As Exception
    ' Reports the failing method by its own runtime name, so the handler can be copied between
    ' methods unchanged.
    Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
    GeneralError(Source, ex)
End Try

    End Sub


    ''' <summary>
    ''' Passes False for sleeve style items chosen by udtStyle.ArmholeType, then for a few garment
    ''' styles and dart codes. Armhole types 4 and 5 pass False for the most items, and types 6 to 9
    ''' change the selected style instead. Any other armhole value falls through to the two later
    ''' checks only.
    ''' </summary>
    Friend Sub VELSANIASetSleeveStylesVisible()
        Dim Visible As Boolean = False

        ' This lookup is outside the Try, so an exception from it reaches the caller rather than
        ' GeneralError.
        GalleryGrp = galleryStyle.Gallery.Groups(0) 'Enabled
        Try
            Select Case udtStyle.ArmholeType
                Case 1

                    SetGalleryItemVisible(GalleryGrp, 40, Visible)
                    SetGalleryItemVisible(GalleryGrp, 20, Visible)
                    ' Item 27 is passed only for garment type 4; other garment types with armhole
                    ' type 1 pass just items 40 and 20.
                    If giGarmentType = 4 Then
                        SetGalleryItemVisible(GalleryGrp, 27, Visible)

                    End If


                Case 2
                    SetGalleryItemVisible(GalleryGrp, 3, Visible)
                    SetGalleryItemVisible(GalleryGrp, 27, Visible)
                    SetGalleryItemVisible(GalleryGrp, 49, Visible)
                    SetGalleryItemVisible(GalleryGrp, 4, Visible)
                    SetGalleryItemVisible(GalleryGrp, 43, Visible)
                    SetGalleryItemVisible(GalleryGrp, 8, Visible)

                    SetGalleryItemVisible(GalleryGrp, 10, Visible)


                    SetGalleryItemVisible(GalleryGrp, 29, Visible)

                    SetGalleryItemVisible(GalleryGrp, 14, Visible)
                    SetGalleryItemVisible(GalleryGrp, 35, Visible)
                    SetGalleryItemVisible(GalleryGrp, 16, Visible)
                    SetGalleryItemVisible(GalleryGrp, 18, Visible)
                    SetGalleryItemVisible(GalleryGrp, 19, Visible)

                    SetGalleryItemVisible(GalleryGrp, 40, Visible)
                    SetGalleryItemVisible(GalleryGrp, 38, Visible)
                    SetGalleryItemVisible(GalleryGrp, 42, Visible)

                    SetGalleryItemVisible(GalleryGrp, 20, Visible)


                Case 3
                    SetGalleryItemVisible(GalleryGrp, 3, Visible)
                    SetGalleryItemVisible(GalleryGrp, 4, Visible)
                    SetGalleryItemVisible(GalleryGrp, 5, Visible)
                    SetGalleryItemVisible(GalleryGrp, 26, Visible)
                    SetGalleryItemVisible(GalleryGrp, 27, Visible)
                    SetGalleryItemVisible(GalleryGrp, 49, Visible)
                    SetGalleryItemVisible(GalleryGrp, 31, Visible)
                    SetGalleryItemVisible(GalleryGrp, 43, Visible)
                    SetGalleryItemVisible(GalleryGrp, 8, Visible)

                    SetGalleryItemVisible(GalleryGrp, 10, Visible)
                    SetGalleryItemVisible(GalleryGrp, 12, Visible)
                    SetGalleryItemVisible(GalleryGrp, 13, Visible)

                    SetGalleryItemVisible(GalleryGrp, 28, Visible)
                    SetGalleryItemVisible(GalleryGrp, 45, Visible)

                    SetGalleryItemVisible(GalleryGrp, 29, Visible)
                    SetGalleryItemVisible(GalleryGrp, 14, Visible)
                    SetGalleryItemVisible(GalleryGrp, 35, Visible)
                    SetGalleryItemVisible(GalleryGrp, 15, Visible)
                    SetGalleryItemVisible(GalleryGrp, 41, Visible)
                    SetGalleryItemVisible(GalleryGrp, 16, Visible)
                    SetGalleryItemVisible(GalleryGrp, 46, Visible)
                    SetGalleryItemVisible(GalleryGrp, 47, Visible)
                    SetGalleryItemVisible(GalleryGrp, 18, Visible)
                    SetGalleryItemVisible(GalleryGrp, 19, Visible)
                    SetGalleryItemVisible(GalleryGrp, 25, Visible)
                    SetGalleryItemVisible(GalleryGrp, 32, Visible)
                    SetGalleryItemVisible(GalleryGrp, 33, Visible)
                    SetGalleryItemVisible(GalleryGrp, 34, Visible)
                    SetGalleryItemVisible(GalleryGrp, 37, Visible)
                    SetGalleryItemVisible(GalleryGrp, 40, Visible)
                    SetGalleryItemVisible(GalleryGrp, 38, Visible)
                    SetGalleryItemVisible(GalleryGrp, 42, Visible)

                    SetGalleryItemVisible(GalleryGrp, 20, Visible)


                Case 4
                    ' The style is overwritten before the item list runs, whatever was selected.
                    ' Item 1 is not among the items passed here.
                    udtStyle.SleeveStyle = 1  'Change to Regular Sleeve
                    SetGalleryItemVisible(GalleryGrp, 2, Visible)
                    SetGalleryItemVisible(GalleryGrp, 3, Visible)
                    SetGalleryItemVisible(GalleryGrp, 4, Visible)
                    SetGalleryItemVisible(GalleryGrp, 5, Visible)
                    SetGalleryItemVisible(GalleryGrp, 26, Visible)

                    SetGalleryItemVisible(GalleryGrp, 6, Visible)
                    SetGalleryItemVisible(GalleryGrp, 7, Visible)
                    SetGalleryItemVisible(GalleryGrp, 27, Visible)
                    SetGalleryItemVisible(GalleryGrp, 49, Visible)
                    SetGalleryItemVisible(GalleryGrp, 31, Visible)
                    SetGalleryItemVisible(GalleryGrp, 43, Visible)
                    SetGalleryItemVisible(GalleryGrp, 8, Visible)

                    SetGalleryItemVisible(GalleryGrp, 9, Visible)
                    SetGalleryItemVisible(GalleryGrp, 10, Visible)
                    SetGalleryItemVisible(GalleryGrp, 11, Visible)
                    SetGalleryItemVisible(GalleryGrp, 12, Visible)
                    SetGalleryItemVisible(GalleryGrp, 13, Visible)
                    SetGalleryItemVisible(GalleryGrp, 28, Visible)
                    SetGalleryItemVisible(GalleryGrp, 36, Visible)
                    SetGalleryItemVisible(GalleryGrp, 45, Visible)

                    SetGalleryItemVisible(GalleryGrp, 29, Visible)
                    SetGalleryItemVisible(GalleryGrp, 14, Visible)
                    SetGalleryItemVisible(GalleryGrp, 35, Visible)
                    SetGalleryItemVisible(GalleryGrp, 15, Visible)
                    SetGalleryItemVisible(GalleryGrp, 41, Visible)
                    SetGalleryItemVisible(GalleryGrp, 16, Visible)
                    SetGalleryItemVisible(GalleryGrp, 46, Visible)
                    SetGalleryItemVisible(GalleryGrp, 47, Visible)
                    SetGalleryItemVisible(GalleryGrp, 17, Visible)
                    SetGalleryItemVisible(GalleryGrp, 18, Visible)
                    SetGalleryItemVisible(GalleryGrp, 19, Visible)
                    SetGalleryItemVisible(GalleryGrp, 25, Visible)
                    SetGalleryItemVisible(GalleryGrp, 30, Visible)
                    SetGalleryItemVisible(GalleryGrp, 32, Visible)
                    SetGalleryItemVisible(GalleryGrp, 33, Visible)
                    SetGalleryItemVisible(GalleryGrp, 34, Visible)
                    SetGalleryItemVisible(GalleryGrp, 37, Visible)
                    SetGalleryItemVisible(GalleryGrp, 40, Visible)
                    SetGalleryItemVisible(GalleryGrp, 38, Visible)
                    SetGalleryItemVisible(GalleryGrp, 42, Visible)

                    SetGalleryItemVisible(GalleryGrp, 20, Visible)
                    SetGalleryItemVisible(GalleryGrp, 44, Visible)


                ' The list is the same as case 4 with item 1 added and item 20 left out, and the
                ' selected style is not changed.
                Case 5
                    SetGalleryItemVisible(GalleryGrp, 1, Visible)
                    SetGalleryItemVisible(GalleryGrp, 2, Visible)
                    SetGalleryItemVisible(GalleryGrp, 3, Visible)
                    SetGalleryItemVisible(GalleryGrp, 4, Visible)
                    SetGalleryItemVisible(GalleryGrp, 5, Visible)
                    SetGalleryItemVisible(GalleryGrp, 26, Visible)
                    SetGalleryItemVisible(GalleryGrp, 6, Visible)
                    SetGalleryItemVisible(GalleryGrp, 7, Visible)
                    SetGalleryItemVisible(GalleryGrp, 27, Visible)
                    SetGalleryItemVisible(GalleryGrp, 49, Visible)

                    SetGalleryItemVisible(GalleryGrp, 31, Visible)
                    SetGalleryItemVisible(GalleryGrp, 43, Visible)
                    SetGalleryItemVisible(GalleryGrp, 8, Visible)
                    SetGalleryItemVisible(GalleryGrp, 9, Visible)
                    SetGalleryItemVisible(GalleryGrp, 10, Visible)
                    SetGalleryItemVisible(GalleryGrp, 11, Visible)
                    SetGalleryItemVisible(GalleryGrp, 12, Visible)
                    SetGalleryItemVisible(GalleryGrp, 13, Visible)
                    SetGalleryItemVisible(GalleryGrp, 28, Visible)
                    SetGalleryItemVisible(GalleryGrp, 36, Visible)
                    SetGalleryItemVisible(GalleryGrp, 45, Visible)
                    SetGalleryItemVisible(GalleryGrp, 29, Visible)
                    SetGalleryItemVisible(GalleryGrp, 14, Visible)
                    SetGalleryItemVisible(GalleryGrp, 35, Visible)
                    SetGalleryItemVisible(GalleryGrp, 15, Visible)
                    SetGalleryItemVisible(GalleryGrp, 41, Visible)
                    SetGalleryItemVisible(GalleryGrp, 16, Visible)
                    SetGalleryItemVisible(GalleryGrp, 46, Visible)
                    SetGalleryItemVisible(GalleryGrp, 47, Visible)
                    SetGalleryItemVisible(GalleryGrp, 17, Visible)
                    SetGalleryItemVisible(GalleryGrp, 18, Visible)
                    SetGalleryItemVisible(GalleryGrp, 19, Visible)
                    SetGalleryItemVisible(GalleryGrp, 25, Visible)
                    SetGalleryItemVisible(GalleryGrp, 30, Visible)
                    SetGalleryItemVisible(GalleryGrp, 32, Visible)
                    SetGalleryItemVisible(GalleryGrp, 33, Visible)
                    SetGalleryItemVisible(GalleryGrp, 34, Visible)
                    SetGalleryItemVisible(GalleryGrp, 37, Visible)
                    SetGalleryItemVisible(GalleryGrp, 40, Visible)
                    SetGalleryItemVisible(GalleryGrp, 38, Visible)
                    SetGalleryItemVisible(GalleryGrp, 42, Visible)
                    SetGalleryItemVisible(GalleryGrp, 44, Visible)

                ' These armhole types pass no items and only replace the style code: 6 gives 21, 7
                ' gives 22, 8 gives 23 and 9 gives 24. udtStyleText.SleeveStyle is not written
                ' here.
                Case 6
                    udtStyle.SleeveStyle = 21
                Case 7
                    udtStyle.SleeveStyle = 22
                Case 8
                    udtStyle.SleeveStyle = 23
                Case 9
                    udtStyle.SleeveStyle = 24
            End Select

            ' Runs for every armhole type. The match is on exact text, so a value with different
            ' case or spacing does not pass item 1.
            Select Case udtStyleText.UStyle

                Case "Classic Vest",
                 "Bolero Vest",
                 "Pinafore Vest",
                 "Pinafore"

                    SetGalleryItemVisible(GalleryGrp, 1, Visible)

                Case Else
            End Select

            ' Either dart code alone is enough. If style 49 was the current choice, it is replaced
            ' by 0 with the text "No Sleeve" so that the selection does not point at item 49.
            If (udtStyle.FDarts = 9) Or (udtStyle.BDarts = 6) Then
                SetGalleryItemVisible(GalleryGrp, 49, Visible)
                If udtStyle.SleeveStyle = 49 Then
                    udtStyle.SleeveStyle = 0
                    udtStyleText.SleeveStyle = "No Sleeve"
                End If
            End If
        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try


    End Sub


    ''' <summary>
    ''' Only styles 9, 15, 30, 34 and 41 are affected: length items 1 and 2 get False, and a current
    ''' length of 1 or 2 moves to 4 with "Wrist". For example, style 30 with length 2 ends at length
    ''' 4. A length of 3 is kept.
    ''' </summary>
    Friend Sub VELSANIASetSleeveLengthVisible(ByVal sStyleGroup As String)

        GalleryGrp = galleryStyle.Gallery.Groups(0) 'Enabled
        Try

            Select Case udtStyle.SleeveStyle
                Case 9, 15, 30, 34, 41
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    If udtStyle.SleeveLenOption = 1 Or udtStyle.SleeveLenOption = 2 Then
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                    End If

            End Select

        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Works in two passes: first by sleeve style, then by length option for any style. Each pass
    ''' resets only the seam codes it passes, to 1 with "Tapered". Style 10 with seam 6 and length 4
    ''' keeps seam 6, because case 10 covers only 4 and 5 and length 4 skips the second pass.
    ''' </summary>
    Friend Sub VELSANIASetSleeveSeamVisible(ByVal sStyleGroup As String)

        GalleryGrp = galleryStyle.Gallery.Groups(0)
        Try
            Select Case udtStyle.SleeveStyle
                Case 10
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select


                Case 17, 20
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select

                ' Only when the garment text is exactly "Raglan"; otherwise style 21 gets no seam
                ' limits from this block.
                Case 21
                    If udtStyleText.UStyle = "Raglan" Then
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        Select Case udtStyle.SleeveSeam
                            Case 4, 5
                                udtStyle.SleeveSeam = 1
                                udtStyleText.SleeveSeam = "Tapered"
                        End Select
                    End If

                ' Style 44 is the only one that also limits seam 3, so a seam of 3 is reset to
                ' Tapered here.
                Case 44
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 3, 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select

                ' Styles 18 and 19 take no action, which is the same result as any style not
                ' listed.
                Case 18

                Case 19


            End Select

            ' Reads SleeveLenOption as it stands, so order matters. For style 9 with length 2,
            ' calling VELSANIASetSleeveLengthVisible first moves the length to 4 and this block
            ' does nothing. The reverse order passes seam items 4 to 6 and resets a seam in that
            ' range.
            Select Case udtStyle.SleeveLenOption
                Case 1 To 3
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select


            End Select


        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try

    End Sub


    ''' <summary>
    ''' The placket flag comes from the cuff code alone, regardless of style. For example, style 0
    ''' gets placket False from VELSANIASetSleeveComponentCounts, but cuff 4 turns it back to True
    ''' when this runs afterwards. There is no Try here, so errors go to the caller.
    ''' </summary>
    Friend Sub VELSANIASetSleevePlacketCounts()

        Select Case udtStyle.SleeveCuff
            Case 1, 4, 12, 13, 14, 19
                udtCount.SleevePlacket = True
            Case Else
                udtCount.SleevePlacket = False
        End Select

    End Sub

    ''' <summary>
    ''' Seam 4 or 5 rules out hem shapes and forces Straight. Seam 6 also rules out cuffs. Any other
    ''' seam sets both the hem shape and cuff flags to True, overriding what
    ''' VELSANIASetSleeveComponentCounts decided, so whichever of the two runs later wins.
    ''' </summary>
    Friend Sub VELSANIASetSleeveHemShapeCounts()
        Dim Visible As Boolean = False
Try
        Select Case udtStyle.SleeveSeam
            Case 4, 5
                udtCount.SleeveHemShape = False
                ' The hem shape is set to 1 without checking its current value. After this, a
                ' later VELSANIASetSleeveComponentCounts no longer sees a hem of 5 to 8 and so
                ' does not clear the cuff flag on that account.
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"

            Case 6
                udtCount.SleeveHemShape = False
                ' Seam 6 is the only case here that turns the cuff flag off.
                udtCount.SleeveCuff = False
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"

            Case Else
                udtCount.SleeveHemShape = True
                udtCount.SleeveCuff = True

        End Select
Catch ex As Exception
    Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
    GeneralError(Source, ex)
End Try
    End Sub

    ''' <summary>
    ''' Passes False for hem shape items from the seam, the style and the raglan style, in that
    ''' order. Some branches reset the hem shape to Straight and others only pass items.
    ''' </summary>
    Friend Sub VELSANIASetSleeveHemShapeVisible(ByVal sStyleGroup As String)
        Dim Visible As Boolean = False
Try

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        ' Any seam other than 1 passes item 8 for every style. A current hem shape of 8 is reset
        ' only in the style 20 branch below.
        If udtStyle.SleeveSeam <> 1 Then
            SetGalleryItemVisible(GalleryGrp, 8, Visible)
        End If

        Select Case udtStyle.SleeveStyle
            ' For these styles only seam 3 has an effect: item 3 gets False and a hem shape of 3
            ' becomes 1. Other hem values, such as 4, are kept.
            Case 2, 3, 8, 10, 11, 17

                Select Case udtStyle.SleeveSeam

                    Case 3
                        SetGalleryItemVisible(GalleryGrp, 3, Visible)
                        If udtStyle.SleeveHemShape = 3 Then
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                        End If


                End Select

            ' Only hem shapes 6 and 8 are reset. For example, hem 7 stays 7 for style 20.
            Case 20
                SetGalleryItemVisible(GalleryGrp, 6, Visible)
                SetGalleryItemVisible(GalleryGrp, 8, Visible)
                Select Case udtStyle.SleeveHemShape
                    Case 6, 8
                        udtStyle.SleeveHemShape = 1
                        udtStyleText.SleeveHemShape = "Straight"

                End Select


            ' Styles 24 and 30 force Straight every time, so any earlier hem choice is replaced.
            ' Style 30 passes items 2 and 4 to 8, which leaves 1 and 3.
            Case 24 'Pinafore Vest Sleeve
                SetGalleryItemVisible(GalleryGrp, 5, Visible)
                SetGalleryItemVisible(GalleryGrp, 6, Visible)
                SetGalleryItemVisible(GalleryGrp, 8, Visible)
                SetGalleryItemVisible(GalleryGrp, 7, Visible)
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"

            Case 30 'Tulip Sleeve
                SetGalleryItemVisible(GalleryGrp, 2, Visible)
                SetGalleryItemVisible(GalleryGrp, 4, Visible)
                SetGalleryItemVisible(GalleryGrp, 5, Visible)
                SetGalleryItemVisible(GalleryGrp, 6, Visible)
                SetGalleryItemVisible(GalleryGrp, 8, Visible)
                SetGalleryItemVisible(GalleryGrp, 7, Visible)
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"

        End Select

        ' Applies on top of the style cases, with an exact "Raglan" text match and only for
        ' RaglanStyle 2. This branch passes items 2 to 6 and 8 but leaves udtStyle.SleeveHemShape
        ' as it is.
        If udtStyleText.UStyle = "Raglan" Then
            Select Case udtStyle.RaglanStyle

                Case 2
                    SetGalleryItemVisible(GalleryGrp, 2, Visible)
                    SetGalleryItemVisible(GalleryGrp, 3, Visible)
                    SetGalleryItemVisible(GalleryGrp, 4, Visible)
                    SetGalleryItemVisible(GalleryGrp, 5, Visible)
                    SetGalleryItemVisible(GalleryGrp, 6, Visible)
                    SetGalleryItemVisible(GalleryGrp, 8, Visible)

            End Select
        End If

Catch ex As Exception
    Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
    GeneralError(Source, ex)
End Try

    End Sub

    ''' <summary>
    ''' Passes False for cuff items by sleeve style, then by seam, and sets the cuff to 0 with "No
    ''' Cuff" where required. The seam block runs whatever the style block did.
    ''' </summary>
    Friend Sub VELSANIASetSleeveCuffsVisible(ByVal sStyleGroup As String)

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyle.SleeveStyle
                ' This hidden set includes every cuff that enables a placket in
                ' VELSANIASetSleevePlacketCounts (1, 4, 12, 13, 14, 19). The cuff also becomes 0, so a
                ' later placket count comes out False.
                Case 14, 15, 18, 29, 32, 33, 35  'Sailor Blouse  'Bias Peplum
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"


                ' These styles exclude only cuff item 7, and the cuff is reset only when 7 is the
                ' current choice. Any other cuff is kept.
                Case 9, 11, 17, 20, 26, 44, 46, 47
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                    End If

            End Select

            ' Seam 4 or 5 passes the same twelve items as the first style group and clears the
            ' cuff for any style. For example, style 9 with seam 4 ends with cuff 0 even though
            ' its style case cleared only cuff 7.
            Select Case udtStyle.SleeveSeam
                Case 4, 5 'Center Seam
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"

            End Select

        Catch ex As Exception
            Dim Source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(Source, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The only method here that passes True. It does not read any udtStyle field or change the
    ''' stored godet style, and it has no Try, so errors go to the caller.
    ''' </summary>
    Friend Sub VELSANIASetSleeveGodetStylesVisible()

        GalleryGrp = galleryOptions2.Gallery.Groups(0)
        SetGalleryItemVisible(GalleryGrp, 1, True)
        SetGalleryItemVisible(GalleryGrp, 2, True)
        SetGalleryItemVisible(GalleryGrp, 3, True)

    End Sub


End Module
