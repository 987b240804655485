' Draws a complete skirt pattern onto the shared CAD canvas from the current style selections held
' in udtStyleText, udtStyle, udtSetting and udtGlobal. It resets the two body-side globals, then
' hides and clears the canvas. Next it calls piece routines chosen first by the style name and
' then by the numeric hemline sweep, waist, gore and pleat settings. Closure extras, the waistband
' or facing, any hemline treatment and the optional sloper overlay follow in that fixed order, so
' each later step draws over the pieces already on the canvas. The canvas is made visible again
' only at the very end.
Partial Module modPatterns
    'Subs and Functions used in more than one Pattern Module

    Friend Sub DrawSkirt()

        'initialise
        giFBodySide = 0
        ' Both body-side globals are zeroed together before any piece routine runs, so this
        ' drawing starts from 0 rather than from values left by an earlier pattern.
        giBBodySide = 0
        ' The canvas stays hidden while every routine below draws, and clearing it removes the
        ' previous pattern's pieces; visibility is only restored by the test at the end of this
        ' Sub.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        With udtStyleText
            ' Styles are matched as exact strings. A name that matches no Case draws no skirt
            ' pieces, but it still goes through the closure, waistband, hemline and sloper steps
            ' below.
            Select Case .LStyle
                Case "Classic"
                    'easier to do both front and back separately,
                    'since the front is likely to have 0 fullness and the back will (likely) have some.
                    'But some styles need both front and back worked out before we can draw either
                    ' e.g. Slinky Skirt Uses the same hipline for both front and back.
                    Select Case udtStyle.HemlineSweep
                        ' Sweeps 1 and 3 share the same straight routines. A sweep outside 1 to 3
                        ' draws no Classic pieces at all.
                        Case 1, 3 'straight or A-line
                            Select Case udtStyle.LWaist
                                ' Waist 7 and waist 4 are mirror images: 7 gives an elastic front
                                ' with a darted back, and 4 gives a darted front with an elastic
                                ' back.
                                Case 7
                                    StraightSkirtElasticFront()
                                    StraightDartedSkirtBack()
                                Case 4
                                    StraightDartedSkirtFront()
                                    StraightSkirtElasticBack()
                                Case 9
                                    StraightDartedYokeSkirtFront()
                                    StraightDartedYokeSkirtBack()
                                ' Waist 3 and 10 both use the casing routines for front and back.
                                Case 3, 10
                                    StraightCasingSkirtFront()
                                    StraightCasingSkirtBack()
                                ' Every other waist value, for example 1, 2, 6, 8 or 11, falls
                                ' here and gets darts on both front and back.
                                Case Else
                                    StraightDartedSkirtFront()
                                    StraightDartedSkirtBack()
                            End Select

                        Case 2 'Flared
                            'back line varies enormously, but normally has no waist dart
                            Select Case udtStyle.LWaist
                                Case 3, 10
                                    FlaredSkirtFront()
                                    FlaredSkirtBack()
                                ' This keeps the same waist pairing as the straight branch, 4
                                ' giving darted front plus elastic back and 7 the reverse, but it
                                ' uses the flared routines.
                                Case 4
                                    FlaredDartedSkirtFront()
                                    FlaredElasticSkirtBack()
                                Case 7
                                    FlaredElasticSkirtFront()
                                    FlaredDartedSkirtBack()
                                Case 9
                                    FlaredYokeSkirtFront()
                                    FlaredYokeSkirtBack()
                                Case Else
                                    FlaredDartedSkirtFront()
                                    FlaredDartedSkirtBack()
                            End Select

                    End Select
                Case "Trouser Pleats"
                    ' The front is always pleated for this style; only waist 4 swaps the darted
                    ' back for an elastic one.
                    Select Case udtStyle.LWaist
                        Case 4
                            StraightPleatedSkirtFront()
                            StraightSkirtElasticBack()
                        Case Else
                            StraightPleatedSkirtFront()
                            StraightDartedSkirtBack()
                    End Select

                Case "Box Pleats"
                    FlaredPleatedSkirtFront()
                    FlaredPleatedSkirtBack()
                Case "Gathered"
                    StraightGatheredSkirtFront()
                    StraightGatheredSkirtBack()
                Case "Gored"
                    Select Case udtStyle.HemlineSweep
                        Case 1, 3 'straight or A-line
                            'same for front and back when the skirt is straight or A-line
                            Select Case udtStyle.NumGores
                                ' NumGores 1 selects the standard gored routines and 2 the
                                ' TenGored ones. Any other count draws no gored pieces.
                                Case 1
                                    Select Case udtStyle.LWaist
                                        Case 3, 10
                                            StraightCasingGoredSkirtFront()
                                            StraightCasingGoredSkirtBack()
                                        Case Else
                                            StraightDartedGoredSkirtFront()
                                            StraightDartedGoredSkirtBack()
                                    End Select
                                Case 2
                                    Select Case udtStyle.LWaist
                                        Case 3, 10
                                            StraightCasingTenGoredSkirtFront()
                                            StraightCasingTenGoredSkirtBack()
                                        Case Else
                                            StraightDartedTenGoredSkirtFront()
                                            StraightDartedTenGoredSkirtBack()
                                    End Select
                            End Select
                        Case 2 'Flared
                            'Back line doesn't react to waist shaping
                            Select Case udtStyle.LWaist
                                ' In the flared branch the waist is tested before the gore count,
                                ' the reverse of the straight branch, but the same four routine
                                ' pairs result.
                                Case 3, 10
                                    Select Case udtStyle.NumGores
                                        Case 1
                                            FlaredCasingGoredSkirtFront()
                                            FlaredCasingGoredSkirtBack()
                                        Case 2
                                            FlaredCasingTenGoredSkirtFront()
                                            FlaredCasingTenGoredSkirtBack()
                                    End Select
                                Case Else
                                    Select Case udtStyle.NumGores
                                        Case 1
                                            FlaredGoredSkirtFront()
                                            FlaredGoredSkirtBack()
                                        Case 2
                                            FlaredTenGoredSkirtFront()
                                            FlaredTenGoredSkirtBack()
                                    End Select
                            End Select
                    End Select

                Case "Circle"
                    CircleSkirt()
                Case "Jeans"
                    YokeJeansSkirt()
                Case "Yoked"
                    Select Case udtStyle.LWaist
                        ' The yoke is drawn first from the waist value. Waist values not listed
                        ' here, such as 5, 8, 9 or 10, draw no yoke, yet the lower skirt below is
                        ' still drawn from the yoke text.
                        Case 1, 2, 4, 6, 11
                            DartedSkirtYokeFront()
                        Case 3    'Elastic
                            FullElasticSkirtYoke()
                        Case 7    'Elastic & Darts
                            DartedSkirtElasticYokeFront()
                    End Select
                    Select Case udtStyleText.LYoke
                        Case "Straight"
                            Select Case udtStyle.HemlineSweep
                                Case 1, 3
                                    DropSkirtStraightFront()
                                Case 2
                                    DropSkirtFlared()
                            End Select 'yes, I know it could lose the front/back separation,
                            'but we need the Hemline mod above first.
                        Case "Gathered"
                            DropSkirtGathered()
                        Case "Gored"
                            Select Case udtStyle.HemlineSweep
                                Case 1, 3
                                    DropSkirtGoredFront() 'yes - straight or A-line only.
                                Case 2
                                    DropSkirtFlaredGoredFront()
                            End Select
                        Case "Pleated"
                            NoDartKnifePleatedSkirt()
                        Case "Handkerchief"
                            HandkerchiefSkirt()
                        Case "Draped"
                            DropDrapedSkirt()
                        ' A circle lower skirt reuses the same CircleSkirt routine as the plain
                        ' "Circle" style.
                        Case "Circle"
                            CircleSkirt()
                    End Select
                Case "Knife Pleats"
                    KnifePleatedSkirt()
                Case "Scarf Hem"
                    ScarfHemSkirtFront()
                    ScarfHemSkirtBack()
                Case "Slash Waist"
                    SlashWaistSkirt()
                Case "Slinky"
                    SlinkySkirtFront()
                    SlinkySkirtBack()
                Case "Side Panel"
                    SidePanelSkirtFront()
                    SidePanelSkirtBack()
                Case "Inset Hem"
                    Select Case udtStyle.InsetPleats
                        ' InsetPleats 1 draws the side-placed variants and 2 the plain front/back
                        ' ones; any other value draws no pieces.
                        Case 1
                            InsetPleatsSkirtSideFront()
                            InsetPleatsSkirtSideBack()
                        Case 2
                            InsetPleatsSkirtFront()
                            InsetPleatsSkirtBack()
                    End Select
                Case "Handkerchief"
                    HandkerchiefSkirt()
                Case "Tiered"
                    ' Waist 3 and 7 both get the full elastic yoke, and every other value, 4
                    ' included, gets the dartless yoke. The tiered drop skirt is drawn after
                    ' whichever yoke was chosen.
                    Select Case udtStyle.LWaist
                        Case 3
                            FullElasticSkirtYoke()
                        Case 4
                            DartlessSkirtYokeFront()
                        Case 7
                            FullElasticSkirtYoke()
                        Case Else
                            DartlessSkirtYokeFront()
                    End Select
                    DropSkirtTieredFront()
                Case "Paper Bag"
                    PaperBagSkirtFront()
                Case "Asymmetrical"
                    AsymmetricalSkirtFront()
                Case "Eight Panel"
                    PanelSkirtFront()
                Case "Flounced"
                    FlouncedSkirtFront()

                Case "Sarong"
                    SarongSkirtFront()
                Case "Chevron"
                    ChevronSkirtYokeFront()
                    ChevronSkirtFront()
                Case "Puzzle"
                    PuzzleSkirtFront()
                Case "Crinoline"
                    ' The tie waistband drawn here is separate from the waistband step below.
                    ' Crinoline is not excluded there, so a waistband chosen by waist value is
                    ' added as well.
                    Crinoline()
                    TieWaistband()
                Case "Petticoat"
                    GoredPetticoatSkirtFront()
                    GoredPetticoatSkirtBack()
                Case "Hoop Skirt"
                    HoopSkirt()
                Case "Dirndl"
                    DirndlPetticoat()
            End Select 'style
            ' Closure extras depend only on the closure value, whatever the style: 9 or 10 add a
            ' fly front and 16 adds a side gusset.
            Select Case udtStyle.LClosure
                Case 9, 10
                    FlyFront()
                Case 16
                    DrawSideGusset()
            End Select
            Select Case udtStyleText.LStyle
                ' These four styles get no waistband or facing from this step.
                Case "Sarong", "Paper Bag", "Asymmetrical", "Dirndl" 'no waistband
                Case "Yoked"
                    ' For yoked skirts, waist 3 and 9 to 11 add nothing here, since the yoke
                    ' routine already covers the waist. Both elastic values, 4 and 7, get the same
                    ' elastic waistband.
                    Select Case udtStyle.LWaist
                        Case 1, 8
                            PantWaistband()
                        Case 2
                            SkirtFacing()
                        Case 4 'Elastic
                            ElasticWaistband()
                        Case 7    'Elastic & Darts
                            ElasticWaistband()
                        Case 6
                            ContouredWaistband()
                    End Select
                Case Else
                    Select Case udtStyle.LWaist
                        Case 1, 8
                            PantWaistband()
                        ' Waist 2 gives a facing instead of a band; only the "Hip Hugger" style
                        ' name gets its own facing shape.
                        Case 2
                            Select Case udtStyleText.LStyle
                                Case "Hip Hugger"
                                    HipHuggerFacing()
                                Case Else
                                    SkirtFacing()
                            End Select
                        Case 3    'Elastic
                            Select Case udtStyleText.LStyle
                                Case "Classic", "Gored", "Flounced", "Inset Hem" 'facing
                                    If udtStyle.LWaist <> 3 Then
                                        ElasticWaistband()
                                    End If
                                ' A gathered skirt with waist 3 gets a pant waistband only when
                                ' the sweep is flared (2); otherwise it gets nothing here.
                                Case "Gathered" 'waistband
                                    If udtStyle.HemlineSweep = 2 Then
                                        PantWaistband()
                                    End If
                                Case "A-Line" 'elastic waistband, but no back dart + no A-line back sweep
                                    ElasticWaistband()
                                ' Any other style with waist 3 gets no band or facing from this
                                ' step.
                                Case Else
                                    'handles itself, but falls through to lose back dart. ????
                            End Select
                        Case 4    'Elastic
                            ' With waist 4 every style except "Gathered" gets the elastic
                            ' waistband.
                            Select Case udtStyleText.LStyle
                                Case "Gathered" 'waistband
                                Case Else
                                    ElasticWaistband()
                            End Select
                        Case 6
                            ContouredWaistband()
                        Case 7    'Elastic & Darts
                            Select Case udtStyleText.LStyle
                                ' With waist 7 only the listed styles get the elastic waistband;
                                ' every other style gets nothing from this step.
                                Case "Classic", "Gored", "A-Line", "Inset Hem", "Flounced", "Scarf Hem", "Tiered"
                                    ElasticWaistband()
                            End Select
                    End Select
            End Select
            ' The numeric treatment value only decides whether a treatment is drawn; the routine
            ' itself is picked by the treatment text.
            If udtStyle.HemlineTreatment > 0 Then	'ignore the value in HemlineMidLength
                ' The ruffle length is the sum of the front and back hemlines, so a front of 60
                ' and a back of 62 give 122. It is set before any treatment routine runs.
                gdRuffleLength = gdFHemline + gdBHemline
                Select Case udtStyleText.HemlineTreatment
                    Case "Ruffle"
                        ' Ruffle, flounce, handkerchief and pleated hems take their width from
                        ' udtSetting; the other treatments are called without a width.
                        StraightRuffles(udtSetting.RuffleWidth)
                    Case "Flounce"
                        CircularRuffles(udtSetting.RuffleWidth)
                    Case "Graduated"
                        OffsetFlounceHemline()
                    Case "Scallops"
                        ScallopedTemplate()
                    Case "Points"
                        PointedTemplate()
                    Case "Godets"
                        ' Godet styles 1 to 3 each map to one shape, and any other value draws no
                        ' godet.
                        Select Case udtStyle.GodetStyle
                            Case 1
                                TriangleGodet()
                            Case 2
                                SemiCircleGodet()
                            Case 3
                                CircularGodet()
                        End Select
                    Case "Handkerchief"
                        HandkerchiefFlounce(udtSetting.RuffleWidth)
                    Case "Ribbing"
                        RibbingHem()
                    Case "Pleats"
                        KnifePleatedHem(udtSetting.RuffleWidth)
                End Select
            End If
            Select Case udtStyleText.LStyle
                ' These three styles never get the sloper overlay. All other styles get it only
                ' when ShowSloper is set, and it is drawn last so it sits over the pieces and any
                ' ruffles.
                Case "Circle", "Knife Pleats", "Handkerchief" 'second part because Ruffles messes it up
                Case Else
                    If udtGlobal.ShowSloper Then
                        SkirtSloperFront()
                    End If
            End Select
            ' The canvas is shown only for interface style 1 or outside release mode. Otherwise it
            ' stays hidden, as it was set at the start.
            If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True
        End With
    End Sub
End Module
