' Keeps the sleeve options in a style consistent with one another, working on the shared udtStyle
' codes, their udtStyleText labels and the udtCount flags. The Counts methods set the udtCount
' flags from the current sleeve, seam, cuff and hem choices. The Visible methods take the first
' group of a ribbon gallery and pass item indexes to SetGalleryItemVisible, mostly with a False
' flag. When the current selection is one of the items turned off, they also move udtStyle and
' udtStyleText back to a default pair. Later Counts calls overwrite flags set by earlier ones, so
' the order of calls decides the final udtCount values.
Imports DevExpress.XtraBars

Module modBLBSetSleevesVisible
    ''' <summary>
    ''' Visibility flag shared by the Visible methods. Nothing in this module assigns it after it
    ''' starts as False, so every call that uses it passes False. The locals named bVisible in the
    ''' hem shape methods hide this field.
    ''' </summary>
    Private bVisible As Boolean = False
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Shared gallery group. Each Visible method assigns it again from galleryStyle or
    ''' galleryOptions2 before using it, so no method relies on the group left by an earlier call.
    ''' </summary>
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

    ''' <summary>
    ''' Puts every sleeve option back to its default, setting each numeric code in udtStyle together
    ''' with its label in udtStyleText. The pairs match the defaults used elsewhere in this module:
    ''' length 4 with "Wrist", seam 1 with "Tapered", hem shape 1 with "Straight" and cuff 0 with
    ''' "No Cuff".
    ''' </summary>
    Friend Sub BLBResetSleeveSettings()
        udtStyle.SleeveCuff = 0
        udtStyle.SleevePlacket = 0
        udtStyle.SleeveHemShape = 1
        udtStyle.SleeveGodetStyle = 1
        udtStyle.SleevePleat = 1
        udtStyle.SleeveSeam = 1
        udtStyle.RaglanStyle = 1
        udtStyle.SleeveLenOption = 4
        udtStyleText.SleeveLenOption = "Wrist"
        udtStyleText.SleeveCuff = "No Cuff"
        udtStyleText.SleeveGodetStyle = "Triangle"
        udtStyleText.SleevePlacket = "No Placket"
        udtStyleText.SleeveHemShape = "Straight"
        udtStyleText.SleeveSeam = "Tapered"
        udtStyleText.SleevePleat = "Vertical"
        udtStyleText.RaglanStyle = "One Piece"
    End Sub

    ''' <summary>
    ''' Sets the udtCount flags for cuff, length, hem shape, seam and sometimes placket from the
    ''' sleeve style. A style code not listed here, such as 24 or 27, leaves every flag as it was
    ''' before the call.
    ''' </summary>
    Friend Sub BLBSetSleeveComponentCounts()
        Try
            ' SleevePlacket is only ever set to False here, and only for some styles. In every
            ' other case it keeps the value left by an earlier call, for example from
            ' BLBSetSleevePlacketCounts.
            Select Case udtStyle.SleeveStyle
                Case 0, 1, 4, 7, 16, 19, 25, 31, 37, 39, 40, 43
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                Case 2, 3, 8, 11, 38, 42
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                ' Style 44 gets the same flags as style 17: cuff, length and seam on, hem shape
                ' off.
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
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                    udtCount.SleevePlacket = False
                Case 21
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                    ' Style 21 starts with all four flags on. The "Warm Up" user style then turns
                    ' hem shape and seam back off, leaving only cuff and length.
                    If udtStyleText.UStyle = "Warm Up" Then
                        udtCount.SleeveHemShape = False
                        udtCount.SleeveSeam = False
                    End If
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

            ' Runs after the style switch, so it overrides the cuff flag set above. For example,
            ' style 2 with hem shape 6 first sets SleeveCuff to True, then ends with False.
            Select Case udtStyle.SleeveHemShape
                Case 5, 6, 7, 8
                    udtCount.SleeveCuff = False
                Case Else
            End Select

        Catch ex As Exception
            ' Errors are passed to GeneralError together with this method's name, so flags
            ' assigned before the failure stay set.
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Narrows the sleeve style gallery to the styles allowed by udtStyle.ArmholeType. For armhole
    ''' types 6, 7 and 8 it only changes udtStyle.SleeveStyle and makes no gallery calls at all.
    ''' </summary>
    Friend Sub BLBSetSleeveStylesVisible()
        ' Always False. Every gallery call in this method turns an item off; none turns one back
        ' on.
        Dim Visible As Boolean = False

        ' The group is fetched before the Try, so a failure here reaches the caller rather than
        ' GeneralError.
        GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
        Try
            Select Case udtStyle.ArmholeType
                Case 1
                    SetGalleryItemVisible(GalleryGrp, 40, Visible)
                    SetGalleryItemVisible(GalleryGrp, 20, Visible)
                    ' For armhole 1, item 27 is added to the list only for garment type 4, the
                    ' "Yoked" user style or front necklines 20 and 21.
                    If giGarmentType = 4 Or udtStyleText.UStyle = "Yoked" Or udtStyle.FNeckline = 20 Or udtStyle.FNeckline = 21 Then
                        SetGalleryItemVisible(GalleryGrp, 27, Visible)   ' Y Seam
                    End If
                    ' Item 1 is turned off for armhole 1 only when the front dart code is 10.
                    If udtStyle.FDarts = 10 Then
                        SetGalleryItemVisible(GalleryGrp, 1, Visible)
                    End If
                Case 2  ' Fitted
                    SetGalleryItemVisible(GalleryGrp, 3, Visible)
                    SetGalleryItemVisible(GalleryGrp, 27, Visible)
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
                Case 3  ' Baseback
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
                ' Armhole 4 moves the selected style to 1 before the gallery calls. Item 1 is not
                ' in the list below, so the forced style stays selectable.
                Case 4
                    udtStyle.SleeveStyle = 1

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
                ' Unlike armhole 4, this list includes item 1 and leaves out item 20, and
                ' SleeveStyle is not changed.
                Case 5 ' Notched Sleeve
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
                ' Armhole types 6, 7 and 8 each fix SleeveStyle to a single code (21, 22 or 23)
                ' and leave the gallery as it is.
                Case 6 ' One Piece Bonic
                    udtStyle.SleeveStyle = 21
                Case 7 ' Darted 1pc. Sleeve
                    udtStyle.SleeveStyle = 22
                Case 8 ' Notched Fitted sleeve
                    udtStyle.SleeveStyle = 23
            End Select

        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Limits the sleeve length gallery for a few sleeve styles. Any other style leaves the gallery
    ''' and the length untouched. sStyleGroup is not read.
    ''' </summary>
    Friend Sub BLBSetSleeveLengthVisible(sStyleGroup As String)

        GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
        Try
            ' Styles 9, 15, 30, 34 and 41 turn off length items 1 and 2.
            Select Case udtStyle.SleeveStyle
                Case 9, 15, 30, 34, 41
                    GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    ' A length of 1 or 2 would no longer match a visible item, so it is moved to 4
                    ' with the "Wrist" label. Length 3 or 4 is kept. For example, style 30 with
                    ' length 2 ends with length 4.
                    If udtStyle.SleeveLenOption = 1 Or udtStyle.SleeveLenOption = 2 Then
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                    End If
                Case Else
            End Select

        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Limits the sleeve seam gallery in two passes: first by sleeve style, then by sleeve length.
    ''' Each pass resets a seam that it turned off to 1, "Tapered". Because the passes are
    ''' independent, the second pass can reset a seam the first one kept.
    ''' </summary>
    Friend Sub BLBSetSleeveSeamVisible(sStyleGroup As String)

        GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
        Try
            ' Each case resets the seam only for the items it has just turned off. Seam codes
            ' outside that set are kept as they are.
            Select Case udtStyle.SleeveStyle
                Case 10
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                        Case Else

                    End Select

                ' Styles 17 and 20 also turn off seam 6 on top of 4 and 5. A selected 4, 5 or 6
                ' becomes 1.
                Case 17, 20
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                        Case Else

                    End Select
                Case 21
                    ' Style 21 limits seams only when the user style is "Raglan". The reset
                    ' covers the seams it hides, 4 and 5.
                    If udtStyleText.UStyle = "Raglan" Then
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                        Select Case udtStyle.SleeveSeam
                            Case 4, 5
                                udtStyle.SleeveSeam = 1
                                udtStyleText.SleeveSeam = "Tapered"
                            Case Else

                        End Select
                    End If
                ' Style 44 turns off the widest range, seams 3 to 6. Seam 3 is reset here only,
                ' for example seam 3 becomes 1 "Tapered".
                Case 44
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                    Select Case udtStyle.SleeveSeam
                        Case 3, 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                        Case Else

                    End Select
                ' Styles 18 and 19 are matched so that they fall through with no change, like any
                ' unlisted style.
                Case 18
                Case 19

            End Select

            ' Lengths 1, 2 and 3 turn off seams 4, 5 and 6 whatever the style is. For example,
            ' style 10 with length 2 and seam 6 passes the first switch unchanged, because style
            ' 10 only resets 4 and 5, and is then reset to seam 1 here.
            Select Case udtStyle.SleeveLenOption
                Case 1, 2, 3
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                        Case Else
                    End Select
                Case Else

            End Select

        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the placket flag on only for cuff codes 1, 4, 12, 13, 14 and 19. Every other cuff,
    ''' including 0 "No Cuff", turns it off. There is no Try, so an error here goes straight to the
    ''' caller.
    ''' </summary>
    Friend Sub BLBSetSleevePlacketCounts()
        Select Case udtStyle.SleeveCuff
            Case 1, 4, 12, 13, 14, 19
                udtCount.SleevePlacket = True
            Case Else
                udtCount.SleevePlacket = False
        End Select
    End Sub

    ''' <summary>
    ''' Sets the hem shape and cuff flags from the seam code. Its Else case sets SleeveCuff to True,
    ''' so calling it after BLBSetSleeveComponentCounts can turn on a cuff flag that the style had
    ''' turned off.
    ''' </summary>
    Friend Sub BLBSetSleeveHemShapeCounts()
        Dim bVisible As Boolean = False
        Try
            ' Seams 4 and 5 turn off hem shape and reset it to 1 "Straight", but leave the cuff
            ' flag unchanged.
            Select Case udtStyle.SleeveSeam
                Case 4, 5
                    udtCount.SleeveHemShape = False
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                ' Seam 6 is the only seam that turns off both hem shape and cuff. The hem shape
                ' goes back to 1 "Straight".
                Case 6
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveCuff = False
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                ' Any other seam, such as 1 "Tapered", turns both hem shape and cuff on.
                Case Else
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveCuff = True
            End Select

        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Limits the hem shape gallery by seam, sleeve style and raglan style, in that order. The
    ''' calls only turn items off, so an item turned off by an earlier step stays off. sStyleGroup
    ''' is not read.
    ''' </summary>
    Friend Sub BLBSetSleeveHemShapeVisible(sStyleGroup As String)
        Dim bVisible As Boolean = False

        Try
            GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
            ' Hem shape item 8 stays available only with seam 1. Every other seam code turns it
            ' off.
            If Not udtStyle.SleeveSeam = 1 Then
                SetGalleryItemVisible(GalleryGrp, 8, bVisible)
            End If

            ' For styles 2, 3, 8, 10, 11 and 17, only seam 3 matters. It turns off hem shape 3,
            ' and a selected 3 goes back to 1 "Straight".
            Select Case udtStyle.SleeveStyle
                Case 2, 3, 8, 10, 11, 17
                    Select Case udtStyle.SleeveSeam
                        Case 3
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            If udtStyle.SleeveHemShape = 3 Then
                                udtStyle.SleeveHemShape = 1
                                udtStyleText.SleeveHemShape = "Straight"
                            End If
                    End Select

                ' Style 20 turns off hem shapes 6 and 8 and resets either one to 1 "Straight".
                ' Other hem shapes are kept.
                Case 20
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Select Case udtStyle.SleeveHemShape
                        Case 6, 8
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                        Case Else
                    End Select
                ' Style 30 turns off hem shapes 2, 4, 5, 7 and 8.
                Case 30
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    ' The reset is unconditional, so style 30 always ends with hem shape 1
                    ' "Straight", even if a still-visible shape such as 3 was selected.
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                Case Else
            End Select

            ' The raglan check runs after the style switch. With raglan style 2 it turns off hem
            ' shapes 2, 3, 4, 5 and 8, on top of whatever the earlier steps turned off.
            If udtStyleText.UStyle = "Raglan" Then
                Select Case udtStyle.RaglanStyle
                    Case 2
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    Case Else
                End Select
            End If

        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Limits the cuff gallery by sleeve style and then by seam, using the module-level bVisible
    ''' flag, which is False. sStyleGroup is not read.
    ''' </summary>
    Friend Sub BLBSetSleeveCuffsVisible(sStyleGroup As String)
        GalleryGrp = DirectCast(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)
        Try
            ' These styles turn off twelve cuff items: 1, 2, 4, 7, 8, 11, 12, 13, 14, 17, 18 and
            ' 19.
            Select Case udtStyle.SleeveStyle
                Case 14, 15, 18, 29, 32, 33, 35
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
                    ' The cuff is forced to 0 "No Cuff" for these styles even when the current
                    ' cuff, such as 3, is still visible.
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                ' These styles lose only cuff 7, and the cuff is reset only when 7 was the one
                ' selected.
                Case 9, 17, 20, 44, 46, 47
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                    End If
                Case Else

            End Select

            ' Seams 4 and 5 turn off the same twelve cuff items as the first group of styles and
            ' force "No Cuff", whatever the sleeve style is. This matches
            ' BLBSetSleeveHemShapeCounts, which links these seams to a straight hem.
            Select Case udtStyle.SleeveSeam
                Case 4, 5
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
                Case Else
            End Select

        Catch ex As Exception
            Dim procName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(procName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses galleryOptions2 instead of galleryStyle, and is the only method here that passes True.
    ''' It works without a Try.
    ''' </summary>
    Friend Sub BLBSetSleeveGodetStylesVisible()
        GalleryGrp = DirectCast(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups(0)

        ' Godet items 1 to 3 are set visible on every call, with no check of the current style.
        ' Godet style 1 matches the "Triangle" default in BLBResetSleeveSettings.
        SetGalleryItemVisible(GalleryGrp, 1, True)
        SetGalleryItemVisible(GalleryGrp, 2, True)
        SetGalleryItemVisible(GalleryGrp, 3, True)

    End Sub

End Module
