''' <summary>
''' iIndex, GalleryGrp and bVisible are module-level and shared by every routine here. Each routine
''' that uses GalleryGrp first assigns it from a gallery, so the group created by New in its
''' declaration is never the one worked on. One routine must finish with GalleryGrp before another
''' reassigns it. Every SetGalleryItemVisible call passes bVisible rather than a literal, so all
''' listed items get one and the same state. Nothing in this file assigns bVisible, and a Boolean
''' field starts as False.
''' </summary>
Module modVELROVEXSetNecklinesVisible

#Region "What is this module?"
    '' Purpose: This module handles the show hide of garment THREE (necklines)
    '' option frames as well as determines whether or not to use this area at ALL
    '' based on previous frame selections.
#End Region

#Region " Declares "

    '' What is this: Used to hold current Item # for
    '' the selected option that generated the selectedIndexChanged event.
    Private iIndex As Integer = 0

    '' What is this: The gallery item group whose items are shown, hidden or enabled.
    Private GalleryGrp As New DevExpress.XtraBars.Ribbon.GalleryItemGroup

    '' What is this: Needed to share to Gallery Item Visual toggle.
    Private bVisible As Boolean
#End Region

#Region "Garment Counting Routine"


    ''' <summary>
    ''' This sets option-area flags in udtCount from the front neckline, back closure and back
    ''' neckline. A case changes only the flags it names, and the rest keep the value from the
    ''' previous call. For example, front 33 changes only BNeck. Only fronts outside every named
    ''' case get UClosure, BClosure, BNeck and SleeveStyle recomputed through VELROVEXGetOptionCount.
    ''' Errors are reported through GeneralError and not rethrown, so flags set before a failure
    ''' stay set.
    ''' </summary>
    Friend Sub VELROVEXSetNeckComponentCounts()
#Region " Purpose of this Method "
        '' Purpose: To set the needed counts for the various options that are DEPENDING ONLY
        '' on the initial count of the structure values loaded when the garment window was created.
#End Region

#Region " Error Handler "
        ' If an exception occurs, flags set before it keep their new values and the rest keep the
        ' previous ones. The Catch reports the failure without restoring anything.
        Try
#End Region

#Region " Default Option Counts "
            '' Reset these as it's too early to assume they are always needed.
            udtCount.CollarStyleline = False
            ' The collar sub-option flags start False on every call. Only Sailor (11) with collar
            ' style 26 and Halter (12) turn any of them back on, so every other front leaves them
            ' all off. CollarStyleline is never set True in this routine.
            udtCount.CollarRollType = False
            udtCount.CollarShawlType = False
            udtCount.CollarLapelStyle = False
#End Region

#Region " Set Count for Full Bodice OR Fully Hidden with Garment Type"

            '' Purpose: Based on the chosen Neckline options, Set counts for Upper
            '' and Lower Closure, Back Neck finish, Collar Style, Collar Lapel Style, 
            '' Collar Rolled Type, Collar Shawl Type and Sleeve Style.
            Select Case udtStyle.FNeckline
                ' Fronts 22 and 23 are the only named cases that turn SleeveStyle off. Every other
                ' named case leaves SleeveStyle as it was, and only Case Else recomputes it.
                Case 22, 23 'Scoop Peplum, V Peplum
                    udtCount.UClosure = True
                    udtCount.BClosure = True
                    udtCount.BNeck = False
                    udtCount.CollarStyle = False
                    udtCount.SleeveStyle = False
                Case 33
                    udtCount.BNeck = False
                Case 17
                    udtCount.CollarStyle = False
                    udtCount.BNeck = False
                Case 5, 7, 15, 26, 27
                    '' 5 Boat, 7 Mock, 15 Draw, 26 Wing, 27 Wing Shawl
                    udtCount.UClosure = True
                    udtCount.BNeck = False
                    udtCount.CollarStyle = False
                Case 11 'Sailor
                    udtCount.BNeck = False
                    udtCount.BClosure = False
                    ' This reads the collar style as it stands when the routine runs. A Sailor
                    ' front with any collar other than 26 keeps all collar sub-option flags off.
                    If udtStyle.CollarStyle = 26 Then
                        udtCount.CollarRollType = True     '' Rolled
                        udtCount.CollarLapelStyle = True     '' Closed
                    End If
                Case 12 '' Halter
                    udtCount.BNeck = False
                    udtCount.BClosure = False
                    udtCount.CollarStyle = False
                    ' This routine writes a style value as well as counts. A Halter front always
                    ' leaves here with collar style 27, whatever collar was chosen before. The
                    ' roll and shawl flags are then turned on for it.
                    udtStyle.CollarStyle = 27
                    udtCount.CollarRollType = True
                    udtCount.CollarShawlType = True
                Case 8, 20, 21      '' Sweetheart, Staggered
                    udtCount.UClosure = False
                    udtCount.BNeck = False
                    udtCount.CollarStyle = False
                Case 30     '' Diagonal
                    udtCount.UClosure = False
                    udtCount.BClosure = False
                Case 13, 14, 29      '' Surplice, Band, Vee Front
                    udtCount.UClosure = False
                    udtCount.BClosure = False
                    udtCount.BNeck = False
                    udtCount.CollarStyle = False
                Case 34, 35     '' Pleated Wing, Plain Wing
                    udtCount.UClosure = True
                    udtCount.BClosure = False
                    udtCount.BNeck = False
                    udtCount.CollarStyle = False
                Case 19
                    udtCount.CollarStyle = False
                Case Else
                    ''Not affected by anything else, reset these
                    udtCount.UClosure = VELROVEXGetOptionCount("UClosure")
                    udtCount.BClosure = VELROVEXGetOptionCount("BClosure")
                    udtCount.BNeck = VELROVEXGetOptionCount("BNeck")
                    udtCount.SleeveStyle = VELROVEXGetOptionCount("SleeveStyle")
            End Select
#End Region

#Region " Set Count with Back Closure"
            '' When back closure is 2 or 4, then there can be NO collar style. Override to no collar.
            Select Case udtStyle.BClosure
                ' Every path of this Select assigns udtCount.CollarStyle, so its result replaces
                ' any collar-style flag the neckline cases above set. Back closure 2 or 4 rules
                ' out a collar first. Otherwise back necklines 2, 3, 5 and 6 rule it out. Only
                ' when neither applies is the count recomputed through VELROVEXGetOptionCount, even for
                ' fronts that turned it off above. Example: front 13 with BClosure 0 and BNeckline
                ' 1 ends with the recomputed count, not False.
                Case 2, 4
                    udtCount.CollarStyle = False
                Case Else
                    Select Case udtStyle.BNeckline
                        Case 2, 3, 5, 6  '' Round, V, Raised, Raised V
                            udtCount.CollarStyle = False
                        Case Else
                            udtCount.CollarStyle = VELROVEXGetOptionCount("CollarStyle")
                    End Select
            End Select
#End Region

        Catch except As Exception
            ' GetCurrentMethod inside the Catch returns this Sub, so GeneralError receives the
            ' name of the routine that failed. The exception is not rethrown here, so the caller
            ' carries on with whatever was set before the failure.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, except)
        End Try

    End Sub

#End Region

#Region "Component Styles"


    ''' <summary>
    ''' This rewrites udtStyle and udtStyleText so that dependent areas follow the current front
    ''' neckline and upper closure. The steps run in a fixed order: paired back necklines, the back
    ''' neckline clear, closure checks, collar clear, dart check, front neckline sets, then closure
    ''' reset. Later steps overwrite earlier ones, so moving a block changes the result.
    ''' </summary>
    Friend Sub VELROVEXSetDesignerFrontNeckStyles()
#Region " Purpose of this Method "
        '' Purpose: This routine sets pre-set gallery ITEM styles for the Necklines
        '' styles for front and back necklines, as well as the front closure and 
        '' collar styles for the Necklines group.   
        '' These item preset values are created ONLY when a certain selection is
        '' ALREADY made in this control group. These assignments are used to reset
        '' up or down to the style, when the designer has changed one area of the style
        '' and it affects other areas of the style. If the designer changes an item
        '' in only one area that doesn't affect other areas, then this routine is NOT used.   
