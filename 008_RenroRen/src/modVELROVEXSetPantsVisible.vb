' Keeps the pants options shown in DevExpress ribbon galleries consistent with one another. When a
' style group changes, VELROVEXSetPantCounts turns related option groups on or off in udtCount and
' resets the choices that depend on it. VELROVEXSetPantStylesVisible then filters the gallery
' being shown: it handles darts, length and leg itself and passes waistline, hemline, closure and
' pocket galleries to helper routines. Each filter takes the first group of galleryStyle, hides
' the items the current rules exclude, moves a selection that is now hidden to a fallback code,
' and checks the item for the selected code. Resets of darts, waist, leg, length, hemline and
' closure codes set the udtStyle value and its udtStyleText text together, and GalleryGrp, iIndex
' and bVisible are module state shared by every routine here.
Imports CADEngineCameo

Module modVELROVEXSetPantsVisible

    ''' <summary>
    ''' Position of the item to check, as returned by GetGalleryItemIndex from the current style
    ''' code; each routine sets it just before using it, so no value carries over between calls.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' The New group is replaced before any use, because each routine reassigns it from
    ''' galleryStyle.Gallery.Groups(0). The group acted on is therefore the first group of whatever
    ''' gallery galleryStyle holds at the time of the call.
    ''' </summary>
    Dim GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
    ''' <summary>
    ''' Private to this module and only ever assigned False, so every SetGalleryItemVisible call
    ''' that passes it hides the item.
    ''' </summary>
    Dim bVisible As Boolean = False

    '===============================================================================================================
    '=
    '==
    '== VELROVEXSetPantCounts(sStyleGroup As String)
    '=
    '===============================================================================================================
    Friend Sub VELROVEXSetPantCounts(sStyleGroup As String)

        ' Decides which option groups apply for the group just changed. A count set to False turns
        ' the group off; otherwise VELROVEXGetOptionCount supplies it.
        Try

            ' Group names are matched as exact strings in spaced form, such as "Dart Style" and
            ' "Pant Leg Style". VELROVEXSetPantStylesVisible matches unspaced names such as
            ' "DartStyle" and "PantLegStyle", so callers must pass each routine its own spelling.
            Select Case (sStyleGroup)

                Case "Dart Style"
                    Select Case (udtStyle.LDarts)

                        ' Darts code 3 removes both dart count groups and the leg style group. It
                        ' also pins the leg to 4 "Straight", replacing whatever leg was chosen.
                        Case 3 ' No Darts
                            ' Pants
                            udtCount.NumFWaistDarts = False
                            udtCount.NumBWaistDarts = False
                            udtCount.PantLegStyle = False

                            ' Set the defaults
                            udtStyle.PantLegStyle = 4
                            udtStyleText.PantLegStyle = "Straight"

                        ' Any other darts code resets the leg to 1 "Slim Cut", even if another leg
                        ' was chosen, and then restores all three counts. Example: LDarts 2 with
                        ' PantLegStyle 3 leaves PantLegStyle at 1.
                        Case Else
                            ' If NOT No Darts
                            udtStyle.PantLegStyle = 1
                            udtStyleText.PantLegStyle = "Slim Cut"
                            udtCount.PantLegStyle = VELROVEXGetOptionCount("PantLegStyle")

                            udtCount.NumFWaistDarts = VELROVEXGetOptionCount("NumFWaistDarts")
                            udtCount.NumBWaistDarts = VELROVEXGetOptionCount("NumBWaistDarts")

                    End Select ' Dart Style

                Case "Waistline"
                    ' Front darts are off for waist codes 3, 5, 7, 8, 9 and 11, and back darts for
                    ' 3, 4, 5, 8, 9 and 11. The two lists differ only at 4 and 7: waist 4 keeps
                    ' front darts only, and waist 7 keeps back darts only.
                    Select Case (udtStyle.LWaist)

                        Case 3, 5, 7, 8, 9, 11
                            udtCount.NumFWaistDarts = False
                        Case Else
                            udtCount.NumFWaistDarts = VELROVEXGetOptionCount("NumFWaistDarts")
                    End Select

                    Select Case (udtStyle.LWaist)

                        Case 3, 4, 5, 8, 9, 11
                            udtCount.NumBWaistDarts = False
                        Case Else
                            udtCount.NumBWaistDarts = VELROVEXGetOptionCount("NumBWaistDarts")
                    End Select

                    ' WaistFit is 2 for waists 3, 4 and 7 and 1 for every other waist. Example:
                    ' LWaist 4 gives front darts counted, back darts off and WaistFit 2, while
                    ' LWaist 1 gives both counted and WaistFit 1.
                    Select Case (udtStyle.LWaist)

                        Case 3, 4, 7
                            udtStyle.WaistFit = 2
                        Case Else
                            udtStyle.WaistFit = 1

                    End Select

                Case "Pant Leg Style"
                    Select Case (udtStyle.PantLegStyle)
                        ' Leg styles 3 and 5 take no hemline, so the hemline is cleared to 0
                        ' "None". VELROVEXSetPantStylesVisible also hides Mini, Midi and Maxi for these
                        ' legs.
                        Case 3, 5 ' Bells, Tapers, slims
                            udtCount.PantsHemline = False ' No pants hemline
                            udtStyle.PantsHemline = 0
                            udtStyleText.PantsHemline = "None"

                        Case Else ' Everything else
                            ' The count lookup key is "Hemline", not the field name PantsHemline.
                            ' The hemline code itself keeps the value it had.
                            udtCount.PantsHemline = VELROVEXGetOptionCount("Hemline")

                    End Select

                Case "Hemline"

                    'PantsHemline
                    Select Case (udtStyle.PantsHemline)

                        ' A rolled hem forces length 5 "Pant". VELROVEXSetPantHemlinesVisibleByStyle
                        ' enforces the reverse by hiding Roll for lengths 1 to 4. Keep both sides
                        ' in step.
                        Case 1 ' Rolled
                            ' Both the SkortPanel count and the flag are cleared.
                            ' VELROVEXSetPantHemlinesVisibleByStyle hides Roll while SkortPanel is
                            ' True, so a rolled hem and a skort panel are kept apart from both
                            ' sides.
                            udtCount.SkortPanel = False
                            udtStyle.SkortPanel = False

                            udtCount.PantLenOption = False
                            udtStyle.PantLenOption = 5
                            udtStyleText.PantLenOption = "Pant"

                        Case Else
                            ' The length count is restored only for garment type 6; for any other
                            ' type it is left as it was. The length code forced to 5 by an earlier
                            ' rolled hem is not changed here.
                            If (giGarmentType = 6) Then ' Pants
                                udtCount.PantLenOption = VELROVEXGetOptionCount("PantLenOption")
                            End If

                            ' SkortPanel
                            Select Case udtStyleText.LStyle
                                Case "Classic", "Hip Huggers"
                                    udtCount.SkortPanel = True
                            End Select

                    End Select

                ' Any other group name changes nothing.
                Case Else
                    'Do nothing

            End Select ' UserStyle


        Catch ex As Exception
            ' Errors are reported through GeneralError under this routine's own name, found by
            ' reflection, and are not rethrown.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    '===============================================================================================================
    '
    ' VELROVEXSetPantStylesVisible(sStyleGroup As String)
    ' 
    '===============================================================================================================
    Friend Sub VELROVEXSetPantStylesVisible(sStyleGroup As String)

        ' Runs in two passes. The first pass is keyed on style and covers Pegged and Culottes; the
        ' second is keyed on the group and either filters the current gallery or hands it to a
        ' helper. Both passes can act on one call, as Pegged does with "PantLength". Every step
        ' works on the first group of galleryStyle, so the item numbers refer to the gallery it
        ' holds for sStyleGroup.
        Try

            ' Start with dart gallery

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            Select Case (udtStyleText.LStyle)
                Case "Pegged"
                    Select Case (sStyleGroup)
                        ' Pegged keeps only lengths 4 and 5, and the empty Then branch leaves
                        ' those as chosen; any other length becomes 5 "Pant". The length item is
                        ' checked later, by the "PantLength" case of the second pass.
                        Case "PantLength"
                            ' Make invisible
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible) ' Mini
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible) ' Midi
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) ' Maxi
                            If (udtStyle.PantLenOption = 4) Or (udtStyle.PantLenOption = 5) Then
                            Else
                                udtStyle.PantLenOption = 5 ' Pant
                                udtStyleText.PantLenOption = "Pant"
                            End If

                    End Select
                Case "Culottes"
                    Select Case (sStyleGroup)
                        Case "DartStyle"

                            '' Display....
                            bVisible = False
                            ' bVisible is set to False again, the only value it ever takes here.
                            ' Culottes hides darts codes 2 and 4, and a selection of either falls
                            ' back to 1 "Darts" before the item is checked. Example: LDarts 4
                            ' becomes 1.
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)

                            Select Case (udtStyle.LDarts)
                                Case 2, 4
                                    udtStyle.LDarts = 1
                                    udtStyleText.LDarts = "Darts"

                            End Select

                            ' GetGalleryItemIndex maps the stored darts code to the item's
                            ' position in the group. Checking that item makes the gallery show the
                            ' value after any reset.
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LDarts)
                            GalleryGrp.Items(iIndex).Checked = True

                    End Select
            End Select

            ' For the waistline start in the waistline gallery
            Select Case (sStyleGroup)

                Case "Waistline"
                    VELROVEXSetPantWaistlinesVisibleByStyle()

                Case "Closure"
                    ' Closure filtering runs only for the styles listed here. For any other style
                    ' the closure gallery is left as it is and no item is checked.
                    Select Case (udtStyleText.LStyle)

                        Case "Classic",
                             "Hip Huggers",
                             "No Ss Boyfriend",
                             "Culottes",
                             "Classic Jeans",
                             "Contoured",
                             "Pegged",
                             "Pull On",
                             "Convertible",
                             "Briefs",
                             "No Sideseam",
                             "Boyfriend"
                            VELROVEXSetPantsClosureVisibleByWaist()

                    End Select

                Case "PantLength"
                    If (udtStyleText.LStyle = "Chevron") Then

                        SetGalleryItemVisible(GalleryGrp, 1, bVisible) ' Mini
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible) ' Midi
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible) ' Maxi

                        ' This runs only for Chevron, so for Chevron lengths 1 to 3 never survive
                        ' this step. Example: PantLenOption 2 becomes 5 "Pant".
                        Select Case (udtStyle.PantLenOption)
                            Case 1, 2, 3
                                udtStyle.PantLenOption = 5
                                udtStyleText.PantLenOption = "Pant"

                        End Select
                    End If

                    ' Bells, Tapers, slims
                    Select Case (udtStyle.PantLegStyle)
                        Case 3, 5
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible) ' Mini
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible) ' Midi
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) ' Maxi

                            ' Only lengths 4 and 5 are kept here; any other value becomes 5
                            ' "Pant".
                            If (udtStyle.PantLenOption = 4) Or (udtStyle.PantLenOption = 5) Then
                            Else
                                udtStyle.PantLenOption = 5 ' Pant
                                udtStyleText.PantLenOption = "Pant"
                            End If
                    End Select

                    ' This runs for every style, so the length item is checked even when no rule
                    ' above applied.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLenOption)
                    GalleryGrp.Items(iIndex).Checked = True

                Case "PantLegStyle"
                    Select Case (udtStyleText.LStyle)

                        ' Among leg codes 1 to 5, No Sideseam and Wrap Pants allow only 2 and 4; a
                        ' code of 1, 3 or 5 becomes 2 "Tapered". Example: the Slim Cut 1 that
                        ' VELROVEXSetPantCounts sets for a darts change becomes 2 here.
                        Case "No Sideseam", "Wrap Pants"


                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)

                            Select Case (udtStyle.PantLegStyle)
                                Case 1, 3, 5
                                    udtStyle.PantLegStyle = 2
                                    udtStyleText.PantLegStyle = "Tapered"
                            End Select

                    End Select

                    ' This check runs for every style, not only the two above.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantLegStyle)
                    GalleryGrp.Items(iIndex).Checked = True

                Case "Hemline"
                    ' VELROVEXSetPantHemlinesVisibleByStyle and VELROVEXSetPantWaistlinesVisibleByStyle have
                    ' no handler of their own. Their errors are caught here and reported under
                    ' this routine's name.
                    VELROVEXSetPantHemlinesVisibleByStyle()

                Case "IntegratedPocket"
                    ' Pocket filtering is handed over whole, and nothing is checked here for that
                    ' group.
                    VELROVEXSetIntegratedPantsPocketsVisible()

            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Hides the waist items the current style cannot use. When the selected waist is among them,
    ''' it moves the waist to 1 "Waistband". In every branch the codes that are reset are exactly
    ''' the codes that are hidden, so the checked item is never a hidden one; keep the two lists in
    ''' step when editing. There is no error handler here, so failures reach the caller.
    ''' </summary>
    Friend Sub VELROVEXSetPantWaistlinesVisibleByStyle()

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Select Case (udtStyleText.LStyle)

            Case "Classic"

                With udtStyle

                    ' Classic filters by darts code. Codes 2 and 3 differ only in that 3 also
                    ' hides waist 4, while code 4 hides waist 4 but keeps waist 3. Any other darts
                    ' code leaves every waist available.
                    Select Case .LDarts

                        Case 2
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) ' Waistband and Darts
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible) ' Waistband and Darts
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Waistband and Darts
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Pleats
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleats
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Pleats

                            Select Case (.LWaist)
                                Case 3, 5, 7, 8, 9, 11
                                    .LWaist = 1
                                    udtStyleText.LWaistline = "Waistband"

                            End Select

                            ' This check is repeated by the one after the style cases, which runs
                            ' for every style.
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist)
                            GalleryGrp.Items(iIndex).Checked = True

                        Case 3
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) ' Waistband and Darts
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible) ' Waistband and Darts
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) ' Waistband and Darts
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Waistband and Darts

                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Pleats
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleats
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Pleats

                            Select Case (.LWaist)
                                Case 3, 4, 5, 7, 8, 9, 11
                                    .LWaist = 1
                                    udtStyleText.LWaistline = "Waistband"

                            End Select

                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist)
                            GalleryGrp.Items(iIndex).Checked = True

                        Case 4
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible) ' Exp Waistband and Darts
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Exp Waistband and Darts
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) ' Waistband and No Darts
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Pleats
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleats
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Pleats

                            Select Case (.LWaist)
                                Case 4, 5, 7, 8, 9, 11
                                    .LWaist = 1
                                    udtStyleText.LWaistline = "Waistband"

                            End Select

                    End Select ' Darts

                End With ' UserStyle

            Case "Classic Jeans"

                ' ANd fits like a skirt
                SetGalleryItemVisible(GalleryGrp, 2, bVisible) ' Straight
                ' Of the waist codes this routine names, Classic Jeans leaves 1, 6 and 10.
                ' Example: LWaist 6 is kept and LWaist 7 becomes 1.
                SetGalleryItemVisible(GalleryGrp, 3, bVisible) ' Straight
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) ' Straight
                SetGalleryItemVisible(GalleryGrp, 4, bVisible) ' Straight
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Straight


                SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Pleats
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleats
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Pleats

                ' For the waists record point4 in the pant tables
                Select Case (udtStyle.LWaist)
                    Case 2, 3, 4, 5, 7, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Hip Huggers", "Contoured"

                ' Hip Huggers and Contoured hide the same set of waists as Classic with darts 3.
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)

                ' For the waists record point4 in the pant tables
                Select Case (udtStyle.LWaist)
                    Case 3, 4, 5, 7, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Briefs"
                SetGalleryItemVisible(GalleryGrp, 2, bVisible) ' Exp
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Low Waist, Exp Darts
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Pleat
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleat
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Pleat

                ' For the waists record point4 in the pant tables
                Select Case (udtStyle.LWaist)
                    Case 2, 5, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                    ' Waists 6, 7 and 10 are named here with no action. Like any other code
                    ' missing from the first list, they are kept.
                    Case 6
                    Case 7
                    Case 10
                End Select

            Case "No Sideseam"
                ' No Sideseam removes only the pleat waists 5, 9 and 11.
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Pleat
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleat
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Pleat

                ' For the waists record point4 in the pant tables
                Select Case (udtStyle.LWaist)
                    Case 5, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Sailor"
                SetGalleryItemVisible(GalleryGrp, 3, bVisible) ' Waistband and Darts
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) ' Waistband and Darts
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Waistband and Darts
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Pleats
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleats
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Pleats

                ' Sailor also hides waist 6, which the Classic branches never hide. Example:
                ' LWaist 6 becomes 1, and LWaist 2 is kept.
                SetGalleryItemVisible(GalleryGrp, 6, bVisible)

                ' For the waists record point4 in the pant tables
                Select Case (udtStyle.LWaist)
                    Case 3, 5, 6, 7, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Boyfriend", "No Ss Boyfriend"

                ' Both Boyfriend styles drop only waist 9.
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleats

                ' For the waists record point4 in the pant tables
                Select Case (udtStyle.LWaist)
                    Case 9
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case "Culottes"
                ' Culottes with darts 3 hide the same waists as Classic with darts 3; with any
                ' other darts code, Culottes drop only the pleat waists.
                Select Case (udtStyle.LDarts)

                    Case 3
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible) ' Waistband and Darts
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible) ' Waistband and Darts
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible) ' Waistband and Darts
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Waistband and Darts

                        SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Pleats
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleats
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Pleats

                        Select Case (udtStyle.LWaist)
                            Case 3, 4, 5, 7, 8, 9, 11
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"

                        End Select

                    Case Else
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Pleats
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Pleats
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Pleats

                        Select Case (udtStyle.LWaist)
                            Case 5, 9, 11
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Waistband"

                        End Select

                End Select

        End Select

        ' This runs for every style, including styles with no case, so the current waist is
        ' checked on each call that reaches it.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    ''' <summary>
    ''' Runs three steps in order: style, then skort panel, then length. Each step hides items and
    ''' moves a hidden selection to 0 "None". A later step can reset a hemline that the earlier
    ''' steps kept, and no step restores one. There is no error handler, so failures reach the
    ''' caller.
    ''' </summary>
    Friend Sub VELROVEXSetPantHemlinesVisibleByStyle()
        GalleryGrp = galleryStyle.Gallery.Groups(0)


        Select Case (udtStyleText.LStyle)

            Case "Culottes"
                SetGalleryItemVisible(GalleryGrp, 1, bVisible) ' Roll
                SetGalleryItemVisible(GalleryGrp, 2, bVisible) ' Rib
                SetGalleryItemVisible(GalleryGrp, 4, bVisible) ' Elastic
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Shaped Contrast Facing
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Shaped Charm Facing
                SetGalleryItemVisible(GalleryGrp, 10, bVisible) ' Shaped Sudes
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Shaped Biker Bunchmark

                ' Among hemline codes 1 to 11, Culottes keep only 3, 6, 7 and 8, plus 0. Example:
                ' hemline 9 becomes 0.
                Select Case (udtStyle.PantsHemline)

                    Case 1, 2, 4, 5, 9, 10, 11
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"

                End Select

            Case "Sweat Pants"
                SetGalleryItemVisible(GalleryGrp, 1, bVisible) ' Roll
                SetGalleryItemVisible(GalleryGrp, 6, bVisible) ' Roll
                SetGalleryItemVisible(GalleryGrp, 3, bVisible) ' Shorts
                SetGalleryItemVisible(GalleryGrp, 4, bVisible) ' Rib
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Elastic
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) ' Shaped Contrast Facing
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' Shaped Charm Facing
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) ' Shaped Sudes
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) ' Shaped Biker Bunchmark

                ' Among hemline codes 1 to 11, Sweat Pants keep only 2 and 10, plus 0.
                Select Case (udtStyle.PantsHemline)

                    Case 1, 3, 4, 5, 6, 7, 8, 9, 11
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"

                End Select

            Case "Side Panel", "No Sideseam", "Convertible", "Sailor"
                '==========================================================
                SetGalleryItemVisible(GalleryGrp, 1, bVisible) ' Roll
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Charm Facing

                Select Case (udtStyle.PantsHemline)
                    Case 1, 5
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                End Select
                '==========================================================

            Case "Pegged"
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Elastic

                Select Case (udtStyle.PantsHemline)

                    Case 5
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"

                End Select
                '==========================================================

            Case "Boyfriend", "No Ss Boyfriend"
                SetGalleryItemVisible(GalleryGrp, 1, bVisible) ' Roll
                Select Case (udtStyle.PantsHemline)
                    Case 1
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                End Select

        End Select


        ' This applies to any style and adds to whatever the style step hid. Example: a Classic,
        ' which has no style case, with SkortPanel True and hemline 5 moves to 0 here.
        If (udtStyle.SkortPanel = True) Then
            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
            SetGalleryItemVisible(GalleryGrp, 5, bVisible)

            Select Case (udtStyle.PantsHemline)
                Case 1, 5
                    udtStyle.PantsHemline = 0
                    udtStyleText.PantsHemline = "None"
            End Select
        End If

        ' Roll (1) is only offered at length 5 or above. This mirrors VELROVEXSetPantCounts, where a
        ' rolled hem forces length 5.
        Select Case udtStyle.PantLenOption
            Case 1, 2, 3, 4
                SetGalleryItemVisible(GalleryGrp, 1, bVisible)

                ' Example: a Boyfriend at length 5 with hemline 1 was already reset by the style
                ' step, while a Classic at length 3 with hemline 1 is reset here.
                Select Case (udtStyle.PantsHemline)
                    Case 1
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                End Select
        End Select

        ' After any reset the code looked up is 0, so the item for "None" is the one checked.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.PantsHemline)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    ''' <summary>
    ''' Filters closures in two steps, waist first and then style. Each step moves a hidden
    ''' selection to a fallback, and the check at the end uses the code left after both steps.
    ''' Unlike the waistline and hemline helpers, this routine catches its own errors.
    ''' </summary>
    Friend Sub VELROVEXSetPantsClosureVisibleByWaist()

        Try

            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' Waist codes not listed, such as 10, hide nothing in this step.
            Select Case (udtStyle.LWaist)
                Case 1, 2, 6  ' Waistband, exp waist, dropped waist
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) ' Pull On Closure

                    ' Waists 1, 2 and 6 drop only closure 21, which falls back to 4 "Back Zipper".
                    Select Case udtStyle.LClosure
                        Case 21  ' Pull On Closure
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"

                    End Select

                Case 3 ' Pleat front and Darts
                    ' Passing False directly has the same effect as passing bVisible. Waist 3 is
                    ' the only case whose fallback is 0 "No Closure" rather than a zipper.
                    SetGalleryItemVisible(GalleryGrp, 9, False) ' Dbl Zipper
                    SetGalleryItemVisible(GalleryGrp, 10, False) ' Button and Zipper Closure


                    Select Case (udtStyle.LClosure)
                        Case 9, 10
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                    End Select

                Case 7   'Exp Waist and Darts
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) ' Pull On Closure
                    ' Waist 7 is the only waist that hides item 3, so its fallback is 4. The style
                    ' step below follows the same rule for waist 7.
                    SetGalleryItemVisible(GalleryGrp, 3, False) ' Button Closure
                    SetGalleryItemVisible(GalleryGrp, 9, False) ' Dbl Zipper
                    SetGalleryItemVisible(GalleryGrp, 10, False) ' Button and Zipper Closure

                    Select Case (udtStyle.LClosure)
                        Case 3, 9, 10, 21
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                Case 4  'Waistband and No Darts
                    ' Waist 4 hides item 4 itself, so its fallback is 3. Example: closure 4 or 21
                    ' becomes 3.
                    SetGalleryItemVisible(GalleryGrp, 4, False) ' Front Zipper
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) ' Pull On Closure

                    Select Case (udtStyle.LClosure)
                        Case 4, 21
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

                Case 5, 9, 11, 13   'Pleat and Darts
                    ' Pleat waists drop 9, 10 and 21 and fall back to 3. Example: waist 9 with
                    ' closure 10 becomes 3.
                    SetGalleryItemVisible(GalleryGrp, 9, False) ' Dbl Zipper
                    SetGalleryItemVisible(GalleryGrp, 10, False) ' Button and Zipper Closure
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) ' Pull On Closure

                    Select Case (udtStyle.LClosure)
                        Case 9, 10, 21
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

                Case 8 'Exp Darts
                    ' Waist 8 drops only closure 21.
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) ' Pull On Closure

                    Select Case (udtStyle.LClosure)
                        Case 21
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

            End Select


            ' The style rules run after the waist rules and move the closure to 3 "Front Zipper",
            ' or to 4 for waist 7. Example: Hip Huggers with waist 6 and closure 21 becomes 4 at the waist
            ' step, and the style step leaves it at 4.
            Select Case (udtStyleText.LStyle)
                Case "Pull On"
                    ' Example: with waist 3 the waist step leaves closure 21 alone, and this step
                    ' moves it to 3.
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) ' Pull On Closure

                    Select Case (udtStyle.LClosure)
                        Case 21 ' Pull On Closure
                            udtStyle.LClosure = 3
                            udtStyleText.LClosure = "Front Zipper"
                    End Select

                Case "Hip Huggers", "Culottes"

                    ' Example: Culottes with waist 3 and closure 22 pass the waist step unchanged
                    ' and become 3 here. With waist 7 the result would be 4, because waist 7 hid
                    ' item 3.
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) ' Elastic Closure
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) ' Pull On Closure

                    Select Case (udtStyle.LClosure)
                        Case 22, 21
                            If (udtStyle.LWaist = 7) Then
                                udtStyle.LClosure = 4
                                udtStyleText.LClosure = "Back Zipper"
                            Else
                                udtStyle.LClosure = 3
                                udtStyleText.LClosure = "Front Zipper"
                            End If
                    End Select

                Case "No Ss Boyfriend"
                    ' No Ss Boyfriend also drops item 5, and uses the same waist 7 split between 4
                    ' and 3.
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) ' Button Closure
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) ' Elastic Closure
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) ' Pull On Closure

                    Select Case (udtStyle.LClosure)
                        Case 5, 21, 22
                            If (udtStyle.LWaist = 7) Then
                                udtStyle.LClosure = 4
                                udtStyleText.LClosure = "Back Zipper"
                            Else
                                udtStyle.LClosure = 3
                                udtStyleText.LClosure = "Front Zipper"
                            End If
                    End Select

            End Select

            ' A waist and style with no rule leave the current closure as it is, and that closure
            ' is the one checked.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LClosure)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

End Module
