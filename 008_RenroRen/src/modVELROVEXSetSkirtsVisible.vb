' Keeps a skirt design's styling choices consistent with each other and shows them in ribbon
' galleries. VELROVEXSetSkirtCounts and VELROVEXSetSkirtPleatCounts change only the shared
' udtStyle, udtStyleText and udtCount records: they switch option groups on or off and move
' choices that no longer fit back to defaults. The other procedures take group 0 of galleryStyle,
' galleryOptions1 or galleryOptions2. Each one hides items that the current style, waistline,
' closure or hem rules out, resets a stored value whose number matches a hidden item, and then
' checks the item for the stored value. VELROVEXSetSkirtStylesVisible writes per-style defaults
' first and then dispatches by option group name to the waistline, closure, train and pleat
' procedures, so a value written by one rule is what the next procedure reads.
Option Explicit On

Imports System.Reflection
Imports DevExpress.XtraBars.Ribbon

Imports DevExpress.XtraBars.Ribbon.Gallery

''' <summary>
''' The fields below are private working state shared by every procedure in this module. Each
''' procedure assigns them again before it reads them, so no value carries meaning from one call to
''' the next.
''' </summary>
Module modVELROVEXSetSkirtsVisible

    ''' <summary>
    ''' Index of the gallery item to check. Nested calls, such as the one to
    ''' VELROVEXSetSkirtClosureOptionsVisible, overwrite it, and each procedure assigns it again
    ''' right before using it.
    ''' </summary>
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' The group whose items are being hidden or checked. The instance created here is never read,
    ''' because every procedure that uses GalleryGrp assigns it first. The waistline, closure,
    ''' pleat, length and train procedures set it to group 0 of galleryStyle, the same group
    ''' VELROVEXSetSkirtStylesVisible keeps using after they return.
    ''' </summary>
    Dim GalleryGrp As New GalleryItemGroup
    ''' <summary>
    ''' Private to this module and never assigned after this initializer. Every
    ''' SetGalleryItemVisible call that passes it therefore hides the item, exactly as passing False
    ''' does.
    ''' </summary>
    Dim bVisible As Boolean = False

    '***************************************************
    'Purpose: SHOW EACH STYLING CUE OPTION ALLOWED
    'Parameters:
    'Returns:
    'Date Revised: FEBRUARY 14, 2014
    '***************************************************
    'VELROVEX STYLING CUES PROCEDURES-
    Friend Sub VELROVEXSetSkirtCounts(ByVal sStyleGroup As String)
        ' Applies the dependency rules for the option group named by sStyleGroup. It touches no
        ' gallery, and a name that matches no Case changes nothing. The flags set here decide
        ' which option groups are offered; the stored choices are only rewritten where a branch
        ' forces a default.
        Try
            ' Each branch sets udtCount availability flags and resets choices that no longer fit.
            ' Every reset writes both the udtStyle number and the udtStyleText text; keep the pair
            ' in step, because code such as VELROVEXSetSkirtPleatCounts reads the text.
            Select Case sStyleGroup                                 'CALL APPROPRIATE PROCEDURE
                Case Is = "Wrap Shape"
                    ' Wrap shape 6 turns off hem shape and hemline treatment and clears the train
                    ' and SsBoxPleat. The stored HemShape and HemlineTreatment values are left
                    ' unchanged.
                    If modStructures.udtStyle.SkirtWrapShape = 6 Then
                        modStructures.udtCount.HemShape = False
                        modStructures.udtCount.HemlineTreatment = False
                        modStructures.udtStyle.TrainStyle = 0
                        modStructures.udtStyleText.TrainStyle = "None"
                        modStructures.udtStyle.SsBoxPleat = False
                    Else

                        ' Any other wrap shape takes both flags from VELROVEXGetOptionCount, so
                        ' moving away from shape 6 offers them again. The train and SsBoxPleat
                        ' cleared for shape 6 are not restored.
                        modStructures.udtCount.HemShape = VELROVEXGetOptionCount("HemShape")
                        modStructures.udtCount.HemlineTreatment = VELROVEXGetOptionCount("HemTreatment")
                    End If

                Case Is = "Waistline"
                    ' Waistlines 3, 5, 8, 9 and 11 turn off both dart counts. Any other waistline
                    ' asks VELROVEXGetOptionCount for each side. The Hemline Sweep branch repeats
                    ' the same rule, including the 4 and 7 overrides below, so a change here must
                    ' be made in both places.
                    Select Case modStructures.udtStyle.LWaist
                        Case Is = 3, 5, 8, 9, 11
                            modStructures.udtCount.NumBWaistDarts = False
                            modStructures.udtCount.NumFWaistDarts = False
                        Case Else
                            modStructures.udtCount.NumFWaistDarts = VELROVEXGetOptionCount("NumFWaistDarts")
                            modStructures.udtCount.NumBWaistDarts = VELROVEXGetOptionCount("NumBWaistDarts")
                    End Select

                    Select Case modStructures.udtStyle.LWaist
                        ' Runs after the first Select so it can override a single flag. Waistline
                        ' 4 turns off only the back darts and 7 only the front darts; the other
                        ' side keeps the value just fetched.
                        Case Is = 4
                            modStructures.udtCount.NumBWaistDarts = False
                        Case Is = 7
                            modStructures.udtCount.NumFWaistDarts = False
                    End Select

                    ' Waistline 5 does not allow hemline sweep 2, so a stored 2 drops to 1
                    ' Straight and any other sweep is kept. VELROVEXSetSkirtStylesVisible hides
                    ' sweep item 2 for Classic skirts with this waistline.
                    Select Case modStructures.udtStyle.LWaist
                        Case Is = 5
                            If modStructures.udtStyle.HemlineSweep = 2 Then
                                modStructures.udtStyle.HemlineSweep = 1
                                modStructures.udtStyleText.HemlineSweep = "Straight"
                            End If
                    End Select
                Case Is = "Hemline Sweep"
                    ' Sweep 2 turns off both dart counts and the hem shape, and forces shape 1
                    ' Straight. Sweep 3 forces the same shape but leaves the dart flags as they
                    ' were. For example, moving from sweep 2 to sweep 3 keeps the darts off until
                    ' a Waistline call, or a sweep other than 2 or 3, recomputes them.
                    If modStructures.udtStyle.HemlineSweep = 2 Then
                        modStructures.udtCount.NumBWaistDarts = False
                        modStructures.udtCount.NumFWaistDarts = False
                        modStructures.udtCount.HemShape = False
                        modStructures.udtStyle.HemShape = 1
                        modStructures.udtStyleText.HemShape = "Straight"
                    ElseIf modStructures.udtStyle.HemlineSweep = 3 Then
                        modStructures.udtCount.HemShape = False
                        modStructures.udtStyle.HemShape = 1
                        modStructures.udtStyleText.HemShape = "Straight"
                    Else
                        ' Sweeps other than 2 and 3 give the dart flags back by the same waistline
                        ' rule the Waistline branch uses, and offer the hem shape again.
                        Select Case modStructures.udtStyle.LWaist
                            Case Is = 3, 5, 8, 9, 11
                                modStructures.udtCount.NumBWaistDarts = False
                                modStructures.udtCount.NumFWaistDarts = False
                            Case Else
                                modStructures.udtCount.NumFWaistDarts = VELROVEXGetOptionCount("NumFWaistDarts")
                                modStructures.udtCount.NumBWaistDarts = VELROVEXGetOptionCount("NumBWaistDarts")
                        End Select

                        Select Case modStructures.udtStyle.LWaist
                            Case Is = 4
                                modStructures.udtCount.NumBWaistDarts = False
                            Case Is = 7
                                modStructures.udtCount.NumFWaistDarts = False
                        End Select

                        modStructures.udtCount.HemShape = VELROVEXGetOptionCount("HemShape")
                    End If

                Case Is = "Hem Shape"
                    ' Any shape other than 1 turns off hemline treatment and clears it to 0 None.
                    ' Shape 1 restores the flag from VELROVEXGetOptionCount but does not bring
                    ' back an earlier treatment.
                    If modStructures.udtStyle.HemShape <> 1 Then
                        modStructures.udtCount.HemlineTreatment = False
                        modStructures.udtStyle.HemlineTreatment = 0
                        modStructures.udtStyleText.HemlineTreatment = "None"
                    Else
                        modStructures.udtCount.HemlineTreatment = VELROVEXGetOptionCount("HemTreatment")
                    End If

                    ' Hem shape 8 forces Floor length and resets pleats. VELROVEXSetSkirtLengthVisible
                    ' hides the shorter lengths while this shape is set.
                    If modStructures.udtStyle.HemShape = 8 Then
                        modStructures.udtStyle.SkirtLenOption = 5
                        modStructures.udtStyleText.SkirtLenOption = "Floor"
                        VELROVEXResetPleats()
                    End If
                Case Is = "Skirt Yoke Style"
                    ' Yokes 1 and 3 switch sweep and shape on directly, without
                    ' VELROVEXGetOptionCount, and leave treatment alone. Yokes 5 and 7 also force
                    ' closure 4 Back Zipper and turn off closure choice. Yoke 2 keeps treatment on
                    ' but forces sweep and shape to Straight. Every other yoke, 0 included, turns
                    ' all three off and resets them.
                    Select Case modStructures.udtStyle.LYoke
                        Case 1, 3
                            modStructures.udtCount.HemlineSweep = True
                            modStructures.udtCount.HemShape = True
                        Case 5, 7
                            modStructures.udtCount.LClosure = False
                            modStructures.udtStyle.LClosure = 4
                            modStructures.udtStyleText.LClosure = "Back Zipper"
                            modStructures.udtCount.HemlineTreatment = False
                            modStructures.udtStyle.HemlineTreatment = 0
                            modStructures.udtStyleText.HemlineTreatment = "None"
                            modStructures.udtCount.HemlineSweep = False
                            modStructures.udtStyle.HemlineSweep = 1
                            modStructures.udtStyleText.HemlineSweep = "Straight"
                            modStructures.udtCount.HemShape = False
                            modStructures.udtStyle.HemShape = 1
                            modStructures.udtStyleText.HemShape = "Straight"
                        Case 2
                            modStructures.udtCount.HemlineTreatment = True
                            modStructures.udtCount.HemShape = False
                            modStructures.udtStyle.HemShape = 1
                            modStructures.udtStyleText.HemShape = "Straight"
                            modStructures.udtCount.HemlineSweep = False
                            modStructures.udtStyle.HemlineSweep = 1
                            modStructures.udtStyleText.HemlineSweep = "Straight"
                        Case Else
                            modStructures.udtCount.HemlineTreatment = False
                            modStructures.udtStyle.HemlineTreatment = 0
                            modStructures.udtStyleText.HemlineTreatment = "None"
                            modStructures.udtCount.HemlineSweep = False
                            modStructures.udtStyle.HemlineSweep = 1
                            modStructures.udtStyleText.HemlineSweep = "Straight"
                            modStructures.udtCount.HemShape = False
                            modStructures.udtStyle.HemShape = 1
                            modStructures.udtStyleText.HemShape = "Straight"
                    End Select

                Case Is = "Inset Hem Style"
                    ' Inset pleats 2 turns off both dart counts. Any other value turns both on
                    ' outright, with no waistline test, so a later Waistline or Hemline Sweep call
                    ' can turn them off again.
                    If modStructures.udtStyle.InsetPleats = 2 Then
                        modStructures.udtCount.NumFWaistDarts = False
                        modStructures.udtCount.NumBWaistDarts = False
                    Else
                        modStructures.udtCount.NumFWaistDarts = True
                        modStructures.udtCount.NumBWaistDarts = True
                    End If

            End Select

        Catch excError As Exception
            ' Only the method name and the exception reach GeneralError. Values written before the
            ' failure stay written, and the remaining steps are skipped.
            Dim stMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, excError)
        End Try
    End Sub

    '***************************************************
    'Purpose: SET VISIBLE PROPERTY OF GALLERY ITEMS FOR SKIRT STYLE OPTIONS
    'Parameters:
    'Returns:
    'Date Revised: AUGUST 19, 2013
    '***************************************************
    'SHOW/HIDE STYLE OPTIONS
    Friend Sub VELROVEXSetSkirtStylesVisible(ByVal sStyleGroup As String)
        ' Exceptions from VELROVEXSetSkirtWaistlinesVisibleByStyle, which has no handler of its own,
        ' land here and are reported under this procedure's name. The remaining steps are then
        ' skipped.
        Try
            'INIT VARIABLES
            GalleryGrp = CType(galleryStyle.Gallery, BaseGallery).Groups(0)

            ' First pass, keyed on the style text. It stores per-style defaults and, for a few
            ' styles, hides hem shape or dart items. The second Select below, keyed on
            ' sStyleGroup, runs with those defaults already in place. For example, a Tiered skirt
            ' gets closure 4 here before the Closure group hides its other closure items.
            Select Case udtStyleText.LStyle
                Case Is = "Classic"		'CLASSIC GARMENTS-
                    Select Case sStyleGroup										'SHOW/HIDE OPTIONS
                        Case Is = "HemShape"										'HEM SHAPE/COMPLEXITY
                            Select Case udtStyle.LClosure
                                ' Classic hides the boxed pleat shape only under closures 0, 1, 2,
                                ' 9 and 10. Under any other closure this branch hides and checks
                                ' nothing.
                                Case Is = 0, 1, 2, 9, 10

                                    SetGalleryItemVisible(GalleryGrp, 8, False) 'BOXED PLEAT
                                    ' A stored shape 8 would point at the item just hidden, so it
                                    ' drops to 1 Straight before the check.
                                    If udtStyle.HemShape = 8 Then
                                        udtStyle.HemShape = 1
                                        udtStyleText.HemShape = "Straight"
                                    End If
                                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape)
                                    GalleryGrp.Items(iIndex).Checked = True

                            End Select
                    End Select
                ' Jeans hides the boxed pleat shape under every closure, unlike Classic.
                Case Is = "Jeans"		'JEANS-
                    Select Case sStyleGroup										'SHOW/HIDE OPTIONS
                        Case Is = "HemShape"										'HEM SHAPE/COMPLEXITY
                            SetGalleryItemVisible(GalleryGrp, 8, False)			 'BOXED PLEAT
                            If udtStyle.HemShape = 8 Then
                                udtStyle.HemShape = 1
                                udtStyleText.HemShape = "Straight"
                            End If
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape)
                            GalleryGrp.Items(iIndex).Checked = True
                    End Select
                Case Is = "Trouser Pleats"		'TROUSER PLEATS-
                    Select Case sStyleGroup										'SHOW/HIDE OPTIONS
                        Case Is = "NumFWaistDarts" 'NUMBER FRONT WAISTLINE DARTS
                            SetGalleryItemVisible(GalleryGrp, 3, False)		 '2 DARTS
                            ' This branch checks by position: it uses the stored dart count itself
                            ' as the item index instead of calling GetGalleryItemIndex. A count of
                            ' 3 or more falls back to 1, so a stored 4 becomes 1 and item 1 is
                            ' checked.
                            If udtStyle.NumFWaistDarts > 2 Then udtStyle.NumFWaistDarts = 1 'SINGLE DART
                            iIndex = udtStyle.NumFWaistDarts
                            GalleryGrp.Items(iIndex).Checked = True
                        Case Is = "HemShape"										'HEM SHAPE/COMPLEXITY
                            SetGalleryItemVisible(GalleryGrp, 8, False)			 'BOXED PLEAT
                            If udtStyle.HemShape = 8 Then
                                udtStyle.HemShape = 1
                                udtStyleText.HemShape = "Straight"
                            End If
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape)
                            GalleryGrp.Items(iIndex).Checked = True
                    End Select
                Case Is = "Gored"		'GORED-
                    ' Gored stores one dart on each side for every group passed. Its HemShape
                    ' group hides items 9 and 8, but it neither resets a stored 8 or 9 nor checks
                    ' an item.
                    udtStyle.NumFWaistDarts = 1
                    udtStyle.NumBWaistDarts = 1

                    Select Case sStyleGroup										'SHOW/HIDE OPTIONS
                        Case Is = "HemShape"										'HEM SHAPE/COMPLEXITY
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)		'FLOUNCES
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible)		'BOXED PLEAT
                    End Select
                Case Is = "Yoked"		'YOKED-
                    Select Case sStyleGroup										'SHOW/HIDE OPTIONS
                        Case Is = "HemShape"										'HEM SHAPE/COMPLEXITY
                            SetGalleryItemVisible(GalleryGrp, 8, False)			 'BOXED PLEAT
                            If udtStyle.HemShape = 8 Then
                                udtStyle.HemShape = 1
                                udtStyleText.HemShape = "Straight"
                            End If

                            ' Yoke 3 also rules out the flounces item, so a stored shape 9 drops
                            ' to Straight as well. Other yokes keep shape 9.
                            If udtStyle.LYoke = 3 Then
                                SetGalleryItemVisible(GalleryGrp, 9, False)		'FLOUNCES
                                If udtStyle.HemShape = 9 Then
                                    udtStyle.HemShape = 1
                                    udtStyleText.HemShape = "Straight"
                                End If
                            End If
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemShape)
                            GalleryGrp.Items(iIndex).Checked = True
                    End Select
                Case Is = "Knife Pleats"		'KNIFE PLEATS-
                    ' From here on, the style branches only store defaults and hide nothing. They
                    ' run for every group passed, so on each call a closure or waistline the user
                    ' picked for these styles is written over.
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                Case Is = "Pull On"		'PULL ON-
                    ' Pull On forces waistline 3. VELROVEXSetSkirtCounts reads that value as
                    ' turning off both dart counts, and VELROVEXSetSkirtPleatCounts reads it as
                    ' resetting pleats.
                    udtStyle.LWaist = 3
                    udtStyleText.LWaistline = "Full Elastic"
                Case Is = "Slinky", "A-Line"		'SLINKY, A-LINE-
                    ' Slinky and A-Line store two darts on each side on every call; Gored and
                    ' Tiered store one on each side.
                    udtStyle.NumFWaistDarts = 2
                    udtStyle.NumBWaistDarts = 2
                Case Is = "Tiered"		'TIERED-
                    udtStyle.NumFWaistDarts = 1
                    udtStyle.NumBWaistDarts = 1

                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"

                Case Is = "Asymmetrical"		'ASYMMETRICAL-
                    udtStyle.LWaist = 2
                    udtStyleText.LWaistline = "Facing"
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"

                Case Is = "Eight Panel"		'EIGHT PANEL-
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Waistband"
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                Case Is = "Flounced"		'FLOUNCED-
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"

                Case Is = "Petticoat"		'PETTICOAT-
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"

                Case Is = "Hoop Skirt", "Dirndl", "Crinoline"
                    ' These three styles always get closure 0 No Closure. They are the only styles
                    ' here that clear the closure instead of forcing Back Zipper.
                    udtStyle.LClosure = 0 'NO CLOSURE
                    udtStyleText.LClosure = "No Closure"

            End Select

            ' Second pass, keyed on the option group. In the Waistline, TrainStyle and Pleats
            ' groups, a style missing from the list leaves that gallery with nothing hidden and
            ' nothing checked.
            Select Case sStyleGroup													'SHOW/HIDE OPTIONS
                Case Is = "Waistline"
                    ' Classic, Pull On, Asymmetrical, Eight Panel, Petticoat and the hoop, dirndl
                    ' and crinoline styles are not listed. Their waistline items are neither
                    ' hidden nor checked here.
                    Select Case udtStyleText.LStyle
                        Case Is = "Inset Hem", "Trouser Pleats", "Box Pleats", "Gathered", "Gored", "Circle", _
                            "Handkerchief", "Jeans", "Yoked", "Knife Pleats", "Hip Hugger", "Slinky", _
                            "A-Line", "Inset Panel", "Tiered", "Flounced", "Chevron", "Scarf Hem"
                            VELROVEXSetSkirtWaistlinesVisibleByStyle()
                    End Select

                Case Is = "Closure"
                    Select Case udtStyleText.LStyle
                        Case Is = "Classic", "Scarf Hem", "Inset Hem", "A-Line", "Hip Hugger", "Pull On", "Yoked", _
                            "Jeans", "Circle", "Handkerchief", "Gored", "Gathered", "Box Pleats", "Trouser Pleats"
                            VELROVEXSetSkirtClosureOptionsVisible()

                        Case Is = "Inset Panel"		'INSET PANEL-
                            ' Inset Panel hides closure items 1, 2, 9 and 10, and moves a stored
                            ' closure with any of those numbers to 4. A stored 0 or 3 stays,
                            ' unlike the list below.
                            SetGalleryItemVisible(GalleryGrp, 1, False)
                            SetGalleryItemVisible(GalleryGrp, 2, False)
                            SetGalleryItemVisible(GalleryGrp, 9, False) 'BUTTONS
                            SetGalleryItemVisible(GalleryGrp, 10, False) 'BUTTONHOLES
                            Select Case udtStyle.LClosure
                                Case Is = 1, 2, 9, 10
                                    udtStyle.LClosure = 4
                                    udtStyleText.LClosure = "Back Zipper"
                            End Select

                        Case Is = "Knife Pleats", "Slinky", "Chevron", "Tiered", "Flounced", "Eight Panel"
                            ' These six styles hide closure items 0 to 3, 9 and 10. Knife Pleats,
                            ' Tiered, Flounced and Eight Panel already got closure 4 in the first
                            ' pass. Slinky and Chevron move to 4 here only when their closure is
                            ' 0, 1, 2, 3, 9 or 10.
                            SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'BUTTONS
                            SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'BUTTONHOLES
                            Select Case udtStyle.LClosure
                                Case Is = 0, 1, 2, 3, 9, 10
                                    udtStyle.LClosure = 4
                                    udtStyleText.LClosure = "Back Zipper"
                            End Select
                    End Select

                    ' This runs for every style, including those with no closure rules above. For
                    ' styles routed through VELROVEXSetSkirtClosureOptionsVisible it checks the same
                    ' item a second time.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LClosure)
                    GalleryGrp.Items(iIndex).Checked = True

                Case Is = "HemSweep"
                    Select Case udtStyleText.LStyle
                        Case Is = "Classic"
                            ' Only Classic skirts with waistline 5 lose sweep item 2, matching the
                            ' Waistline rule in VELROVEXSetSkirtCounts. The item is checked only
                            ' when the stored sweep had to change; otherwise the current check is
                            ' left as it is.
                            Select Case udtStyle.LWaist
                                Case Is = 5
                                    SetGalleryItemVisible(GalleryGrp, 2, False)
                                    If udtStyle.HemlineSweep = 2 Then
                                        udtStyle.HemlineSweep = 1
                                        udtStyleText.HemlineSweep = "Straight"
                                        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep)
                                        GalleryGrp.Items(iIndex).Checked = True
                                    End If
                            End Select
                        ' These four styles lose sweep item 2 at any waistline.
                        Case Is = "Trouser Pleats", "Gathered", "Jeans", "Hip Hugger"
                            SetGalleryItemVisible(GalleryGrp, 2, False)
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep)
                                GalleryGrp.Items(iIndex).Checked = True
                            End If
                    End Select

                    ' Closure 2 with wrap shape 6 does not allow sweep 2, whatever the style.
                    ' VELROVEXSetSkirtPleatCounts resets pleats for the same pair. And evaluates both
                    ' sides.
                    If udtStyle.LClosure = 2 And udtStyle.SkirtWrapShape = 6 Then
                        SetGalleryItemVisible(GalleryGrp, 2, False)
                        If udtStyle.HemlineSweep = 2 Then
                            udtStyle.HemlineSweep = 1
                            udtStyleText.HemlineSweep = "Straight"
                            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineSweep)
                            GalleryGrp.Items(iIndex).Checked = True
                        End If
                    End If

                Case Is = "HemlineTreatment"
                    ' Or evaluates both sides, so either a gathered style or a gathered yoke is
                    ' enough. Treatment items 2 to 9 are hidden and the treatment is cleared to 0
                    ' None every time, even when the stored treatment was 1, whose item stays
                    ' visible.
                    If udtStyleText.LStyle = "Gathered" Or udtStyleText.LYoke = "Gathered" Then
                        SetGalleryItemVisible(GalleryGrp, 2, False)
                        SetGalleryItemVisible(GalleryGrp, 3, False)
                        SetGalleryItemVisible(GalleryGrp, 4, False)
                        SetGalleryItemVisible(GalleryGrp, 5, False)
                        SetGalleryItemVisible(GalleryGrp, 6, False)
                        SetGalleryItemVisible(GalleryGrp, 7, False)
                        SetGalleryItemVisible(GalleryGrp, 8, False)
                        SetGalleryItemVisible(GalleryGrp, 9, False)
                        udtStyle.HemlineTreatment = 0
                        udtStyleText.HemlineTreatment = "None"
                        ' The treatment is checked only when this rule fires; for any other style
                        ' the current check is left alone.
                        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.HemlineTreatment)
                        GalleryGrp.Items(iIndex).Checked = True
                    End If

                Case Is = "IntegratedPocket"
                    ' Integrated pockets are handed on for every style, with no style list.
                    VELROVEXSetIntegratedSkirtPocketsVisible()

                Case Is = "TrainStyle"
                    ' Slinky, Pull On, Inset Panel and Eight Panel are not listed, so the train
                    ' gallery is left untouched for them.
                    Select Case udtStyleText.LStyle
                        Case Is = "Classic", "Trouser Pleats", "Box Pleats", "Gathered", "Gored", "Circle", _
                            "Handkerchief", "Jeans", "Yoked", "Knife Pleats", "Hip Hugger", "Scarf Hem", _
                            "Chevron", "Flounced", "Asymmetrical", "Tiered", "Inset Hem", "A-Line"
                            VELROVEXSetTrainsCutOn()
                    End Select

                Case Is = "Pleats"
                    ' Pleat items are only hidden for these styles. Resetting the stored pleats is
                    ' done in VELROVEXSetSkirtPleatCounts, which is not called from here.
                    Select Case udtStyleText.LStyle
                        Case Is = "Classic", "Trouser Pleats", "Gathered", "Gored", "Jeans", "Yoked", _
                            "Pull On", "Hip Hugger", "A-Line", "Inset Panel", "Asymmetrical"
                            VELROVEXSetSkirtPleatOptionsVisible()
                    End Select
            End Select

        Catch excError As Exception
            Dim stMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, excError)
        End Try
    End Sub

    '***************************************************************
    'Purpose: Set skirt pleat counts according to design
    'Parameters:
    'Returns:
    'Date Revised: AUGUST 20,2013
    '***************************************************************
    Friend Sub VELROVEXSetSkirtPleatCounts()
        ' Decides whether the stored pleats still fit the design and calls VELROVEXResetPleats
        ' when they do not; it hides and checks nothing. The closure and style rules run first,
        ' then two rules that apply to every closure, so one pass can reset more than once. For
        ' example, closure 2 with wrap shape 6, treatment 1 and waistline 3 calls the reset at
        ' least three times, whatever the style.
        Try
            ' Closure groups here match those in VELROVEXSetSkirtPleatOptionsVisible. Closures outside
            ' these groups reset pleats only through the rules after this Select.
            Select Case udtStyle.LClosure
                Case 1, 2, 8, 14

                    Select Case udtStyleText.LStyle
                        Case "Classic", _	'CLASSIC
                            "Gored", _	'GORED
                            "Jeans", _	'JEANS
                            "Pull On", _	'PULL ON
                            "Hip Hugger"		'HIP HUGGER
                            ' For these styles under closures 1, 2, 8 and 14, pleats are reset
                            ' only when train 1 is paired with a sweep other than 1; train 1 with
                            ' sweep 1 keeps them. VELROVEXSetSkirtPleatOptionsVisible hides pleat
                            ' item 2 for train 1 under the same closures.
                            If udtStyle.TrainStyle = 1 And udtStyle.HemlineSweep <> 1 Then
                                VELROVEXResetPleats()
                            End If

                        Case "Yoked"		'YOKED
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    If udtStyle.TrainStyle = 1 And udtStyle.HemlineSweep <> 1 Then
                                        VELROVEXResetPleats()
                                    End If
                                Case Else
                                    ' Yokes other than Straight and Gored always lose their
                                    ' pleats, whatever the train or sweep. The same holds under
                                    ' every closure group below.
                                    VELROVEXResetPleats()
                            End Select
                        Case "Gathered", _	'GATHERED
                            "A-Line", _	'A-LINE
                            "Trouser Pleats"		'TROUSER PLEATS
                            ' Gathered, A-Line and Trouser Pleats reset on train 1 alone, with no
                            ' sweep condition.
                            If udtStyle.TrainStyle = 1 Then
                                VELROVEXResetPleats()
                            End If
                    End Select
                    If udtStyle.LClosure = 2 And udtStyle.SkirtWrapShape = 6 Then
                        VELROVEXResetPleats()
                    End If

                Case 3, 9, 10
                    Select Case udtStyleText.LStyle
                        Case "Classic", _	'CLASSIC
                            "Gored", _	'GORED
                            "Jeans", _	'JEANS
                            "Pull On", _	'PULL ON
                            "Hip Hugger"		'HIP HUGGER
                            ' Closures 3, 9 and 10 need all three conditions for these styles:
                            ' train 1, a shape other than 1 and a sweep other than 1. For example,
                            ' train 1 with shape 1 and sweep 2 keeps the pleats here, while the
                            ' same design under closure 1 resets them.
                            If udtStyle.TrainStyle = 1 And udtStyle.HemShape <> 1 And udtStyle.HemlineSweep <> 1 Then
                                VELROVEXResetPleats()
                            End If

                        Case "Yoked"		'YOKED
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    If udtStyle.TrainStyle = 1 And udtStyle.HemlineSweep <> 1 Then
                                        VELROVEXResetPleats()
                                    End If
                                Case Else
                                    VELROVEXResetPleats()
                            End Select
                        Case "Gathered", _	'GATHERED
                            "A-Line", _	'A-LINE
                            "Trouser Pleats"		'TROUSER PLEATS
                            If udtStyle.TrainStyle = 1 And udtStyle.HemShape <> 1 Then
                                VELROVEXResetPleats()
                            End If
                    End Select
                Case 4
                    ' Under closure 4 only Yoked, Asymmetrical and Inset Panel have rules.
                    ' Classic, Gathered and the other styles keep their pleats unless the rules
                    ' after this Select apply.
                    Select Case udtStyleText.LStyle
                        Case "Yoked"		'YOKED
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    If udtStyle.TrainStyle = 1 And udtStyle.HemlineSweep <> 1 Then
                                        VELROVEXResetPleats()
                                    End If
                                Case Else
                                    VELROVEXResetPleats()
                            End Select
                        Case "Asymmetrical", "Inset Panel"		'ASYMMETRICAL, INSET PANEL
                            ' This is the only test here that compares the hem shape by its text,
                            ' so the result follows whether the text reads Straight, not the
                            ' number.
                            If udtStyle.TrainStyle = 1 And udtStyleText.HemShape <> "Straight" Then
                                VELROVEXResetPleats()
                            End If
                    End Select

            End Select
            ' These rules apply after every closure branch, including closures with no branch at
            ' all. Any hemline treatment above 0, or waistline 3 or 12, resets pleats whatever the
            ' style.
            If udtStyle.HemlineTreatment > 0 Then
                VELROVEXResetPleats()
            End If

            Select Case udtStyle.LWaist
                Case Is = 3, 12
                    VELROVEXResetPleats()
            End Select
        Catch excError As Exception
            Dim stMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, excError)
        End Try
    End Sub

    '***************************************************
    'Purpose: SET VISIBLE PROPERTY OF GALLERY ITEMS FOR WAISTLINE OPTIONS BY STYLE
    '***************************************************
    Friend Sub VELROVEXSetSkirtWaistlinesVisibleByStyle()
        'INIT VARIABLES
        GalleryGrp = CType(galleryStyle.Gallery, BaseGallery).Groups(0)

        ' For the current style, hides the waistline items that style does not allow and resets a
        ' stored waistline among them to 1 Waistband. In every branch the numbers reset match the
        ' items hidden; Inset Panel also lists 6, 7 and 10, which change nothing. A waistline
        ' changed here is not fed back into the dart flags VELROVEXSetSkirtCounts derives from
        ' LWaist.
        Select Case udtStyleText.LStyle			'CONTROL WAISTLINES BY STYLE
            Case Is = "Inset Hem"		'INSET HEM-
                ' Inset Hem restricts waistlines only when inset pleats is 2, the same value that
                ' turns off dart counts in VELROVEXSetSkirtCounts. Any other value leaves every
                ' waistline item visible.
                If udtStyle.InsetPleats = 2 Then
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'FULL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'COVERED WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'SHELF BAND 2
                    Select Case udtStyle.LWaist
                        Case Is = 5, 9, 11
                            udtStyle.LWaist = 1
                            udtStyleText.LWaistline = "Waistband"

                    End Select
                End If

            Case Is = "Trouser Pleats"		'TROUSER PLEATS-
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'DARTLESS BACK
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'DARTLESS FRONT
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'FULL WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'COVERED WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'SHELF BAND 2
                Select Case udtStyle.LWaist
                    Case Is = 3, 5, 7, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select

            Case Is = "Box Pleats", "Hip Hugger", "Slinky", "Chevron"		'BOX PLEATS, HIP HUGGER, SLINKY, CHEVRON-
                SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'DART
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'DARTLESS BACK
                SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'GATHERED
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'DARTLESS FRONT
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'FULL WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'COVERED WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'SHELF BAND 2
                Select Case udtStyle.LWaist
                    Case Is = 3, 4, 5, 7, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select
            Case Is = "Gathered"		'GATHERED-
                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'NO DART
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'DARTLESS BACK
                SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'GATHERED
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'DARTLESS FRONT
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'FULL WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'COVERED WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'SHELF BAND 2
                Select Case udtStyle.LWaist
                    Case Is = 2, 4, 5, 7, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select
            Case Is = "Gored", "A-Line"		'GORED, A-LINE-
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'DARTLESS FRONT
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'FULL WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'COVERED WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'SHELF BAND 2
                Select Case udtStyle.LWaist
                    Case Is = 5, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select
            Case Is = "Circle", "Handkerchief", "Jeans", "Knife Pleats"		'CIRCLE, HANDKERCHIEF, JEANS, KNIFE PLEATS-
                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'NO DART
                SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'DART
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'DARTLESS BACK
                SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'GATHERED
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'DARTLESS FRONT
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'FULL WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'COVERED WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'SHELF BAND 2
                Select Case udtStyle.LWaist
                    Case Is = 2, 3, 4, 5, _
                        7, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"

                End Select
            Case Is = "Yoked"		'YOKED-
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'FULL WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'COVERED WAISTBAND
                Select Case udtStyle.LWaist
                    Case Is = 5, 9
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                End Select
            Case Is = "Inset Panel"		'INSET PANEL-
                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'NO DART
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'DARTLESS FRONT
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'FULL WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'COVERED WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'SHELF BAND 2
                Select Case udtStyle.LWaist
                    Case Is = 2, 5, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                    ' Waistlines 6, 7 and 10 are listed but keep their value, like any waistline
                    ' not named here.
                    Case 6
                    Case 7
                    Case 10
                End Select
            Case Is = "Tiered", "Flounced"		'TIERED, FLOUNCED-
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'DARTLESS BACK
                SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'GATHERED
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'DARTLESS FRONT
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'FULL WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'COVERED WAISTBAND
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'SHELF BAND 2
                Select Case udtStyle.LWaist
                    Case Is = 4, 5, 7, 8, 9, 11
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                End Select

            ' Scarf Hem hides only the covered waistband item and keeps every other waistline.
            Case Is = "Scarf Hem"		'SCARF HEM-
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                Select Case udtStyle.LWaist
                    Case 9
                        udtStyle.LWaist = 1		'FULL WAISTBAND
                        udtStyleText.LWaistline = "Waistband"
                End Select
        End Select

        ' Runs for every style, listed or not, so a style outside this Select still has its stored
        ' waistline checked.
        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LWaist)
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

    '***************************************************
    'Purpose: SET CLOSURE VISIBLE BY WAISTLINE
    '***************************************************
    Friend Sub VELROVEXSetSkirtClosureOptionsVisible()
        ' Hides the closure items the current waistline rules out, then applies extra limits for
        ' Circle, Handkerchief and Inset Panel, and finally checks the stored closure. In each
        ' step, a stored closure whose number matches a hidden item moves to a default, usually 4
        ' Back Zipper. The waistline step runs first so the style step sees its result: a Circle
        ' skirt with waistline 3 and closure 2 first becomes 0 No Closure, then 4 Back Zipper.
        Try
            'INIT VARIABLES
            GalleryGrp = CType(galleryStyle.Gallery, BaseGallery).Groups(0)

            ' Waistlines with no Case here, such as 12, hide nothing in this step and keep the
            ' stored closure.
            Select Case udtStyle.LWaist
                Case 1, 2, 6		'SHOW NO METAL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 0, False) 'METAL WAISTBAND
                    If udtStyle.LClosure = 0 Then
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                    End If

                ' Waistline 3 drops snap tab closure 2 to 0 No Closure, not to Back Zipper. Item 0
                ' stays visible for this waistline.
                Case 3
                    SetGalleryItemVisible(GalleryGrp, 2, False)	'SNAP TAB
                    If udtStyle.LClosure = 2 Then
                        udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                    End If

                ' Waistline 7 hides five closure items and moves any closure among 0, 1, 2, 3 and
                ' 5 to Back Zipper. Closure 4 and the button closures stay.
                Case 7
                    SetGalleryItemVisible(GalleryGrp, 3, False) 'HOOK & BAR
                    SetGalleryItemVisible(GalleryGrp, 5, False)
                    SetGalleryItemVisible(GalleryGrp, 0, False)	'METAL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 1, False)	'NO METAL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 2, False)	'SNAP TAB
                    Select Case udtStyle.LClosure
                        Case 0, 1, 2, 3, 5
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                ' Waistline 4 is the only case that moves closure 4 away, to 3 Front Zipper,
                ' because item 4 is hidden for it.
                Case 4
                    SetGalleryItemVisible(GalleryGrp, 4, False) 'HOOK & EYE
                    If udtStyle.LClosure = 4 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                    End If

                ' Waistline 5 moves closures 0, 9 and 10 to Back Zipper; closures 1 and 2 stay
                ' available.
                Case 5			'SHOW METAL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 0, False) 'METAL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 9, False) 'BUTTONS
                    SetGalleryItemVisible(GalleryGrp, 10, False) 'BUTTONHOLES
                    If udtStyle.LClosure = 0 Or udtStyle.LClosure = 9 Or udtStyle.LClosure = 10 Then
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                    End If

                ' Waistlines 8 and 9 apply the same rules.
                Case 8
                    SetGalleryItemVisible(GalleryGrp, 0, False) 'METAL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 1, False) 'NO WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 2, False) 'SNAP TAB
                    Select Case udtStyle.LClosure
                        Case 0, 1, 2
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                Case 9
                    SetGalleryItemVisible(GalleryGrp, 0, False) 'METAL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 1, False) 'NO WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 2, False) 'SNAP TAB
                    Select Case udtStyle.LClosure
                        Case 0, 1, 2
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                ' Waistline 10 rules out only closure 0, like waistlines 1, 2 and 6.
                Case 10
                    SetGalleryItemVisible(GalleryGrp, 0, False) 'METAL WAISTBAND
                    If udtStyle.LClosure = 0 Then
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                    End If

                Case 11
                    SetGalleryItemVisible(GalleryGrp, 0, False)	'METAL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 1, False)	'NO METAL WAISTBAND
                    SetGalleryItemVisible(GalleryGrp, 2, False)	'SNAP TAB
                    SetGalleryItemVisible(GalleryGrp, 9, False)	'BUTTONS
                    SetGalleryItemVisible(GalleryGrp, 10, False)	'BUTTONHOLES
                    Select Case udtStyle.LClosure
                        Case 0, 1, 2, 9, 10
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                ' Waistline 13 moves snap tab and button closures to 0 No Closure and leaves item
                ' 0 visible.
                Case 13
                    SetGalleryItemVisible(GalleryGrp, 2, False)	'SNAP TAB
                    SetGalleryItemVisible(GalleryGrp, 9, False)	'BUTTONS
                    SetGalleryItemVisible(GalleryGrp, 10, False)	'BUTTONHOLES
                    Select Case udtStyle.LClosure
                        Case 2, 9, 10
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                    End Select

            End Select

            Select Case udtStyleText.LStyle                    'RESET CLOSURE OPTIONS BY GARMENT STYLE AND WAISTLINE-
                Case Is = "Circle", "Handkerchief"			'CIRCLE, HANDKERCHIEF
                    ' For Circle and Handkerchief with waistline 3, item 0 stays as the waistline
                    ' step left it, yet a stored closure 0 is still moved to 4.
                    If udtStyle.LWaist <> 3 Then SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'BUTTONS
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'BUTTONHOLES
                    Select Case udtStyle.LClosure
                        Case Is = 0, 2, 9, 10 'NO CLOSURE, SNAP, BUTTONS, BUTTONHOLES
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                    End Select

                ' Inset Panel also moves a stored closure 0 to Back Zipper, although item 0 is not
                ' hidden in this branch.
                Case Is = "Inset Panel"		'INSET PANEL-
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'BUTTONS
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'BUTTONHOLES
                    Select Case udtStyle.LClosure
                        Case Is = 0, 1, 2, 3, 9, 10
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                    End Select
            End Select

            ' The check comes after both steps, so the index reflects any default written above.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.LClosure)
            GalleryGrp.Items(iIndex).Checked = True

        Catch excError As Exception
            Dim stMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, excError)
        End Try
    End Sub

    '***************************************************
    'Purpose: SET VISIBLE PROPERTY OF GALLERY ITEMS IN THE SKIRT BY STYLE
    'Date Revised: OCT 7, 2014
    '***************************************************
    Friend Sub VELROVEXSetSkirtPleatOptionsVisible()
        ' A local with the same name hides the module field inside this procedure. It is also
        ' False, so every call here hides its item.
        Dim bVisible As Boolean = False
        ' Hides pleat items by closure group and style, then hides items 5 and 3 for hem shape 9
        ' under any closure. It never shows an item, changes the stored pleats or checks an item.
        Try

            '**SHOW/HIDE OPTIONS BY GARMENT STYLING
            'INIT VARIABLES
            GalleryGrp = CType(galleryStyle.Gallery, BaseGallery).Groups(0)

            ' Closures 0 and 5 are handled here but not in VELROVEXSetSkirtPleatCounts. Closures
            ' outside every group hide nothing here.
            Select Case udtStyle.LClosure		'RESET OPTIONS BY GARMENT STYLE AND WAISTLINE-
                Case Is = 1, 2, 8, 14
                    Select Case udtStyleText.LStyle
                        Case Is = "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger" 'CLASSIC, GORED, JEANS, PULL ON, HIP HUGGER
                            ' Train 1 hides item 2, and a sweep other than 1 hides item 3. Items
                            ' 1, 4 and 5 are always hidden for these styles under these closures.
                            If udtStyle.TrainStyle = 1 Then SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            If udtStyle.HemlineSweep <> 1 Then SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                        Case Is = "Yoked"		'YOKED
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored" 'STRAIGHT, GORED
                                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)

                                    ' Or evaluates both tests, so either a sweep or a shape other
                                    ' than 1 hides item 3. Yoke styles other than Straight and
                                    ' Gored hide nothing here, while VELROVEXSetSkirtPleatCounts
                                    ' resets their pleats.
                                    If udtStyle.HemlineSweep <> 1 Or udtStyle.HemShape <> 1 Then
                                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                                    End If
                            End Select

                        ' Gathered, A-Line and Trouser Pleats hide item 3 whatever the sweep,
                        ' unlike the styles above.
                        Case Is = "Gathered", "A-Line", "Trouser Pleats"		'GATHERED, A-LINE, TROUSER PLEATS-
                            If udtStyle.TrainStyle = 1 Then SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select

                Case 3, 9, 10
                    Select Case udtStyleText.LStyle
                        Case "Classic", _	'CLASSIC
                            "Gored", _	'GORED
                            "Jeans", _	'JEANS
                            "Pull On", _	'PULL ON
                            "Hip Hugger"		    'HIP HUGGER
                            If udtStyle.TrainStyle = 1 Then SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            ' Under closures 3, 9 and 10, item 4 is hidden only for a shape other
                            ' than 1; closures 1, 2, 8 and 14 hide it in every case.
                            If udtStyle.HemShape <> 1 Then SetGalleryItemVisible(GalleryGrp, 4, False)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            If udtStyle.HemlineSweep <> 1 Then SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                        Case "Yoked"		'YOKED
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"	'STRAIGHT, GORED
                                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                                    ' Only sweep 2 hides item 3 here, while most other branches
                                    ' hide it for any sweep other than 1. Sweep 3, for example,
                                    ' keeps it.
                                    If udtStyle.HemlineSweep = 2 Then SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            End Select
                        Case "Gathered", _	        'GATHERED
                            "A-Line", _				    'A-LINE
                            "Trouser Pleats"	        'TROUSER PLEATS
                            If udtStyle.TrainStyle = 1 Then SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            If udtStyle.HemShape <> 1 Then SetGalleryItemVisible(GalleryGrp, 4, False)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                    End Select

                Case 4
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger"  'CLASSIC, GORED, JEANS, PULL ON, HIP HUGGER
                            ' Under closure 4 these styles keep item 1 and always lose item 2,
                            ' while train 1 hides item 5. Under closures 1, 2, 8 and 14, train 1
                            ' instead hides item 2.
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            End If
                            If udtStyle.HemlineSweep <> 1 Then
                                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            End If

                        Case "Yoked"		'YOKED
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"	'STRAIGHT, GORED
                                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                                    If udtStyle.TrainStyle = 1 Then
                                        SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                                    End If
                                    If udtStyle.HemlineSweep <> 1 Then
                                        SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                                    End If
                            End Select

                        Case "Gathered", _												 'GATHERED
                            "A-Line", _														'A-LINE
                            "Trouser Pleats"												'TROUSER PLEATS
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            If udtStyle.TrainStyle = 1 Then SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                        ' Asymmetrical and Inset Panel have pleat rules only under closure 4.
                        Case "Asymmetrical", "Inset Panel" 'ASYMMETRICAL, INSET PANEL
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            If udtStyle.TrainStyle = 1 Then SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    End Select
                ' Closures 0 and 5 keep item 1 visible and have no Yoked rule, so a Yoked skirt
                ' with these closures hides nothing in this Select.
                Case 0, 5
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger" 'CLASSIC, GORED, JEANS, PULL ON, HIP HUGGER
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            End If
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            If udtStyle.HemlineSweep = 2 Then
                                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                            End If

                        Case "Gathered", _								   'GATHERED
                            "A-Line", _										'A-LINE
                            "Trouser Pleats"								'TROUSER PLEATS
                            If udtStyle.TrainStyle = 1 Then
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                            End If
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible)

                    End Select
            End Select

            ' Hem shape 9 hides items 5 and 3 under every closure and style, including closures
            ' with no branch above.
            Select Case udtStyle.HemShape
                Case Is = 9
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)  '2 KICKPLEATS
            End Select

        Catch excError As Exception
            Dim stMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, excError)
        End Try
    End Sub

    '***************************************************
    'Purpose: SET VISIBLE PROPERTY OF GALLERY ITEMS FOR FLOUNCE STYLE OPTIONS
    '***************************************************
    Friend Sub VELROVEXSetFlounceStyles(ByVal sStyleGroup As String)
        ' Checks the stored choice for one flounce group: the tier count in galleryOptions1 or the
        ' flounce style in galleryOptions2. Nothing is hidden, and a group name with no Case
        ' leaves both galleries and GalleryGrp unchanged.
        Try
            Select Case sStyleGroup										'CALL APPROPRIATE PROCEDURES
                Case Is = "Number of Flounces"
                    'SET OPTION IN GALLERY
                    GalleryGrp = CType(galleryOptions1.Gallery, BaseGallery).Groups(0)
                    ' If the returned index lies outside the group, the Items access throws and
                    ' GeneralError reports it.
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.NumTiers)
                    GalleryGrp.Items(iIndex).Checked = True

                Case Is = "Skirt Flounce Style"
                    GalleryGrp = CType(galleryOptions2.Gallery, BaseGallery).Groups(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.SkirtFlounce)
                    GalleryGrp.Items(iIndex).Checked = True
            End Select

        Catch excError As Exception
            Dim stMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, excError)
        End Try
    End Sub
    '***************************************************************
    'Purpose: SHOW/HIDE SKIRT LENGTH STYLING CUE
    'Parameters:
    'Returns:
    'Date Revised: AUGUST 19, 2013
    '***************************************************************
    Friend Sub VELROVEXSetSkirtLengthVisible()

        'INIT VARIABLES
        GalleryGrp = CType(galleryStyle.Gallery, BaseGallery).Groups(0)

        'RESET SKIRT
        If udtStyle.HemShape = 8 Then
            ' While hem shape is 8, only lengths outside items 1 to 3 stay visible.
            ' VELROVEXSetSkirtCounts forces Floor (5) for the same shape.
            SetGalleryItemVisible(GalleryGrp, 1, False)		'MINI
            SetGalleryItemVisible(GalleryGrp, 3, False)	'KNEE
            SetGalleryItemVisible(GalleryGrp, 2, False)		'MIDI
        End If

        ' Garment types 3 and 8 read SkirtLenOption; all others read SheathLenOption. The Floor
        ' reset in VELROVEXSetSkirtCounts writes only SkirtLenOption.
        Select Case giGarmentType			'DRESS OR SHEATH SKIRT
            ' Items are hidden before this check, so the check runs against the reduced set of
            ' visible items.
            Case 3, 8
                ' This branch does not apply the shape 8 rule itself; it checks whatever
                ' SkirtLenOption holds.
                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.SkirtLenOption)
            Case Else
                ' For other garment types this procedure applies the Floor rule itself: with shape
                ' 8, a stored length of 1, 2 or 3 becomes 5, so a stored 2 is checked as 5. The
                ' matching text is not updated here.
                If udtStyle.HemShape = 8 And udtStyle.SheathLenOption >= 1 And udtStyle.SheathLenOption <= 3 Then udtStyle.SheathLenOption = 5
                iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.SheathLenOption)
        End Select

        ' There is no Try in this procedure, so an exception from the lookup or the check goes to
        ' the caller instead of GeneralError.
        GalleryGrp.Items(iIndex).Checked = True
    End Sub

    '***************************************************
    'Purpose: SET VISIBLE PROPERTY OF GALLERY ITEMS FOR TRAIN STYLE OPTIONS
    '***************************************************
    Friend Sub VELROVEXSetTrainStyles(ByVal sStyleGroup As String)
        ' Works like VELROVEXSetFlounceStyles, for the train waistline in galleryOptions1 and the
        ' train hemline in galleryOptions2. Nothing is hidden or reset.
        Try
            'CALL APPROPRIATE PROCEDURES
            Select Case sStyleGroup										'SHOW/HIDE OPTIONS
                Case Is = "Train Waist"	 'TRAIN WAISTLINE
                    GalleryGrp = CType(galleryOptions1.Gallery, BaseGallery).Groups(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.TrainWaist)
                    GalleryGrp.Items(iIndex).Checked = True

                Case Is = "Train Hem"	 'TRAIN HEMLINE
                    GalleryGrp = CType(galleryOptions2.Gallery, BaseGallery).Groups(0)
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.TrainHemline)
                    GalleryGrp.Items(iIndex).Checked = True
            End Select

        Catch excError As Exception
            Dim stMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, excError)
        End Try
    End Sub

    '***************************************************
    'Purpose: SHOW/HIDE TRAIN STYLE BY GARMENT STYLE
    '***************************************************
    Friend Sub VELROVEXSetTrainsCutOn()
        ' Hides train item 1 when the style, waistline 5, a shape other than 1 or sweep 2 rules it
        ' out. It then clears a train whose item is hidden and checks the stored train. Each test
        ' hides the item on its own: a Classic skirt with waistline 1, shape 1 and sweep 2 loses
        ' it through the sweep test alone.
        Try
            GalleryGrp = CType(galleryStyle.Gallery, BaseGallery).Groups(0)

            Select Case udtStyleText.LStyle
                ' These styles lose train item 1 whatever the other options. Classic, Jeans,
                ' Gored, Gathered, Trouser Pleats and Hip Hugger keep it unless one of the tests
                ' below fires.
                Case Is = "Box Pleats", "Yoked", "Knife Pleats", _   'BOX PLEAT, YOKED, KNIFE PLEAT,
                "A-Line", "Circle", "Handkerchief", _ 'A-LINE, CIRCLE, HANDKERCHIEF,
                "Inset Panel", "Inset Hem", "Tiered", _										'INSET PANEL, INSET HEM, TIERED,
                "Flounced", "Chevron", "Scarf Hem", _ 'FLOUNCED, CHEVRON, SCARF HEM,
                "Asymmetrical", "Eight Panel", "Draped" 'ASYMMETRICAL, EIGHT PANEL, DRAPED
                    SetGalleryItemVisible(GalleryGrp, 1, False)

            End Select

            If udtStyle.LWaist = 5 Then SetGalleryItemVisible(GalleryGrp, 1, False)

            If udtStyle.HemShape <> 1 Then SetGalleryItemVisible(GalleryGrp, 1, False)

            If udtStyle.HemlineSweep = 2 Then SetGalleryItemVisible(GalleryGrp, 1, False)

            ' The train is reset to 0 only when the chosen train's item is hidden.
            If Not GalleryGrp.Items(GetGalleryItemIndex(GalleryGrp, udtStyle.TrainStyle)).Visible Then
                ' Train 0 gets the text No Train here, while the Wrap Shape rule in
                ' VELROVEXSetSkirtCounts writes None for the same value.
                udtStyle.TrainStyle = 0 'NO TRAIN
                udtStyleText.TrainStyle = "No Train"
            End If

            'HILITE CUE
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.TrainStyle)
            ' The check comes after the reset, so a cleared train checks the item for 0.
            GalleryGrp.Items(iIndex).Checked = True

        Catch excError As Exception
            Dim stMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(stMethodName, excError)
        End Try
    End Sub

End Module