#End Region

#Region " Error Handler "
        Try
#End Region

#Region " Structure 2: Neckline Component Styles by Certain Designer Choice"
#Region " Cowl "
            '' A cowl front neckline takes the cowl back neckline, otherwise the
            '' cowl back neckline reverts to Jewel
            If Not gbLoadStyle And udtStyle.FNeckline = 33 Then udtStyle.BNeckline = 17
            ' This runs after the line above, so the two cowl rules never both fire. A cowl front
            ' (33) sets the cowl back (17), and only a non-cowl front can then find back 17 and
            ' revert it to Jewel. Both lines are skipped while gbLoadStyle is set, so a saved
            ' pairing survives the load here. The neckline Select below applies the 33 to 17
            ' pairing again without that guard.
            If Not gbLoadStyle And udtStyle.BNeckline = 17 And udtStyle.FNeckline <> 33 Then
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
            End If
#End Region

#Region " Off Shoulder "
            '' Off Shoulder back only goes with the Bateau front neckline,
            '' otherwise the back must revert to Jewel
            If Not gbLoadStyle And udtStyle.FNeckline = 22 Then udtStyle.BNeckline = 16
            ' This is the same two-step pairing as the cowl rule: front 22 sets back 16, and only
            ' a front other than 22 reverts a back 16 to Jewel. The neckline Select below sets
            ' back 16 for front 22 again, also during a load.
            If Not gbLoadStyle And udtStyle.BNeckline = 16 And udtStyle.FNeckline <> 22 Then
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
            End If
#End Region

#End Region

#Region " Structure 3: Closure Component Styles by Certain Designer Choice"

            ' Back necklines 4, 10, 11 and 13 are cleared to Jewel (1) here. The front neckline
            ' Select further down sets them again only for the fronts that call for them: fronts
            ' 17 and 4 give 4, front 7 gives 10, front 15 gives 11 and front 23 gives 13. Every
            ' other front leaves the back at Jewel. Moving this block after that Select would wipe
            ' out those pairings.
            Select Case udtStyle.BNeckline
                Case 4, 10, 11, 13
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
            End Select

            '' Base front closure upon necklines only here to decide closures
            '' If front neckline of ANYTHING is set to a particular closure, this forces the Upper
            '' to that closure.
            Select Case udtStyle.UClosure
                ' This Select runs before the neckline Select below, which sets the paired closure
                ' again for fronts 13, 14, 29 and 30. It applies only to the four paired closures.
                ' It hands a closure whose front no longer matches to ResetFrontClosureOption:
                ' Surplice 13 needs front 13, Diagonal 12 needs front 30, Vee Front 11 needs front
                ' 29 and Band 14 needs front 14. Other upper closures pass through untouched.
                Case 13
                    '' Surplice
                    If udtStyle.FNeckline <> 13 Then ResetFrontClosureOption()
                Case 12
                    '' Diagonal
                    If udtStyle.FNeckline <> 30 Then ResetFrontClosureOption()
                Case 11
                    '' Vee Front
                    If udtStyle.FNeckline <> 29 Then ResetFrontClosureOption()
                Case 14
                    '' Band
                    If udtStyle.FNeckline <> 14 Then ResetFrontClosureOption()
            End Select
#End Region

#Region " Set the initial front neck collar to No Collar options"

            '' Set the default collar to No Collar
            udtStyle.CollarStyle = 0
            ' The collar style set just above is cleared to No Collar (0) on every call, before
            ' the neckline Select. Only Sailor (11) and Halter (12) below give it a value again,
            ' so every other front leaves this routine with no collar.
            udtStyleText.CollarStyle = "No Collar"

#End Region

#Region " Neckline Darts"
            ' This check runs before the front neckline Select below, and that Select sets FDarts
            ' to 6 for V-Neck and V-U-Neck (24, 25). For those two fronts the darts are first
            ' cleared to Side (1) here and then set back to 6, so they always leave with neckline
            ' darts. Any other front except 1 and 2 loses neckline darts. The check is skipped
            ' while gbLoadStyle is set, so a loaded style keeps its darts.
            If Not gbLoadStyle Then
                '' Neckline darts (6) only go with the Jewel or Round necklines
                If udtStyle.FDarts = 6 Then '' Neckline
                    If udtStyle.FNeckline <> 1 And udtStyle.FNeckline <> 2 Then '' Jewel or Round
                        udtStyle.FDarts = 1     '' Reset Sides
                        udtStyleText.FDarts = "Side"
                    End If
                End If
            End If
#End Region

#Region " Standard Neckline Component Style Sets by Designer Choice"
            ' Unlike the Cowl, Off Shoulder and dart checks above, this Select is not guarded by
            ' gbLoadStyle. It rewrites back neckline, closures and darts during a style load as
            ' well. Cases write both udtStyle and udtStyleText where they change a closure or
            ' dart, so the code and its display text are set together.
            Select Case udtStyle.FNeckline
                Case 33 '' If the neckline is cowl, then the back neckline should be cowl
                    udtStyle.BNeckline = 17 '' Cowl
                ' Vee Front (29) and Diagonal (30) set the upper and lower closures to their
                ' paired code but leave the back closure as it is.
                Case 29 '' If Vee Front, set closure to Vee Front
                    udtStyle.UClosure = 11 '' Vee Front
                    udtStyle.LClosure = 11 '' Vee Front
                    udtStyleText.UClosure = "Vee Front"
                    udtStyleText.LClosure = "Vee Front"
                Case 30 '' If Diagonal neckline, set to diagonal closure
                    udtStyle.UClosure = 12 '' Diagonal
                    udtStyle.LClosure = 12 '' Diagonal
                    udtStyleText.UClosure = "Diagonal"
                    udtStyleText.LClosure = "Diagonal"
                Case 17 '' If the front neckline is 17, then the back neckline should be a binding
                    udtStyle.BNeckline = 4 '' Binding
                Case 4 '' If the front neckline is Binding, then the back neckline should be a binding
                    udtStyle.BNeckline = 4 '' Binding
                Case 15 '' If the front neckline is a Draw String, then the back neckline should be an eliptical cut
                    udtStyle.BNeckline = 11 '' Ellipses
                Case 7 '' If the front neckline is Mock, then the back neckline should be a Tab
                    udtStyle.BNeckline = 10 '' Tab
                ' Sailor (11) takes collar 26 (Notched). An upper closure of 0, 7 or 8 is replaced
                ' by Single Breasted (1), and any other upper closure is kept. The back closure is
                ' always cleared to 0.
                Case 11
                    '' For Sailor, set collar
                    If udtStyle.CollarStyle <> 28 Then  '' No Need to change us....
                        udtStyle.CollarStyle = 26    '' Notched
                        udtStyleText.CollarStyle = "Notched"
                    End If
                    Select Case udtStyle.UClosure
                        Case 0, 7, 8
                            udtStyle.UClosure = 1    '' Single
                            udtStyleText.UClosure = "Single Breasted"
                    End Select
                    udtStyle.BClosure = 0    '' None
                    udtStyleText.BClosure = "No Closure"
                ' Halter (12) follows the Sailor rule for closures but always takes collar 27
                ' (Shawl). This matches the value VELROVEXSetNeckComponentCounts forces for a Halter
                ' front.
                Case 12
                    '' Halter
                    udtStyle.CollarStyle = 27    '' Shawl
                    udtStyleText.CollarStyle = "Shawl"
                    Select Case udtStyle.UClosure
                        Case 0, 7, 8
                            udtStyle.UClosure = 1    '' Single
                            udtStyleText.UClosure = "Single Breasted"
                    End Select
                    udtStyle.BClosure = 0    '' None
                    udtStyleText.BClosure = "No Closure"
                ' Surplice (13) and Band (14) set both front closures to their own code and clear
                ' the back closure. The closure reset below then leaves them alone, because the
                ' front matches.
                Case 13 '' If the front neckline is Surplice, set the closures to Surplice
                    udtStyle.UClosure = 13 '' Surplice
                    udtStyleText.UClosure = "Surplice"
                    udtStyle.LClosure = 13 '' Surplice
                    udtStyleText.LClosure = "Surplice"
                    udtStyle.BClosure = 0 '' None
                    udtStyleText.BClosure = "No Closure"
                Case 14 '' If the front neckline is Band, set the closures to band
                    udtStyle.UClosure = 14 '' Band
                    udtStyleText.UClosure = "Band"
                    udtStyle.LClosure = 14 '' Band
                    udtStyleText.LClosure = "Band"
                    udtStyle.BClosure = 0 '' NONE
                    udtStyleText.BClosure = "No Closure"
                ' Fronts 34 and 35 only clear the back closure. Their upper and lower closures are
                ' kept.
                Case 34, 35 '' Plain or Pleated Wing
                    udtStyle.BClosure = 0 '' None
                    udtStyleText.BClosure = "No Closure"
                Case 22 '' If the front neckline is Bateau, then the back neckline should be Off Shoulder
                    udtStyle.BNeckline = 16 '' Off Shoulder
                Case 23 '' If the front neckline is Peplum Jewel, then the back neckline should be Peplum
                    udtStyle.BNeckline = 13 '' Peplum
                ' The sweetheart fronts (8, 20, 21) always remove the front closure and put a back
                ' zipper in BClosure (code 1), whatever was chosen before.
                Case 8, 20, 21 '' If Stay Sweet (sweetheart, Diagonal Sweetheart or Staggered Diagonal Sweetheart)
                    udtStyle.UClosure = 0          '' None for FRONT
                    udtStyleText.UClosure = "No Closure"
                    udtStyle.BClosure = 1          '' Back Zipper
                    udtStyleText.BClosure = "Back Zipper"
                ' V-Neck and V-U-Neck always force neckline darts (6). That undoes the dart check
                ' above, which would otherwise have reset them to Side.
                Case 24, 25         '' V-Neck, V-U-Neck
                    udtStyle.FDarts = 6 '' Neckline
                    udtStyleText.FDarts = "Neckline"
            End Select
