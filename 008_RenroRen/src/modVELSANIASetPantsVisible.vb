''' <summary>
''' Keeps the pants/shorts style gallery consistent with the current choices. For the option group
''' being shown, it hides gallery items that clash with the chosen style, darts, leg style, waist or
''' skort panel. When a stored choice points at a hidden item, it moves that choice to a fallback,
''' then checks the gallery item for the resulting value. The selection lives in the shared udtStyle
''' numbers, with matching display names in udtStyleText, and udtCount holds Boolean flags that
''' VELSANIASetPantCounts clears or leaves to VELSANIALoadPantsOptionCounts.
''' VELSANIASetPantStylesVisible dispatches on a group key to the waistline, hemline, closure and
''' pocket helpers, all working on the first group of galleryStyle's gallery through the shared
''' GalleryGrp and iIndex fields. In each branch the stored value is reset before its index is
''' looked up, so that order of steps matters.
''' </summary>
Module modVELSANIASetPantsVisible

    ''' <summary>
    ''' Scratch slot for the position returned by GetGalleryItemIndex; each method rewrites it just
    ''' before checking an item, so no value is relied on between calls.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' Starts as an empty group, but every method here first points it at group 0 of galleryStyle's
    ''' gallery, so all hiding and checking act on that one group and the gallery must hold a group
    ''' at index 0.
    ''' </summary>
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup
    ''' <summary>
    ''' Starts False and is only ever assigned False in this module, so every SetGalleryItemVisible
    ''' call that passes it passes False, the same as the calls that pass the literal.
    ''' </summary>
    Dim bVisible As Boolean = False

#Region "Change preview image counts style options on a Pants/Shorts Style preview"

    ''' <summary>
    ''' Adjusts udtCount flags and dependent style values after a pick in the group named by
    ''' sStyleGroup. Keys are matched as exact strings with spaces, such as "Dart Style" and "Pant
    ''' Leg Style", unlike the run-together keys such as "DartStyle" that
    ''' VELSANIASetPantStylesVisible expects. An unknown key changes nothing.
    ''' </summary>
    Friend Sub VELSANIASetPantCounts(ByVal sStyleGroup As String)

        Try

            Select Case sStyleGroup

                Case "Dart Style"

                    ' Dart choice 3 clears the leg-style flag and both waist-dart flags, pins the
                    ' leg to 4 "Straight" and does not reload counts. Any other dart value resets
                    ' the leg to 1 "Slim Cut" whatever it was before, then reloads: darts 1 with
                    ' leg 4 ends with leg 1.
                    Select Case udtStyle.LDarts

                        Case 3 'waist darts

                            udtCount.PantLegStyle = False
                            udtCount.NumFWaistDarts = False
                            udtCount.NumBWaistDarts = False

                            udtStyle.PantLegStyle = 4 'straight
                            udtStyleText.PantLegStyle = "Straight"

                        Case Else

                            udtStyle.PantLegStyle = 1 'slim
                            udtStyleText.PantLegStyle = "Slim Cut"

                            VELSANIALoadPantsOptionCounts()

                    End Select

                ' The three checks below run one after another for the same waist. A waist outside
                ' both lists, such as 1, calls VELSANIALoadPantsOptionCounts twice.
                Case "Waistline"

                    Select Case udtStyle.LWaist

                        Case 3, 5, 7, 9, 11, 12, 13
                            udtCount.NumFWaistDarts = False

                        Case Else
                            VELSANIALoadPantsOptionCounts()

                    End Select

                    ' Order matters for mixed cases: for waist 4 the reload in the check above
                    ' runs first, then this check clears the back-dart flag, and nothing later in
                    ' this method touches that flag again.
                    Select Case udtStyle.LWaist

                        Case 3, 4, 5, 9, 11, 12, 13
                            udtCount.NumBWaistDarts = False

                        Case Else
                            VELSANIALoadPantsOptionCounts()

                    End Select

                    ' WaistFit depends only on the waist: 3, 4, 7 and 12 give 2, and anything
                    ' else, including 0 or 13, gives 1. Waist 13 clears both dart flags above yet
                    ' still gets fit 1.
                    Select Case udtStyle.LWaist

                        Case 3, 4, 7, 12
                            udtStyle.WaistFit = 2

                        Case Else
                            udtStyle.WaistFit = 1

                    End Select

                Case "Pant Leg Style"
                    Select Case udtStyle.PantLegStyle

                        ' Leg styles 3 and 5 take no hem treatment, so the hemline is cleared to 0
                        ' "None". VELSANIASetPantStylesVisible also hides lengths 1 to 3 for these leg
                        ' styles.
                        Case 3, 5
                            udtCount.PantsHemline = False
                            udtStyle.PantsHemline = 0
                            udtStyleText.PantsHemline = "None"

                        Case Else
                            VELSANIALoadPantsOptionCounts()

                    End Select

                Case "Hemline Treatment"

                    ' Hemline 1 rules out the skort panel and the length choice: both the flags
                    ' and the stored values are cleared, and the length is forced to 5 "Pant". Any
                    ' other hemline, including 0, only reloads counts.
                    Select Case udtStyle.PantsHemline

                        Case 1
                            udtCount.SkortPanel = False
                            udtStyle.SkortPanel = False
                            udtCount.PantLenOption = False
                            udtStyle.PantLenOption = 5
                            udtStyleText.PantLenOption = "Pant"

                        Case Else
                            VELSANIALoadPantsOptionCounts()

                    End Select

            End Select


        Catch ex As Exception
            ' Failures are not rethrown: the handler reports them under this method's name and the
            ' caller carries on.
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub
#End Region

