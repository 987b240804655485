' Keeps the skirt style gallery and the shared udtStyle, udtStyleText and udtCount records in step
' after the user changes a style group. VELSANIASetSkirtCounts turns option-count flags on or off,
' or asks modVELSANIAStyleCounts to reload them. VELSANIASetSkirtStylesVisible first forces values
' that a skirt style fixes, then, by group name, hides gallery items and hands off to the
' waistline, closure, pocket and pleat helpers. When a hidden choice was selected, the numeric
' value and its display text move together to a default, and the gallery item for the new value is
' checked. Every routine that touches the gallery reassigns the module-level GalleryGrp and iIndex
' before use, and all but VELSANIASetSkirtWaistlinesVisibleByStyle report exceptions through
' GeneralError with their own method name.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.Gallery
Module modVELSANIASetSkirtsVisible
    ''' <summary>
    ''' Scratch position in GalleryGrp.Items, written on the same line just before each use, so no
    ''' value carries over between calls.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' Shared by every gallery routine in the module. The New instance is replaced by a group from
    ''' modControlArrays before it is read, so a helper called from VELSANIASetSkirtStylesVisible
    ''' re-reads Groups(0) of galleryStyle into this same field.
    ''' </summary>
    Dim GalleryGrp As New GalleryItemGroup
    ''' <summary>
    ''' Never assigned anywhere in the module, so it stays False. Every SetGalleryItemVisible call
    ''' that passes it passes False, the same as bTurnOff and the literal False used in some
    ''' routines.
    ''' </summary>
    Dim bVisible As Boolean = False
    ''' <summary>
    ''' Maps a changed style group to the udtCount flags that decide which option counts apply. A
    ''' branch either switches specific flags or asks VELSANIALoadSkirtOptionCounts to rebuild them.
    ''' Group names not listed change nothing.
    ''' </summary>
    Friend Sub VELSANIASetSkirtCounts(ByVal sStyleGroup As String)
        Try
            ' Several group names here are spaced ("Hem Shape", "Hemline Sweep"), while
            ' VELSANIASetSkirtStylesVisible matches joined names such as "HemShape" and
            ' "HemSweep". A new group must be spelled to suit the routine that receives it.
            Select Case sStyleGroup
                Case "Closure"
                    ' Closure 2 only clears the hemline treatment flag. Any other closure value
                    ' calls the reload and sets no flag here.
                    If udtStyle.LClosure = 2 Then ' facing closure
                        udtCount.HemlineTreatment = False
                    Else
                        Call modVELSANIAStyleCounts.VELSANIALoadSkirtOptionCounts()
                    End If
                Case "Waistline"
                    ' The two dart checks are separate Selects, and each can call the reload, so
                    ' one change can reload twice or reload after a flag was cleared. With LWaist
                    ' 4 the back flag is cleared, then 4 misses the front list and the reload runs
                    ' afterwards. With LWaist 7 the reload runs first and the front flag is
                    ' cleared after it. LWaist 1 reloads twice.
                    Select Case udtStyle.LWaist
                        Case 3, 4, 5, 8, 9, 11
                            udtCount.NumBWaistDarts = False
                        Case Else
                            modVELSANIAStyleCounts.VELSANIALoadSkirtOptionCounts()
                    End Select
                    Select Case udtStyle.LWaist
                        Case 3, 5, 7, 8, 9, 11
                            udtCount.NumFWaistDarts = False
                        Case Else
                            modVELSANIAStyleCounts.VELSANIALoadSkirtOptionCounts()
                    End Select
                    ' WaistFit follows LWaist alone: 3 and 12 give 2 "Unfitted", and any other
                    ' value gives 1 "Fitted". Value and text are written together so udtStyleText
                    ' matches udtStyle.
                    Select Case udtStyle.LWaist
                        Case 3, 12
                            udtStyle.WaistFit = 2 : udtStyleText.WaistFit = "Unfitted"
                        Case Else
                            udtStyle.WaistFit = 1 : udtStyleText.WaistFit = "Fitted"
                    End Select
                Case "Hemline Sweep"
                    ' Tulip (2) clears both dart flags and the hem shape flag, and forces hem
                    ' shape 1 "Straight". Handkerchief (3) only locks the hem shape. Any other
                    ' sweep rebuilds the dart and hem shape flags one by one with
                    ' VELSANIAGetOptionCount instead of a full reload.
                    If udtStyle.HemlineSweep = 2 Then ' Tulip
                        udtCount.NumBWaistDarts = False : udtCount.NumFWaistDarts = False
                        udtCount.HemShape = False : udtStyle.HemShape = 1 : udtStyleText.HemShape = "Straight"
                    ElseIf udtStyle.HemlineSweep = 3 Then ' Handkerchief
                        udtCount.HemShape = False : udtStyle.HemShape = 1 : udtStyleText.HemShape = "Straight"
                    Else
                        Select Case udtStyle.LWaist
                            Case 3, 5, 8, 9, 11
                                udtCount.NumBWaistDarts = False : udtCount.NumFWaistDarts = False
                            Case Else
                                udtCount.NumFWaistDarts = modVELSANIAStyleCounts.VELSANIAGetOptionCount("NumFWaistDarts")
                                udtCount.NumBWaistDarts = modVELSANIAStyleCounts.VELSANIAGetOptionCount("NumBWaistDarts")
                        End Select
                        ' Must stay after the Select above, because it overrides a single dart
                        ' flag that VELSANIAGetOptionCount just filled. For LWaist 7 both flags
                        ' are fetched, then the front flag is set False. LWaist 4 clears the back
                        ' flag the same way.
                        Select Case udtStyle.LWaist
                            Case 4 : udtCount.NumBWaistDarts = False
                            Case 7 : udtCount.NumFWaistDarts = False
                        End Select
                        udtCount.HemShape = modVELSANIAStyleCounts.VELSANIAGetOptionCount("HemShape")
                    End If
                Case "Hem Shape"
                    ' Any hem shape other than 1 clears the hemline treatment flag and resets the
                    ' treatment to 0 "None". Only shape 1 reloads the counts.
                    If udtStyle.HemShape <> 1 Then
                        udtCount.HemlineTreatment = False : udtStyle.HemlineTreatment = 0 : udtStyleText.HemlineTreatment = "None"
                    Else
                        modVELSANIAStyleCounts.VELSANIALoadSkirtOptionCounts()
                    End If
                Case "Skirt Yoke Style"
                    ' Yoke 1 or 3 re-enables sweep and shape but leaves the treatment flag as it
                    ' was. Yoke 2 enables treatment and locks sweep and shape to 1 "Straight".
                    ' Every other yoke value disables closure, treatment, sweep and shape, and
                    ' fixes them to 4 "Back Zipper", 0 "None", 1 and 1.
                    Select Case udtStyle.LYoke
                        Case 1, 3 ' straight/ bias
                            udtCount.HemlineSweep = True : udtCount.HemShape = True
                        Case 2 ' gored
                            udtCount.HemlineTreatment = True
                            udtCount.HemShape = False : udtStyle.HemShape = 1 : udtStyleText.HemShape = "Straight"
                            udtCount.HemlineSweep = False : udtStyle.HemlineSweep = 1 : udtStyleText.HemlineSweep = "Straight"
                        Case Else
                            udtCount.LClosure = False : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                            udtCount.HemlineTreatment = False : udtStyle.HemlineTreatment = 0 : udtStyleText.HemlineTreatment = "None"
                            udtCount.HemlineSweep = False : udtStyle.HemlineSweep = 1 : udtStyleText.HemlineSweep = "Straight"
                            udtCount.HemShape = False : udtStyle.HemShape = 1 : udtStyleText.HemShape = "Straight"
                    End Select
                Case "Inset Hem Style"
                    ' InsetPleats 2 clears both dart flags. Every other value sets both True
                    ' directly rather than through VELSANIAGetOptionCount.
                    If udtStyle.InsetPleats = 2 Then ' ballet
                        udtCount.NumFWaistDarts = False : udtCount.NumBWaistDarts = False
                    Else
                        udtCount.NumFWaistDarts = True : udtCount.NumBWaistDarts = True
                    End If
            End Select
        Catch ex As Exception
            ' GetCurrentMethod supplies this routine's name, so GeneralError can report where the
            ' exception arose.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs two passes over the first group of galleryStyle. The first pass, keyed on the style
    ''' text, forces the values that style fixes whatever group changed, so its results (for example
    ''' LClosure 4) are what the second pass sees and checks. The second pass, keyed on sStyleGroup,
    ''' hides items directly or calls the waistline, closure, pocket or pleat helper. A group name
    ''' not listed only gets the first pass.
    ''' </summary>
    Friend Sub VELSANIASetSkirtStylesVisible(ByVal sStyleGroup As String)
        Try
            ' bTurnOff is a local that stays False, so passing it has the same effect as passing
            ' bVisible.
            GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0) : Dim bTurnOff As Boolean = False
            '=== set any style specific values
            Select Case udtStyleText.LStyle
                Case "Trouser Pleats"
                    Select Case sStyleGroup
                        Case "NumFWaistDarts"
                            ' For Trouser Pleats, item 3 is hidden and a front dart count above 2
                            ' falls back to 1. The count itself is then used as the item position
                            ' instead of being looked up with GetGalleryItemIndex, so count 3 ends
                            ' with item 1 checked and count 2 with item 2.
                            Call SetGalleryItemVisible(GalleryGrp, 3, bTurnOff)
                            If udtStyle.NumFWaistDarts > 2 Then udtStyle.NumFWaistDarts = 1
                            iIndex = udtStyle.NumFWaistDarts : GalleryGrp.Items(iIndex).Checked = True
                    End Select
                Case "Gored"
                    ' Gored fixes both dart counts to 1 on every call, whatever group changed.
                    ' Only a "HemShape" change also hides item 9.
                    udtStyle.NumFWaistDarts = 1 : udtStyle.NumBWaistDarts = 1
                    Select Case sStyleGroup
                        Case "HemShape"
                            Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    End Select
                ' Jeans here, and Knife Pleats, Tiered, Asymmetrical, Eight Panel and the styles
                ' below, overwrite their fixed values on every call. An earlier choice for these
                ' fields is replaced on any group change while such a style is chosen.
                Case "Jeans" : udtStyle.NumFWaistDarts = 0 : udtStyle.NumBWaistDarts = 1
                Case "Yoked"
                    Select Case sStyleGroup
                        Case "HemShape"
                            ' Only a yoke of 3 hides hem shape item 9. It moves a selected shape 9
                            ' to 1 "Straight" and then checks the item for the current shape.
                            ' Other yokes change nothing here.
                            If udtStyle.LYoke = 3 Then ' bias 
                                Call SetGalleryItemVisible(GalleryGrp, 9, bTurnOff)
                                If udtStyle.HemShape = 9 Then udtStyle.HemShape = 1 : udtStyleText.HemShape = "Straight"
                                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape) : GalleryGrp.Items(iIndex).Checked = True
                            End If
                    End Select
                Case "Knife Pleats" : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                Case "Tiered" : udtStyle.NumFWaistDarts = 1 : udtStyle.NumBWaistDarts = 1
                    udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                ' Asymmetrical and Eight Panel fix both waistline and closure. The text field
                ' written is LWaistline, while the number is LWaist.
                Case "Asymmetrical" : udtStyle.LWaist = 2 : udtStyleText.LWaistline = "Facing"
                    udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                Case "Eight Panel" : udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                    udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                Case "Petticoat", "Flounced" : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                ' These three styles set LClosure 0 "No Closure", whereas the styles above set 4
                ' "Back Zipper".
                Case "Hoop Skirt", "Dirndl", "Crinoline" : udtStyle.LClosure = 0 : udtStyleText.LClosure = "No Closure"
            End Select
            '=== set option visible by option group
            Select Case sStyleGroup
                Case "Waistline"
                    Select Case udtStyleText.LStyle
                        ' Only these styles reach VELSANIASetSkirtWaistlinesVisibleByStyle from
                        ' here. A style outside this list gets no waistline change for this group.
                        Case "Trouser Pleats", "Box Pleats", "Gathered", "Gored", "Circle", "Handkerchief", "Jeans", "Yoked", "Knife Pleats" _
                            , "Hip Hugger", "Slinky", "A-Line", "Inset Panel", "Tiered", "Flounced", "Chevron", "Scarf Hem"
                            Call VELSANIASetSkirtWaistlinesVisibleByStyle()
                    End Select
                Case "Closure"
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Inset Hem", "A-Line", "Hip Hugger", "Pull On", "Yoked", "Jeans", "Circle", "Handkerchief" _
                            , "Gored", "Gathered", "Box Pleats", "Trouser Pleats"
                            Call VELSANIASetSkirtClosureOptionsVisible()
                        ' Puzzle hides items 1, 2, 3, 4, 9 and 10, and moves a closure of 1 to 4
                        ' or 9 to 10 to 5 "Side Zipper", which is the same set that was hidden.
                        ' For example, LClosure 3 becomes 5.
                        Case "Puzzle"
                            Call SetGalleryItemVisible(GalleryGrp, 1, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                            Select Case udtStyle.LClosure
                                Case 1 To 4, 9 To 10 : udtStyle.LClosure = 5 : udtStyleText.LClosure = "Side Zipper"
                            End Select
                        ' These styles hide 0 to 3, 9 and 10, and move any of those closures to 4
                        ' "Back Zipper". For example, LClosure 0 becomes 4.
                        Case "Knife Pleats", "Slinky", "Chevron", "Tiered", "Flounced", "Eight Panel"
                            Call SetGalleryItemVisible(GalleryGrp, 0, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 2, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                            Select Case udtStyle.LClosure
                                Case 0 To 3, 9 To 10 : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                            End Select
                    End Select
                    ' Runs for every style, listed or not, so the checked closure item follows
                    ' LClosure after this group changes. For styles that went through
                    ' VELSANIASetSkirtClosureOptionsVisible, the item was already checked there
                    ' and is checked again.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LClosure) : GalleryGrp.Items(iIndex).Checked = True
                Case "HemSweep"
                    Select Case udtStyleText.LStyle
                        Case "Classic"
                            ' Classic hides the Tulip sweep only with LWaist 5, while the styles
                            ' in the next case hide it for any waistline. In both cases a selected
                            ' Tulip (2) moves to 1 "Straight" and the item for 1 is checked.
                            Select Case udtStyle.LWaist
                                Case 5
                                    Call SetGalleryItemVisible(GalleryGrp, 2, bTurnOff)
                                    If udtStyle.HemlineSweep = 2 Then ' Tulip
                                        udtStyle.HemlineSweep = 1 : udtStyleText.HemlineSweep = "Straight"
                                        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep) : GalleryGrp.Items(iIndex).Checked = True
                                    End If
                            End Select
                        Case "Trouser Pleats", "Gathered", "Jeans", "Hip Hugger"
                            Call SetGalleryItemVisible(GalleryGrp, 2, bTurnOff)
                            If udtStyle.HemlineSweep = 2 Then ' Tulip
                                udtStyle.HemlineSweep = 1 : udtStyleText.HemlineSweep = "Straight"
                                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep) : GalleryGrp.Items(iIndex).Checked = True
                            End If
                    End Select
                    ' Checked after the style rules, for any style: closure 2 together with wrap
                    ' shape 6 also hides Tulip. For Classic with LWaist 5 the same hide may run
                    ' twice, the second time finding the sweep already 1.
                    If udtStyle.LClosure = 2 And udtStyle.SkirtWrapShape = 6 Then
                        Call SetGalleryItemVisible(GalleryGrp, 2, bTurnOff)
                        If udtStyle.HemlineSweep = 2 Then ' Tulip
                            udtStyle.HemlineSweep = 1 : udtStyleText.HemlineSweep = "Straight"
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep) : GalleryGrp.Items(iIndex).Checked = True
                        End If
                    End If
                Case "HemlineTreatment"
                    ' Matches when either the skirt style or the yoke text is "Gathered". Items 2
                    ' to 9 are hidden and the treatment is reset to 0 "None". Items 0, 1 and any
                    ' above 9 are not touched here.
                    If udtStyleText.LStyle = "Gathered" Or udtStyleText.LYoke = "Gathered" Then
                        Call SetGalleryItemVisible(GalleryGrp, 2, bTurnOff) : Call SetGalleryItemVisible(GalleryGrp, 3, bTurnOff)
                        Call SetGalleryItemVisible(GalleryGrp, 4, bTurnOff) : Call SetGalleryItemVisible(GalleryGrp, 5, bTurnOff)
                        Call SetGalleryItemVisible(GalleryGrp, 6, bTurnOff) : Call SetGalleryItemVisible(GalleryGrp, 7, bTurnOff)
                        Call SetGalleryItemVisible(GalleryGrp, 8, bTurnOff) : Call SetGalleryItemVisible(GalleryGrp, 9, bTurnOff)
                        udtStyle.HemlineTreatment = 0 : udtStyleText.HemlineTreatment = "None"
                        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineTreatment) : GalleryGrp.Items(iIndex).Checked = True
                    End If
                Case "IntegratedPocket" : Call VELSANIASetIntegratedSkirtPocketsVisible()
                Case "Pleats"
                    Select Case udtStyleText.LStyle
                        ' Only these styles reach VELSANIASetSkirtPleatOptionsVisible. Other
                        ' styles change no pleat items for this group.
                        Case "Classic", "Trouser Pleats", "Gathered", "Gored", "Jeans", "Yoked", "Pull On", "Hip Hugger", "A-Line" _
                            , "Inset Panel", "Asymmetrical"
                            Call VELSANIASetSkirtPleatOptionsVisible()
                    End Select
            End Select
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Has no Try of its own, so an exception goes to the caller; when called from
    ''' VELSANIASetSkirtStylesVisible, that Catch reports it. Each case hides waistline items and moves
    ''' LWaist to 1 "Waistband" when it holds one of the hidden numbers. Keep the hidden list and
    ''' the reset list identical. For example, Trouser Pleats with LWaist 7 becomes 1.
    ''' </summary>
    Friend Sub VELSANIASetSkirtWaistlinesVisibleByStyle()
        ' GalleryGrp is shared, so it is read again here rather than relying on the caller having
        ' set it. A direct call therefore works the same as one from
        ' VELSANIASetSkirtStylesVisible.
        GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
        Select Case udtStyleText.LStyle
            Case "Trouser Pleats" : Call SetGalleryItemVisible(GalleryGrp, 3, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 11, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                Select Case udtStyle.LWaist
                    Case 3, 5, 7, 9, 11, 12
                        udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                End Select
            Case "Puzzle" : Call SetGalleryItemVisible(GalleryGrp, 2, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Select Case udtStyle.LWaist
                    Case 2, 4, 5, 7, 9, 11
                        udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                End Select
            Case "Box Pleats", "Hip Hugger", "Chevron" : Call SetGalleryItemVisible(GalleryGrp, 3, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Select Case udtStyle.LWaist
                    Case 3, 4, 5, 7, 9, 11
                        udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                End Select
            Case "Gathered" : Call SetGalleryItemVisible(GalleryGrp, 2, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Select Case udtStyle.LWaist
                    Case 2, 4, 5, 7, 9, 11
                        udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                End Select
            Case "Gored" : Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Select Case udtStyle.LWaist
                    Case 5, 9, 11 : udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                End Select
            Case "Circle", "Handkerchief", "Jeans", "Knife Pleats" : Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Select Case udtStyle.LWaist
                    Case 2, 3, 4, 5, 7, 9, 11
                        udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                End Select
            Case "Yoked" : Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                Select Case udtStyle.LWaist
                    Case 5, 9 : udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                End Select
            Case "Tiered", "Flounced" : Call SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                Select Case udtStyle.LWaist
                    Case 4, 5, 7, 9, 11 : udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                End Select
            Case "Scarf Hem" : Call SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                Select Case udtStyle.LWaist
                    Case 9 : udtStyle.LWaist = 1 : udtStyleText.LWaistline = "Waistband"
                End Select
        End Select
        ' Runs for every style, listed or not, so the check always tracks LWaist after any reset
        ' above. When LWaist was moved to 1, the item GetGalleryItemIndex gives for value 1
        ' becomes the checked one.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist) : GalleryGrp.Items(iIndex).Checked = True
    End Sub
    ''' <summary>
    ''' Applies two rule sets in order, first by waistline and then by skirt style, and then checks
    ''' the item for the final closure. The second set can move a value the first just chose. For
    ''' example, LWaist 3 with LClosure 2 becomes 0 "No Closure", then for a Circle skirt 0 falls in
    ''' 0 To 2 and becomes 4 "Back Zipper".
    ''' </summary>
    Friend Sub VELSANIASetSkirtClosureOptionsVisible()
        Try
            GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
            ' In each waistline branch, the item numbers hidden and the closure values moved away
            ' are the same set. For example, LWaist 5 hides 0, 9 and 10 and moves exactly those
            ' closures to 4. Waistlines not listed, such as 8 or 10, hide nothing here.
            Select Case udtStyle.LWaist
                Case 1, 2, 6
                    Call SetGalleryItemVisible(GalleryGrp, 0, False)
                    If udtStyle.LClosure = 0 Then udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                Case 3, 12
                    Call SetGalleryItemVisible(GalleryGrp, 2, False)
                    Select Case udtStyle.LClosure
                        Case 2 : udtStyle.LClosure = 0 : udtStyleText.LClosure = "No Closure"
                    End Select
                Case 7
                    Call SetGalleryItemVisible(GalleryGrp, 3, False) : Call SetGalleryItemVisible(GalleryGrp, 5, False)
                    Call SetGalleryItemVisible(GalleryGrp, 0, False) : Call SetGalleryItemVisible(GalleryGrp, 1, False)
                    Call SetGalleryItemVisible(GalleryGrp, 2, False)
                    Select Case udtStyle.LClosure
                        Case 0 To 3, 5 : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                    End Select
                ' LWaist 4 is the only branch that moves away from 4 "Back Zipper", sending it to
                ' 3 "Front Zipper". The other branches fall back to 4 or to 0.
                Case 4
                    Call SetGalleryItemVisible(GalleryGrp, 4, False)
                    If udtStyle.LClosure = 4 Then udtStyle.LClosure = 3 : udtStyleText.LClosure = "Front Zipper"
                Case 5
                    Call SetGalleryItemVisible(GalleryGrp, 0, False) : Call SetGalleryItemVisible(GalleryGrp, 9, False)
                    Call SetGalleryItemVisible(GalleryGrp, 10, False)
                    If udtStyle.LClosure = 0 Or udtStyle.LClosure = 9 Or udtStyle.LClosure = 10 Then udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                Case 9
                    Call SetGalleryItemVisible(GalleryGrp, 0, False) : Call SetGalleryItemVisible(GalleryGrp, 1, False)
                    Call SetGalleryItemVisible(GalleryGrp, 2, False)
                    Select Case udtStyle.LClosure
                        Case 0 To 2 : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                    End Select
                Case 11
                    Call SetGalleryItemVisible(GalleryGrp, 0, False) : Call SetGalleryItemVisible(GalleryGrp, 1, False)
                    Call SetGalleryItemVisible(GalleryGrp, 2, False)
                    Call SetGalleryItemVisible(GalleryGrp, 9, False) : Call SetGalleryItemVisible(GalleryGrp, 10, False)
                    Select Case udtStyle.LClosure
                        Case 0 To 2 : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                        Case 9 To 10 : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                    End Select
                ' Like LWaist 3 and 12, this branch falls back to 0 "No Closure" rather than 4,
                ' and moves closures 2, 9 and 10 there.
                Case 13 ' tortion waist
                    Call SetGalleryItemVisible(GalleryGrp, 2, False)
                    Call SetGalleryItemVisible(GalleryGrp, 9, False) : Call SetGalleryItemVisible(GalleryGrp, 10, False)
                    Select Case udtStyle.LClosure
                        Case 2 : udtStyle.LClosure = 0 : udtStyleText.LClosure = "No Closure"
                        Case 9 To 10 : udtStyle.LClosure = 0 : udtStyleText.LClosure = "No Closure"
                    End Select
            End Select
            ' Runs after the waistline rules and may move the closure again. Box Pleats only
            ' removes closure 2.
            Select Case udtStyleText.LStyle
                Case "Circle", "Handkerchief" ' no wraps
                    Call SetGalleryItemVisible(GalleryGrp, 0, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Call SetGalleryItemVisible(GalleryGrp, 9, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    Select Case udtStyle.LClosure
                        Case 0 To 2, 9 To 10 : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                    End Select
                Case "Box Pleats" ' no wraps, drapes
                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    Select Case udtStyle.LClosure
                        Case 2 : udtStyle.LClosure = 4 : udtStyleText.LClosure = "Back Zipper"
                    End Select
            End Select
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LClosure) : GalleryGrp.Items(iIndex).Checked = True
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Hides pleat items by closure first and skirt style second, then hides items 5 and 3 for hem
    ''' shape 9 whatever the closure. The local bVisible shadows the module field and is also False.
    ''' It sets no udtStyle value and checks no item, so the selection is left as it was.
    ''' </summary>
    Friend Sub VELSANIASetSkirtPleatOptionsVisible()
        Dim bVisible As Boolean = False
        Try
            GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)
            ' Closures outside the listed values, such as 6, 7 or 11, and styles outside a
            ' branch's list hide nothing in this Select. The hem shape check below still runs.
            Select Case udtStyle.LClosure ' style closures with zippers and waistbands
                Case 1, 2, 8, 14
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger" : Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            If udtStyle.HemlineSweep <> 1 Then
                                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'tulip and trouser pleats sweeps
                            End If
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible) ' no tiers for gored closures
                                    ' The Then branch is empty, so item 3 is hidden unless both
                                    ' sweep and shape are 1. Sweep 2 with shape 1 hides it, and
                                    ' sweep 1 with shape 1 does not.
                                    If udtStyle.HemlineSweep = 1 And udtStyle.HemShape = 1 Then '  straight
                                    Else
                                        Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                                    End If
                            End Select
                        Case "Gathered", "A-Line", "Trouser Pleats" : Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select
                Case 3, 9, 10
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger" : Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            ' Item 4 is hidden only for a hem shape other than 1. The other calls
                            ' in this branch do not depend on the hem.
                            If udtStyle.HemShape <> 1 Then Call SetGalleryItemVisible(GalleryGrp, 4, False)
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            If udtStyle.HemlineSweep <> 1 Then ' not straight sweep
                                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            End If
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                                    ' Here only a sweep of exactly 2 hides item 3, whereas the
                                    ' neighbouring branches hide it for any sweep other than 1.
                                    ' For example, sweep 3 keeps item 3 for Yoked but hides it for
                                    ' Classic.
                                    If udtStyle.HemlineSweep = 2 Then Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            End Select
                        Case "Gathered", "A-Line", "Trouser Pleats" : Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            If udtStyle.HemShape <> 1 Then Call SetGalleryItemVisible(GalleryGrp, 4, False)
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select
                Case 4 '  back flounce closure, front flounce
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger" : Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            If udtStyle.HemlineSweep <> 1 Then ' not straight sweep
                                Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            End If
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                                    Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                                    If udtStyle.HemlineSweep <> 1 Then
                                        Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                                    End If
                            End Select
                        Case "Gathered", "A-Line", "Trouser Pleats" : Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                        Case "Asymmetrical", "Inset Panel" : Call SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select
                ' Yoked, Asymmetrical and Inset Panel have no rules for these closures, so nothing
                ' is hidden for them in this Select.
                Case 0, 5 ' no zipper, side zipper
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger" : Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            If udtStyle.HemlineSweep = 2 Then Call SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'tulip sweep
                        Case "Gathered", "A-Line", "Trouser Pleats" : Call SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select
            End Select
            Select Case udtStyle.HemShape
                ' Checked after the closure rules for every closure, so hem shape 9 hides items 5
                ' and 3 even when the branch above left them.
                Case 9 ' scalloped = no tier hem or hemline sweeps
                    Call SetGalleryItemVisible(GalleryGrp, 5, bVisible) : Call SetGalleryItemVisible(GalleryGrp, 3, bVisible)
            End Select
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Re-checks one gallery item to match a stored flounce value. The number of flounces uses the
    ''' first group of galleryOptions1 with NumTiers, and the flounce style uses galleryOptions2
    ''' with SkirtFlounce. It hides nothing and changes no udtStyle value, and other group names do
    ''' nothing.
    ''' </summary>
    Friend Sub VELSANIASetFlounceStyles(ByVal sStyleGroup As String)
        Try
            Select Case sStyleGroup
                Case "Number of Flounces"
                    GalleryGrp = modControlArrays.galleryOptions1.Gallery.Groups(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.NumTiers)
                    GalleryGrp.Items(iIndex).Checked = True
                Case "Skirt Flounce Style"
                    GalleryGrp = modControlArrays.galleryOptions2.Gallery.Groups(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.SkirtFlounce)
                    GalleryGrp.Items(iIndex).Checked = True
            End Select
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The closure checks only affect Yoked skirts, where a yoke other than straight or gored
    ''' resets pleats. The later checks run for every closure, so VELSANIAResetPleats can run more than
    ''' once in one call.
    ''' </summary>
    Friend Sub VELSANIASetSkirtPleatCounts()
        Try
            ' For example, a Yoked skirt with an LYoke text other than "Straight" or "Gored",
            ' LClosure 1, HemlineTreatment 2 and LWaist 12 calls VELSANIAResetPleats three times.
            ' It runs once from the yoke rule, once for the treatment and once for the waistline.
            Select Case udtStyle.LClosure    ' style closures with zippers and waistbands
                Case 1, 2, 8, 14
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                Case Else
                                    Call VELSANIAResetPleats()
                            End Select
                    End Select
                    ' Sits inside the 1, 2, 8, 14 branch, and LClosure 2 is in that list, so the
                    ' wrap check applies to every style, not only Yoked.
                    If udtStyle.LClosure = 2 And udtStyle.SkirtWrapShape = 6 Then Call VELSANIAResetPleats()
                Case 3, 9, 10
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                Case Else
                                    Call VELSANIAResetPleats()
                            End Select
                    End Select
                Case 4 '  back flounce closure, front flounce
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                Case Else
                                    Call VELSANIAResetPleats()
                            End Select
                    End Select
            End Select
            ' Runs after the closure Select for any closure, including values not listed above
            ' such as 0 or 5.
            If udtStyle.HemlineTreatment > 0 Then Call VELSANIAResetPleats() ' drapes
            ' LWaist 3 and 12 are the same two waistlines that VELSANIASetSkirtCounts marks as
            ' unfitted.
            Select Case udtStyle.LWaist
                Case 3, 12 : Call VELSANIAResetPleats() ' no darts on wrap around
            End Select
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