#End Region

#Region " Standard Front Closure Component Style Sets by Designer Choice"
#Region " Closure Reset"
            ' Upper closures 11 to 14 each belong to one front neckline: 14 to Band (14), 13 to
            ' Surplice (13), 11 to Vee Front (29) and 12 to Diagonal (30). When the closure stays
            ' but its front does not match, the closure set is rebuilt from garment type. Type 3
            ' moves the opening to the back. Every other type gets a Single Breasted front and
            ' lower closure (1) with no back closure (0). A matching front needs nothing here,
            ' because the neckline Select above already wrote the paired closures.
            Select Case udtStyle.UClosure
                Case 14      '' Band
                    Select Case udtStyle.FNeckline
                        Case 14    '' Band
                            '' No Change, Control by Neckline Itself
                        Case Else
                            '' UPPER defines the closure type, actual closures displayed is based on type
                            Select Case giGarmentType
                                ' Garment type 3 gets no front closure, BClosure 1 and LClosure 4.
                                ' Both are shown as Back Zipper, because back zipper is code 1 in
                                ' BClosure but code 4 in LClosure. The same mapping is used in all
                                ' four closure branches below, so a change to one should be
                                ' mirrored in the others.
                                Case 3
                                    udtStyle.UClosure = 0
                                    udtStyleText.UClosure = "No Closure"
                                    udtStyle.BClosure = 1   '' Back Zipper
                                    udtStyleText.BClosure = "Back Zipper"      '' back zipper closure type
                                    udtStyle.LClosure = 4
                                    udtStyleText.LClosure = "Back Zipper"
                                Case Else
                                    udtStyle.UClosure = 1
                                    udtStyleText.UClosure = "Single Breasted"
                                    udtStyle.BClosure = 0  '' Reset the back closure type control by upper here as well
                                    udtStyleText.BClosure = "No Closure"
                                    udtStyle.LClosure = 1
                                    udtStyleText.LClosure = "Single Breasted"
                            End Select
                    End Select
                Case 13     '' Surplice
                    Select Case udtStyle.FNeckline
                        Case 13    '' Surplice
                            '' No Change, Control by Neckline Itself
                        Case Else
                            '' UPPER front closure defines the garment front closure type
                            '' LOWER is the back closure type
                            Select Case giGarmentType
                                Case 3     '' 3 is strap, closures must all be same 
                                    udtStyle.UClosure = 0
                                    udtStyleText.UClosure = "No Closure"
                                    udtStyle.BClosure = 1   '' Back Zipper
                                    udtStyleText.BClosure = "Back Zipper"      '' back zipper closure type
                                    udtStyle.LClosure = 4   '' back zipper closure type
                                    udtStyleText.LClosure = "Back Zipper"
                                Case Else
                                    udtStyle.UClosure = 1
                                    udtStyleText.UClosure = "Single Breasted"
                                    udtStyle.BClosure = 0  '' Reset the back closure type control by upper here as well
                                    udtStyleText.BClosure = "No Closure"
                                    udtStyle.LClosure = 1
                                    udtStyleText.LClosure = "Single Breasted"
                            End Select
                    End Select
                Case 11     '' Vee Front
                    Select Case udtStyle.FNeckline
                        Case 29     '' Vee Front
                            '' no change
                        Case Else
                            '' UPPER front closure defines the garment front closure type
                            '' LOWER is the back closure type
                            Select Case giGarmentType
                                Case 3     ''3 is straps, closures must all be same type
                                    udtStyle.UClosure = 0
                                    udtStyleText.UClosure = "No Closure"
                                    udtStyle.BClosure = 1   '' Back Zipper
                                    udtStyleText.BClosure = "Back Zipper"      '' back zipper closure type
                                    udtStyle.LClosure = 4
                                    udtStyleText.LClosure = "Back Zipper"
                                Case Else
                                    udtStyle.UClosure = 1
                                    udtStyleText.UClosure = "Single Breasted"
                                    udtStyle.BClosure = 0  '' Reset the back closure type control by upper here as well
                                    udtStyleText.BClosure = "No Closure"
                                    udtStyle.LClosure = 1
                                    udtStyleText.LClosure = "Single Breasted"
                            End Select
                    End Select
                Case 12     '' Diagonal
                    Select Case udtStyle.FNeckline
                        Case 30     '' Diagonal
                            '' no change
                        Case Else
                            '' UPPER front closure defines the garment front closure type
                            '' LOWER is the back closure type
                            Select Case giGarmentType
                                Case 3     '' 3 is straps, closures must all be same type
                                    udtStyle.UClosure = 0
                                    udtStyleText.UClosure = "No Closure"
                                    udtStyle.BClosure = 1   '' Back Zipper
                                    udtStyleText.BClosure = "Back Zipper"      '' back zipper closure type
                                    udtStyle.LClosure = 4
                                    udtStyleText.LClosure = "Back Zipper"
                                Case Else
                                    udtStyle.UClosure = 1
                                    udtStyleText.UClosure = "Single Breasted"
                                    udtStyle.BClosure = 0  '' Reset the back closure type control by upper here as well
                                    udtStyleText.BClosure = "No Closure"
                                    udtStyle.LClosure = 1
                                    udtStyleText.LClosure = "Single Breasted"
                            End Select
                    End Select
            End Select
#End Region

#End Region

        Catch except As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, except)
        End Try

    End Sub

#End Region

#Region "GenerateFront Necklines Visible"


    ''' <summary>
    ''' The steps run in this order: hide by upper style, adjust counts, hide by hem length, hide by
    ''' front darts, then mark the front neckline. The dart block can move FNeckline to Jewel (1).
    ''' The count rules read FNeckline before that move, and only the last two lines read its final
    ''' value.
    ''' </summary>
    Friend Sub VELROVEXSetFrontNecklinesVisible()
