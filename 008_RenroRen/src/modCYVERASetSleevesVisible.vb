' Keeps the sleeve options of a garment style consistent with one another. It resets sleeve
' choices to default codes and decides which sleeve components apply by setting the udtCount flags
' from the chosen sleeve style, seam and cuff. It also hides items in the first group of
' galleryStyle's gallery that do not fit the current selection. When a stored choice falls on a
' hidden item, it is moved back to a default code, and its udtStyleText label is set to match.
' Every routine reads and writes the shared udtStyle, udtStyleText and udtCount records, so the
' order in which callers run them decides which flag value wins.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors

Module modCYVERASetSleevesVisible

    ''' <summary>
    ''' Never set to True in this module, and the subs that declare a local bVisible also give it
    ''' False, so every SetGalleryItemVisible call here passes False.
    ''' </summary>
    Private bVisible As Boolean = False
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Shared by all the visibility routines, and each one repoints it to
    ''' galleryStyle.Gallery.Groups(0) before use, so the New instance is only a placeholder until
    ''' the first such call.
    ''' </summary>
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()

    ''' <summary>
    ''' Puts each sleeve choice back to its default code and matching label: cuff and placket go to
    ''' 0, length goes to 4 ("Wrist"), and the rest go to 1. It touches neither SleeveStyle nor any
    ''' udtCount flag.
    ''' </summary>
    Friend Sub CYVERAResetSleeveSettings()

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
    ''' Runs three independent Select blocks on SleeveStyle. The first two always assign their flag.
    ''' The third assigns flags only for the styles it lists, so an unlisted style such as 3 keeps
    ''' whatever cuff, length, hem and seam flags were set before.
    ''' </summary>
    Friend Sub CYVERASetSleeveComponentCounts()

        Try

            Select Case udtStyle.SleeveStyle
                ' For example, style 2 gives detachable True, gusset True, and cuff, length, hem
                ' and seam all True below.
                Case 2, 20, 21, 22
                    udtCount.SleeveDetachable = True
                Case Else
                    udtCount.SleeveDetachable = False
            End Select

            Select Case udtStyle.SleeveStyle
                Case 2, 3, 5, 6, 8, 9, 10, 11, 14, 15, 16, 17, 18, 19, 20, 21, 26, _
                    30, 32, 33, 34, 35, 36, 38, 41, 44, 46, 47
                    udtCount.SleeveGusset = True
                Case Else
                    udtCount.SleeveGusset = False
            End Select

            Select Case udtStyle.SleeveStyle
                Case 0, 1, 7, 16, 31, 39
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
                ' These styles leave SleevePlacket untouched, so its earlier value stays, as it
                ' does for cases 44, 6, 5 and 17.
                Case 2, 11
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveSeam = True
                Case 44
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = True
                Case 6, 22, 23, 26, 47
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                Case 5
                    udtCount.SleeveCuff = False
                    udtCount.SleeveLenOption = True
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
                    ' SleeveRaglanStyle is only ever assigned in this case, so other styles keep
                    ' its previous value.
                    udtCount.SleeveRaglanStyle = True
                    ' For example, style 21 with the text "Warm Up" ends with cuff and length True
                    ' but hem, seam and raglan False.
                    If udtStyleText.UStyle = "Warm Up" Then
                        udtCount.SleeveHemShape = False
                        udtCount.SleeveSeam = False
                        udtCount.SleeveRaglanStyle = False
                    End If
                Case 9
                    udtCount.SleeveCuff = True
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveSeam = False
                    udtCount.SleevePlacket = False
            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides sleeve-style items by armhole type; these items are addressed by the integer passed to
    ''' SetGalleryItemVisible. Armhole types 6 to 8 hide nothing and only force SleeveStyle to 21,
    ''' 22 or 23, and any type not listed leaves both the gallery and the style unchanged.
    ''' </summary>
    Friend Sub CYVERASetSleeveStylesVisible()
        Dim bVisible As Boolean = False
        ' This assignment sits before the Try, so a failure here goes to the caller rather than to
        ' GeneralError.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try
            Select Case udtStyle.ArmholeType
                Case 1, 2 'full, 3 qtr turned into full
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                Case 3  'sleeveless
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                Case 4  'Short sleeve
                    ' Forcing style 1 keeps the selection on an item this case does not hide,
                    ' since item 1 is not among the twelve hidden below.
                    udtStyle.SleeveStyle = 1
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                Case 5 '3/4 Sleeve
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 44, bVisible)
                Case 6
                    udtStyle.SleeveStyle = 21
                Case 7
                    udtStyle.SleeveStyle = 22
                Case 8
                    udtStyle.SleeveStyle = 23
            End Select

            ' Runs after the armhole block, so for vest styles item 1 is added to whatever that
            ' block already hid.
            Select Case udtStyleText.UStyle
                Case "Classic Vest", "Bolero Vest"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)

            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub

    ''' <summary>
    ''' Only sleeve style 9 has a rule here. For that style, length items 1 and 2 are hidden and a
    ''' stored length of 1 or 2 becomes 4 ("Wrist"). The sStyleGroup parameter is not read.
    ''' </summary>
    Friend Sub CYVERASetSleeveLengthVisible(sStyleGroup As String)

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            Select Case udtStyle.SleeveStyle
                Case 9
                    GalleryGrp = galleryStyle.Gallery.Groups(0)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    If udtStyle.SleeveLenOption = 1 Or udtStyle.SleeveLenOption = 2 Then
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                    End If
            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides seam item 6 where it doesn't apply and moves a selection of 6 back to 1 ("Tapered").
    ''' The length check reads SleeveLenOption, so run CYVERASetSleeveLengthVisible first: style 9 with
    ''' length 2 becomes length 4 there and then keeps seam 6 here.
    ''' </summary>
    Friend Sub CYVERASetSleeveSeamVisible(sStyleGroup As String)

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            ' Style 17 or 20 hides seam item 6, and style 44 hides items 3 and 6. A hidden current
            ' seam falls back to 1: for example, style 44 with seam 3 ends at seam 1, "Tapered".
            Select Case udtStyle.SleeveStyle
                Case 17, 20
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select
                Case 44
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 3, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select
            End Select

            ' Independent of the style block above, so a length of 1 to 3 hides seam 6 for any
            ' style. If both blocks match, they write the same values.
            Select Case udtStyle.SleeveLenOption
                Case 1, 2, 3
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    Select Case udtStyle.SleeveSeam
                        Case 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                    End Select

            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub

    ''' <summary>
    ''' The placket flag depends only on the cuff code: the default cuff 0 gives False, and cuff 4
    ''' gives True. Calling this after CYVERASetSleeveComponentCounts replaces any placket flag set
    ''' there.
    ''' </summary>
    Friend Sub CYVERASetSleevePlacketCounts()

        Select Case udtStyle.SleeveCuff
            Case 1, 4, 12, 13, 14, 19
                udtCount.SleevePlacket = True
            Case Else
                udtCount.SleevePlacket = False
        End Select

    End Sub

    ''' <summary>
    ''' Unlike CYVERASetSleeveComponentCounts, both branches set all three flags, so calling this
    ''' afterwards overrides the cuff, length and hem shape flags set there.
    ''' </summary>
    Friend Sub CYVERASetSleeveHemShapeCounts()
        Dim bVisible As Boolean = False

        Try
            ' Seam 6 turns off length, hem and cuff. It also pins length to 4 ("Wrist") and hem to
            ' 1 ("Straight"), the same defaults CYVERASetSleeveResetSleeveSettings uses.
            Select Case udtStyle.SleeveSeam
                Case 6
                    udtCount.SleeveLenOption = False
                    udtCount.SleeveHemShape = False
                    udtCount.SleeveCuff = False
                    udtStyle.SleeveLenOption = 4
                    udtStyleText.SleeveLenOption = "Wrist"
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                Case Else
                    udtCount.SleeveLenOption = True
                    udtCount.SleeveHemShape = True
                    udtCount.SleeveCuff = True
            End Select

            ' Checked after the seam block, so for Raglan with RaglanStyle 2 the hem flag ends
            ' False even when the Case Else set it True.
            If udtStyleText.UStyle = "Raglan" And udtStyle.RaglanStyle = 2 Then
                udtCount.SleeveHemShape = False
            End If

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub

    ''' <summary>
    ''' Acts only for sleeve styles 2, 11 and 17 when the seam is 3. In that case hem item 3 is
    ''' hidden and a stored hem of 3 moves to 1 ("Straight"); any other combination leaves
    ''' everything unchanged.
    ''' </summary>
    Friend Sub CYVERASetSleeveHemShapeVisible(sStyleGroup As String)
        Dim bVisible As Boolean = False

        Try
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyle.SleeveStyle
                Case 2, 11, 17
                    Select Case udtStyle.SleeveSeam
                        Case 3
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            If udtStyle.SleeveHemShape = 3 Then
                                udtStyle.SleeveHemShape = 1
                                udtStyleText.SleeveHemShape = "Straight"
                            End If
                    End Select
            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub

    ''' <summary>
    ''' For the listed styles, cuff item 7 is hidden and a stored cuff of 7 becomes 0 ("No Cuff").
    ''' Cuff 7 is not in CYVERASetSleevePlacketCounts' list, so this change leaves the placket flag
    ''' it would compute at False.
    ''' </summary>
    Friend Sub CYVERASetSleeveCuffsVisible(sStyleGroup As String)

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try
            Select Case udtStyle.SleeveStyle
                Case 9, 11, 17, 20, 26, 44, 46, 47
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    If udtStyle.SleeveCuff = 7 Then
                        udtStyle.SleeveCuff = 0
                        udtStyleText.SleeveCuff = "No Cuff"
                    End If
            End Select

        Catch Ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, Ex)
        End Try

    End Sub

End Module
