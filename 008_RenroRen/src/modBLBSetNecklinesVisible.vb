' Keeps the front neckline, back neckline, collar and closure of the current style consistent with
' one another, and hides gallery choices that no longer fit. The style lives in the shared
' udtStyle, udtStyleText and udtCount records. The counting method writes flags into udtCount
' saying which components can still be chosen. The designer methods rewrite the dependent codes
' from the front neckline. The visibility methods hide items in group 0 of
' modControlArrays.galleryStyle and re-check the current choice, and in the dart cases they first
' fall back to neckline 1 ("Jewel") so the checked item is one that stays shown. Because all state
' is shared module fields and globals, results depend on the order in which callers run these
' methods.
Imports DevExpress.XtraBars.Ribbon

Module modBLBSetNecklinesVisible

#Region "Enum"
#End Region

#Region "Constant"
#End Region

#Region "Variable"

    'Form Level Variable Declarations
    Dim iIndex As Integer = 0
    ''' <summary>
    ''' The New instance is replaced with Groups(0) at the start of every method here that touches
    ''' the gallery, so the initial group is never read by this module.
    ''' </summary>
    Dim GalleryGrp As New GalleryItemGroup
    ''' <summary>
    ''' Nothing in this module assigns it after its initializer, so every SetGalleryItemVisible call
    ''' passes False and these methods only ever hide items. Anything hidden here stays hidden until
    ''' code outside this module shows it again.
    ''' </summary>
    Dim bVisible As Boolean = False
#End Region


#Region "Function"

    ''' <summary>
    ''' Decides which style components the user may still choose, given the current front neckline,
    ''' darts and bodice, by writing flags into udtCount. The neckline rules run first and the dart
    ''' and bodice rules run after, so the later rules can only switch further components off. For
    ''' example, FNeckline 33 sets only BNeck to False and leaves CollarStyle, SleeveStyle and
    ''' UClosure at whatever an earlier call stored.
    ''' </summary>
    Friend Sub BLBSetNeckComponentCounts()

        ' Cleared on every call; nothing later in this method sets it again.
        udtCount.CollarStyleline = False

        Select Case udtStyle.FNeckline

            ' Necklines 22 and 23 switch off back neck, collar and sleeve choices, while UClosure
            ' keeps its previous value.
            Case 22, 23

                udtCount.BNeck = False
                udtCount.CollarStyle = False
                udtCount.SleeveStyle = False


            Case 33

                udtCount.BNeck = False


            ' These necklines switch off back neck and collar but keep the earlier sleeve and
            ' closure flags.
            Case 5, 7, 15, 26, 27, 34, 35

                udtCount.BNeck = False
                udtCount.CollarStyle = False

            ' Only necklines not listed above get their counts recomputed through
            ' modBLBStyleCounts. With FNeckline 1 and BNeckline 3, CollarStyle becomes False while
            ' Closure, BNeck and SleeveStyle take the BLBGetOptionCount results.
            Case Else

                ' Back necklines 2, 3, 5 and 6 leave no collar choice; any other back neckline
                ' asks for the collar option count.
                Select Case udtStyle.BNeckline

                    Case 2, 3, 5, 6

                        udtCount.CollarStyle = False

                    Case Else

                        udtCount.CollarStyle = modBLBStyleCounts.BLBGetOptionCount("CollarStyle")

                End Select
                udtCount.UClosure = modBLBStyleCounts.BLBGetOptionCount("Closure")
                udtCount.BNeck = modBLBStyleCounts.BLBGetOptionCount("BNeck")
                udtCount.SleeveStyle = modBLBStyleCounts.BLBGetOptionCount("SleeveStyle")

        End Select


        ' These overrides apply after the neckline rules, whichever branch ran. FDarts 12 clears
        ' FNeck. BDarts 7 clears BNeck even when BLBGetOptionCount has just set it. A Halter
        ' bodice clears both BNeck and SleeveStyle.
        Select Case udtStyle.FDarts
            Case 12
                udtCount.FNeck = False
        End Select
        Select Case udtStyle.BDarts
            Case 7
                udtCount.BNeck = False
        End Select
        Select Case udtStyleText.BodiceStyle
            Case "Halter"

                udtCount.BNeck = False
                udtCount.SleeveStyle = False
        End Select
    End Sub


    ''' <summary>
    ''' Hides front necklines that do not fit the garment style, bodice, length and front darts,
    ''' updates the back neck and closure flags in udtCount, then checks the gallery item of the
    ''' current front neckline. Any exception inside the Try, including one from an index that does
    ''' not address an item, goes to GeneralError with this method's name instead of reaching the
    ''' caller.
    ''' </summary>
    Friend Sub BLBSetFrontNecklinesVisible()

        ' Taken before the Try, so a failure while reading Groups(0) is not caught by this method.
        GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)

        Try

            ' Styles not listed hide nothing in this pass. For Classic, Bodysuit and Leotard, only
            ' the Halter and Spaghetti Strap bodices hide anything.
            Select Case udtStyleText.UStyle

                Case "Classic", "Bodysuit", "Leotard"
                    Select Case udtStyleText.BodiceStyle
                        Case "Halter"
                            SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                        Case "Spaghetti Strap"
                            SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                            SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    End Select
                Case "Sports Top", "Tank", "Dolman", "Sweatshirt"
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
                Case "Tee Shirt"
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)

            End Select
            ' This separate pass hides 23 for a Leotard whatever its bodice. Classic and Bodysuit
            ' lose 23 only through the Halter or Spaghetti Strap branches above.
            Select Case udtStyleText.UStyle
                Case "Leotard"
                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)
            End Select

            ' These front necklines, or a back yoke just below, leave no back neck choice.
            Select Case udtStyle.FNeckline
                Case 22, 23, 33, 34, 35

                    udtCount.BNeck = False

            End Select

            If udtStyle.BYoke = True Then
                udtCount.BNeck = False
            End If

            ' BLBSetDesignerFrontNeckStyles assigns UClosure for each of these six necklines, and
            ' here the closure choice is switched off for them.
            Select Case udtStyle.FNeckline

                Case 11, 12, 13, 14, 29, 30

                    udtCount.UClosure = False

            End Select


            ' With ULength 3, items 13 and 14 are hidden only when one of them is the current
            ' front neckline. The selected code is not changed, so the check at the end still
            ' targets it.
            If udtStyle.ULength = 3 Then
                Select Case udtStyle.FNeckline
                    Case 13, 14
                        SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                        SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                End Select
            End If

            ' FDarts 8 hides eight necklines, and the inner Select lists exactly those eight
            ' codes, so a current neckline that was just hidden falls back to 1 ("Jewel"). For
            ' example, FNeckline 34 becomes 1, and the final lines check the Jewel item instead of
            ' a hidden one.
            Select Case udtStyle.FDarts
                Case 8

                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)

                    Select Case udtStyle.FNeckline

                        Case 7, 9, 10, 18, 28, 33, 34, 35

                            udtStyle.FNeckline = 1
                            udtStyleText.FNeckline = "Jewel"

                    End Select
            End Select

            ' GetGalleryItemIndex maps the neckline code to its position in the group; the code
            ' itself is not used as the position. Setting Checked marks the current neckline in
            ' the gallery.
            iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.FNeckline)
            GalleryGrp.Items(iIndex).Checked = True

        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Hides back neckline 15 when the back darts are 5 or 6. Only if 15 was the current back
    ''' neckline does it move to 1 ("Jewel") and check that item; otherwise the gallery selection is
    ''' left as it was. There is no Try here, so an exception from the gallery reaches the caller.
    ''' </summary>
    Friend Sub BLBSetBackNecklinesVisible()


        ' Refreshed here rather than relying on the group another method left in the shared field.
        GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)

        Select Case udtStyle.BDarts
            Case 5, 6
                SetGalleryItemVisible(GalleryGrp, 15, bVisible)
                If udtStyle.BNeckline = 15 Then
                    udtStyle.BNeckline = 1
                    udtStyleText.BNeckline = "Jewel"
                    iIndex = GetGalleryItemIndex(GalleryGrp, udtStyle.BNeckline)
                    GalleryGrp.Items(iIndex).Checked = True
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Derives the swimwear back neckline from the front. FNeckline 1, 2, 3, 5, 6, 16 or 28 gives
    ''' 1, and 4 or 17 gives 4; any other code leaves BNeckline unchanged. Only the numeric code
    ''' changes; udtStyleText.BNeckline is not touched here.
    ''' </summary>
    Friend Sub BLBSetDesignerSwimwearFrontNeckStyles()

        Select Case udtStyle.FNeckline
            Case 1, 2, 3,
                    5, 6,
                    16, 28

                udtStyle.BNeckline = 1

            Case 4, 17

                udtStyle.BNeckline = 4

        End Select


    End Sub

    ''' <summary>
    ''' Rewrites the back neckline, collar and closures from the front neckline. The first four
    ''' tests run only while gbLoadStyle is False. They pair front 33 with back 17 and front 22 with
    ''' back 16, and undo a back 17 or 16 left over from a different front. The later steps run
    ''' during a load too, and their order matters: back codes 4, 10, 11 and 13 are reset to Jewel
    ''' first, and the front-neckline Select may then set them again.
    ''' </summary>
    Friend Sub BLBSetDesignerFrontNeckStyles()


        If (gbLoadStyle = False And udtStyle.FNeckline = 33) Then
            udtStyle.BNeckline = 17
        End If
        If (gbLoadStyle = False And udtStyle.BNeckline = 17 And udtStyle.FNeckline <> 33) Then
            'back neck scoop not legal for strapless back
            udtStyle.BNeckline = 1
            udtStyleText.BNeckline = "Jewel"
        End If
        If (gbLoadStyle = False And udtStyle.FNeckline = 22) Then
            udtStyle.BNeckline = 16

        End If

        If (gbLoadStyle = False And udtStyle.BNeckline = 16 And udtStyle.FNeckline <> 22) Then
            udtStyle.BNeckline = 1
            udtStyleText.BNeckline = "Jewel"
        End If

        ' This runs even during a load. Example: with FNeckline 7 and BNeckline 10 on entry, this
        ' sets 1 and "Jewel", then the Select below sets BNeckline back to 10, while
        ' udtStyleText.BNeckline stays "Jewel".
        Select Case udtStyle.BNeckline
            Case 4,
                 10, 11,
                 13

                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"

        End Select


        ' Done before the front-neckline Select, so only necklines 11 and 12 end this method with
        ' a non-zero collar.
        udtStyle.CollarStyle = 0 'no collar on sweater  style tank, etc.
        udtStyleText.CollarStyle = "No Collar"

        Select Case udtStyle.FNeckline

            Case 33
                udtStyle.BNeckline = 17

            ' Necklines 29 and 30 give the upper and lower closures the same code, together with
            ' its text.
            Case 29
                udtStyle.UClosure = 11
                udtStyle.LClosure = 11
                udtStyleText.UClosure = "Vee Front"
                udtStyleText.LClosure = "Vee Front"
            Case 30
                udtStyle.UClosure = 12
                udtStyle.LClosure = 12
                udtStyleText.UClosure = "Diagonal"
                udtStyleText.LClosure = "Diagonal"

            Case 4, 17
                udtStyle.BNeckline = 4

            Case 15
                udtStyle.BNeckline = 11

            Case 7
                udtStyle.BNeckline = 10

            Case 11 'single breasted neckline
                ' CollarStyle was set to 0 just above, so this test passes and the collar becomes
                ' 26 ("Notched").
                If (Not (udtStyle.CollarStyle = 28)) Then
                    udtStyle.CollarStyle = 26 'notched collar
                    udtStyleText.CollarStyle = "Notched"
                End If
                ' A front closure of 0, 7 or 8 is replaced by 1 ("Single Breasted"), any other
                ' closure code is kept, and the back closure is cleared.
                Select Case udtStyle.UClosure
                    Case 0, 7, 8
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                End Select
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case 12
                udtStyle.CollarStyle = 27
                udtStyleText.CollarStyle = "Shawl"
                Select Case udtStyle.UClosure
                    Case 0, 7, 8
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                End Select
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            ' Surplice and band necklines force matching upper and lower closure codes, 13 or 14,
            ' and clear the back closure.
            Case 13
                udtStyle.UClosure = 13
                udtStyleText.UClosure = "Surplice"
                udtStyle.LClosure = 13
                udtStyleText.LClosure = "Surplice"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case 14
                udtStyle.UClosure = 14
                udtStyleText.UClosure = "Band"
                udtStyle.LClosure = 14
                udtStyleText.LClosure = "Band"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
            Case 34, 35
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"

            Case 22
                udtStyle.BNeckline = 16

            Case 23
                udtStyle.BNeckline = 13
            ' Neckline 20 moves the closure to the back: no front closure and a back zipper.
            Case 20
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"
            ' Necklines 24 and 25 set the front darts to 6 ("Neckline").
            Case 24,
                 25

                udtStyle.FDarts = 6
                udtStyleText.FDarts = "Neckline"
        End Select

        ' This runs after the Select, so it sees any closure just assigned. A band closure (14)
        ' survives only with band neckline 14. For example, FNeckline 13 sets UClosure 13 and
        ' skips this block, but FNeckline 1 with UClosure 14 from an earlier choice falls through
        ' to the replacements below.
        Select Case udtStyle.UClosure
            Case 14
                'coat front fabric to back closure
                If udtStyle.FNeckline <> 14 Then

                    ' Garment type 3 gets a back zipper and no front closure; every other type
                    ' gets single breasted upper and lower closures and no back closure.
                    Select Case giGarmentType

                        Case 3

                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            udtStyle.BClosure = 1
                            udtStyleText.BClosure = "Back Zipper"
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                        Case Else

                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            udtStyle.BClosure = 0
                            udtStyleText.BClosure = "No Closure"
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Single Breasted"

                    End Select
                End If


        End Select

    End Sub

    ''' <summary>
    ''' Hides collar choices that the current front neckline, front closure and garment style rule
    ''' out, using group 0 of the same gallery control the neckline methods use. The three passes
    ''' only add hidden items, so the final hidden set is their union. For example, FNeckline 1 with
    ''' UClosure 2 hides 18 to 21, 24, 25, 31, 33 and 34 from the first pass, plus 9, 43, 29, 11,
    ''' 42, 22, 40 and 23 from the second. Exceptions go to GeneralError.
    ''' </summary>
    Friend Sub BLBSetCollarStylesVisible()

        Try

            GalleryGrp = modControlArrays.galleryStyle.Gallery.Groups(0)

            Select Case udtStyle.FNeckline

                ' These necklines hide no collar items; they switch off the collar choice in
                ' udtCount instead.
                Case 5, 7,
                     13, 14,
                     26, 27,
                     29, 30

                    udtCount.CollarStyle = False

                ' Front neckline 33 also forces back neckline 17 and collar 38 ("Binding"),
                ' matching the 33-to-17 pairing in BLBSetDesignerFrontNeckStyles, and 38 is not
                ' among the numbers hidden below.
                Case 33
                    udtStyle.BNeckline = 17
                    udtStyle.CollarStyle = 38
                    udtStyleText.CollarStyle = "Binding"

                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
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
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)

                Case 1 'jewel neckline
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)

                Case 28
                    SetGalleryItemVisible(GalleryGrp, 38, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)

                ' Item 33 is hidden unless the front closure is 3, and item 31 is hidden for
                ' closures 1, 2, 3, 7, 8 and 13. With UClosure 3, item 31 is hidden and 33 stays
                ' visible.
                Case 3, 16
                    If (Not (udtStyle.UClosure = 3)) Then
                        SetGalleryItemVisible(GalleryGrp, 33, bVisible)

                    End If

                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 45, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)

                    Select Case udtStyle.UClosure
                        Case 1, 2, 3,
                             7, 8, 13
                            SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                    End Select


                Case 2
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)


                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                Case 4
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                ' This list differs from the one for neckline 4: it hides 34, which neckline 4
                ' keeps, and keeps 25, which neckline 4 hides.
                Case 6
                    SetGalleryItemVisible(GalleryGrp, 1, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 2, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 4, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 5, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 6, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 37, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 7, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 12, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 30, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 35, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 36, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                ' Necklines 9, 10 and 18 share one list of hidden items.
                Case 9, 10, 18

                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 25, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 26, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 27, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 28, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 33, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 34, bVisible)

            End Select


            ' The second pass works by front closure and adds to what the neckline pass hid. Codes
            ' 4, 5 and 6, and any unlisted code, add nothing.
            Select Case udtStyle.UClosure

                Case 12

                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)

                Case 7, 8

                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 32, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 8, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 16, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 17, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 41, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 13, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 14, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 15, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 10, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)

                Case 2

                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 43, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 29, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 24, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 18, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 22, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 21, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 19, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)


                Case 1, 3

                    SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 42, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 20, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 40, bVisible)
                    SetGalleryItemVisible(GalleryGrp, 31, bVisible)

                    SetGalleryItemVisible(GalleryGrp, 23, bVisible)

                Case 4

                Case 5

                Case 6
            End Select

            ' Bodysuit styles also hide 9, 11, 42, 23 and 20, whatever the neckline or closure.
            If udtStyleText.UStyle = "Bodysuit" Then
                SetGalleryItemVisible(GalleryGrp, 9, bVisible)
                SetGalleryItemVisible(GalleryGrp, 11, bVisible)
                SetGalleryItemVisible(GalleryGrp, 42, bVisible)

                SetGalleryItemVisible(GalleryGrp, 23, bVisible)

                SetGalleryItemVisible(GalleryGrp, 20, bVisible)

            End If

        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strMethodName, ex)
        End Try

    End Sub
#End Region

End Module