#Region " Purpose of this Method "
        '' Purpose:
        '' Defines which options should be visible
        '' in the group based on the SPECIAL styles selected in this group.
        ''
        '' Since the modules are used in more than one type of garment, we must
        '' setup EACH module with NO routines for generic options...besides
        '' resetting ONLY option count when all frames use the same count.
        '' The rules:  Make the modules process as generically as possible, meaning
        '' only add unusual selection control in SPECIAL ROUTINES as you need.
        ''
        '' MODULES are designed for ALL garments, so you have a list of specific designer
        '' choices that makes changes to the visible list of options WITHOUT EVER FORGETTING
        ''that you must look at what ELSE the designer action WILL do if executed.
        ''
        '' Therefor, you cannot just REMOVE an item from a visible list WITHOUT checking
        '' the current selection to see if you are accidentally disabling an option the designer
        '' HAD CHOSEN. If the designer HAD selected that option before, then YOU MUST remove
        '' it from the current selection if you make it disabled as otherwise it will remain
        '' the selected option and the designer would have no way to see it is selected, other
        '' than the item itself in the garment, or the effect it has on another item. This is
        '' a MAJOR issue in STYLE side code!!!!!!
        ''
        '' SAFE CODE means you look for the triggering choice as well as the current selection
        '' to allow an option to remain if it's never removed as a possible selection.
#End Region

#Region " Error Handler "
        ' Exceptions from the cast, lookups or item access below are reported through GeneralError
        ' and not rethrown. Style fields already reset stay reset.
        Try
#End Region

#Region " Declares "
            ' The back neckline, closure and collar routines read this same galleryStyle group 0.
            ' Each looks up its own udtStyle field in it at the end. Each therefore relies on the
            ' gallery holding that field's items when it runs. The item numbers here match
            ' FNeckline codes: for example, 29 is hidden and a FNeckline of 29 is moved to Jewel
            ' in the same case.
            GalleryGrp = CType(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)
