' Turns the chosen style settings into pattern pieces on the shared CAD drawing gActiveCAD, one
' routine per sleeve, cuff or pocket variant. DrawSleeve clears the drawing and picks a sleeve or
' armhole-facing routine from udtStyle.SleeveStyle. For some codes it redraws the whole blouse,
' dress bodice, jumpsuit or jacket according to giGarmentType. It then adds an optional gusset and
' sloper and, when a cuff is chosen, calls DrawSleeveCuff, which draws onto the same drawing
' without clearing it. DrawPocket clears the drawing and draws up to four upper pockets, four
' flaps and one lower pocket, then builds blocks and spreads the symbols. The routines that clear
' or add to the drawing hide gActiveCAD while they work and show it again only when InterfaceStyle
' is 1 or release mode is off.
Partial Module modPatterns

#Region "Sleeves"

    ''' <summary>
    ''' Both body-side globals are reset to 0 before dispatch, so every sleeve or garment routine
    ''' called below starts from that value rather than from whatever an earlier drawing left.
    ''' </summary>
    Friend Sub DrawSleeve()

        'Draws Sleeve of choice

        giFBodySide = 0
        giBBodySide = 0

        ' The drawing is hidden and cleared first, so the sleeve page holds only what this routine
        ' adds; the cuff drawn at the end lands on this same page.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        Select Case udtStyle.SleeveStyle

            ' Style 0 draws a bound armhole facing only for the listed style names; any other name
            ' leaves the drawing empty apart from a gusset, and the sloper is skipped below
            ' because 0 is not greater than 1.
            Case 0
                Select Case udtStyleText.UStyle
                    Case "Tank", "Dress Shirt", "Tee Shirt", "Tie Front", "Crop Top", "Jumper", "Twist"
                        BoundArmholeFacing()
                End Select

            Case 15
                BoundArmholeFacing()

            Case 35
                CenterPlacketSleeve()

            Case 2
                FittedSleeve()

            Case 3
                DartedCapSleeve()

            Case 4
                PetalSleeve()

            Case 5
                BellSleeve()

            Case 12
                BishopSleeve()

            Case 6
                SplitSleeve()

            Case 7
                CapSleeve()

                'Drawn as part of the blouse or bodice

            Case 16, 20
                ' Garment types 2, 3 and 5 redraw the full blouse, bodice or jumpsuit on the
                ' just-cleared page; any other garment type draws nothing for styles 16 and 20.
                Select Case giGarmentType
                    Case 2
                        DrawBlouse()

                    Case 3
                        DrawDressBodice()

                    Case 5
                        DrawJumpsuit()
                End Select

            Case 21
                ShortCapSleeve()

            Case 34
                PuffedCapSleeve()

            Case 9
                DartedSplitSleeve()

            Case 28
                HalfCircleSleeve()

            Case 29
                FlangeSleeve()

            Case 24
                FitFlareSleeve()

            Case 42
                TwoPcCurvedSeamSleeve()

            Case 43
                ThreePcCurvedSleeve()

            Case 26
                FlaredGoredSleeve()

            Case 8
                PuffSleeve()

            Case 10
                CowlSleeve()

            Case 11
                PleatedSleeve()

            Case 13
                OffsetCircleSleeve()

            Case 14, 44
                JulietSleeve()

            Case 45
                ShirredSleeve()

            Case 40   'jacket upper sleeve
                JacketUpperSleeve()

            Case 18
                LegOMuttonSleeve()

            Case 17
                CoatSleeve()

            Case 41
                OversizedSleeve()

            Case 19
                LanternSleeve()

            Case 23
                RuchedSleeve()

            Case 30
                ' The Warm Up style draws the whole jacket instead of a sleeve; for other names
                ' RaglanStyle 1 to 3 selects the raglan sleeve, and any other RaglanStyle value
                ' draws nothing.
                Select Case udtStyleText.UStyle
                    Case "Warm Up"
                        DrawJacket()
                    Case Else
                        Select Case udtStyle.RaglanStyle
                            Case 1
                                RaglanOnePieceSleeve()

                            Case 2
                                RaglanTwoPieceSleeve()

                            Case 3
                                RaglanNoDartSleeve()
                        End Select
                End Select
            Case 31
                ' Styles 31, 32 and 33 all map garment types 2 to 5 to the same whole-garment
                ' routines, only listed in a different order; garment types outside 2 to 5 draw
                ' nothing.
                Select Case giGarmentType

                    Case 4
                        DrawJacket()
                    Case 2
                        DrawBlouse()

                    Case 5
                        DrawJumpsuit()

                    Case 3
                        'Draw Dress
                        DrawDressBodice()
                End Select

            Case 32
                Select Case giGarmentType
                    Case 3
                        'Draw Dress
                        DrawDressBodice()
                    Case 5
                        DrawJumpsuit()

                    Case 4
                        DrawJacket()
                    Case 2
                        DrawBlouse()
                End Select
            Case 33
                Select Case giGarmentType
                    Case 3
                        'Draw Dress
                        DrawDressBodice()
                    Case 5
                        DrawJumpsuit()

                    Case 4
                        DrawJacket()
                    Case 2
                        DrawBlouse()
                End Select

            Case 25
                RuffleSleeve()

            Case 27
                ShortFlangeSleeve()

            Case 22
                SlitSleeve()


            Case 1
                ' Style 1 chooses between a bound armhole facing and a front sheath facing by
                ' garment type, length and style name; for example, a garment type 3 Tee Shirt
                ' gets the bound facing at ULength 4 or any other length except 3, where it always
                ' gets the sheath facing.
                Select Case giGarmentType
                    Case 2
                        Select Case udtStyleText.UStyle
                            Case "Tank", "Dress Shirt", "Tee Shirt", "Tie Front", "Crop Top", "Jumper", "Twist"
                                BoundArmholeFacing()
                            ' Pinafore in a blouse draws no facing at all, unlike every other
                            ' unlisted name, which falls to the sheath facing.
                            Case "Pinafore"
                            Case Else
                                SheathArmholeFacingFront()
                        End Select
                    Case 3
                        Select Case udtStyle.ULength
                            Case 4
                                Select Case udtStyleText.UStyle
                                    Case "Tee Shirt", "Jumper"
                                        BoundArmholeFacing()
                                    Case Else
                                        SheathArmholeFacingFront()
                                End Select

                            Case 3
                                SheathArmholeFacingFront()

                            Case Else
                                Select Case udtStyleText.UStyle
                                    Case "Tee Shirt", "Jumper"
                                        BoundArmholeFacing()
                                    Case Else
                                        SheathArmholeFacingFront()
                                End Select
                        End Select
                    Case 4
                        BoundArmholeFacing()

                    Case 5
                        Select Case udtStyleText.UStyle
                            Case "Coveralls", "Tee Shirt", "Jumper"
                                BoundArmholeFacing()
                            Case Else
                                SheathArmholeFacingFront()
                        End Select
                End Select

        End Select

        'Add Sleeve Gusset if Selected

        If udtStyle.SleeveGusset Then SleeveGusset()

        'Add Sleeve Sloper
        If udtGlobal.ShowSloper Then
            ' Styles 0 and 1 are sleeveless facings, so they never get a sloper. Styles 16, 20 and 31
            ' to 33 skip it because the sleeve comes from the bodice routines; style 30 skips it
            ' only for Warm Up, which is drawn as a jacket.
            If udtStyle.SleeveStyle > 1 Then
                Select Case udtStyle.SleeveStyle
                    Case 16, 20
                    Case 30
                        If udtStyleText.UStyle <> "Warm Up" Then SleeveSloper()
                    Case 31, 32, 33
                    Case Else
                        SleeveSloper()
                End Select
            End If
        End If

        ' VB's Or evaluates both sides; the drawing becomes visible when InterfaceStyle is 1 or
        ' the build is not in release mode, otherwise it stays hidden after drawing.
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True


        ' The cuff is drawn last, after the visibility step, so DrawSleeveCuff hides the drawing
        ' again and applies its own visibility rule.
        If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()


    End Sub

    ''' <summary>
    ''' Adds cuff and placket pieces onto the current drawing without clearing it, so it relies on
    ''' DrawSleeve having prepared the page; cuff code 7 and any unlisted code draw no cuff.
    ''' </summary>
    Friend Sub DrawSleeveCuff()

        gActiveCAD.Visible = False


        Select Case udtStyle.SleeveCuff
            Case 1
                BarrelCuff()

            Case 2
                ' The French cuff always brings its own facing placket, which is why the placket
                ' choice below is skipped for cuff 2.
                FrenchCuff()
                FacingPlacket()

            Case 3
                KnitCuff()

            Case 4
                WesternCuff()

            Case 5
                FlounceCuff()

            Case 6
                OffsetFlounceCuff()

            Case 7

            Case 8
                RibbingCuff()

            Case 9
                WingCuff()

            Case 10
                HandkerchiefCuff()

            Case 11
                StandOutCuff()

            Case 12
                AngledCuff()

            Case 13
                TabbedCuff()

            Case 14
                MockFrenchCuff()

            Case 15
                PetalCuff()

            Case 16
                RuffleCuff()

            Case 17
                TieCuff()

            Case 18
                PleatedCuff()

            Case 19
                ShirtCuff()
        End Select


        ' For every other cuff, SleevePlacket 1 adds a tailored placket and 2 a bias placket; any
        ' other value adds none, and with cuff 2 this setting has no effect.
        If udtStyle.SleeveCuff <> 2 Then
            Select Case udtStyle.SleevePlacket
                Case 1
                    TailoredPlacket()

                Case 2
                    BiasPlacket()
            End Select
        End If

        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True


    End Sub