#Region "Gallery map all changed properties for Pants/Shorts Style preview"

    ''' <summary>
    ''' Works in two stages that share GalleryGrp. The first stage handles Pegged, Tiered, Puzzle
    ''' and Culottes specially, and the second dispatches on the group key. Errors from the
    ''' waistline and hemline helpers, which have no Try, land in this Catch and are reported under
    ''' this method's name.
    ''' </summary>
    Friend Sub VELSANIASetPantStylesVisible(ByVal sStyleGroup As String)
        Try
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case udtStyleText.LStyle
                Case "Pegged", "Tiered", "Puzzle"

                    Select Case sStyleGroup
                        Case "PantLength"

                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                            ' Only lengths 4 and 5 survive; anything else, including 0 or values
                            ' above 5, becomes 5 "Pant". The matching item is checked later by the
                            ' "PantLength" case of the second stage.
                            If udtStyle.PantLenOption <> 4 And udtStyle.PantLenOption <> 5 Then
                                udtStyle.PantLenOption = 5
                                udtStyleText.PantLenOption = "Pant"
                            End If

                    End Select

                Case "Culottes"
                    Select Case sStyleGroup

                        ' "DartStyle" has no case in the second stage, so for any style but
                        ' Culottes this key hides and checks nothing.
                        Case "DartStyle"

                            bVisible = False
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)

                            Select Case udtStyle.LDarts

                                ' Dart choices 2 and 4 are the ones just hidden, so they fall back
                                ' to 1 "Darts" before the lookup; 3 and other values stay.
                                Case 2, 4
                                    udtStyle.LDarts = 1
                                    udtStyleText.LDarts = "Darts"
                            End Select

                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LDarts)
                            GalleryGrp.Items(iIndex).Checked = True

                    End Select

            End Select

            Select Case sStyleGroup

                Case "Waistline"
                    VELSANIASetPantWaistlinesVisibleByStyle()

                Case "Closure"

                    ' The closure helper runs only for these styles; for any other style this key
                    ' hides nothing and checks no item.
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Hip Huggers", "Culottes", "Classic Jeans", "Contoured", "Pegged", "Pull On",
                        "Convertible", "Briefs", "No Sideseam", "Boyfriend"
                            VELSANIASetPantsClosureVisibleByWaist()
                    End Select

                Case "PantLength"

                    Select Case udtStyleText.LStyle

                        ' Unlike the Pegged rule above, Chevron moves only lengths 1 to 3: a
                        ' length of 6 stays 6 for Chevron but becomes 5 for Pegged.
                        Case "Chevron"
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                    End Select

                    ' For Chevron, any length from 1 to 3
                    ' becomes 5 before the lookup below.
                    If udtStyleText.LStyle = "Chevron" Then
                    Select Case udtStyle.PantLenOption

                        Case 1, 2, 3
                            udtStyle.PantLenOption = 5
                            udtStyleText.PantLenOption = "Pant"

                    End Select
                    End If

                    ' Matches the hem reset in VELSANIASetPantCounts: leg styles 3 and 5 also lose
                    ' lengths 1 to 3.
                    Select Case udtStyle.PantLegStyle

                        Case 3, 5
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                            ' Same fallback as for Pegged: leg 5 with length 2 gives length 5, and
                            ' item 5 is checked below.
                            If udtStyle.PantLenOption <> 4 And udtStyle.PantLenOption <> 5 Then
                                udtStyle.PantLenOption = 5
                                udtStyleText.PantLenOption = "Pant"
                            End If

                    End Select

                    ' Runs for every style on this key, so the length item is checked even when
                    ' nothing was hidden.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLenOption)
                    GalleryGrp.Items(iIndex).Checked = True

                Case "PantLegStyle"

                    Select Case udtStyleText.LStyle

                        ' These styles take only the straight leg: the stored leg is forced to 4
                        ' without hiding any items, and item 4 is checked below.
                        Case "Side Placket", "Sweat Pants", "Panel", "Work Out", "Panel Pants"
                            udtStyle.PantLegStyle = 4
                            udtStyleText.PantLegStyle = "Straight"

                        Case "No Sideseam", "Wrap Pants"
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                            ' The hidden legs 1, 3 and 5 fall back to 2 "Tapered", while 2 and 4
                            ' stay: Wrap Pants with leg 5 ends with item 2 checked.
                            Select Case udtStyle.PantLegStyle
                                Case 1, 3, 5
                                    udtStyle.PantLegStyle = 2
                                    udtStyleText.PantLegStyle = "Tapered"
                            End Select
                    End Select

                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLegStyle)
                    GalleryGrp.Items(iIndex).Checked = True


                Case "Hemline Treatment"

                    VELSANIASetPantHemlinesVisibleByStyle()

                Case "IntegratedPocket"
                    VELSANIASetIntegratedPantsPocketsVisible()

            End Select

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Has no Try block. When called from VELSANIASetPantStylesVisible, an error here is caught there.
    ''' </summary>
    Friend Sub VELSANIASetPantWaistlinesVisibleByStyle()

        ' Each style branch hides the waists it cannot use and resets the stored waist only when
        ' it is one of those, so the waist checked at the end is never one this call hid. Styles
        ' not listed hide nothing and only check the current waist.
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Select Case udtStyleText.LStyle

            Case "Classic"

                ' For Classic, the hidden set depends on the dart choice; other dart values, such
                ' as 1, hide nothing.
                Select Case udtStyle.LDarts

                    Case 2 'inverted pleat
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)  'fly
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'slack
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible)     '2 box pleats

                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no WB
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)      'slim & mid rise
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible)     'low rise

                        Select Case udtStyle.LWaist

                            Case 3, 5, 7, 9, 11, 12
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"

                        End Select

                    Case 3 'softpleat

                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)  '2 fly
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'slack

                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '1/2 wb
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no wb
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible) '2 box pleats

                        Select Case udtStyle.LWaist

                            Case 3, 4, 5, 7, 9, 11, 12
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"

                        End Select

                        ' Only the softpleat branch checks the waist here; the lookup at the end
                        ' of the method repeats it for every style.
                        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist)
                        GalleryGrp.Items(iIndex).Checked = True

                    ' Unlike the other two dart cases, item 3 stays visible here, so a stored
                    ' waist 3 is kept.
                    Case 4 'side seam shape

                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'slack
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '1/2 wb
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no wb
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible) '2 box pleats

                        Select Case udtStyle.LWaist

                            Case 4, 5, 7, 9, 11, 12
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"

                        End Select

                End Select

            Case "Classic Jeans"

                SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'princeline
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)  'jean
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'slack
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '1/2 wb
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no wb
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise
                SetGalleryItemVisible(GalleryGrp, 12, bVisible) '2 box pleats

                Select Case udtStyle.LWaist

                    ' Classic Jeans hides the most waists: 1, 6, 8, 10 and 13 are among those left
                    ' visible.
                    Case 2, 3, 4, 5, 7, 9, 11, 12
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Hip Huggers", "Contoured"

                SetGalleryItemVisible(GalleryGrp, 3, bVisible)  '2 fly
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'slack
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '1/2 wb
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no wb
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise
                SetGalleryItemVisible(GalleryGrp, 12, bVisible) '2 box pleats

                Select Case udtStyle.LWaist

                    Case 3, 4, 5, 7, 9, 11, 12
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Briefs"

                SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'Princeline
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no wb
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise

                ' Briefs keep waists 3 and 7 visible, unlike Hip Huggers, so only 2, 5, 9 and 11
                ' fall back to 1.
                Select Case udtStyle.LWaist

                    Case 2, 5, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "No Sideseam"

                SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no wb
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise

                Select Case udtStyle.LWaist

                    Case 5, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Sailor"

                SetGalleryItemVisible(GalleryGrp, 3, bVisible)  '2 fly
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'slack
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no wb
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)  'traditional
                SetGalleryItemVisible(GalleryGrp, 12, bVisible) '2 box pleats

                ' Apart from Running Shorts, Sailor is the only style here that also hides 6, so a
                ' stored 6 falls back to 1.
                Select Case udtStyle.LWaist

                    Case 3, 5, 6, 7, 9, 11, 12
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Boyfriend", "Puzzle", "Tiered"

                SetGalleryItemVisible(GalleryGrp, 9, bVisible)

                Select Case udtStyle.LWaist

                    Case 9
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Running Shorts"

                ' Running Shorts is the only branch that hides item 1, which is why its fallback
                ' is 3 and not 1.
                SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)  'princeline
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'slack
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '1/2wb
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'slack
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)  '2-piece
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no Wb
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise

                ' The waistband is hidden here too, so a hidden waist goes to the full elastic
                ' waist that the style starts with.
                Select Case udtStyle.LWaist

                    Case 1, 2, 4, 5, 6, 7, 9, 11
                        udtStyle.LWaist = 3
                        udtStyleText.LWaistline = "Full Elastic"

                End Select

            Case "Culottes"

                ' Culottes with dart 3 hide the same set as Hip Huggers; any other dart value
                ' hides only 5, 9 and 11.
                Select Case udtStyle.LDarts
                    Case 3

                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)  '2 fly
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible)  'slack
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '1/2 wb
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no wb
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible) '2 box pleats

                        Select Case udtStyle.LWaist

                            Case 3, 4, 5, 7, 9, 11, 12
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"

                        End Select

                    Case Else

                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)  'no wb
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible)  'slim
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'low rise

                        Select Case udtStyle.LWaist

                            Case 5, 9, 11
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"

                        End Select

                End Select

        End Select

        ' Runs after the switch for every style, including unlisted ones, so the checked item
        ' follows the stored waist whether or not it was reset.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist)
        GalleryGrp.Items(iIndex).Checked = True
    End Sub

    ''' <summary>
    ''' Hides the hemline items a style cannot use and resets a matching stored hemline to 0 "None",
    ''' then applies the skort-panel rule and checks the result. Each reset list equals that
    ''' branch's hidden items.
    ''' </summary>
    Friend Sub VELSANIASetPantHemlinesVisibleByStyle()

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Select Case udtStyleText.LStyle

            Case "Culottes"

                SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)

                ' Among 1 to 11, Culottes keep only hemlines 3, 6, 7 and 8, so hemline 9 becomes 0
                ' while 6 stays.
                Select Case udtStyle.PantsHemline

                    Case 1, 2, 4, 5, 9, 10, 11
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"

                    Case Else

                End Select

            Case "Sweat Pants"

                SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)

                Select Case udtStyle.PantsHemline

                    ' Among 1 to 11, Sweat Pants keep only 2 and 10: hemline 6 becomes 0, and
                    ' hemline 2 stays.
                    Case 1, 3, 4, 5, 6, 7, 8, 9, 11
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"

                    Case Else

                End Select

            ' These five styles lose hemlines 1 and 5, the same pair the skort-panel rule below
            ' removes.
            Case "Convertible", "Panel", "No Sideseam", "Sailor", "Tights"

                SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                Select Case udtStyle.PantsHemline

                    Case 1, 5
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"

                    Case Else

                End Select

            Case "Pegged"
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                Select Case udtStyle.PantsHemline

                    Case 5
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"

                    Case Else

                End Select

            Case "Boyfriend", "No Ss Boyfriend"
                SetGalleryItemVisible(GalleryGrp, 1, bVisible)

                Select Case udtStyle.PantsHemline

                    Case 1
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"

                    Case Else

                End Select

        End Select

        ' Runs after the style switch whatever the style, so a panel also removes 1 and 5 for
        ' styles such as Pegged that kept 1. A hemline already reset to 0 passes through
        ' unchanged.
        If udtStyle.SkortPanel Then

            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            SetGalleryItemVisible(GalleryGrp, 5, bVisible)

            Select Case udtStyle.PantsHemline

                Case 1, 5
                    udtStyle.PantsHemline = 0
                    udtStyleText.PantsHemline = "None"

                Case Else

            End Select

        End If

        ' After a reset the stored hemline is 0, and that is the value looked up and checked.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantsHemline)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    ''' <summary>
    ''' Hides closures that clash with the stored waist, then those that clash with the style,
    ''' moving a hidden stored closure to a fallback. The style step runs second and can change the
    ''' result: Culottes with waist 1 and closure 22 keeps 22 after the waist step, then the style
    ''' step moves it to 3 "Front Zipper".
    ''' </summary>
    Friend Sub VELSANIASetPantsClosureVisibleByWaist()
        Try
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' Waists 10 and 12 match no case, so only the style step below can change their
            ' closure.
            Select Case udtStyle.LWaist

                Case 1, 2, 6
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)

                    Select Case udtStyle.LClosure
                        Case 21
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                ' Waist 3 is the only case whose fallback is 0 "No Closure"; item 21 stays visible
                ' for it.
                Case 3

                    SetGalleryItemVisible(GalleryGrp, 9, False)
                    SetGalleryItemVisible(GalleryGrp, 10, False)

                    Select Case udtStyle.LClosure
                        Case 9, 10
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                    End Select

                ' Waist 7 hides 3, so its fallback is 4 "Back Zipper". Waist 4 below hides 4 and
                ' falls back to 3, so neither case lands on an item it hid itself.
                Case 7

                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 3, False)
                    SetGalleryItemVisible(GalleryGrp, 9, False)
                    SetGalleryItemVisible(GalleryGrp, 10, False)

                    Select Case udtStyle.LClosure
                        Case 3, 9, 10, 21
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                Case 4
                    SetGalleryItemVisible(GalleryGrp, 4, False)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)

                    Select Case udtStyle.LClosure
                        Case 4, 21
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

                Case 5, 9, 11, 13
                    SetGalleryItemVisible(GalleryGrp, 9, False)
                    SetGalleryItemVisible(GalleryGrp, 10, False)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)

                    Select Case udtStyle.LClosure
                        Case 9, 10, 21
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

                Case 8
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)

                    Select Case udtStyle.LClosure
                        Case 21
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Front Zipper"
                    End Select
            End Select

            Select Case udtStyleText.LStyle
                Case "Hip Huggers", "Culottes"
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)

                    ' A closure of 21 that the waist step already moved to 4 is left at 4; only a
                    ' value still at 21 or 22 goes to 3. With waist 10 and closure 21, this step
                    ' alone moves it to 3.
                    Select Case udtStyle.LClosure
                        Case 21, 22
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Front Zipper"
                    End Select
            End Select

            ' Checks the item for the final closure, whichever step set it.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LClosure)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            ' Unlike the waistline and hemline helpers, this method has its own Catch, so a
            ' failure here is reported under its own name even when VELSANIASetPantStylesVisible
            ' called it.
            Dim sProcName As String
            sProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

#End Region

End Module