#End Region

            ' Upper styles are matched on udtStyleText.UStyle, the display text, so every case
            ' depends on the exact spelling of each style name. A style not listed hides nothing
            ' here. Only the Weskit, Panel/Blazer, Box, Sleeveless and Tee Shirt cases reset
            ' FNeckline. The other cases change visibility only.
            Select Case udtStyleText.UStyle
                Case "Weskit"
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' SweetHeart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' 7 Mock
                    Select Case udtStyle.FNeckline
                        Case 29 '' Vee Front
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case "Panel", "Blazer"
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    ' In this case and in Box, Sleeveless and Tee Shirt, the reset list holds
                    ' exactly the codes hidden above it. A selection made invisible therefore
                    ' falls back to Jewel (1), and none of these four cases hides Jewel itself.
                    Select Case udtStyle.FNeckline
                        Case 13, 24, 25, 29
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case "Box"
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    Select Case udtStyle.FNeckline
                        Case 13, 24, 25
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case "Sleeveless" '' Top or Leotard
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Bateau
                    Select Case udtStyle.FNeckline
                        Case 22, 23
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Bateau
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Peplum Jewel
                    Select Case udtStyle.FNeckline
                        Case 7, 22, 23
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                ' Dress Shirt hides nearly every neckline. Of the codes 1 to 35, only 1, 2, 31, 32
                ' and 33 are left alone here.
                Case "Dress Shirt"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' Lo-Hi
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Cowl
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) '' V Week
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) '' Single Point
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) '' Multi Point
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) '' Swirl
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) '' Binding
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' SweetHeart
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                Case "Inset Yoke"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''7 Mock
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) '' Single Point
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) '' Multi Point
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) '' Swirl
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) ''Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) '' Binding
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Cowl
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ pleat
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' wing
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' wing shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) ''Band
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                ' Only a front yoke narrows the list by yoke seam. Seams other than 5, 1, 2 and 3
                ' hide nothing. Without a front yoke, only five codes are hidden: 7, 15, 20, 21
                ' and 19.
                Case "Yoked"
                    If udtStyle.FYoke Then
                        Select Case udtStyle.YokeSeam
                            Case 5 '' Boat
                                SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' Cowl
                                SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' Mock
                                SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                                SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                                SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                                SetGalleryItemVisible(GalleryGrp, 9, bVisible) '' Double Point
                                SetGalleryItemVisible(GalleryGrp, 10, bVisible) '' U-Neck
                                SetGalleryItemVisible(GalleryGrp, 18, bVisible) '' Swirl
                                SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                                SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                                SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                                SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                                SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                                SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                                SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                                SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                                SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum - Jewel
                                SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                                SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-Wedge
                                SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                                SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                                SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                                SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                                SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                            Case 1 '' Round
                                SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' Lo-Hi
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible)  '' Round
                                SetGalleryItemVisible(GalleryGrp, 3, bVisible)  '' V
                                SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See
                                SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Cowl
                                SetGalleryItemVisible(GalleryGrp, 5, bVisible) ''5 Boat
                                SetGalleryItemVisible(GalleryGrp, 6, bVisible)  '' V Week
                                SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' Mock
                                SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                                SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                                SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                                SetGalleryItemVisible(GalleryGrp, 9, bVisible) '' Double Point
                                SetGalleryItemVisible(GalleryGrp, 10, bVisible) '' U-Neck
                                SetGalleryItemVisible(GalleryGrp, 18, bVisible) '' Swirl
                                SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                                SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                                SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                                SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                                SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                                SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                                SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                                SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                                SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum - Jewel
                                SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                                SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-Wedge
                                SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                                SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                                SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                                SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                                SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                            Case 2 '' See thru 
                                SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' Cowl
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible)  '' Round
                                SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See
                                SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                                SetGalleryItemVisible(GalleryGrp, 6, bVisible)  '' V Week
                                SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' Mock
                                SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                                SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                                SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                                SetGalleryItemVisible(GalleryGrp, 9, bVisible) '' Double Point
                                SetGalleryItemVisible(GalleryGrp, 10, bVisible) '' U-Neck
                                SetGalleryItemVisible(GalleryGrp, 18, bVisible) '' Swirl
                                SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                                SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                                SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                                SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                                SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                                SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                                SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                                SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                                SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum - Jewel
                                SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                                SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-Wedge
                                SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                                SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                                SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                                SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                                SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                            Case 3 '' V
                                SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' Cowl
                                SetGalleryItemVisible(GalleryGrp, 2, bVisible)  '' Round
                                SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See
                                SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                                SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' Mock
                                SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                                SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                                SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                                SetGalleryItemVisible(GalleryGrp, 9, bVisible) '' Double Point
                                SetGalleryItemVisible(GalleryGrp, 10, bVisible) '' U-Neck
                                SetGalleryItemVisible(GalleryGrp, 18, bVisible) '' Swirl
                                SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                                SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                                SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                                SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                                SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                                SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                                SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                                SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                                SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum - Jewel
                                SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                                SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-Wedge
                                SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                                SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                                SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                                SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                                SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                        End Select
                    Else
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                        SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                        SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                        SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                    End If

                Case "Peplum"
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                Case "Crop Top", "Cropped"
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                Case "Tie Front"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Peplum Bateau
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                Case "Oversized", "Oversized Shirt"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' Mock
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '' Binding
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Peplum Bateau
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                Case "Casual", "Casual Shirt", "Caftan"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  ''Mock
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  ''Binding
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  ''SweetHeart
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Peplum Bateau
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                Case "Pinafore Vest"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' Mock
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '' Binding
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Peplum Bateau
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                Case "Classic Vest"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' Mock
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '' Binding
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' SweetHeart
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Peplum Bateau
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                Case "Swing", "Tent", "Waistband"
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                Case "Yoked Swing", "Cape", "Swing Cape", "Poncho"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  ''Binding
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  ''Mock
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) ''Draw String
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V-Neck
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                Case "Capelet"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' Lo-Hi
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  ''Binding
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Cowl
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  ''Mock
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) ''Draw String
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) ''Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) ''Double Point
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) ''U-Neck
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) ''Swirl
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) ''Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) ''Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum - Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                Case "Tank" ''Top Bloused or Leotard
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum - Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                Case "Sundress"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) '' Straight
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' Lo-Hi
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) ''Round
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)  ''5 Boat
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  ''Binding
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Cowl
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)  ''V Week
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  ''Mock
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) ''Draw String
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) ''Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) ''Double Point
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) ''U-Neck
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) ''Swirl
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) ''Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) ''Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                Case "Halter" ''Sundress Halter
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' Mock
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' SweetHeart
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge

                Case "Dolman", "Kimono", "Jumper"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' SweetHeart
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' Lo-Hi
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) ''Binding
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Cowl
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum Jewel
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Peplum Bateau
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) ''Wing Shawl
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                Case "Strapped"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) '' Straight
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' Lo-Hi
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) ''Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) ''Double Point
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) ''U-Neck
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) ''Swirl
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) ''Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) ''Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum - Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                Case "Off Shoulder"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) '' Straight
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' Lo-Hi
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)  ''5 Boat
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  ''Binding
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Cowl
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)  ''V Week
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  ''Mock
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) ''Draw String
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) ''Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) ''Double Point
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) ''U-Neck
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) ''Swirl
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) ''Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) ''Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) '' Bateau w/ Pleat
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) '' Peplum - Jewel
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                Case "Slant Seam"
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
            End Select

            ''remove option based on selection
            Select Case udtStyle.FNeckline
                ''Can't have both in the same group with the same selection
                Case 8, 22, 23, 33 To 35
                    ' Fronts 8, 22, 23 and 33 to 35 turn the back-neck count off. Like the two
                    ' rules after it, this only ever sets a flag to False, never back to True. It
                    ' reads FNeckline before the dart block below may move it to Jewel.
                    udtCount.BNeck = False
            End Select

            ''with a back yoke there is no back neck count
            If udtStyle.BYoke Then
                ' A back yoke turns the back-neck count off, whatever the front neckline is.
                udtCount.BNeck = False
            End If

            Select Case udtStyle.FNeckline
                Case 11 To 14, 29, 30
                    ' Fronts 11 to 14, 29 and 30 turn off the upper-closure count. These are the
                    ' fronts for which VELROVEXSetDesignerFrontNeckStyles writes or adjusts the upper
                    ' closure itself.
                    udtCount.UClosure = False
            End Select

            ''garment four count length (hem)
            If udtStyle.ULength = 3 Then
                ' With ULength 3, items 13 and 14 are hidden only while the front neckline is one
                ' of them. FNeckline itself is not changed in this block.
                Select Case udtStyle.FNeckline
                    Case 13 To 14
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                End Select
            End If

            '' Darts are being Neckline By Neckline
            Select Case udtStyle.FDarts
                ' Each front-dart case hides the necklines that do not go with that dart and moves
                ' a selected one of them to Jewel (1). Darts 3 and 16 share one list, as do 9 and
                ' 10, and 8 and 13. Dart values not listed hide nothing.
                Case 3, 16
                    '' Princess
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)   '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)  '' Vee Front

                    ' These reset codes (8, 20, 21, 24, 25, 29) are the same set hidden above. A
                    ' hidden selection always falls back to Jewel.
                    Select Case udtStyle.FNeckline
                        Case 8, 20 To 21, 24 To 25, 29
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case 4
                    '' Dart
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   '' Binding
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)  '' Cowl
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)   '' Mock
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)   '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)  '' Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) ' Bateau Jewel
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) ' Bateau Pant
                    ' Reset codes 4, 7, 8, 17 and 19 to 25 expand to 4, 7, 8, 17, 19, 20, 21, 22,
                    ' 23, 24, 25. That is exactly the eleven items hidden above.
                    Select Case udtStyle.FNeckline
                        Case 4, 7, 8, 17, 19 To 25 '' Binding, Mock, Stay Sweet, Cowl, Double Swirl, Diagonal Sweet, Staggered, V, V-U-Neck, Bat Jewel/Pant
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case 5
                    ''Dart 5 Jewel
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)  '' Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)   '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  '' V-U-Neck
                    Select Case udtStyle.FNeckline
                        ' The reset codes 8, 19 to 21 and 24 to 25 match the six items hidden in
                        ' this case.
                        Case 8, 19 To 21, 24 To 25 '' Stay Sweet, Double Swirl, Diagonal Sweet, Staggered, V, V-U-Neck
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case 9, 10
                    ''Single and Double Point
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)  '' Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)   '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)  '' Vee Front
                    Select Case udtStyle.FNeckline
                        ' The reset codes 8, 19 to 21, 24 to 25 and 29 match the seven items
                        ' hidden in this case.
                        Case 8, 19 To 21, 24 To 25, 29 '' Stay Sweet, Double Swirl, Diagonal Sweet, Staggered, V, V-U-Neck, Vee Front
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select
                Case 8, 13
                    '' Captured Seam and Princess
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '' Binding
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)  '' Cowl
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' Mock
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)  '' Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered Diagonal Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)   '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  '' V-U-Neck
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)  '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) ' Bateau Jewel
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) ' Bateau Pant
                    Select Case udtStyle.FNeckline
                        ' This is the dart 4 list plus Vee Front (29), and it again matches the
                        ' twelve items hidden in this case.
                        Case 4, 7, 8, 17, 19 To 25, 29 '' Binding, Mock, Stay Sweet, Cowl, Double Swirl, Diagonal Sweet, Staggered, V, V-U-Neck, Bat Jewel/Pant, Vee Front
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select

                ' With dart 6 only Jewel and Round (1, 2) survive. The reset sends every other
                ' front to Jewel, whether it was hidden here or not. VELROVEXSetDesignerFrontNeckStyles
                ' keeps the same pairing from the dart side, clearing dart 6 for fronts other than
                ' 1 and 2.
                Case 6
                    '' 3 Crosses
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)  '' Lo-Hi
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)  '' V
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See Thru
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)  '' V Week
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)  '' Bateau w/ Pleat
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) ' Bateau Jewel
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) '' Binding
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) '' Double Swirl
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Cowl
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) '' Single Point
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)  '' U-Neck
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) '' Swirl
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' SweetHeart
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                    Select Case udtStyle.FNeckline
                        Case 1, 2 '' Jewel or Round stay
                        Case Else
                            udtStyle.FNeckline = 1 '' Jewel
                            udtStyleText.FNeckline = "Jewel"
                    End Select

                ' With V-Neck or V-U-Neck (24, 25) selected, nothing is hidden or reset for dart
                ' 7. Any other front keeps its value only if it is 1 to 3, 5, 6, 22 or 23, and is
                ' otherwise moved to Jewel.
                Case 7
                    If udtStyle.FNeckline = 24 Or udtStyle.FNeckline = 25 Then
                        'do nothing
                    Else
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' Lo-Hi
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' cowl
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See Thru
                        SetGalleryItemVisible(GalleryGrp, 4, bVisible) '' Binding
                        SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Cowl
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible) '' Single Point
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible)  '' U-Neck
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible) '' Swirl
                        SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                        SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' Pleated Wing
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' SweetHeart
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Halter
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                        SetGalleryItemVisible(GalleryGrp, 20, bVisible) '' DiagonalSweetheart
                        SetGalleryItemVisible(GalleryGrp, 21, bVisible) '' Staggered DiagonalSweetheart
                        SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' V
                        SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' V Wedge
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' Wing Shawl
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' Wing
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible) '' Vee Front
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible) '' Diagonal
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' Plain Wing
                        Select Case udtStyle.FNeckline
                            Case 1 To 3, 5, 6, 22, 23 '' These necklines stay
                            Case Else
                                udtStyle.FNeckline = 1 '' Jewel
                                udtStyleText.FNeckline = "Jewel"
                        End Select
                    End If
            End Select

            '' Select Is Now okay to enable
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FNeckline)
            ' This runs after every reset above, so the checked item is the final front neckline.
            ' An index outside the group's items throws here. The Catch below then reports it, and
            ' nothing is checked.
            GalleryGrp.Items(iIndex).Checked = True

        Catch except As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, except)
        End Try

    End Sub

