' Builds a complete skirt pattern on the shared CAD surface from the current settings in udtStyle,
' udtStyleText, udtSetting and udtGlobal. DrawSkirt hides and clears the drawing, then runs fixed
' stages in order: body pieces, a closure piece, a waistband or facing, hemline treatments, a
' train, belt loops, and an optional sloper overlay. Body pieces are chosen mainly by the style
' name, with hemline sweep, waist code and gore count as sub-keys. Each stage is a Select Case
' that calls drawing routines, some qualified by other module names, so a value that no case lists
' adds nothing for that stage. The surface is made visible again only at the end, and only under
' one of two global conditions.
Partial Module modPatterns

    Friend Sub DrawSkirt()

        ' Both body-side globals are zeroed before any piece routine runs, so every draft in this
        ' call starts from side value 0 rather than from whatever an earlier garment left behind.
        giFBodySide = 0                                             'Guard against illegal body type
        giBBodySide = 0                                             'Guard against illegal body type

        ' The surface stays hidden while pieces are drawn and is shown again only at the end under
        ' the interface or release condition. ClearDrawing means each call starts from an empty
        ' drawing, so running DrawSkirt twice does not stack pieces.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()
        ' Body-piece stage, keyed on the style name. A style name that no case lists draws no body
        ' pieces, but the closure, band, hem, train and belt-loop stages below still run.
        Select Case udtStyleText.LStyle
            Case "Classic"
                ' Hemline sweep 1 and 3 share the straight drafts and 2 uses the flared ones; any
                ' other sweep value draws no Classic pieces at all.
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        ' The waist code picks front and back independently: 7 and 4 mix an
                        ' elastic draft on one side with a darted draft on the other, mirrored.
                        ' For example, sweep 3 with waist 4 gives StraightDartedSkirtFront plus
                        ' StraightSkirtElasticBack.
                        Select Case udtStyle.LWaist
                            Case 7
                                modSkirtsStraightElastic.StraightSkirtElasticFront()
                                modSkirtStyles.StraightDartedSkirtBack()
                            Case 3
                                modSkirtsStraightElastic.StraightCasingSkirtFront()
                                modSkirtsStraightElastic.StraightCasingSkirtBack()
                            Case 4
                                modSkirtStyles.StraightDartedSkirtFront()
                                modSkirtsStraightElastic.StraightSkirtElasticBack()
                            Case 9
                                modSkirtStyles.StraightDartedYokeSkirtFront()
                                modSkirtStyles.StraightDartedYokeSkirtBack()
                            Case Else
                                modSkirtStyles.StraightDartedSkirtFront()
                                modSkirtStyles.StraightDartedSkirtBack()
                        End Select
                    Case 2
                        ' Same front/back split as the straight branch, except that waist 3 here
                        ' uses the flared elastic pair rather than casing drafts.
                        Select Case udtStyle.LWaist
                            Case 3
                                modSkirtsFlaredElastic.FlaredElasticSkirtFront()
                                modSkirtsFlaredElastic.FlaredElasticSkirtBack()
                            Case 4
                                modSkirtsFlared.FlaredDartedSkirtFront()
                                modSkirtsFlaredElastic.FlaredElasticSkirtBack()
                            Case 7
                                modSkirtsFlaredElastic.FlaredElasticSkirtFront()
                                modSkirtsFlared.FlaredDartedSkirtBack()
                            Case 9
                                modSkirtsFlared.FlaredYokeSkirtFront()
                                modSkirtsFlared.FlaredYokeSkirtBack()
                            Case Else
                                modSkirtsFlared.FlaredDartedSkirtFront()
                                modSkirtsFlared.FlaredDartedSkirtBack()
                        End Select
                End Select
            Case "Trouser Pleats"                       'New Trouser Pleat Style
                ' Only waist 4 changes the back piece; every waist code keeps the pleated front.
                Select Case udtStyle.LWaist
                    Case 4
                        modSkirtStyles.StraightPleatedSkirtFront()
                        modSkirtsStraightElastic.StraightSkirtElasticBack()
                    Case Else
                        modSkirtStyles.StraightPleatedSkirtFront()
                        modSkirtStyles.StraightDartedSkirtBack()
                End Select
            Case "Box Pleats"
                modSkirtsFlared.FlaredPleatedSkirtFront()
                modSkirtsFlared.FlaredPleatedSkirtBack()
            Case "Gathered"
                ' Sweep 2 makes a single flared gathered call with no separate back call; sweep
                ' values outside 1 to 3 draw nothing.
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        StraightGatheredSkirtFront()
                        StraightGatheredSkirtBack()
                    Case 2
                        FlaredGatheredSkirt()
                End Select
            Case "Gored"
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        ' NumGores 1 and 2 choose between the two gore drafts; any other count
                        ' draws no gored pieces on this straight path.
                        Select Case udtStyle.NumGores
                            Case 1
                                StraightGoredSkirtFront()
                                StraightGoredSkirtBack()
                            Case 2
                                StraightTenGoredSkirtFront()
                                StraightTenGoredSkirtBack()
                        End Select
                    Case 2
                        ' For the flared gored skirt the waist code first decides elastic or plain
                        ' for each side (7 elastic front, 4 elastic back, 3 both), and NumGores
                        ' then picks the gore draft within that pairing.
                        Select Case udtStyle.LWaist
                            Case 7
                                Select Case udtStyle.NumGores
                                    Case 1
                                        FlaredGoredElasticSkirtFront()
                                        FlaredGoredSkirtBack()  'Dec 2015
                                    Case 2
                                        FlaredTenGoredElasticSkirtFront()
                                        FlaredTenGoredSkirtBack()
                                End Select
                            Case 4
                                Select Case udtStyle.NumGores
                                    Case 1
                                        FlaredGoredSkirtFront()
                                        FlaredGoredElasticSkirtBack()
                                    Case 2
                                        FlaredTenGoredSkirtFront()
                                        FlaredTenGoredElasticSkirtBack()
                                End Select
                            Case 3
                                Select Case udtStyle.NumGores
                                    Case 1
                                        FlaredGoredElasticSkirtFront()
                                        FlaredGoredElasticSkirtBack()
                                    Case 2
                                        FlaredTenGoredElasticSkirtFront()
                                        FlaredTenGoredElasticSkirtBack()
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
                ' Yoked draws in two independent steps: first the yoke, chosen by waist code, then
                ' the lower skirt, chosen by LYoke. Waist codes not listed here, such as 9, get no
                ' yoke piece, but the lower skirt is still drawn.
                Select Case udtStyle.LWaist
                    Case 1, 2, 4, 6, 8, 10, 11
                        DartedSkirtYokeFront()
                    Case 3
                        FullElasticSkirtYoke()
                    Case 7
                        DartedSkirtElasticYokeFront()
                End Select
                ' Gathered, Pleated, Handkerchief, Draped and Circle lower skirts ignore both
                ' sweep and gore count.
                Select Case udtStyleText.LYoke
                    Case "Straight"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                DropSkirtStraightFront()
                                DropSkirtStraightBack()
                            Case 2
                                DropSkirtFlaredFront()
                                DropSkirtFlaredBack()
                        End Select
                    Case "Gathered"
                        DropSkirtGatheredFront()
                        DropSkirtGatheredBack()
                    Case "Gored"
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                ' Unlike the top-level Gored branch, Case Else here sends any
                                ' count other than 2 to the standard gore draft, so a count of 0
                                ' or 3 still draws pieces.
                                Select Case udtStyle.NumGores
                                    Case 2
                                        DropSkirtTenGoredFront()
                                        DropSkirtTenGoredBack()
                                    Case Else
                                        DropSkirtGoredFront()
                                        DropSkirtGoredBack()
                                End Select
                            Case 2
                                Select Case udtStyle.NumGores
                                    Case 2
                                        DropSkirtFlaredTenGoredFront()
                                        DropSkirtFlaredTenGoredBack()
                                    Case Else
                                        DropSkirtFlaredGoredFront()
                                        DropSkirtFlaredGoredBack()
                                End Select
                        End Select
                    Case "Pleated"              'New Pleated Yoke Style
                        NoDartKnifePleatedSkirt()
                    Case "Handkerchief"
                        HandkerchiefSkirt()
                    Case "Draped"
                        DropDrapedSkirtFront()
                        ' Draped pairs its own front with the same straight drop back used by the
                        ' Straight lower skirt.
                        DropSkirtStraightBack()
                    Case "Circle"
                        ' This is the same CircleSkirt routine as the top-level Circle style, here
                        ' drawn after a yoke.
                        CircleSkirt()
                End Select
            Case "Knife Pleats"
                KnifePleatedSkirt()
            Case "Pull On"
                PullOnSkirtFront()
                PullOnSkirtBack()
            Case "Hip Hugger"
                HipHuggerSkirtFront()
                HipHuggerSkirtBack()
            Case "Slinky"
                SlinkySkirtFront()
                SlinkySkirtBack()
            Case "A-Line"
                Select Case udtStyle.LWaist
                    Case 7
                        ALineElasticSkirtFront()
                        ALineSkirtBack()
                    Case 4
                        ALineSkirtFront()
                        ALineElasticSkirtBack()
                    Case 3
                        ALineElasticSkirtFront()
                        ALineElasticSkirtBack()
                    Case 9
                        modSkirtsFlared.FlaredYokeSkirtFront()
                        modSkirtsFlared.FlaredYokeSkirtBack()
                    Case Else
                        ALineSkirtFront()
                        ALineSkirtBack()
                End Select
            Case "Inset Hem"
                ' InsetPleats values other than 1 and 2 draw no inset hem pieces.
                Select Case udtStyle.InsetPleats
                    Case 1 'Inset style is Pleats (vs. Seam)
                        Select Case udtStyle.LWaist
                            Case 7
                                ElasticInsetPleatsSkirtSideFront()
                                InsetPleatsSkirtSideBack()
                            Case 4
                                InsetPleatsSkirtSideFront()
                                ElasticInsetPleatsSkirtSideBack()
                            Case 3
                                ElasticInsetPleatsSkirtSideFront()
                                ElasticInsetPleatsSkirtSideBack()
                            Case Else                           '2 and 6-11
                                InsetPleatsSkirtSideFront()
                                InsetPleatsSkirtSideBack()
                        End Select
                    Case 2 'Inset style is Seam, not Pleats
                        Select Case udtStyle.LWaist
                            Case 4
                                InsetPleatsSkirtFront() 'Same as Straight
                                InsetPleatsElasticSkirtBack()
                            Case 7
                                InsetPleatsElasticSkirtFront()
                                InsetPleatsSkirtBack() 'Same as Straight
                            Case Else
                                InsetPleatsSkirtFront()
                                InsetPleatsSkirtBack()
                        End Select
                End Select
            Case "Handkerchief"
                ' The same routine is also reached through Yoked with LYoke Handkerchief, where a
                ' yoke is drawn first.
                HandkerchiefSkirt()
            Case "Tiered"
                ' Waist 3 and 7 share the full elastic yoke and every other code gets the dartless
                ' yoke; the tier pieces that follow are drawn whatever the waist code.
                Select Case udtStyle.LWaist
                    Case 3
                        FullElasticSkirtYoke()
                    Case 4
                        'Pull On Yoke
                        DartlessSkirtYokeFront()
                    Case 7
                        FullElasticSkirtYoke()
                    Case Else
                        DartlessSkirtYokeFront()
                End Select
                DropSkirtTieredFront()
                DropSkirtTieredBack()
            ' Paper Bag, Asymmetrical, Eight Panel, Flounced and Sarong each call only a front
            ' routine; this sub makes no back call for them.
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
            Case "Inset Panel" 'Added Straight Pull On Casing Option.
                ' Only the back changes with waist 3; the front routine is the same for every
                ' waist code.
                Select Case udtStyle.LWaist
                    Case 3
                        InsetPanelPullOnSkirtFront()
                        StraightCasingSkirtBack()
                    Case Else
                        InsetPanelPullOnSkirtFront()
                        StraightDartedSkirtBack()
                End Select
            Case "Crinoline"
                Crinoline()
                TieWaistband()
            Case "Petticoat"
                GoredPetticoatSkirtFront()
                GoredPetticoatSkirtBack()
                ' Ruffles are drawn here with the setting's width regardless of HemlineTreatment;
                ' if HemlineTreatment is above 0, DrawHemlineTreatments also runs later for the
                ' petticoat.
                modHemlineTreatments.StraightRuffles(udtSetting.RuffleWidth)
            Case "Hoop Skirt"
                HoopSkirt()
            Case "Dirndl"
                DirndlPetticoat()
            Case "Scarf Hem"           'New Scarf Hem Style
                ScarfHemSkirtFront()
                ScarfHemSkirtBack()
        End Select
        ' Closure stage, run after the body pieces and before the band: only codes 10 and 22 add a
        ' piece.
        Select Case udtStyle.LClosure
            Case 10
                FlyFront()
            Case 22
                DrawSideGusset()
        End Select
        ' Waistband stage, keyed again on the style name, with the waist code as sub-key.
        Select Case udtStyleText.LStyle
            Case "Sarong", "Paper Bag", "Asymmetrical", "Dirndl", "Crinoline"
                ' The pieces in "ALL-RIGHT ANGLES" either have no waistbands or get
                ' fancy facing treatments. The LClosure selection doesn't determine this.
            Case "Yoked"
                ' For Yoked, waist 4 and 7 share ElasticWaistband, while waist codes 3, 9 and 11
                ' add no band.
                Select Case udtStyle.LWaist
                    Case 1, 8 : PantWaistband()
                    Case 2 : SkirtFacing()
                    Case 4 : ElasticWaistband()
                    Case 7 : ElasticWaistband()
                    Case 6 : ContouredWaistband()
                    Case 10 : CurvedWaistband()
                End Select
            Case "Pull On"
                ' Pull On always gets the pant waistband, whatever the waist code.
                PantWaistband()
            Case "Tiered"
                ' Waist 3 has no case, so a Tiered skirt with waist 3 gets only its full elastic
                ' yoke and no band; waist 7 uses the back-only band rather than ElasticWaistband.
                Select Case udtStyle.LWaist
                    Case 1, 8
                        'Pant waistband only
                        PantWaistband()
                    Case 2
                        'Facing only
                        TieredSkirtFacing()
                    Case 4
                        'Pull on elastic band only
                        ElasticWaistband()
                    Case 6
                        'Contoured band only
                        ContouredWaistband()
                    Case 7
                        'Elastic band in back only
                        ElasticBackWaistband()
                    Case 10
                        'Curved waistband only
                        CurvedWaistband()
                End Select
            Case Else
                ' All remaining styles. Waist codes with no case here, such as 9, add no band.
                Select Case udtStyle.LWaist
                    Case 1, 8 : PantWaistband()
                    Case 2
                        Select Case udtStyleText.LStyle
                            Case "Hip Hugger" : HipHuggerFacing()
                            Case Else : SkirtFacing()
                        End Select
                    ' With waist 3, only the styles listed add a band. Classic and Gathered add one only
                    ' when flared (sweep 2); the straight Classic draft carries its own casing.
                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Classic" : If udtStyle.HemlineSweep = 2 Then ElasticWaistband()
                            Case "Circle", "Handkerchief" : PantWaistband()
                            Case "Gathered" : If udtStyle.HemlineSweep = 2 Then PantWaistband()
                            Case "A-Line" : ElasticWaistband()
                        End Select
                    Case 4
                        ' Gathered with waist 4 gets no band. Every other style reaching this
                        ' branch gets ElasticWaistband; for example, Classic with sweep 3 and
                        ' waist 4 gets it after its straight darted front and elastic back.
                        If udtStyleText.LStyle <> "Gathered" Then ElasticWaistband()
                    Case 6 : ContouredWaistband()
                    Case 7
                        ' With waist 7 only the listed styles get ElasticWaistband; the empty Case
                        ' Else means every other style adds nothing.
                        Select Case udtStyleText.LStyle
                            Case "Classic", "Scarf Hem", "Gored", "A-Line", "Inset Panel", "Inset Hem" : ElasticWaistband()
                            Case Else
                        End Select
                    Case 10 : CurvedWaistband()
                End Select
        End Select
        ' A HemlineTreatment of zero or below skips the treatment stage entirely.
        If udtStyle.HemlineTreatment > 0 Then DrawHemlineTreatments()
        ' Only TrainStyle 2 and 3 draw a train; with 3, a GodetStyle outside 1 to 3 draws no train
        ' at all.
        Select Case udtStyle.TrainStyle
            Case 2 : DrawTrain()  'straight train
            Case 3                'godeted train
                Select Case udtStyle.GodetStyle
                    Case 1 : DrawTrainTriangleGodet()
                    Case 2 : DrawTrainSemiCircleGodet()
                    Case 3 : DrawTrainCircularGodet()
                End Select
        End Select
        ' Belt loops are added after every waistband choice has been made.
        If udtStyle.BeltLoops Then BeltLoops()

        ' The sloper overlay is drawn only for these three styles, and only when the global
        ' ShowSloper flag is set.
        Select Case udtStyleText.LStyle
            Case "Circle", "Knife Pleats", "Handkerchief"
                If udtGlobal.ShowSloper Then SkirtSloperFront()
        End Select


        ' Or evaluates both sides here. The drawing is shown when InterfaceStyle is 1 or when not
        ' in release mode; otherwise it stays hidden after this sub returns.
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then gActiveCAD.Visible = True
    End Sub

End Module
