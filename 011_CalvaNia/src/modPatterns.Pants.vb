' Builds a complete pants pattern on the shared CAD canvas from the current style settings. One
' routine hides and clears the canvas, then works in a fixed order. It draws the main front and
' back pieces picked by style text, waist code and dart text, then closure pieces, and, for
' garment type 6 only, a waistband or facing. It then draws the hem treatment, an optional gusset
' and an optional sloper. Each stage reads the same global style records, so a run depends only on
' their values when it starts.
Partial Module modPatterns
    ''' <summary>
    ''' Each stage adds to the drawing cleared at the start, so a style text that matches no case
    ''' still gets its closure, waistband, hem and gusset pieces.
    ''' </summary>
    Friend Sub DrawPants()
        ' Both side counters are set to zero before any piece is drawn, so a run never starts from
        ' values left over from a previous run.
        giFBodySide = 0
        giBBodySide = 0

        ' The numeric dart count is raised from zero to one. Branching below uses the separate
        ' text field udtStyleText.LDarts, so this changes no case choice here.
        If udtStyle.LDarts = 0 Then
            udtStyle.LDarts = 1
        End If
        ' The canvas stays hidden while pieces are added and is shown again only by the check at
        ' the end.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()


        Select Case udtStyleText.LStyle
            Case "Side Placket"
                SidePlacketSlacksFront()
                SidePlacketSlacksBack()
            Case "Culottes"
                ' For culottes, the "Box Pleats" dart text takes priority over the waist code.
                ' Otherwise waist code 7 gives an elastic front with a darted back, 3 gives
                ' elastic on both, 4 gives a darted front with an elastic back, and any other code
                ' gives darted on both.
                Select Case udtStyleText.LDarts
                    Case "Box Pleats"
                        BoxPleatCulotteFront()
                        BoxPleatCulottesBack()
                    Case Else
                        Select Case udtStyle.LWaist
                            Case 7
                                ElasticCulottesFront()

                                DartedCulottesBack()
                            Case 3
                                ElasticCulottesFront()

                                ElasticCulottesBack()
                            Case 4
                                DartedCulottes()

                                ElasticCulottesBack()
                            Case Else
                                DartedCulottes()

                                DartedCulottesBack()
                        End Select
                End Select
            Case "Classic"
                ' For the classic style, the waist code is checked first and the dart text second.
                ' For example, waist 4 with "Trouser Pleats" draws PleatedSlacksFront and
                ' PullOnPantsBack. Waist 4 with an unlisted dart text draws no main pieces but can
                ' still get the skort panel.
                Select Case udtStyle.LWaist
                    Case 9
                        StraightDartedYokePantFront()
                        StraightDartedYokePantBack()
                    Case 7
                        PullOnPantsFront()
                        SlacksBack()
                    Case 4
                        Select Case udtStyleText.LDarts
                            Case "Darts", "Box Pleats"
                                SlacksFront()


                                PullOnPantsBack()
                            Case "Trouser Pleats"
                                PleatedSlacksFront()

                                PullOnPantsBack()
                            Case "Princess"
                                PrincessSeamPantFront()
                                PrincessSeamPantBack()
                        End Select
                        ' The skort panel is offered only for waist 4 and the Case Else waist
                        ' codes of the classic style, not for waist codes 9, 7 or 3.
                        If udtStyle.SkortPanel Then SkortFrontPanel()
                    Case 3
                        Select Case udtStyleText.LDarts
                            Case "Princess"
                                PrincessSeamPantElasticFront()
                                PrincessSeamPantElasticBack()
                            Case Else
                                SlacksFront()
                                SlacksBack()
                        End Select
                    Case Else
                        Select Case udtStyleText.LDarts
                            Case "Darts"
                                SlacksFront()
                                SlacksBack()
                            Case "Trouser Pleats"
                                PleatedSlacksFront()
                                SlacksBack()
                            Case "Box Pleats"
                                BoxPleatSlacks()
                                BoxPleatSlacksBack()
                            Case "Princess"
                                PrincessSeamPantFront()
                                PrincessSeamPantBack()
                        End Select
                        If udtStyle.SkortPanel Then SkortFrontPanel()
                End Select
            Case "No Ss Boyfriend"
                NoSideseamBoyfriendSlacksFront()
            Case "Classic Jeans"
                YokeJeans()
                YokeJeansBack()
            Case "Hip Huggers"
                HipHuggers()
                HipHuggersBack()
                If udtStyle.SkortPanel Then SkortFrontPanel()
            Case "Sweat Pants"
                SweatPants()
            Case "Contoured"
                ContourPantFront()
                ContourPantBack()
            Case "Pegged"
                PegTopPantFront()
                PegTopPantBack()
            Case "Pull On"
                PullOnPantsFront()
                PullOnPantsBack()
            Case "Convertible"
                SplitLegPantsFront()
                SplitLegPantsBack()
            Case "Briefs"
                BriefsFront()
                BriefsBack()
            Case "Work Out"
                WorkOutPants()
            Case "Side Panel"
                PanelPants()
            Case "No Sideseam"
                Select Case udtStyle.LWaist
                    Case 3
                        NoSideseamElasticSlacksFront()
                    Case Else
                        NoSideseamDartedSlacksFront()
                End Select
            Case "Sailor"
                SailorPantFront()
                ' The sailor front is always drawn. The back depends on the dart text, so any text
                ' other than "Darts" or "Princess" leaves the pattern with a front only.
                Select Case udtStyleText.LDarts
                    Case "Darts"
                        Select Case udtStyle.LWaist
                            Case 4
                                PullOnPantsBack()
                            Case Else
                                SlacksBack()
                        End Select
                    Case "Princess"
                        PrincessSeamPantBack()
                End Select
            Case "Tap Pants"
                TapPantsFront()
            Case "Inset Panel"
                PullOnPantsInsetPanelFront()
                SlacksBack()
            Case "Stretch Yoke"
                PullOnPantsFront()
                PullOnPantsBack()

                ' The yoke front is drawn after the full pull-on front and back pieces.
                StretchYokeFront()
            Case "Wrap Pants"
                WrapPantsFront()
            Case "Boyfriend"
                BoyfriendSlacksFront()
                BoyfriendSlacksBack()
        End Select


        ' Closure code 10 adds a fly front and 22 adds a side gusset. Any other code adds nothing
        ' here.
        Select Case udtStyle.LClosure
            Case 9

            Case 10
                FlyFront()
            Case 22
                DrawSideGusset()
        End Select

        ' Waistbands and facings are drawn only when the garment type equals 6. Style-specific
        ' rules come first, and Case Else holds the general mapping by waist code.
        If giGarmentType = 6 Then
            Select Case udtStyleText.LStyle
                Case "Sailor"
                    Select Case udtStyle.LWaist
                        Case 2
                            PantFacingBack()
                        Case 1, 4
                            SailorBackWaistband()
                    End Select
                Case "Wrap Pants"
                    WrapPantsTie()
                Case "Tap Pants"
                    Select Case udtStyle.LWaist
                        Case 1
                            ElasticWaistband()
                    End Select
                Case "Hip Huggers"
                    Select Case udtStyle.LWaist
                        Case 1
                            PantWaistband()
                        Case 2
                            HipHuggerFacing()
                        Case 6
                            ContouredWaistband()
                    End Select
                Case "Pull On"
                    PantWaistband()
                ' These two styles get an empty case so they skip the Case Else mapping and
                ' receive no waistband or facing.
                Case "Work Out", "Stretch Yoke"


                Case "No Sideseam"
                    ' This differs from the general mapping below in two ways. Waist 3 gets
                    ' PantWaistband here but nothing there, and waist 7 shares the elastic
                    ' waistband with 4.
                    Select Case udtStyle.LWaist
                        Case 1, 8

                            PantWaistband()
                        Case 2
                            ' The facing variant depends on whether the front has torso darts. A
                            ' count of zero uses the no-dart facing, and any other value uses the
                            ' standard facing.
                            If udtStyle.NumFTorsoDarts = 0 Then
                                PantNoDartFacing()

                            Else
                                PantFacing()

                            End If
                        Case 3
                            PantWaistband()
                        Case 4, 7
                            ElasticWaistband()

                        Case 6
                            ContouredWaistband()

                        Case 10
                            CurvedWaistband()
                    End Select
                Case Else
                    Select Case udtStyle.LWaist
                        Case 1, 8

                            PantWaistband()
                        Case 2
                            If udtStyle.NumFTorsoDarts = 0 Then
                                PantNoDartFacing()

                            Else
                                PantFacing()

                            End If
                        Case 4
                            ElasticWaistband()

                        Case 6
                            ContouredWaistband()

                        Case 7
                            ElasticWaistband()

                        Case 10
                            CurvedWaistband()
                    End Select
            End Select
        End If


        ' The hem treatment is chosen by text after all body and waist pieces exist. Ruffle,
        ' flounce, handkerchief and pleated hems all take their width from udtSetting.RuffleWidth.
        Select Case udtStyleText.PantsHemline
            Case "Band"
                DrawPantHemBand()
            Case "Godets"
                ' Godet style 1, 2 or 3 picks the godet shape. Any other value draws no godet even
                ' though the hemline is "Godets".
                Select Case udtStyle.GodetStyle
                    Case 1
                        TriangleGodet()

                    Case 2
                        SemiCircleGodet()

                    Case 3
                        CircularGodet()

                End Select
            Case "Flounce"
                CircularRuffles(udtSetting.RuffleWidth)
            Case "Ruffles"
                StraightRuffles(udtSetting.RuffleWidth)
            Case "Scallops"
                ScallopedTemplate()
            Case "Points"
                PointedTemplate()
            Case "Handkerchief"
                HandkerchiefFlounce(udtSetting.RuffleWidth)
            Case "Ribbing"
                RibbingHem()
            Case "Pleats"
                KnifePleatedHem(udtSetting.RuffleWidth)
        End Select

        ' The gusset is drawn whenever this flag is set, whatever the style, and it is separate
        ' from the side gusset picked by closure code 22.
        If udtStyle.PantGusset Then
            PantGusset()
        End If

        ' Only the front sloper is drawn, and it comes after every pattern piece.
        If udtGlobal.ShowSloper Then
            PantsSloperFront()
        End If

        ' The canvas is shown again when the interface style is 1 or when not in release mode. In
        ' any other case it stays hidden after drawing.
        If udtGlobal.InterfaceStyle = 1 Or Not gbReleaseMode Then
            gActiveCAD.Visible = True
        End If
    End Sub

End Module