#End Region

#Region "GenerateBack Necklines Visible"


    ''' <summary>
    ''' This hides back neckline items for a few upper styles and never changes udtStyle.BNeckline.
    ''' The checked item is whatever BNeckline holds on entry. Styles not listed hide nothing.
    ''' </summary>
    Friend Sub VELROVEXSetBackNecklinesVisible()
#Region " Purpose of this Method "
        '' Purpose: Called by SetAppropriateNeckLines to define which options
        '' should be visible in the group based on the SPECIAL styles selected
        '' in this group.
#End Region

        ' This is assigned before the Try. A failed cast, or a gallery with no groups, is not
        ' reported through GeneralError here and goes to the caller.
        GalleryGrp = CType(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)

#Region " Error Handler "
        Try
#End Region

            ' This matches on the display text in udtStyleText.UStyle, so a renamed style no
            ' longer reaches its case. Every listed style hides items 14 and 7.
            Select Case udtStyleText.UStyle

                Case "Tie Front"
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''tie front ONLY SUPPORTS JEWEL NECK
                Case "Strapped"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)  '' Straight
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)  '' BOAT
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case "Off Shoulder"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)  '' Straight
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)  '' Boat
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)  '' V WEEK
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case "Caftan", "Casual Shirt", "Casual" ''a bodice only style type
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case "Classic Vest" ''a bodice only style type
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                Case "Oversized Shirt" ''a bodice only style type
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
            End Select

            '' Select Is Now okay to enable
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BNeckline)
            ' This is looked up after the visibility changes. An index outside the group's items
            ' throws into the Catch below.
            GalleryGrp.Items(iIndex).Checked = True

        Catch except As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, except)
        End Try

    End Sub

#End Region

