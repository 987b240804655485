Imports DevExpress.XtraBars.Ribbon

Module modVELSANIASetNecklinesVisible

    ''' <summary>
    ''' Holds the result of GetGalleryItemIndex, written just before each use. It carries nothing
    ''' between calls.
    ''' </summary>
    Private iIndex As Integer = 0
    ''' <summary>
    ''' Every procedure in the module shares this field. Each gallery procedure points it at its own
    ''' group before the first use, so the initial instance is never used and one procedure's group
    ''' never carries into the next.
    ''' </summary>
    Private GalleryGrp As New GalleryItemGroup
    ''' <summary>
    ''' Nothing in this module assigns this field, so it stays False and every SetGalleryItemVisible
    ''' call here passes False. Each list below is therefore a set of items switched off. No call in
    ''' this module passes True to bring an item back.
    ''' </summary>
    Private bVisible As Boolean = False

    ''' <summary>
    ''' Sets the udtCount option flags from the front neckline, back closure and back neckline. The
    ''' four collar sub-option flags start False on every call, and only necklines 11 and 12 turn
    ''' any of them back on. Each branch assigns only some flags. UClosure, BClosure, BNeck and
    ''' SleeveStyle keep their previous value wherever a branch leaves them out. For example,
    ''' neckline 33 sets BNeck only, so UClosure keeps whatever the last call left.
    ''' </summary>
    Friend Sub VELSANIASetNeckComponentCounts()

        'Set Figure GarmentType and Front/Back Neckline Styles
        'for current Style

        'set all counts on neckline to false
        udtCount.CollarStyleline = False
        udtCount.CollarRollType = False
        udtCount.CollarShawlType = False
        udtCount.CollarLapelStyle = False
        'set below necklines no collar
        Select Case udtStyle.FNeckline
            ' Necklines 22 and 23 switch the sleeve style option off. Apart from this, SleeveStyle
            ' is assigned only in Case Else.
            Case 22, 23 ' Shirt/Blouse
                udtCount.UClosure = True
                udtCount.BClosure = True
                udtCount.BNeck = False
                udtCount.CollarStyle = False
                udtCount.SleeveStyle = False
            Case 33 ' Bandeau
                udtCount.BNeck = False
            Case 17 ' Body
                udtCount.CollarStyle = False
                udtCount.BNeck = False
            Case 5, 7, 26, 15, 27 ' Boat,Sweat, Halter
                udtCount.UClosure = True
                udtCount.BNeck = False
                udtCount.CollarStyle = False
            Case 11 ' Sweet Heart
                udtCount.BNeck = False
                udtCount.BClosure = False
                ' This reads the collar already stored in udtStyle, so the roll type and lapel
                ' flags depend on collar 26 being stored before this runs.
                ' VELSANIASetDesignerFrontNeckStyles stores 26 for neckline 11.
                If udtStyle.CollarStyle = 26 Then 'notched
                    udtCount.CollarRollType = True ' RollLine Type  
                    udtCount.CollarLapelStyle = True 'Lapel Style
                End If
            Case 12 'Shawl
                udtCount.BNeck = False
                udtCount.BClosure = False
                udtCount.CollarStyle = False
                ' This writes the style, not only a count: neckline 12 forces collar 27.
                ' VELSANIASetDesignerFrontNeckStyles and VELSANIASetCollarStylesVisible do the same, so the
                ' three must change together.
                udtStyle.CollarStyle = 27 'Shawl
                udtCount.CollarRollType = True ' RollLine Type
                udtCount.CollarShawlType = True ' Shawl Type

            ' Necklines 8 and 20 turn the front closure option off. VELSANIASetDesignerFrontNeckStyles
            ' gives them no front closure and a back zipper.
            Case 8, 20 ' One Shoulder Neckline,Camisole
                udtCount.UClosure = False
                udtCount.BNeck = False
                udtCount.CollarStyle = False
            Case 30 'Diagonal Neckline
                udtCount.UClosure = False
                udtCount.BClosure = False
            ' VELSANIASetDesignerFrontNeckStyles assigns fixed front closures to necklines 13, 14 and
            ' 29, so both closure options are off here.
            Case 13, 14, 29 ' Band, Surplice, V/Neck
                udtCount.UClosure = False
                udtCount.BClosure = False
                udtCount.BNeck = False
                udtCount.CollarStyle = False
            ' Turtle and cowl keep the front closure option but drop the back closure. This
            ' matches VELSANIASetDesignerFrontNeckStyles clearing the back closure for 34 and 35.
            Case 34, 35 ' Turtle, Cowl
                udtCount.UClosure = True
                udtCount.BClosure = False
                udtCount.BNeck = False
                udtCount.CollarStyle = False
            Case 19 ' Portrait
                udtCount.CollarStyle = False
            Case Else
                ' Only necklines without a fixed branch above reach VELSANIAGetOptionCount. The fixed
                ' branches never call it for these four flags.
                udtCount.UClosure = VELSANIAGetOptionCount("UClosure")
                udtCount.BClosure = VELSANIAGetOptionCount("BClosure")
                udtCount.BNeck = VELSANIAGetOptionCount("BNeck")
                udtCount.SleeveStyle = VELSANIAGetOptionCount("SleeveStyle")

        End Select
        'set below back neck styles no collar
        Select Case udtStyle.BClosure
            ' This Select runs after the neckline Select and assigns udtCount.CollarStyle on every
            ' path, so its result replaces any CollarStyle flag set above. Back closures 2 and 4,
            ' or back necklines 2, 3, 5 and 6, give False; anything else takes the
            ' VELSANIAGetOptionCount value. For example, front 22 with back closure 0 and back neckline
            ' 1 ends with the VELSANIAGetOptionCount value, not the False set for 22.
            Case 2, 4 'back zipper
                udtCount.CollarStyle = False
            Case Else
                Select Case udtStyle.BNeckline
                    Case 2, 3, 5, 6
                        udtCount.CollarStyle = False
                    Case Else
                        udtCount.CollarStyle = VELSANIAGetOptionCount("CollarStyle")

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Applies the fixed consequences of the current front neckline to the back neckline, closures,
    ''' collar and front darts. The pairing checks run only while gbLoadStyle is False. Everything
    ''' after them runs on every call, including the collar reset to 0.
    ''' </summary>
    Friend Sub VELSANIASetDesignerFrontNeckStyles()
        'set default front neck style and text for current style
        'to original pattern neck style and text
        If gbLoadStyle = False Then
            ' Front neckline 33 and back neckline 17 belong together. Front 33 forces back 17
            ' here, and the next check sends a leftover back 17 to Jewel when the front is not 33.
            ' The checks for front 22 and back 16 below follow the same pairing.
            If udtStyle.FNeckline = 33 Then 'bandeau
                udtStyle.BNeckline = 17
            End If
            If gbLoadStyle = False Then
                If udtStyle.BNeckline = 17 Then
                    If udtStyle.FNeckline <> 33 Then
                        udtStyle.BNeckline = 1
                        udtStyleText.BNeckline = "Jewel"
                    End If
                End If
            End If
            ' Front 22 and back 16 are paired the same way as 33 and 17 above.
            If gbLoadStyle = False Then
                If udtStyle.FNeckline = 22 Then 'shirt/blouse
                    udtStyle.BNeckline = 16
                End If
            End If
            If gbLoadStyle = False Then
                If udtStyle.BNeckline = 16 Then
                    If udtStyle.FNeckline <> 22 Then
                        udtStyle.BNeckline = 1
                        udtStyleText.BNeckline = "Jewel"
                    End If
                End If
            End If

        End If
        'set back necklines to jewel if not Sleeveless,Wrap Dress,tank or camisole
        'if back neck styles are set to v neck or boat neck
        Select Case udtStyle.BNeckline
            ' Back necklines 4, 10, 11 and 13 fall back to Jewel here, before the neckline Select.
            ' Because of that order, the branches below that set 4, 10, 11 or 13 for fronts 17, 4,
            ' 15, 7 and 23 are not undone. For example, front 15 ends with back 11, while front 1
            ' with back 11 ends with back 1.
            Case 4, 10, 11, 13
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
        End Select
        ' set collar style remaining necklines to NO Collar
        'as collar can only be used with multiples of 8 necklines
        udtStyle.CollarStyle = 0
        ' Every call starts the collar from No Collar. Only necklines 11 and 12 in the Select
        ' below store a collar again.
        udtStyleText.CollarStyle = "No Collar"

        Select Case udtStyle.FNeckline
            Case 33 'bandeau
                udtStyle.BNeckline = 17
            Case 29 'V Neck
                ' Vee Front (11) is assigned for neckline 29 and is checked against it in the
                ' closure Select at the end. The same pairing holds for closure 12 with neckline
                ' 30, and for 13 and 14 with necklines of the same number.
                udtStyle.UClosure = 11
                udtStyle.LClosure = 11
                udtStyleText.UClosure = "Vee Front"
                udtStyleText.LClosure = "Vee Front"
            Case 30 'Diagonal
                udtStyle.UClosure = 12
                udtStyle.LClosure = 12
                udtStyleText.UClosure = "Diagonal"
                udtStyleText.LClosure = "Diagonal"
            Case 17 'body
                udtStyle.BNeckline = 4
            Case 4 'camisole
                udtStyle.BNeckline = 4
            Case 15 'one shoulder
                udtStyle.BNeckline = 11
            Case 7 'empire
                udtStyle.BNeckline = 10
            Case 11 'sweatheart
                If udtStyle.CollarStyle <> 28 Then
                    udtStyle.CollarStyle = 26 'notched
                    udtStyleText.CollarStyle = "Notched"
                End If
                ' For this neckline, front closures 0, 7 and 8 become Single Breasted and any
                ' other closure stays as chosen. Neckline 12 repeats the same rule, and both clear
                ' the back closure.
                Select Case udtStyle.UClosure
                    Case 0, 7, 8
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                End Select
                udtStyle.BClosure = 0 'no closure
                udtStyleText.BClosure = "No Closure"
            Case 12 'shawl
                udtStyle.CollarStyle = 27 'shawl
                udtStyleText.CollarStyle = "Shawl"
                Select Case udtStyle.UClosure
                    Case 0, 7, 8
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                End Select
                udtStyle.BClosure = 0 'no closure
                udtStyleText.BClosure = "No Closure"
            Case 13 'surplice
                udtStyle.UClosure = 13
                udtStyleText.UClosure = "Surplice"
                udtStyle.LClosure = 13
                udtStyleText.LClosure = "Surplice"
                udtStyle.BClosure = 0 'no closure
                udtStyleText.BClosure = "No Closure"
            Case 14 'band
                udtStyle.UClosure = 14
                udtStyleText.UClosure = "Band"
                udtStyle.LClosure = 14
                udtStyleText.LClosure = "Band"
                udtStyle.BClosure = 0 'no closure
                udtStyleText.BClosure = "No Closure"

            Case 34, 35 'cowl
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case 22 'shirt/blouse
                udtStyle.BNeckline = 16
            Case 23 'shirt/blouse
                udtStyle.BNeckline = 13
            ' This is the only branch that stores back closure 1. VELSANIASetBackClosuresVisible clears
            ' back closures 2 and 4 but leaves 1 as it is.
            Case 8, 20  'camisole,one shoulder
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"
            ' Necklines 24 and 25 are the only ones here that change the front darts.
            Case 24, 25
                udtStyle.FDarts = 6
                udtStyleText.FDarts = "Neckline"
        End Select
        ' if un option is no Closure is disabled
        ' it reverts to Zipper
        Select Case udtStyle.UClosure
            ' A front closure tied to a neckline is kept only while that neckline stays: 14 with
            ' 14, 13 with 13, 11 with 29, and 12 with 30. Otherwise garment type 3 moves to no
            ' front closure, a back zipper and lower closure 4, and every other garment type moves
            ' to Single Breasted front and lower with no back closure. This runs after the
            ' neckline Select, so a closure that Select just assigned survives. For example,
            ' UClosure 11 with neckline 1 and garment type 3 ends as UClosure 0, BClosure 1,
            ' LClosure 4.
            Case 14 ' Band
                If udtStyle.FNeckline <> 14 Then
                    Select Case giGarmentType
                        Case 3 ' Sleeveless
                            'Reset to Zipper
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 1 ' Back Zipper
                            udtStyleText.BClosure = "Back Zipper"
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else
                            'Reset to Zipper
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            udtStyle.BClosure = 0 ' No Closure
                            udtStyleText.BClosure = "No Closure"
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Single Breasted"
                    End Select
                End If
            Case 13 ' Surplice
                If udtStyle.FNeckline <> 13 Then
                    Select Case giGarmentType
                        Case 3 ' Sleeveless
                            'Reset to Zipper
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 1 ' Back Zipper
                            udtStyleText.BClosure = "Back Zipper"
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else
                            'Reset to Zipper
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            udtStyle.BClosure = 0 ' No Closure
                            udtStyleText.BClosure = "No Closure"
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Single Breasted"
                    End Select
                End If
            Case 11 ' Vee Front
                If udtStyle.FNeckline <> 29 Then
                    Select Case giGarmentType
                        Case 3 ' Sleeveless
                            'Reset to Zipper
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 1 ' Back Zipper
                            udtStyleText.BClosure = "Back Zipper"
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else
                            'Reset to Zipper
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            udtStyle.BClosure = 0 ' No Closure
                            udtStyleText.BClosure = "No Closure"
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Single Breasted"
                    End Select
                End If
            Case 12 ' Diagonal
                If udtStyle.FNeckline <> 30 Then
                    Select Case giGarmentType
                        Case 3 ' Sleeveless
                            'Reset to Zipper
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 1 ' Back Zipper
                            udtStyleText.BClosure = "Back Zipper"
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else
                            'Reset to Zipper
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            udtStyle.BClosure = 0 ' No Closure
                            udtStyleText.BClosure = "No Closure"
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Single Breasted"
                    End Select
                End If
        End Select

    End Sub

    Friend Sub VELSANIASetToddlerFrontNecklinesVisible()
        ' Set Style Visible for Step 2 gallery Items
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        ' For toddlers only Leotard hides anything, namely item 11. Every other style leaves the
        ' gallery as it is.
        Try

            ' set Toddler Style necklines visible


            Select Case udtStyleText.UStyle
                Case "Leotard"
                    ' bands only
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Raglan

            End Select

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Hides front neckline items that do not fit the current style, yoke, closure and length, and
    ''' switches the BNeck and UClosure count flags off where needed. It then resets the front
    ''' neckline to Jewel and checks that item. Items are only ever hidden here, so the passes add
    ''' up: an item hidden by the style block stays hidden even if the yoke block does not list it.
    ''' </summary>
    Friend Sub VELSANIASetFrontNecklinesVisible()
        ' Set Style Visible for Step 2 gallery Items
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            ' set adult Style necklines visible
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Sweatshirt", "Tank"
                    ' For these styles only front darts 8 hide anything. Any other dart setting
                    ' leaves their necklines as they are.
                    Select Case udtStyle.FDarts
                        Case 8
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'v-neck
                            SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'body
                            SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                            SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'portrait
                    End Select

                Case "Side Placket"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' bands shawls, one shoulder
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) ' v front

                Case "Weskit"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) ' bands shawls, one shoulder
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) ' v front
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band

                Case "Ribbing Inset"
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Raglan
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Dolman
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    ' This reads the neckline still stored from before this call, because the
                    ' reset to Jewel comes later in the procedure.
                    Select Case udtStyle.FNeckline

                        Case 8, 13, 14, 29 ' One shoulder, surplice, band, v-neck,
                            ResetFrontNecklineOption()
                    End Select

                Case "Box", "Peplum", "Crop Top", "Cropped", "Tail Coat"
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder

                Case "Tie Front"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)

                Case "Oversized Shirt", "Oversized", "Casual Shirt", "Casual", "Caftan"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'v-neck
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder

                Case "Classic Vest"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'v-neck
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Diagonal
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Halter


                Case "Pinafore Vest", "Formal Vest"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'v-neck
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Diagonal
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Halter
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Turtle
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'Cowl

                Case "Cape", "Poncho"
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'v-neck
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder

                Case "Capelet"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'Square
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'Bandeau
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Round6
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'v-neck
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'body
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Turtle
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Bateau
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Square3

                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Square5
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'portrait
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Raglan
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Dolman
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Halter
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Diagonal
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'Turtle
                Case "Halter"
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Raglan
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Dolman
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'Turtle
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Turtle
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                Case "Dolman", "Kimono", "Jumper"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                Case "Deco", "Puzzle"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'Square
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Strapless
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Round6
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Bateau6
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'v-neck6
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'body
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Dolman
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) ' Portrait
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Diagonal
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Halter
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Turtle
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'Cowl

                Case "Raglan"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'Square
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'v-neck
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'body
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Dolman
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) ' Portrait
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Diagonal
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Halter
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Turtle
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'Cowl
                Case "Leotard", "Bodysuit"
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Raglan
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Dolman
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Diagonal

                Case "Skirted Leotard"
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'Square
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Raglan
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Dolman
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'V neck
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Diagonal

                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'portrait
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Bateau
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Square3
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Square5
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Halter
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Turtle
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'Cowl
            End Select
            ' Make Yoke Necklines invisible
            If udtStyle.FYoke Then
                ' Yoke seam 1 hides the longer list. Seams 3 and 5 do not hide items 28, 3, 5, 6
                ' and 17. Other seam values hide nothing here.
                Select Case udtStyle.YokeSeam
                    Case 1 ' Square Yoke Seam
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'Square
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Sweetheart
                        SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'Strapless
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Round6
                        SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'v-neck6
                        SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'Bateau6
                        SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'body
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Turtle
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Bateau
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Square3
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Square5
                        SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'portrait
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Raglan
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Dolman
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Halter
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'V neck
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'V neck
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Diagonal
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'Turtle

                    Case 3, 5 ' Scoop Yoke Seam, Curved Yoke Seam
                        SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Sweetheart
                        SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Round6
                        SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Turtle
                        SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'one shoulder
                        SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Bateau
                        SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Square3
                        SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Square5
                        SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'portrait
                        SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Raglan
                        SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Dolman
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                        SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Halter
                        SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'V neck
                        SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'V neck
                        SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Diagonal
                        SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'Turtle
                End Select
            End If

            ' BNeck is only ever set False here, never True. A True from VELSANIASetNeckComponentCounts
            ' therefore survives unless the neckline is one of these or the back has a yoke.
            Select Case udtStyle.FNeckline
                Case 4, 8, 17, 33, 34, 35
                    udtCount.BNeck = False
            End Select
            If udtStyle.BYoke Then
                udtCount.BNeck = False
            End If
            ' These are the necklines for which VELSANIASetDesignerFrontNeckStyles assigns front
            ' closures. Here the front closure option is switched off, again one way only.
            Select Case udtStyle.FNeckline
                Case 11, 12, 13, 14, 29, 30
                    udtCount.UClosure = False
            End Select

            If udtStyle.UClosure = 8 Then
                'hook and bar
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Raglan neck line
            End If

            ' With length 3, a surplice or band neckline hides its own item. Any other length or
            ' neckline hides nothing here.
            If udtStyle.ULength = 3 Then
                Select Case udtStyle.FNeckline
                    Case 13, 14
                        'short and bands dont allow buttons
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Surplice
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                End Select
            End If

            ' and add into rest of style

            udtStyle.FNeckline = 1 'Jewel
            udtStyleText.FNeckline = "Jewel"
            ' FNeckline was set to 1 just above, so the Jewel item is always the one checked.
            ' Every FNeckline test earlier in this procedure ran before that reset and saw the
            ' incoming neckline. Moving the reset higher would make all of them see 1.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FNeckline)
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch ex As Exception
            ' Any exception goes to GeneralError with this procedure's name instead of being
            ' raised. Calls made before the failure are not undone here.
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides back neckline items 14 and 7 for the listed shirt styles, then checks the item for the
    ''' stored back neckline. Both case groups hide the same pair, and every other style hides
    ''' nothing.
    ''' </summary>
    Friend Sub VELSANIASetBackNecklinesVisible()

        '** All necklines visible for all styles and all closures **

        ' Reset Style Visible Boolean to false for all gallery Items
        ' (in toddler, children, misses and plus dresses Steps)

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try

            ' set Style's necklines visible
            '*********************************************************************************
            ' NOTE THAT THE SEQUENCE OF SELECT CASES IS VERY IMPORTANT
            ' ONLY IN THIS SECTION OF MODULE ON PURPOSE
            ' The base(=Master) Baseblocks(=necklines)are defined below Select Case by quantity
            ' The Max Quantity wins (ie if Taffeta needs all and Flannel doesn't allow
            ' Facings only Variants then the Select Case must be programmed so Flannel is not
            ' in that variants case group.
            '*********************************************************************************
            'select case variants
            Select Case udtStyleText.UStyle
                Case "Tie Front", "Casual Shirt", "Casual", "Caftan"
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Raglan
                Case "Classic Vest", "Oversized Shirt"
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'band
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Raglan
                Case Else
            End Select
            ' BNeckline is not changed in this procedure, so the checked item follows whatever
            ' value was stored last.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BNeckline)
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides front closure items by style, then by front neckline, front yoke and garment type, and
    ''' checks the stored front closure. Each pass only hides, so the result is the union of all the
    ''' lists.
    ''' </summary>
    Friend Sub VELSANIASetFrontClosuresVisible()
        ' Reset Closures Visible boolean to false for all Step 2 gallery Items
        ' all styles all necklines all front closures
        GalleryGrp = galleryStyle.Gallery.Groups(0)

        Try


            ' Then for specific Style

            Select Case udtStyleText.UStyle
                Case "Tie Front"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'T Separating
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Lapped
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'Raglan 

                Case "Shrug"
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'T Separating
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Lapped
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Hook and bar
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Bottom Opening style

                Case "Cloak"
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'Raglan 

                Case "Classic Vest", "Pinafore Vest", "Formal Vest", "Pinafore"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Lapped
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Hook and bar
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'Raglan Zipper

                Case "Sundress"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties

                Case "Peplum", "Tail Coat"
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Lapped
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'Raglan Zipper

                Case "Overalls", "Tie Top", "Bib Top"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Hook and bar
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties

                Case "Jeans"
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Hook and bar
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'Raglan Zipper

                Case Else
            End Select

            ' and add into rest of style

            ' for Necklines
            Select Case udtStyle.FNeckline
                ' These necklines hide hook and bar and ties. Necklines 4, 6, 7, 8, 13, 14 and 15
                ' are listed with no body, so they hide nothing, the same as Case Else.
                Case 3, 5, 16, 17, 19, 26, 27, 28 ' Sweetheart, Strapless, Round 6 , Body, Portrait
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Hook and bar
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties
                Case 9, 10, 18 ' Bateau, Square3, Square5
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'Raglan Zipper
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Bottom Opening style
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Lapped
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Dart ended lapped Placket, 
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Hook and bar
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties
                Case 11, 12 ' Raglan ,Dolman
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'Raglan Zipper
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Lapped
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Hook and bar
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties
                Case 4, 6, 7, 8, 13, 14, 15
                Case 34 ' Turtle
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Dart ended lapped Placket, 
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Hook and bar
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties
                Case Else
            End Select
            ' For Yoke Style
            If udtStyle.FYoke Then
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Lapped
                SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'Ties
                SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'Raglan Zipper
            End If
            ' For Garment type and opening style
            If Not giGarmentType = 4 Then 'overalls
                SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Bottom Opening style
            End If
            If giGarmentType = 4 Then 'Overalls
                'KEEP LAPPED PLACKET AS AN OPTION FOR OVERALLS
                SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'Lapped
            End If

            ' The check uses the stored UClosure, which this procedure does not change.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.UClosure)
            GalleryGrp.Items.Item(iIndex).Checked = True

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides back closure items 2 and 4 by style, back neckline and back yoke, clears back closures
    ''' 2 and 4, then checks the stored back closure. This procedure has no Try, so an exception
    ''' here reaches the caller instead of GeneralError.
    ''' </summary>
    Friend Sub VELSANIASetBackClosuresVisible()
        '** All necklines visible for all styles and all closures **

        ' Reset Style Visible Boolean to false for all gallery Items
        ' (in toddler, children, misses and plus dresses Steps)

        GalleryGrp = galleryStyle.Gallery.Groups(0)

        ' set Style's necklines visible
        'select case variants
        Select Case udtStyleText.UStyle
            ' Sundress, Halter, Bib Top and Tie Top hide items 2 and 4 whatever the back neckline.
            Case "Sundress", "Halter", "Bib Top", "Tie Top"
                SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Sweetheart
                SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Strapless
        End Select
        ' Any back neckline other than 1 hides the same two items the style list hides.
        If udtStyle.BNeckline <> 1 Then ' jewel
            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Strapless
            SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'Sweetheart
        End If
        If udtStyle.BYoke Then
            SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'Strapless
        End If
        ' Back closures 2 and 4 are cleared to 0 when the checks above hid them, so a hidden one
        ' is never the checked back closure.
        If (udtStyle.BClosure = 2 Or udtStyle.BClosure = 4) And (udtStyle.BNeckline <> 1 Or _
                udtStyleText.UStyle = "Sundress" Or udtStyleText.UStyle = "Halter" Or _
                udtStyleText.UStyle = "Bib Top" Or udtStyleText.UStyle = "Tie Top") Or _
           (udtStyle.BClosure = 4 And udtStyle.BYoke) Then
            udtStyle.BClosure = 0 'no closure
            udtStyleText.BClosure = "No Closure"
        End If

        iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BClosure)
        GalleryGrp.Items.Item(iIndex).Checked = True

    End Sub

    ''' <summary>
    ''' Resets the lining to 1, with text Facings Only, on every call. Lining options are then
    ''' offered only for the eight listed styles when the hem shape is 1 or 6 and the front neckline
    ''' is not 29. For example, Box with hem shape 6 and neckline 1 sets Linings True, while
    ''' neckline 29 or hem shape 2 leaves it False. The stored lining is reset even when options are
    ''' offered.
    ''' </summary>
    Friend Sub VELSANIASetLiningsCount()

        'procedure sets the number of options for
        'the review style Lining Option
        ' set Lining to default unlined
        udtCount.Linings = False
        udtStyle.Lining = 1 ' No Lining
        udtStyleText.Lining = "Facings Only"

        Select Case udtStyleText.UStyle
            Case "Classic", "Box", "Cropped", "Peplum", "Cape", "Capelet", "Dolman", "Kimono"
                Select Case udtStyle.HemShape
                    Case 1, 6 ' flippable facing
                        If udtStyle.FNeckline <> 29 Then
                            udtCount.Linings = True
                        End If
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Items 1 and 2 of galleryOptions3 are enabled unless the lapel style is 3. Both items are set
    ''' on every call, so their state follows the current lapel style in both directions.
    ''' </summary>
    Friend Sub VELSANIASetCollarNotchShapeEnabled()
        Dim bEnable As Boolean = False

        If udtStyle.LapelStyle <> 3 Then
            bEnable = True
        End If
        ' hide tabs in collar rollline gallery group2
        ' First show all Enable tabs (that is the default)
        GalleryGrp = galleryOptions3.Gallery.Groups(0)
        SetGalleryItemEnabled(GalleryGrp, 1, bEnable)
        SetGalleryItemEnabled(GalleryGrp, 2, bEnable)


    End Sub

    ''' <summary>
    ''' Items 1 to 3 of galleryOptions2 are enabled only when the shawl type is 3. The calls run
    ''' either way, so a change away from 3 disables them again.
    ''' </summary>
    Friend Sub VELSANIASetShawlCollarNotchesEnabled()
        Dim Enable As Boolean = False

        If udtStyle.ShawlType = 3 Then
            Enable = True
        End If
        ' hide tabs in collar rollline gallery group2
        ' First show all Enable tabs (that is the default)
        GalleryGrp = galleryOptions2.Gallery.Groups(0)
        SetGalleryItemEnabled(GalleryGrp, 1, Enable)
        SetGalleryItemEnabled(GalleryGrp, 2, Enable)
        SetGalleryItemEnabled(GalleryGrp, 3, Enable)
    End Sub

    ''' <summary>
    ''' Hides collar items by front neckline, then by front closure, garment type and front yoke,
    ''' and each pass only hides. Necklines 33, 1 and 30 also rewrite stored values, and neckline 12
    ''' forces collar 27. No collar item is checked in this procedure.
    ''' </summary>
    Friend Sub VELSANIASetCollarStylesVisible()

        Try
            ' Reset visible to false all Step 2 gallery Items
            ' all styles all necklines all front closures
            GalleryGrp = galleryStyle.Gallery.Groups(0)

            ' Then for specific neckline style

            Select Case udtStyle.FNeckline
                ' These necklines hide no collar item. They only switch the collar count off.
                Case 5, 7, 8, 13, 14, 26, 27, 29 'any collar style
                    udtCount.CollarStyle = False
                Case 33 ' boden
                    ' This mirrors the bandeau pairing in VELSANIASetDesignerFrontNeckStyles: front 33
                    ' forces back 17. Change both together.
                    udtStyle.BNeckline = 17
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible)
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
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)

                Case 1, 30 ' jewel ,diagonal neckline
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'stand
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'shawl
                    ' Classic Vest hides four more items on top of the list shared by necklines 1
                    ' and 30.
                    Select Case udtStyleText.UStyle
                        Case "Classic Vest"
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'cutaway shawl
                            SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                            SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'classic
                            SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'Rounded
                        Case Else
                    End Select
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) ' mandarin
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'open neck

                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) 'fanned
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'portrait
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'square shawl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'relax squre

                    ' The stored collar is cleared to No Collar when it is one of these values.
                    ' Other collar values pass through unchanged.
                    Select Case udtStyle.CollarStyle
                        Case 18, 19, 20, 21, 22, 25, 26, 27, 28, 33, 34
                            udtStyle.CollarStyle = 0
                            udtStyleText.CollarStyle = "No Collar"
                    End Select

                Case 28 ' square and shawl neckline
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible) 'Flat
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible) 'relax square shawl
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'standing
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'rolled
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Knotted
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Cutaway Shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'Extended Tab
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Narrow Shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'Open Neck
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'Classic
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Flat Retro
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'Standing Retro
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) 'Portrait
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Classic
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'Jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'Open Neck
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) 'Fanned shawl
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) 'Classic shawl
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Stand
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'Shawl
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'portait
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'square Shawl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'relax square shawl

                Case 3, 16 ' sweetheart, round 6
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'straight
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) 'tab and buttons
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'wide "buttoned"
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'standing split
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'standing
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'rolled
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible) 'relax squre shawl
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'notched
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'cutaway shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'Test
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'square shawl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Camisole
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'rolled
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Knotted
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Flat Retro
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'Standing Retro
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) 'Portrait
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) 'Fanned shawl
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) 'Classic shawl
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Stand
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'Shawl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'relax square shawl
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'shirt
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'Rounded
                    ' Item 31 is hidden for necklines 3 and 16 only with these front closures.
                    Select Case udtStyle.UClosure
                        Case 1, 2, 3, 7, 8, 13 'any style
                            SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'Contemporary Seam
                    End Select

                Case 2 ' Sweetheart
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'topstitched
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'standing style 2
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'stant bar tack
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'standing bar tack
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'standing
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'flat
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'reverse Rolled
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'side fold
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Cutaway Shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'Extended Tab
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible) 'relax square
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Square Shawl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Narrow Shawl
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Camisole
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Roll Split
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'Rolled
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Knotted
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'Flat Retro
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) 'portrait
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Classic
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'Open Neck
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) 'Flat shawl
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) 'square tab buttoned
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Wide Buttoned
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'rounded
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'stubshawl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Notched
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'standing split
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible) 'Length Tie
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) 'classic shawl
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'stand
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'Contemporary

                Case 4 ' camisole
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'topstitched
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'standing style 2
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'stant bar tack
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'standing bar tack
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'standing
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'flat
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) 'straight
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'reverse Rolled
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'side fold
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Cutaway Shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'Extended Tab
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible) 'relax square
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Square Shawl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Narrow Shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'open neck
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Camisole
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Roll Split
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'Rolled
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Knotted
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'Flat Retro
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) 'portrait
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Classic
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'Open Neck
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) 'Flat shawl
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) 'Fanned shawl
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) 'classic shawl
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'stand
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Wide Buttoned
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'rounded
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'stubshawl
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'standing split
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible) 'Length Tie
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'Contemporary
                Case 17 ' Body
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible) 'Flat
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'topstitched
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'standing style 2
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'stant bar tack
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'standing bar tack
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'standing
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'flat
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) 'straight
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'reverse Rolled
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'side fold
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Cutaway Shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'Extended Tab
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible) 'relax square
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Square Shawl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Narrow Shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'open neck
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Camisole
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Roll Split
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'Rolled
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Knotted
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'Flat Retro
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) 'portrait
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Classic
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'Open Neck
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) 'Flat shawl
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) 'Fanned shawl
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) 'classic shawl
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'stand
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Wide Buttoned
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'rounded
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'stubshawl
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'standing split
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible) 'Length Tie
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'Contemporary
                Case 6 ' STraight
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'topstitched
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'standing style 2
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'stant bar tack
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'standing bar tack
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'standing
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'flat
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) 'straight
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'reverse Rolled
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'side fold
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'Cutaway Shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'Extended Tab
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible) 'relax square
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'Square Shawl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'Narrow Shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'open neck
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Camisole
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Roll Split
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'Rolled
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Knotted
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'Flat Retro
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) 'portrait
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Classic
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'Open Neck
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) 'Flat shawl
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) 'Fanned shawl
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'stand
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'Wide Buttoned
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'rounded
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'stubshawl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Notched
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'standing split
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible) 'Length Tie
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'Contemporary

                Case 9, 10, 18 ' Bateau,, Square 3 Square 5
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'open neck
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'roll split
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'rolled
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'classci
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'Open Neck
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) 'flat
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) 'fanned
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'stand
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'Contemporary
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'rounded
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'stubshawl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'Notched
                Case 11 ' Raglan
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'topstitched
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'standing style 2
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'stant bar tack
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'standing bar tack
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'standing
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'flat
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'reverse rolled
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) 'Straight
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'side fold
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Cutaway shawl
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'Extended Tab
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible) 'relax square
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'square shawl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'open neck
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Camisole
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Roll Split
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'Rolled
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Knotted
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'Flat Retro
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) 'Portrait
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'Open Neck
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) 'flat
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) 'fanned
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible) 'asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'Contemporary
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'wide
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'rounded
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'stubshawl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'notched
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'standing split
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible) 'Lenth tie
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible) 'flat
                    ' For neckline 11, item 28 is hidden only when the style text is Raglan.
                    If udtStyleText.UStyle = "Raglan" Then
                        SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'shawl Raglan, Dolman
                    End If

                Case 12 ' Dolman
                    SetGalleryItemVisible(GalleryGrp, 0, bVisible) 'topstitched
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible) 'standing style 2
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible) 'stant bar tack
                    SetGalleryItemVisible(GalleryGrp, 3, bVisible) 'standing bar tack
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'standing
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible) 'flat
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'reverse rolled
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible) 'Straight
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible) 'side fold
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'Cutaway shawl
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'Extended Tab
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible) 'relax square
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'square shawl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'open neck
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible) 'Camisole
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'Roll Split
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'Rolled
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Knotted
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'Flat Retro
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) 'Portrait
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'Asymmetrical
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'Open Neck
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) 'flat
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible) 'fanned
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible) 'Stand and lethead
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible) 'shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'wide
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'rounded
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible) 'stubshawl
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible) 'notched
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'standing split
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible) 'Lenth tie
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'Contemporary

                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    ' Neckline 12 forces collar 27, as VELSANIASetNeckComponentCounts and
                    ' VELSANIASetDesignerFrontNeckStyles also do.
                    udtStyle.CollarStyle = 27 'shawl
                Case Else
            End Select
            ' for closures
            Select Case udtStyle.UClosure
                ' This pass adds to the neckline pass above, so an item hidden there stays hidden
                ' whatever the closure.
                Case 12 ' diagonal
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'cutaway shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'extended tab
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'rounded
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'square shawl
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible) 'classci shawl
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'contemporary
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'ASymmetrical

                Case 7, 8 'single fold, double fold
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible) 'standing bar tack
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible) 'reverse rolled
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible) 'wide
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible) 'split closure
                    SetGalleryItemVisible(GalleryGrp, 39, bVisible) 'Standing Band
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'cutaway shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'ectended tab
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'Open neck
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible) 'rounded
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'classic
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible) 'notched
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible) 'Flat Retro
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible) 'Sstanding Retro
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible) 'portrait
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible) 'rollsplit
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible) 'rolled
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible) 'Flat buttoned
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible) 'square shawl
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'Jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible) 'classci shawl
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'contemporary
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'ASymmetrical

                Case 2 ' Straigt
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'cutaway shawl
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible) 'extended tab
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible) 'Classic
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'Open neck
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible) 'Classic
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible) 'Flat
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible) 'Open neck
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'Jabot
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible) 'classci shawl
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'contemporary
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'ASymmetrical
                Case 1, 3 ' On Fold , Lapped
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'cutaway shawl
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'Open neck
                    'go to collar options
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible) ' Mandarin
                    SetGalleryItemVisible(GalleryGrp, 40, bVisible) 'classci shawl
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible) 'contemporary
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'ASymmetrical
                ' Closures 4, 5 and 6 hide nothing in this pass.
                Case 4 'separating zipper
                Case 5 ' Raglan Zipper
                Case 6 ' Side Zipper
                Case Else
            End Select

            '** NO collar closures **
            ' for Garment types
            ' LEOTARDS and sleeveless
            ' for Closure style
            If giGarmentType = 5 Or udtStyle.UClosure <> 0 And udtStyle.UClosure <> 5 Then

                ' VB's And binds tighter than Or, so this test reads as: garment type 5, or a
                ' front closure that is neither 0 nor 5. For example, garment 5 with closure 0
                ' hides these five items. Garment 1 with closure 0 or 5 keeps them. Garment 1 with
                ' closure 1 hides them.
                SetGalleryItemVisible(GalleryGrp, 9, bVisible) 'cutaway shawl
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'Open neck
                SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'ASymmetrical
                SetGalleryItemVisible(GalleryGrp, 20, bVisible) 'Mandarin

            End If
            ' for Yoke
            If udtStyle.FYoke Then
                ' A front yoke hides these three items whatever the closure or garment type.
                SetGalleryItemVisible(GalleryGrp, 11, bVisible) 'narrow shawl
                SetGalleryItemVisible(GalleryGrp, 42, bVisible) 'Open neck
                SetGalleryItemVisible(GalleryGrp, 23, bVisible) 'ASymmetrical

            End If
            ' for specific Garment Type
            Select Case giGarmentType
                ' Only sweaters with front closure 3 or 4 hide item 19 here. Other garment types
                ' add nothing in this pass.
                Case 15 ' Sweater
                    Select Case udtStyle.UClosure
                        Case 3, 4 ' T-Separating ,separating zip
                            SetGalleryItemVisible(GalleryGrp, 19, bVisible) 'Jabot
                    End Select
            End Select

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

End Module