#End Region


#Region "Pockets"
    ''' <summary>
    ''' Draws the upper pockets from slots 1 to 4 and the flaps from slots 5 to 8, each sized from
    ''' its own height and width combo, then one lower pocket from udtStyle.LPocket.
    ''' </summary>
    Friend Sub DrawPocket()


        Dim iTemp As Integer
        Dim sTemp As String = ""
        Dim dScale As Double
        iTemp = 0

        ' Garment types 13 and 14 return right after the toddler routine, so they skip the hide,
        ' clear, block building, symbol spreading and visibility steps below.
        Select Case giGarmentType
            Case 13, 14
                DrawToddlerPockets()

                Exit Sub
        End Select

        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        'SOLNOLOR-164
        'Draw Upper Pockets
        For iTemp = 1 To 4

            ' sTemp is reused for every slot, so each pass must reassign it here before the
            ' sentinel test.
            Select Case iTemp
                Case 1
                    sTemp = udtStyleText.Pocket1
                Case 2
                    sTemp = udtStyleText.Pocket2
                Case 3
                    sTemp = udtStyleText.Pocket3
                Case 4

                    sTemp = udtStyleText.Pocket4

            End Select

            ' A slot holding any name not matched below, Indian included, still sets the pocket
            ' size but draws nothing.
            If sTemp <> "No Pocket" Then

                ' The combo text must parse as a number; dividing by dUnits converts the shown
                ' value into drawing units, so if dUnits were 2.54 an entry of 12.7 would become
                ' 5. The combos are indexed by slot, so entries 1 to 8 must exist.
                udtSetting.UPocketHeight = cmbPocketHeight(iTemp).Text / udtGlobal.dUnits
                udtSetting.UPocketWidth = cmbPocketWidth(iTemp).Text / udtGlobal.dUnits


                ' The size settings must be written before this call, because each routine
                ' receives only the slot number and shares udtSetting with the next slot.
                Select Case sTemp
                    Case "Accordion"
                        AccordionPocket(iTemp)

                    Case "Angled"
                        AngledPocket(iTemp)

                    Case "Banded"
                        BandedPocket(iTemp)

                    Case "Baseball"
                        BaseballPocket(iTemp)

                    Case "Bellows"
                        BellowsPocket(iTemp)

                    Case "Box"
                        BoxPocket(iTemp)

                    Case "Cargo"
                        UpperCargoPocket(iTemp)

                    Case "Chevron"
                        ChevronPocket(iTemp)

                    Case "Diamond"
                        DiamondPocket(iTemp)

                        'SOLNOLOR-22
                    Case "Gathered"
                        GatheredBandPocket(iTemp)

                    Case "Gusset"
                        GussetPatchPocket(iTemp)

                    Case "Hoodie"
                        HoodiePocket(iTemp)

                    Case "Indian"

                    Case "Jeans"
                        JeansPatchPocket(iTemp)

                    Case "Patch"
                        PatchPocket(iTemp)

                    Case "Pleated Horizontal"
                        PleatedHorizontalPocket(iTemp)

                    Case "Pleated Vertical"
                        PleatedVerticalPocket(iTemp)

                    Case "Pointed"
                        PointedPocket(iTemp)

                    Case "Round"
                        RoundPocket(iTemp)

                    Case "Scalloped"
                        ScallopedPocket(iTemp)

                    Case "Tab"
                        TabPocket(iTemp)

                    Case "Tulip"
                        TulipPocket(iTemp)

                    Case "Tucked"
                        BandedTuckedPocket(iTemp)

                    Case "Vee Patch"
                        VeePatchPocket(iTemp)

                    Case "Zip Patch"
                        ZipPatchPocket(iTemp)

                End Select

            End If

        Next iTemp

        'Draw Flaps
        For iTemp = 5 To 8

            ' Flaps use their own sentinel, No Flap, and some share names with pockets but map to
            ' different routines, such as Angled to SlantFlap.
            Select Case iTemp
                Case 5
                    sTemp = udtStyleText.Pocket5
                Case 6
                    sTemp = udtStyleText.Pocket6
                Case 7
                    sTemp = udtStyleText.Pocket7
                Case 8
                    sTemp = udtStyleText.Pocket8
            End Select

            If sTemp <> "No Flap" Then

                udtSetting.UPocketHeight = cmbPocketHeight(iTemp).Text / udtGlobal.dUnits
                udtSetting.UPocketWidth = cmbPocketWidth(iTemp).Text / udtGlobal.dUnits

                Select Case sTemp

                    Case "Rectangle"
                        RectangleFlap(iTemp)

                    Case "Triangle"
                        TriangleFlap(iTemp)

                    Case "Chevron"
                        ChevronFlap(iTemp)

                    Case "Pleated"
                        PleatedFlap(iTemp)

                    Case "Angled"
                        SlantFlap(iTemp)

                    Case "Tucked"
                        TuckedFlap(iTemp)

                    Case "Bellows"
                        BellowsFlap(iTemp)

                    Case "Round"
                        RoundFlap(iTemp)

                    Case "Tulip"
                        TulipFlap(iTemp)

                    Case "Scalloped"
                        ScallopedFlap(iTemp)

                    Case "Pointed"
                        PointedFlap(iTemp)

                    Case "Diamond"
                        DiamondFlap(iTemp)

                    Case "Tab"
                        TabFlap(iTemp)

                End Select

            End If

        Next iTemp

        ' Only in interface style 0 are the lower-pocket name and its height and width settings
        ' passed to GetDefaultPocketSizes before the lower pocket is drawn.
        If udtGlobal.InterfaceStyle = 0 Then GetDefaultPocketSizes(udtStyleText.LPocket, udtSetting.LPocketHeight, udtSetting.LPocketWidth)
        'Draws Lower Pockets
        Select Case udtStyle.LPocket

            ' Codes not listed here, such as 4, draw no lower pocket.
            Case 1
                ZipPouchPocket()

            Case 2
                WeltPocket()

            Case 8
                SlashPocket()

            Case 3
                Select Case giGarmentType
                    Case 2
                        ' A blouse short enough to end within one unit below the hip depth gets
                        ' the upper inseam pocket; with HipDepth 8, a FinLength of 9 gives the
                        ' upper version while 9.5 gives the full inseam pocket.
                        If udtSetting.FinLength <= udtSetting.HipDepth + 1.0 Then
                            UpperInseamPocket()
                        Else
                            InseamPocket()
                        End If
                    Case Else
                        InseamPocket()
                End Select

            Case 10
                FrontHipPocket()
            ' Codes 5, 6, 7 and 9 all share the pocket bag routine.
            Case 5, 6, 7, 9
                PocketBag()

        End Select
        ' The scale for symbol spacing is fixed at 1.0 for every pocket page.
        dScale = 1.0

        ' Blocks are built even when no pocket was drawn, but symbols are spread only when the
        ' drawing holds something.
        CreateBlocks(gActiveCAD)

        If Not gActiveCAD.IsDrawingEmpty Then
            gActiveCAD.NonOverlapSymbols(dScale)
        End If


        ' The same visibility rule as the sleeve routines applies; in release mode with any other
        ' interface style the drawing stays hidden.
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True
    End Sub

#End Region

End Module