#Region "GenerateFront Closures Visible"


    ''' <summary>
    ''' This hides upper closure items by upper style, then by front neckline, front darts and
    ''' garment type, and marks the current upper closure. No line here changes udtStyle.UClosure.
    ''' The closure rules themselves live in VELROVEXSetDesignerFrontNeckStyles.
    ''' </summary>
    Friend Sub VELROVEXSetFrontClosuresVisible()
#Region " Purpose of this Method "
        '' Purpose: Called by SetAppropriateClosures to generate the front
        '' closure possible styles when certain settings are chosen in this 
        '' control area FOR FRONT STYLES
        '' or other control areas.
#End Region

        ' This is assigned before the Try, so a failure here goes to the caller rather than to
        ' GeneralError. It reads the same galleryStyle group 0 as the neckline routines.
        GalleryGrp = CType(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)

#Region " Error Handler "
        Try
#End Region

            ' Style text is matched exactly. Yoked, Tie Front, Trench Coat, Classic Vest, Pinafore
            ' Vest and Jeans hide None (0) as well as other items.
            Select Case udtStyleText.UStyle

                Case "Yoked"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) '' None

                Case "Corset 5", "Bustier"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) '' Straight
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) '' Round
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                Case "Tie Front"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) '' None
                Case "Trench Coat"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) '' None
                Case "Shrug"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                Case "Dress Shirt", "Evening Cloak"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) '' None
                Case "Side Placket"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                Case "Classic Vest", "Pinafore Vest"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) '' None
                Case "Sundress"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                Case "Peplum"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) '' None
                Case "Criss Cross"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) '' Straight
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) '' Round
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) '' V
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                Case "Overalls", "Tie Top", "Bib Top"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                Case "Jeans"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Boat
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Sweet Heart
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) '' None
                Case "Inset Yoke"
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) '' Round
                Case "Strapless"
                    Select Case udtStyle.Styleline
                        Case 4
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible) '' Straight
                            SetGalleryItemVisible(GalleryGrp, 2, bVisible) '' Round
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Sweet Heart
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                            SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Draw String
                            SetGalleryItemVisible(GalleryGrp, 3, bVisible) '' V
                        Case Else
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Sweet Heart
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible) '' Mock
                    End Select
            End Select

            '' REMOVE INCOMPATIBLE FRONT CLOSURES BASED ON FRONT NECK SELECTION
            Select Case udtStyle.FNeckline
                ' Every front neckline case here hides 8 and 7, and the cases differ only in what
                ' else they hide. Fronts not listed, such as 1, 2, 4, 6, 13, 14, 22, 23, 29 and
                ' 30, hide nothing in this block.
                Case 3, 5, 7, 15 To 17, 19 To 21, 26 To 28
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ''Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
                Case 34
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) ''Round
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ''Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
                ' Fronts 9, 10 and 18 hide the widest set, including None (0). The designer then
                ' cannot pick no front closure for these fronts.
                Case 9, 10, 18
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) ''for Double and Single Points display of None
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) ''Draw String
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) ''Boat
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) ''Round
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ''Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
                Case 11 To 12
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) ''None
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) ''Boat
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ''Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
                Case 24 To 25
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) ''for V and U-V Diagonal display of Straight
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) ''Round
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ''Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
                Case 8
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) ''Straight
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) ''Round
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) ''V
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ''Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
            End Select

            ''darts 7
            If udtStyle.FDarts = 7 Then
                ' Front dart 7 hides 1, 2, 8 and 7, whatever the style or neckline.
                SetGalleryItemVisible(GalleryGrp, 1, bVisible) ''Straight
                SetGalleryItemVisible(GalleryGrp, 2, bVisible) ''Round
                SetGalleryItemVisible(GalleryGrp, 8, bVisible) ''Stay Sweet
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
            End If

            ''Draw String only for garment type 4
            If giGarmentType <> 4 Then
                ' Draw String (15) is hidden for every garment type except 4, even where a style
                ' case above did not hide it.
                SetGalleryItemVisible(GalleryGrp, 15, bVisible) ''Draw String
            End If

            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UClosure)
            ' The index is taken from UClosure as it stood on entry. An index outside the group's
            ' items throws into the Catch below.
            GalleryGrp.Items(iIndex).Checked = True

        Catch except As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, except)
        End Try

    End Sub

#End Region

#Region "Generate Back Closures Visible"


    ''' <summary>
    ''' This has no Try block. As the purpose note says, any exception, including a failed cast or
    ''' an index error on the Checked line, goes to the caller.
    ''' </summary>
    Friend Sub VELROVEXSetBackClosuresVisible()
#Region " Purpose of this Method "
        '' Purpose: Called by SetAppropriateClosures to generate the back
        '' closure possible styles when certain settings are chosen in this 
        '' control area for front closures or other control areas.

        '' Error Trapping is controlled by the caller.
#End Region

        ' This reads galleryStyle group 0 like the other routines, and BClosure codes are looked
        ' up in it.
        GalleryGrp = CType(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)

        Select Case udtStyleText.UStyle

            ' The corset styles hide items 3, 4 and 2 and move a selected 2, 3 or 4 back to No
            ' Closure (0).
            Case "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 6"
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                Select Case udtStyle.BClosure
                    Case 2 To 4
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                End Select

            Case "Waistband"
                SetGalleryItemVisible(GalleryGrp, 0, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)

                Select Case udtStyle.BClosure
                    Case 0, 4
                        udtStyle.BClosure = 1   '' Back Zipper
                        udtStyleText.BClosure = "Back Zipper"
                End Select

            ' These styles hide 2 and 4 and clear either of them. The final check below would
            ' clear 2 and 4 for them anyway.
            Case "Sundress", "Halter", "Strapless", "Strapped", "Off Shoulder", "Victorian", "Tie Top", "Bib Top"

                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)

                Select Case udtStyle.BClosure
                    Case 2, 4
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                End Select


            ' Yoked and Raglan hide only item 4 and clear a selected 4.
            Case "Yoked", "Raglan"
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Select Case udtStyle.BClosure
                    Case 4
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                End Select
        End Select

        ' Back darts 4 hide items 3, 2 and 4 and clear any of those selections, for every upper
        ' style.
        Select Case udtStyle.BDarts
            Case 4
                '' REMOVE INCOMPATIBLE BACK CLOSURES BASED ON BACK DARTS SELECTION
                SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                Select Case udtStyle.BClosure
                    Case 2, 3, 4
                        udtStyle.BClosure = 0
                        udtStyleText.BClosure = "No Closure"
                End Select
        End Select

        ' Any back neckline other than Jewel (1) hides items 4 and 2. BClosure is not changed
        ' here, and the check below clears 2 and 4.
        If udtStyle.BNeckline <> 1 Then
            SetGalleryItemVisible(GalleryGrp, 4, bVisible) '' Back Zipper
            SetGalleryItemVisible(GalleryGrp, 2, bVisible)
        End If

        If udtStyle.BYoke Then
            ' A back yoke hides item 4. The check below clears a selected 4.
            SetGalleryItemVisible(GalleryGrp, 4, bVisible) '' Back Zipper
        End If

        ''emergency changes if things mysteriously get stuck in undefined status
        If udtStyle.BClosure = 2 Or udtStyle.BClosure = 4 Then
            ' This runs after every style and dart rule, so BClosure never leaves this routine as
            ' 2 or 4, and items 2 and 4 can never be the checked item. A BClosure of 3 is cleared
            ' only by the corset and back-dart rules above.
            udtStyle.BClosure = 0
            udtStyleText.BClosure = "No Closure"
        End If

        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BClosure)
        ' The index is looked up after every clear, so the checked item matches the final
        ' BClosure, which is never 2 or 4.
        GalleryGrp.Items(iIndex).Checked = True

    End Sub

#End Region

    ''' <summary>
    ''' This sets lining defaults on every call. The count is turned off, and the lining is set to 1
    ''' with the text Facings Only, so an earlier lining choice does not survive a call. Only the
    ''' count is conditional. It is turned on for the listed upper styles with hem shape 1 or 6 and
    ''' a front other than Vee Front (29).
    ''' </summary>
    Friend Sub VELROVEXSetLiningsCount()
#Region " Purpose of this Method "
        '' Purpose: When called, this method sets INITIAL default values for
        '' the groups linings options:
        '' Liningstype
#End Region

        udtCount.Linings = False
        udtStyle.Lining = 1 ' facing only
        udtStyleText.Lining = "Facings Only"
        ' This matches on the style display text. A style not in this list always leaves with the
        ' linings count off.
        Select Case udtStyleText.UStyle
            Case "Classic", "Box", "Panel", "Cropped", "Peplum", "Swing", "Yoked Swing", "Cape", "Capelet", "Dolman", "Kimono", "Trench Coat"
                ' Hem shapes other than 1 and 6 leave the linings count off for every style.
                Select Case udtStyle.HemShape
                    Case 1, 6 '' Straight or Fold over Ruffle
                        Select Case udtStyle.FNeckline
                            Case 29
                                '' Do Nothing as Vee Front takes no lining choices
                            Case Else
                                udtCount.Linings = True
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Unlike the visibility routines, this computes both states. Leaving lapel style 3 enables
    ''' items 1 and 2 of galleryOptions3 again.
    ''' </summary>
    Friend Sub VELROVEXSetCollarNotchShapeEnabled()
#Region " Purpose of this Method "
        '' Purpose: This routine is used to set the Shawl style for the SHAWL LAPEL
        '' trim shape control as the SHAWL LAPEL only accepts a straight shape with
        '' NO Points.
#End Region

        ''collar notch shape check and enable options
        ''It's enabled unless triggering item exists
        Dim bShape As Boolean = False
        ' The False start value is always overwritten. Lapel style 3 disables the two items, and
        ' every other value enables them.
        Select Case udtStyle.LapelStyle
            Case 3 ''     = shawl
                bShape = False
            Case Else
                bShape = True
        End Select
        ' This reads galleryOptions3, not galleryStyle, so it does not depend on which set
        ' galleryStyle currently shows.
        GalleryGrp = CType(galleryOptions3.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)
        SetGalleryItemEnabled(GalleryGrp, 1, bShape)   '' Pointed
        SetGalleryItemEnabled(GalleryGrp, 2, bShape)    '' Rounded
    End Sub

    ''' <summary>
    ''' Items 1 to 3 of galleryOptions2 are enabled only when ShawlType is 3 and disabled for every
    ''' other value. Moving away from 3 turns them off again.
    ''' </summary>
    Friend Sub VELROVEXSetShawlCollarNotchesEnabled()
#Region " Purpose of this Method "
        '' Purpose: This routine is used to set the Shawl style for the Pointed shawl style,
        '' when the straight shawl style is selected at the beginning of this control set.
#End Region
        ''shawl collar notch shape check and enable pointed styles only
        Dim bEnabled As Boolean = False
        If udtStyle.ShawlType = 3 Then
            bEnabled = True
        End If
        GalleryGrp = CType(galleryOptions2.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)
        SetGalleryItemEnabled(GalleryGrp, 1, bEnabled)   '' Pointed
        SetGalleryItemEnabled(GalleryGrp, 2, bEnabled)    '' Rounded
        SetGalleryItemEnabled(GalleryGrp, 3, bEnabled)    '' Cut - Notched
    End Sub

#Region "Generate Collar Styles Visible"


    ''' <summary>
    ''' This hides collar style items by front neckline, garment type, upper style, upper closure
    ''' and front yoke. Every block passes the same bVisible, so an item named by any block gets
    ''' that state. It changes the collar style only for fronts 1, 30, 33 and 12. Unlike the
    ''' neckline and closure routines, it marks no checked item.
    ''' </summary>
    Friend Sub VELROVEXSetCollarStylesVisible()
#Region " Purpose of this Method "
        '' Purpose: This routine is used to set the Count for Various Collar style options
        '' for the Collars Style Group with various Neck Line, Collar shape and Collar
        '' Style options selected in this control set. Various collar styles by neckline chosen
        '' can't support any other collar style without a defn of what it is on front or hemlength.
#End Region

        Try
            ' This reads galleryStyle group 0 like the neckline and closure routines. The numbers
            ' passed here are collar style codes, as in the CollarStyle values set in this
            ' routine.
            GalleryGrp = CType(galleryStyle.Gallery, DevExpress.XtraBars.Ribbon.Gallery.BaseGallery).Groups.Item(0)


            Select Case udtStyle.FNeckline
                ' These fronts only turn off the collar-style count. No items are hidden for them
                ' in this block, so the later blocks alone decide what is hidden.
                Case 5, 7, 8, 13, 14, 26, 27, 29
                    udtCount.CollarStyle = False
                Case 33
                    ' A cowl front (33) forces the cowl back neckline (17), the same pairing
                    ' VELROVEXSetDesignerFrontNeckStyles makes. It also sets collar style 38 with the
                    ' text Binding. Code 38 is not among the items hidden in this case.
                    udtStyle.BNeckline = 17 ' cowl go with cowl
                    udtStyle.CollarStyle = 38
                    udtStyleText.CollarStyle = "Binding"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)  '' point
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)  '' round
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)  '' no shawl
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                ' V-Neck and V-U-Neck (24, 25) hide almost every collar item. The collar style
                ' itself is not changed here.
                Case 24, 25 ''"V" Special Reset"
                    'Force back to ordinary collar styles     
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)  '' point
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)  '' round
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)  '' no shawl
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)  '' no roll
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)  '' roll
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)  '' notched
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)  '' not cut
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  '' cut
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)  '' single
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)  '' single
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)  '' double
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  '' double
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)  '' double
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)  '' dart
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)  '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' Band
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)  '' Insert
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)  ''bw bar
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)  ''ve bar
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)  ''VEE bar
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)  ''derby
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)  '' lo pt
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)  '' hi pt
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  ''npt pin
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)  ''1 stone
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)  ''3 stone
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)  ''band
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)  ''bra band
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  ''flap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  ''flap
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)  ''clasp jk
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)  ''button
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)  ''snap
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)  ''hook closure
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)  ''quarter sleeve
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)  ''crystal
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  ''band collar
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  ''collar half sleeve
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  ''sleeve notches
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)  ''sleeve half sleeve
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  ''sleeve plain sleeve
                ' Jewel and Diagonal (1, 30) hide flap, clasp, closure and sleeve-type items.
                ' Classic Vest also hides 9, 11 and 32.
                Case 1, 30 ''Jewel and Diagonal
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  '' flap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  '' flap
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)  ''clasp jk
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)  ''crystal
                    Select Case udtStyleText.UStyle
                        Case "Classic Vest"
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)  ''single
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ''single
                            SetGalleryItemVisible(GalleryGrp, 32, bVisible)  ''npt pin
                    End Select
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)  ''button
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)  ''snap
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)  ''hook closure
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)  ''quarter sleeve
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  ''band
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  ''collar half sleeve
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  ''sleeve notches
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)  ''sleeve half sleeve
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)   ''sleeve plain sleeve
                    ' A selected collar in 18 to 22, 25 to 28, 33, 34 or 40 is moved to No Collar
                    ' (0). Other collar codes are kept even where this case hid them.
                    Select Case udtStyle.CollarStyle
                        Case 18 To 22, 25 To 28, 33, 34, 40
                            udtStyle.CollarStyle = 0
                            udtStyleText.CollarStyle = "No Collar"
                    End Select

                Case 28 ''Vee
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)  ''dart
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)  ''roll
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)  ''Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' Band
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)  ''Band
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)  ''single
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)  ''single
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ''double
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)  ''double
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)  ''new preet
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)  ''tar pat
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)  ''ve bar
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)  ''ve bar
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)  ''ve bar
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)  ''button
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)  ''snap
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)  ''hook closure
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)  ''quarter sleeve
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)  ''crystal
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  ''band collar
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  ''collar half sleeve
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  ''pen flap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  ''eli flap
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)  ''jk clasp
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  ''snip
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)  ''sleeve half sleeve
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  ''sleeve plain sleeve
                Case 3, 16 '' V, See thru

                    ' The cowl collar (33) stays only when the upper closure is 3. Every other
                    ' closure hides it for fronts 3 and 16.
                    If udtStyle.UClosure <> 3 Then
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' Cowl
                    End If

                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)  '' high point
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)  '' low point
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)  '' stone
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) '' Roll
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) '' No Shawl
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) '' Cut
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) '' Single Peaked
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) '' Single Notched
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) '' Double Peaked
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Single Notched
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) '' Dart
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) '' Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) '' Band
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) '' Insert
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' B&W Bars
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' Vent Bar
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) '' Vee Bar
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible) '' Crystal
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  '' Band
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)  '' classic jk
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  '' plain
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)   '' none
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  ''npt pin
                    ' Item 31 is hidden only for upper closures 1 to 3, 7, 8 and 13.
                    Select Case udtStyle.UClosure
                        Case 1 To 3, 7, 8, 13
                            SetGalleryItemVisible(GalleryGrp, 31, bVisible) '' notched
                    End Select
                Case 2 '' round  
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)  ' Band
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) ' pen flap
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)     '' high point
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)     '' low point
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  '' NPT PIN
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  '' plain
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' one stn
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible) '' 3 stn
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  ''collar half sleeve
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' jk clasp
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  ''notched
                Case 4 '' Binding
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) ' pen flap
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)     '' high point
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)     '' low point
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  '' NPT PIN
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' one stn   
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible) '' 3 stn
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) '' notch
                Case 6  ''3 crosses
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) ' pen flap
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' jk clasp
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) '' NPT PIN
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)  '' plain
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) '' notched
                Case 9, 10, 18  '' Double, Single, Swirl Point
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  '' Sailor - Mock
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)  '' Sailor - Mock
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)  '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                Case 11  '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)  '' No Collar
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)  ''Round
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  ''Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ''Sailor
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' band
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)  ''Draw String
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See thru
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  'half sleeve
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)   '' eliptical folded
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)   '' high point
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)   '' npt pin
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)   '' half sleeve 
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)   '' plain sleeve
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)   '' dart
                    ' For a Sailor front, item 28 is hidden only under the Raglan style.
                    If udtStyleText.UStyle = "Raglan" Then SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                Case 12 ''Halter
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible)  '' No Collar
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)  ''Round
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) ''Mock
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)  ''Stay Sweet
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ''Sailor
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)  ''Sailor - Mock
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)  '' band
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)  ''Draw String
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) '' See thru
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) '' cowl
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)  'halfsleeve
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)   '' high point
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)   '' npt pin
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)   '' half sleeve 
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)   '' plain sleeve
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)   '' notched
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)   '' dart
                    ' A Halter front always ends with collar style 27 here, matching the value
                    ' VELROVEXSetNeckComponentCounts and VELROVEXSetDesignerFrontNeckStyles give it.
                    udtStyle.CollarStyle = 27    '' Shawl
            End Select

            ''If Garment type is 5, then suppress the collar style options numbered:
            ''11 - Sailor & 42 - Mock Sailor: 09 - Single Point
            If giGarmentType = 5 Then
                ' This applies to garment type 5 for every front neckline and upper style, after
                ' the neckline block has run.
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)      ' Sailor
                SetGalleryItemVisible(GalleryGrp, 42, bVisible)   '   Mock Sailor
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)      ' Single Point
            End If

            ''remove other incompatible things quickly here
            Select Case udtStyleText.UStyle
                ' This matches on style text. These cases hide most collar items whatever the
                ' front neckline was.
                Case "Bustier", "Strapless"
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) ' Halter
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) ' pen flap
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' elip
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' ell
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' jk
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)  ''loops
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)  ''one stone
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)  ''three stones
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)  ''high point
                Case "Criss Cross"
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) ' pen flap
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) '' elip
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) '' ell
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) '' jk
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)  ''loops
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  ''NPT
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible) '' pen flap
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)  ''high point on stand
                Case "Wrap Dress"
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)   '' flap
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)  '' Sailor
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)  '' eliptcl
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)  '' elip
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)  '' elip
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  '' cut
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)  '' band
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)  '' loops
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  '' pin
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible) ''high point
            End Select

            ''Collar options removed by the upper closure
            Select Case udtStyle.UClosure
                ' Each upper closure case hides its own set of collar items, and item 23 is hidden
                ' in all of them. Closures not listed, such as 0, 5 and 11 to 14, hide nothing in
                ' this block.
                Case 12  ''Diagonal
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)  ''single
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)  ''single
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ''double
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  ''npt pin
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)  ''crystal
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  ''notch
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)  ''shawl
                Case 7, 8
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)   ''band
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)   '' loop
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)   ''eliptical band
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible)  ''loops
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)  ''single
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)  ''single
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ''double
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)  ''double
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)  ''nos pins
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)  '' cowl
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) ''insert
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  ''notch
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)  ''shawl
                Case 2
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)  ''single
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)  ''single
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)  ''double
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)  ''double
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)  ''band
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)  '' loop
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                Case 1, 3
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)  ''loops
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)  ''notch
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)  ''shawl
            End Select

            ''special case lapels
            If giGarmentType = 5 Or ((udtStyle.UClosure <> 0 And udtStyle.UClosure <> 5)) Then
                ' Garment type 5, or any upper closure other than 0 and 5, hides items 9, 11, 42,
                ' 23 and 20. Example: UClosure 1 hides them on any garment type, while UClosure 0
                ' hides them only on garment type 5.
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)    '' double
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)    '' double
                SetGalleryItemVisible(GalleryGrp, 42, bVisible)    '' double
                SetGalleryItemVisible(GalleryGrp, 23, bVisible)   '' shawl
                SetGalleryItemVisible(GalleryGrp, 20, bVisible)   '' loop
            End If

            ' A front yoke hides items 11, 42 and 23, whatever the other blocks did.
            If udtStyle.FYoke Then
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                SetGalleryItemVisible(GalleryGrp, 23, bVisible)
            End If


        Catch except As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, except)
        End Try

    End Sub

#End Region

End Module
