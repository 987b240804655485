' Builds the front-view line drawing of a pants-type style on gsDrawFrontCAD by placing named
' symbols chosen from the fields of udtStyle and udtStyleText, then builds the back view. The
' canvas is hidden and cleared first. Either a skort branch or a leg-style branch then places the
' base and leg symbols, and shared sections after it add the hemline, waist treatment, closure and
' pockets through GetPantsHemlineDrawing and GetPantsPocketDrawing. Every symbol goes through
' PlaceDrawingSymbolBP at the point dpP0, with its name carried in the module variable Symbolname.
' The canvas is shown and zoomed only after all front symbols are placed, and GetPantsBackDrawing
' runs last.
Partial Module modDrawings

#Region "Pants Drawings"
    '**********************************************************************************
    '   Module Name:  modDrawings 
    '
    '      Procedure:  GetPantsDrawing
    '
    '    Description:  Build the Pants Drawing for the front view
    '
    '**********************************************************************************
    Friend Sub GetPantsDrawing()

        ' Everything from reading the length to building the back view runs inside this Try. A
        ' failure in any placement or in a called drawing procedure jumps to the Catch, which
        ' makes the canvas visible but skips the remaining steps. Symbols placed before the
        ' failure are not removed, because the drawing is cleared only at the start.
        Try
            ' iLength is set once here from the pant length option and drives the leg symbols in
            ' the non-skort branches; the skort branch reads udtStyle.PantLenOption directly
            ' instead. Per the case comments below, 1 to 5 mean Shorts, Bermuda, Knee, Capri and
            ' Ankle. Any other value makes every length-keyed Select place nothing.
            iLength = udtStyle.PantLenOption


            'TURN OFF FRONT DRAWINGS
            gsDrawFrontCAD.Visible = False

            ' ClearDrawing removes the previous style's symbols before anything is placed. Every
            ' call after this only adds to the drawing, so without it this style would be stacked
            ' over the last one. It runs while the canvas is hidden, so the empty intermediate
            ' state is never shown.
            gsDrawFrontCAD.ClearDrawing()

            'draws pockets and waistband in a skort ignoring all other pant options
            If udtStyle.SkortPanel = True Then
                ' A skort ignores leg style, crotch cut and hem options. It always gets Waistband
                ' and FittedLowerSide, then at most one leg symbol chosen by wrap shape and
                ' length. The hemline, waist-treatment, closure and pocket sections after this If
                ' still run for a skort, keyed on LStyle exactly as for any other style.
                Symbolname = "Waistband"
                ' Every placement call in this method passes the same point dpP0 and hands over
                ' the symbol name through the shared Symbolname variable. Position therefore never
                ' changes with the options; only the chosen name does, so Symbolname must be
                ' assigned before each call.
                Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                Symbolname = "FittedLowerSide"
                ' The skort branch places no FrontCrotch or PantCrotch symbol, unlike every
                ' trouser-like branch below.
                Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                ' The leg symbol name combines the wrap shape and the length. For example, shape
                ' Diagonal with PantLenOption 4 places SkortDiagonalCapri, and Petal with 1 places
                ' SkortPetalShorts. The shape is matched as exact text against six values. Any
                ' other shape, or a length outside 1 to 5, leaves the skort with no leg symbol.
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        ' Lengths 1 to 5 map in order to Shorts, Bermuda, Knee, Capri and Ankle,
                        ' and the same order repeats for every shape below.
                        Select Case udtStyle.PantLenOption
                            Case 1
                                Symbolname = "SkortStraightShorts"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2
                                Symbolname = "SkortStraightBermuda"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3
                                Symbolname = "SkortStraightKnee"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4
                                Symbolname = "SkortStraightCapri"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 5
                                Symbolname = "SkortStraightAnkle"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End Select
                    Case "Diagonal"
                        Select Case udtStyle.PantLenOption
                            Case 1
                                Symbolname = "SkortDiagonalShorts"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2
                                Symbolname = "SkortDiagonalBermuda"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3
                                Symbolname = "SkortDiagonalKnee"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4
                                Symbolname = "SkortDiagonalCapri"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 5
                                Symbolname = "SkortDiagonalAnkle"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End Select
                    Case "Rounded"
                        Select Case udtStyle.PantLenOption
                            Case 1
                                Symbolname = "SkortRoundedShorts"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2
                                Symbolname = "SkortRoundedBermuda"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3
                                Symbolname = "SkortRoundedKnee"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4
                                Symbolname = "SkortRoundedCapri"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 5
                                Symbolname = "SkortRoundedAnkle"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End Select
                    Case "Scalloped"
                        Select Case udtStyle.PantLenOption
                            Case 1
                                Symbolname = "SkortScallopedShorts"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2
                                Symbolname = "SkortScallopedBermuda"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3
                                Symbolname = "SkortScallopedKnee"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4
                                Symbolname = "SkortScallopedCapri"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 5
                                Symbolname = "SkortScallopedAnkle"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End Select
                    Case "Curved"
                        Select Case udtStyle.PantLenOption
                            Case 1
                                Symbolname = "SkortCurvedShorts"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2
                                Symbolname = "SkortCurvedBermuda"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3
                                Symbolname = "SkortCurvedKnee"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4
                                Symbolname = "SkortCurvedCapri"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 5
                                Symbolname = "SkortCurvedAnkle"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End Select
                    Case "Petal"
                        Select Case udtStyle.PantLenOption
                            Case 1
                                Symbolname = "SkortPetalShorts"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2
                                Symbolname = "SkortPetalBermuda"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3
                                Symbolname = "SkortPetalKnee"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4
                                Symbolname = "SkortPetalCapri"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 5
                                Symbolname = "SkortPetalAnkle"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End Select
                End Select

            Else    'Skort
                'Legstyle
                Select Case udtStyleText.LStyle
                    ' These seven leg styles share one path: the three base symbols, an optional
                    ' trouser outline, the length hem lines, then extras for Bike Pants and
                    ' Chevron. Adding a leg style to this Case gives it that whole path. It also
                    ' needs adding to the hemline list further down if it should get
                    ' GetPantsHemlineDrawing.
                    Case "Classic", "No Sideseam", "Stretch Yoke", "Chevron", "Bike Pants", "Boyfriend", "No Ss Boyfriend"
                        'Pocket
                        Symbolname = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        ' FrontCrotch and PantCrotch complete the base shared by the trouser-like
                        ' styles. They are placed FrontCrotch first here, while the Convertible
                        ' branch places them the other way round.
                        Symbolname = "FrontCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        Symbolname = "PantCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        ' Only CrotchCut 2 adds a trouser outline; any other value goes straight
                        ' to the hem lines. With CrotchCut 2 and iLength 3, for example,
                        ' TrousersKnee is placed. With iLength 5 the outline depends on
                        ' PantLegStyle instead of being a single symbol.
                        Select Case udtStyle.CrotchCut
                            Case 2  'Straight Cut
                                Select Case iLength
                                    Case 1  'Shorts
                                        Symbolname = "TrousersShorts"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 2  'Bermuda
                                        Symbolname = "TrousersBermuda"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 3  'Knee
                                        Symbolname = "TrousersKnee"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 4  'Capri
                                        Symbolname = "TrousersCapri"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 5
                                        ' Full-length outlines come in four shapes for five leg
                                        ' style values. 1 gives TrouserSlim, 2 and 4 share the
                                        ' plain Trousers outline, 3 gives TrouserFlared and 5
                                        ' gives TrouserBootCut. Any other leg style leaves no
                                        ' full-length outline.
                                        Select Case udtStyle.PantLegStyle
                                            Case 1
                                                Symbolname = "TrouserSlim"
                                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                            Case 2, 4
                                                Symbolname = "Trousers"
                                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                            Case 3
                                                Symbolname = "TrouserFlared"
                                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                            Case 5
                                                Symbolname = "TrouserBootCut"
                                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                                        End Select
                                End Select
                        End Select

                        ' The length hem lines are drawn only when the hemline treatment text is
                        ' not exactly Cuffs. A cuffed style therefore gets its outline but no
                        ' Shorts, Bermuda, Knee, Capri or Ankle line from this block. Unlike the
                        ' Princess and Side Panel branches, this test reads the text field rather
                        ' than the numeric one.
                        If udtStyleText.HemlineTreatment <> "Cuffs" Then
                            Select Case iLength
                                Case 1  'Shorts
                                    ' The Shorts, Bermuda and Knee hem lines ignore leg style;
                                    ' only Capri and Ankle vary with it.
                                    Symbolname = "Shorts"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 2  'Bermuda
                                    Symbolname = "Bermuda"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 3  'Knee
                                    Symbolname = "Knee"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 4  'Capri
                                    ' Capri and ankle lines depend on both length and leg style.
                                    ' For example, iLength 4 with PantLegStyle 5 places
                                    ' BootCutCapri, and iLength 5 with PantLegStyle 2 places
                                    ' TaperedAnkle. The Case order does not follow the numbers,
                                    ' but each value 1 to 5 has its own symbol; other values place
                                    ' none.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            Symbolname = "TaperedCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 1
                                            Symbolname = "SlimCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 3
                                            Symbolname = "FlaredCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 5
                                            Symbolname = "BootCutCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 4
                                            Symbolname = "StraightCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    End Select
                                Case 5  'Ankle
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            Symbolname = "TaperedAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 1
                                            Symbolname = "SlimAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 3
                                            Symbolname = "FlaredAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 4
                                            Symbolname = "StraightAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 5
                                            Symbolname = "BootCutAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    End Select
                            End Select
                        End If
                        'Bikepants
                        If udtStyleText.LStyle = "Bike Pants" Then
                            ' Bike Pants adds this symbol on top of the base, trouser and hem
                            ' symbols it already received from the shared classic path above.
                            Symbolname = "BikePants"
                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End If

                        'Chevron
                        If udtStyleText.LStyle = "Chevron" Then
                            ' Chevron adds a leg symbol only for PantLegStyle 1, 3 or 5. With 2 or
                            ' 4, a chevron style gets only the classic symbols.
                            Select Case udtStyle.PantLegStyle
                                Case 1
                                    Symbolname = "ChevronSlim"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 3
                                    Symbolname = "ChevronFlared"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 5
                                    Symbolname = "ChevronBootCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            End Select
                        End If
                        'Puzzle
                        If udtStyleText.LStyle = "Puzzle" Then
                            Select Case iLength
                                Case 4
                                    Symbolname = "PuzzleCapri"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 5
                                    Symbolname = "Puzzle"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            End Select
                        End If
                    ' Princess uses the same three base symbols plus PrincessWaist. Unlike the
                    ' classic group, it always adds a trouser outline for lengths 1 to 5 without
                    ' checking CrotchCut. For example, leg style 1 at iLength 5 places TrouserSlim
                    ' whatever the crotch cut is.
                    Case "Princess"
                        'Pocket
                        Symbolname = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "FrontCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "PantCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "PrincessWaist"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Select Case iLength
                            Case 1  'Shorts
                                Symbolname = "TrousersShorts"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2  'Bermuda
                                Symbolname = "TrousersBermuda"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3  'Knee
                                Symbolname = "TrousersKnee"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4  'Capri
                                Symbolname = "TrousersCapri"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 1
                                        Symbolname = "TrouserSlim"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 2, 4
                                        Symbolname = "Trousers"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 3
                                        Symbolname = "TrouserFlared"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 5
                                        Symbolname = "TrouserBootCut"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End Select
                        End Select

                        ' These hem lines are skipped when the numeric HemlineTreatment is 5,
                        ' whereas the classic group tests for the text Cuffs. The length and
                        ' leg-style choices inside match the classic group, so a given length and
                        ' leg style give the same hem symbol in both branches.
                        If udtStyle.HemlineTreatment <> 5 Then
                            Select Case iLength
                                Case 1  'Shorts
                                    Symbolname = "Shorts"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 2  'Bermuda
                                    Symbolname = "Bermuda"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 3  'Knee
                                    Symbolname = "Knee"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 4  'Capri
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            Symbolname = "TaperedCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 1
                                            Symbolname = "SlimCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 3
                                            Symbolname = "FlaredCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 5
                                            Symbolname = "BootCutCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 4
                                            Symbolname = "StraightCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)


                                    End Select

                                Case 5  'Ankle
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            Symbolname = "TaperedAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 1
                                            Symbolname = "SlimAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 3
                                            Symbolname = "FlaredAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 4
                                            Symbolname = "StraightAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 5
                                            Symbolname = "BootCutAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    End Select

                            End Select
                        End If


                    ' Sweat Pants gets the base symbols but no trouser outline, and its length
                    ' lines come only from the block below.
                    Case "Sweat Pants"
                        'Pocket
                        Symbolname = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "FrontCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "PantCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)


                        ' Only HemlineTreatment 0 draws a length line, and Capri and Ankle always
                        ' use the straight variant whatever the leg style. Any other treatment
                        ' value leaves sweat pants with no length line here, although
                        ' GetPantsHemlineDrawing is still called for them later.
                        Select Case udtStyle.HemlineTreatment
                            Case 0  'Straight
                                Select Case iLength
                                    Case 1  'Shorts
                                        Symbolname = "Shorts"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 2  'Bermuda
                                        Symbolname = "Bermuda"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 3  'Knee
                                        Symbolname = "Knee"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 4  'Capri
                                        Symbolname = "StraightCapri"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Case 5  'Ankle
                                        Symbolname = "StraightAnkle"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End Select

                        End Select

                    ' Leggings have no separate hem-line block; the leg outline alone shows the
                    ' length.
                    Case "Leggings"
                        'Pocket
                        Symbolname = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        Symbolname = "FrontCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        Symbolname = "PantCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        ' Each length has its own leggings outline, and full length (iLength 5)
                        ' uses the plain name Leggings. An iLength outside 1 to 5 places only the
                        ' base symbols.
                        Select Case iLength
                            Case 1
                                Symbolname = "LeggingsShorts"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2
                                Symbolname = "LeggingsBermuda"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3
                                Symbolname = "LeggingsKnee"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4
                                Symbolname = "LeggingsCapri"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 5
                                Symbolname = "Leggings"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End Select
                    ' Side Panel adds PanelHipCurve to the base symbols, then a panel leg outline,
                    ' then a hem line unless HemlineTreatment is 5.
                    Case "Side Panel"
                        'Pocket
                        Symbolname = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        Symbolname = "FrontCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        Symbolname = "PantCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "PanelHipCurve"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Select Case iLength
                            Case 1
                                Symbolname = "PanelPantShorts"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2
                                Symbolname = "PanelPantBermuda"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3
                                Symbolname = "PanelPantKnee"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4
                                ' Shorts, Bermuda and Knee panel outlines ignore leg style. At
                                ' Capri and Ankle length, only PantLegStyle 1 has a slim panel
                                ' outline. Every other value, including unlisted ones, falls to
                                ' Case Else and gets the standard panel outline.
                                Select Case udtStyle.PantLegStyle
                                    Case 1
                                        Symbolname = "PanelPantSlimCapri"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                                    Case Else
                                        Symbolname = "PanelPantCapri"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                                End Select

                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 1
                                        Symbolname = "PanelPantSlim"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                                    Case Else
                                        Symbolname = "PanelPant"
                                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                                End Select

                        End Select

                        ' This uses the same numeric hem test as Princess, but the leg-style
                        ' choices inside are narrower.
                        If udtStyle.HemlineTreatment <> 5 Then
                            Select Case iLength
                                Case 1  'Shorts
                                    Symbolname = "Shorts"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 2  'Bermuda
                                    Symbolname = "Bermuda"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 3  'Knee
                                    Symbolname = "Knee"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 4  'Capri
                                    ' Only leg styles 1, 2 and 4 have hem lines in this branch. A
                                    ' flared (3) or boot-cut (5) side panel pant at Capri or Ankle
                                    ' length gets its panel outline but no hem line here.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            Symbolname = "TaperedCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 1
                                            Symbolname = "SlimCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 4
                                            Symbolname = "StraightCapri"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    End Select
                                Case 5  'Ankle
                                    Select Case udtStyle.PantLegStyle
                                        Case 2
                                            Symbolname = "TaperedAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 1
                                            Symbolname = "SlimAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 4
                                            Symbolname = "StraightAnkle"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    End Select
                            End Select

                        End If

                    ' Convertible ignores the length option entirely. After the base symbols, it
                    ' places one convertible outline chosen by leg style, and it has no hem-line
                    ' block.
                    Case "Convertible"
                        Symbolname = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "PantCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "FrontCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        ' Case Else covers leg style 1 and any unlisted value, so a convertible
                        ' always gets an outline. For example, 0 and 7 both give SlimConvertible.
                        Select Case udtStyle.PantLegStyle
                            Case 5  'Boot Cut
                                Symbolname = "BootCutConvertible"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 2  'Tapered
                                Symbolname = "TaperedConvertible"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 4  'Straight
                                Symbolname = "StraightConvertible"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case 3  'Flared
                                Symbolname = "FlaredConvertible"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case Else   'Slim
                                Symbolname = "SlimConvertible"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End Select '''End Select Pantlegstyle

                    ' Booty Shorts omits FrontCrotch and uses Briefs as its leg outline. Running
                    ' Shorts below repeats this set and adds one more symbol.
                    Case "Booty Shorts"
                        'Pocket
                        Symbolname = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "PantCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "Briefs"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                    Case "Running Shorts"
                        'Pocket
                        Symbolname = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "PantCrotch"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        Symbolname = "Briefs"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                        ' WrapShorts is the only front-view symbol that separates Running Shorts
                        ' from Booty Shorts; both still pass through the same waist and closure
                        ' section later.
                        Symbolname = "WrapShorts"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                    ' Boxers gets a single outline here. Because it is not in the excluded list of
                    ' the waist section, it still receives waist treatment and closure symbols
                    ' later.
                    Case "Boxers"
                        Symbolname = "Boxers"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                    ' Briefs, Hip Huggers and Bikinis follow one pattern. LeotardLegStyle 1 to 4
                    ' (Hip, High Hip, High, Thigh) picks the outline, and LDarts adds seam lines
                    ' on top. Any other leg style value places nothing for these styles.
                    Case "Briefs"
                        Select Case udtStyle.LeotardLegStyle
                            Case 1  'Hip
                                Symbolname = "BriefHip"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ' LDarts 1 adds the princess seam. LDarts 2 adds the same princess
                                ' seam and then the shirred lines, so shirring is never drawn
                                ' without the seam. Any other LDarts value adds no seam.
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessHipCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessHipCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredHipCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                            Case 2  'High Hip
                                Symbolname = "BriefHighHip"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessHighHipCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessHighHipCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredHighHipCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                            Case 3  'High
                                Symbolname = "BriefHigh"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessHighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessHighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredHighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                            Case 4  'Thigh
                                Symbolname = "BriefThigh"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessThighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessThighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredThighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                        End Select

                    ' Hip Huggers repeats the Briefs pattern with its own symbol names. For
                    ' example, LeotardLegStyle 3 with LDarts 2 places HipHuggerHigh,
                    ' PrincessHipHuggerHighCut and ShirredHipHuggerHighCut.
                    Case "Hip Huggers"
                        Select Case udtStyle.LeotardLegStyle
                            Case 1  'Hip
                                Symbolname = "HipHuggerHip"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessHipHuggerHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessHipHuggerHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredHipHuggerHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                            Case 2  'High Hip
                                Symbolname = "HipHuggerHighHip"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessHipHuggerHighHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessHipHuggerHighHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredHipHuggerHighHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                            Case 3  'High
                                Symbolname = "HipHuggerHigh"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessHipHuggerHighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessHipHuggerHighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredHipHuggerHighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                            Case 4  'Thigh
                                Symbolname = "HipHuggerThigh"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessHipHuggerThigh"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessHipHuggerThigh"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredHipHuggerThigh"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                        End Select

                    ' Bikinis repeat the same pattern, with names taken exactly as written. For
                    ' example, LeotardLegStyle 3 with LDarts 2 places BikiniHigh,
                    ' PrincessBikiniHigh and ShirredBikiniHighCut.
                    Case "Bikinis"
                        Select Case udtStyle.LeotardLegStyle
                            Case 1  'Hip
                                Symbolname = "BikiniHip"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessBikiniHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessBikiniHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredBikiniHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                            Case 2  'High Hip
                                Symbolname = "BikiniHighHip"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessBikiniHighHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessBikiniHighHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredBikiniHighHip"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                            Case 3  'High
                                Symbolname = "BikiniHigh"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessBikiniHigh"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessBikiniHigh"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredBikiniHighCut"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                            Case 4  'Thigh
                                Symbolname = "BikiniThigh"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                If udtStyle.LDarts = 1 Then
                                    Symbolname = "PrincessBikiniThigh"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                ElseIf udtStyle.LDarts = 2 Then
                                    Symbolname = "PrincessBikiniThigh"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    Symbolname = "ShirredBikiniThigh"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                End If

                        End Select

                    ' Shorty, Thong, String Bikini, Waist Brief and Bloomers each draw one fixed
                    ' symbol with no length, leg or seam options. All five are also excluded from
                    ' the waist section below, so this is their whole front drawing apart from
                    ' pockets.
                    Case "Shorty"
                        Symbolname = "ShortyFront"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                    Case "Thong"
                        Symbolname = "ThongFront"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                    Case "String Bikini"
                        Symbolname = "StringBikini"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                    Case "Waist Brief"
                        Symbolname = "WaistBrief"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                    Case "Bloomers"
                        Symbolname = "Bloomer"
                        Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                    ' Tap Pants get their waist here rather than in the shared waist section,
                    ' which skips them. LWaist 3 picks the drawstring version; any other value
                    ' picks the elastic one.
                    Case "Tap Pants"
                        'Waist
                        Select Case udtStyle.LWaist
                            Case 3
                                Symbolname = "TapPantsDrawstring"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Case Else
                                Symbolname = "TapPantsElastic"
                                Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        End Select


                End Select
            End If

            'Hemline
            Select Case udtStyleText.LStyle
                ' GetPantsHemlineDrawing is called only for these long-leg styles; Convertible,
                ' the shorts and the underwear styles never get it. The test uses LStyle even for
                ' skorts, so a skort whose LStyle text is in this list also gets the hemline
                ' drawing.
                Case "Classic", "Princess", "Side Panel", "Sweat Pants", "No Sideseam", "Stretch Yoke", "Bike Pants", "Leggings", "Chevron", "Boyfriend", "No Ss Boyfriend"
                    Call GetPantsHemlineDrawing()
            End Select

            'Waist Treatment
            Select Case udtStyleText.LStyle
                ' The empty Case skips waist treatment and closure for these underwear styles.
                ' Case Else covers everything else, including Boxers, Booty Shorts, Running
                ' Shorts, Convertible and skorts whose LStyle is not listed, keyed on LWaist and
                ' LClosure.
                Case "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"
                Case Else
                    ' Judging by the symbol names, LWaist 1 is elastic, 2 is Waistband, 3 is
                    ' drawstring and 4 is ribbing. Any other value draws no waist symbol.
                    Select Case udtStyle.LWaist
                        Case 1
                            Select Case udtStyleText.LStyle
                                ' A Stretch Yoke style draws StretchYoke instead of the elastic
                                ' waist, and it gets no gathers.
                                Case "Stretch Yoke"
                                    Symbolname = "StretchYoke"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                                Case Else
                                    ' Any other style with LWaist 1 draws ElasticWaist, then the
                                    ' gathers chosen by WaistFit.
                                    Symbolname = "ElasticWaist"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    ' WaistFit 2 adds SemiFittedGathers and 3 adds
                                    ' UnfittedGathers. Any other WaistFit adds none. The same
                                    ' mapping repeats under the ribbing and Waistband waists.
                                    Select Case udtStyle.WaistFit
                                        Case 2
                                            Symbolname = "SemiFittedGathers"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                        Case 3
                                            Symbolname = "UnfittedGathers"
                                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                    End Select

                            End Select
                        ' The ribbing waist uses the same WaistFit gathers as the elastic case.
                        Case 4
                            Symbolname = "RibbingWaist"
                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Select Case udtStyle.WaistFit
                                Case 2
                                    Symbolname = "SemiFittedGathers"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 3
                                    Symbolname = "UnfittedGathers"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            End Select

                        ' LWaist 3 has no gathers step, so WaistFit is ignored for drawstring
                        ' waists. Stretch Yoke again replaces the waist symbol.
                        Case 3
                            Select Case udtStyleText.LStyle
                                Case "Stretch Yoke"
                                    Symbolname = "StretchYoke"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                                Case Else
                                    Symbolname = "DrawstringWaist"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)

                            End Select
                        ' LWaist 2 places Waistband, followed by the same WaistFit gathers as the
                        ' other gathered waists.
                        Case 2
                            Symbolname = "Waistband"
                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Select Case udtStyle.WaistFit
                                Case 2
                                    Symbolname = "SemiFittedGathers"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                                Case 3
                                    Symbolname = "UnfittedGathers"
                                    Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            End Select
                    End Select

                    ' Closure symbols are drawn only inside this Case Else, so the excluded
                    ' underwear styles never get them. LClosure 2 adds ZipperButton and
                    ' WaistZipper, 4 adds SideZipper, and any other value adds nothing.
                    Select Case udtStyle.LClosure
                        Case 2
                            Symbolname = "ZipperButton"
                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                            Symbolname = "WaistZipper"
                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                        Case 4
                            Symbolname = "SideZipper"
                            Call PlaceDrawingSymbolBP(Symbolname, dpP0)
                    End Select

            End Select

            ' Pockets are drawn by GetPantsPocketDrawing for every style, skorts included, after
            ' all leg, hem and waist symbols. No option is checked at this point.
            Call GetPantsPocketDrawing()


            'Select Front Pant Elements
            ReturnVal = gsDrawFrontCAD.DeSelectAll

            'TURN ON FRONT DRAWINGS
            gsDrawFrontCAD.Visible = True
            ' Zoom to fit runs after the canvas is visible and after the last front symbol is
            ' placed, so the view frames the finished drawing. The back view is built only after
            ' this, so an exception there leaves the complete, zoomed front drawing on screen.
            gsDrawFrontCAD.ZoomAllTool()

            'Get back drawing
            Call GetPantsBackDrawing()

            ' This line is reached only when the front drawing, the zoom and the back drawing have
            ' all finished without an exception.
            Exit Sub

        Catch ex As Exception
            ' Any failure above ends here. The front drawing is shown again, but zooming and building
            ' the back drawing are skipped. The error is reported under this method's name.
            gsDrawFrontCAD.Visible = True
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
            Exit Sub
        End Try

    End Sub

#End Region

End Module
