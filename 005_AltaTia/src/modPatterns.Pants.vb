' Draws a pants pattern on the active CAD drawing by reading shared style, setting and global
' structures and calling the matching piece routines. DrawPants runs in a fixed order: it resets
' the body-side counters, hides and clears the canvas, then draws the main front and back pieces
' for the style. After that it adds closure pieces, then waistbands or facings (only when
' giGarmentType is 6), then the hemline treatment, then an optional gusset and sloper. Last, it
' shows the canvas again when the interface and mode allow it.
Imports DevExpress.XtraEditors

Imports CADEngineCameo.NET

Imports PLUSManaged


Partial Module modPatterns

    Friend Sub DrawPants()
        ' Both side counters start at zero on every call, so a new pattern doesn't begin from
        ' values an earlier draw left behind.
        giFBodySide = 0
        giBBodySide = 0

        ' A dart count of 0 is written back as 1 in the shared udtStyle, so the change stays after
        ' this call; for example LDarts 0 becomes 1, and LDarts 3 stays 3.
        If udtStyle.LDarts = 0 Then udtStyle.LDarts = 1

        ' The canvas stays hidden while pieces are drawn, and only the check at the end can make
        ' it visible again.
        gActiveCAD.Visible = False
        gActiveCAD.ClearDrawing()

        ' Styles are matched by exact text. A style that matches no case draws no main pieces, but
        ' the closure, waist, hem and overlay steps below still run.
        Select Case udtStyleText.LStyle
            Case "Side Placket" : SidePlacketSlacksFront() : SidePlacketSlacksBack()
            Case "Culottes"
                Select Case udtStyleText.LDarts
                    Case "Box Pleats"
                        BoxPleatCulotteFront() : BoxPleatCulottesBack()
                    Case Else
                        ' For culottes that don't use box pleats, the waist code picks each half:
                        ' waist 7 gives an elastic front with a darted back, and waist 4 gives a
                        ' darted front with an elastic back.
                        Select Case udtStyle.LWaist
                            Case 7 : ElasticCulottesFront() : DartedCulottesBack()
                            Case 3, 10 : ElasticCulottesFront() : ElasticCulottesBack()
                            Case 4 : DartedCulottes() : ElasticCulottesBack()
                            Case Else : DartedCulottes() : DartedCulottesBack()
                        End Select
                End Select
            Case "Classic"
                Select Case udtStyle.LWaist
                    Case 9 : StraightDartedYokePantFront() : StraightDartedYokePantBack()
                    Case 7 : PullOnPantsFront() : DartedSlacksBack()
                    Case 4
                        ' With waist 4, dart text other than these four draws no front or back,
                        ' yet the skort panel check below still runs.
                        Select Case udtStyleText.LDarts
                            Case "Darts", "Box Pleats" : DartedSlacksFront() : PullOnPantsBack()
                            Case "Trouser Pleats" : PleatedSlacksFront() : ElasticSlacksBack()
                            Case "Princess" : PrincessSeamPantFront() : PrincessSeamPantBack()
                        End Select

                        ' The skort panel is added only in the waist 4 and other-waist branches,
                        ' so Classic with waist 9 or 7 never gets one.
                        If udtStyle.SkortPanel Then SkortFrontPanel()
                    Case Else
                        Select Case udtStyleText.LDarts
                            Case "Darts" : DartedSlacksFront() : DartedSlacksBack()
                            Case "Trouser Pleats" : PleatedSlacksFront() : DartedSlacksBack()
                            Case "Box Pleats" : BoxPleatSlacks() : BoxPleatSlacksBack()
                            Case "Princess" : PrincessSeamPantFront() : PrincessSeamPantBack()
                        End Select

                        If udtStyle.SkortPanel Then SkortFrontPanel()
                End Select
            Case "Classic Jeans" : YokeJeans() : YokeJeansBack()
            Case "Hip Huggers"
                HipHuggers() : HipHuggersBack()
                If udtStyle.SkortPanel Then SkortFrontPanel()
            Case "Sweat Pants" : SweatPants()
            Case "Contoured" : ContourPantFront() : ContourPantBack()
            Case "Pegged" : PegTopPantFront() : PegTopPantBack()
            Case "Pull On" : PullOnPantsFront() : PullOnPantsBack()
            Case "Convertible" : SplitLegPantsFront() : SplitLegPantsBack()
            Case "Briefs" : BriefsFront() : BriefsBack()
            Case "Work Out" : WorkOutPants()
            Case "Panel" : PanelPants()
            Case "No Sideseam"
                ' This style draws only a front piece: waist 3 or 10 gives the elastic version,
                ' and any other waist gives the darted one.
                Select Case udtStyle.LWaist
                    Case 3, 10 : NoSideseamElasticSlacksFront()
                    Case Else : NoSideseamDartedSlacksFront()
                End Select
            Case "Sailor"
                SailorPantFront()
                ' The sailor front is always drawn, but the back depends on the dart text, so any
                ' text besides Darts or Princess leaves no back piece.
                Select Case udtStyleText.LDarts
                    Case "Darts"
                        Select Case udtStyle.LWaist
                            Case 4 : ElasticSlacksBack()
                            Case Else : DartedSlacksBack()
                        End Select
                    Case "Princess" : PrincessSeamPantBack()
                End Select
            Case "Tap Shorts" : TapPantsFront() : TapPantsBack()
            Case "Inset Panel"
                ' Waist 3 and every other waist draw the same pair of pieces.
                Select Case udtStyle.LWaist
                    Case 3
                        PullOnPantsInsetPanelFront() : DartedSlacksBack()
                    Case Else
                        PullOnPantsInsetPanelFront() : DartedSlacksBack()
                End Select
            ' The yoke front is drawn after both pull-on pieces.
            Case "Stretch Yoke" : PullOnPantsFront() : PullOnPantsBack() : StretchYokeFront()
            Case "Wrap Pants" : WrapPantsFront()
            Case "Tights" : TightsFront()
            ' This FlyFront call doesn't depend on the closure check below, which also calls
            ' FlyFront when LClosure is 10.
            Case "Boxers" : BoxerShorts() : FlyFront()
            Case "Bloomers" : Bloomers()
            Case "Running Shorts" : BootyShortsFront() : BootyShortsBack()
            Case "Tiered" : TieredSlacksFront() : TieredSlacksBack()
            Case "Puzzle" : PuzzleSlacksFront() : PuzzleSlacksBack()
            Case "Boyfriend" : BoyfriendSlacks() : BoyfriendSlacksBack()
        End Select

        ' Closure pieces depend only on the closure code, whatever the style: 10 adds a fly front,
        ' 16 adds a side gusset, and other codes add nothing.
        Select Case udtStyle.LClosure
            Case 10 : FlyFront()
            Case 16 : DrawSideGusset()
        End Select


        ' Work Out and Stretch Yoke match cases with empty bodies, so they get no waistband and
        ' skip the Case Else choice.
        If giGarmentType = 6 Then  '2 piece skirt style or 1 piece option
            Select Case udtStyleText.LStyle
                Case "Sailor"

                    Select Case udtStyle.LWaist
                        Case 2 : PantFacingBack()
                        Case 1, 4 : SailorBackWaistband()
                    End Select

                Case "Wrap Pants" : WrapPantsTie()
                Case "Tap Shorts"
                    Select Case udtStyle.LWaist
                        Case 1 : ElasticWaistband()
                    End Select
                Case "Hip Huggers"
                    Select Case udtStyle.LWaist
                        Case 1 : PantWaistband()
                        Case 2 : HipHuggerFacing()
                        Case 6 : ContouredWaistband()
                    End Select
                Case "Pull On"
                    PantWaistband()
                Case "Work Out"
                Case "Stretch Yoke"
                Case "No Sideseam"
                    Select Case udtStyle.LWaist
                        Case 1, 8 : PantWaistband()
                        Case 2
                            ' A front-dart count of 0 gives the no-dart facing, and any other
                            ' count, for example 2, gives the darted facing.
                            Select Case udtStyle.NumFTorsoDarts
                                Case 0 : PantNoDartFacing()
                                Case Else : PantFacing()
                            End Select
                        Case 3
                            ' Both branches call PantWaistband, so the drop values don't change
                            ' the result.
                            If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                                PantWaistband()
                            Else
                                PantWaistband()
                            End If
                        Case 4 : ElasticWaistband()
                        Case 7 : ElasticWaistband()
                        Case 6 : ContouredWaistband()
                    End Select

                Case Else
                    Select Case udtStyle.LWaist
                        Case 1, 8 : PantWaistband()
                        Case 2
                            Select Case udtStyle.NumFTorsoDarts
                                Case 0 : PantNoDartFacing()
                                Case Else : PantFacing()
                            End Select
                        ' Unlike the No Sideseam branch, waist 3 here draws no waistband.
                        Case 3
                        Case 4 : ElasticWaistband()
                        Case 6 : ContouredWaistband()
                        Case 7 : ElasticWaistband()
                    End Select
            End Select
        End If

        ' The hem treatment is chosen by exact text. Flounce, Ruffles, Handkerchief and Pleats
        ' pass RuffleWidth to their routines, and Godets draws something only for GodetStyle 1, 2
        ' or 3.
        Select Case udtStyleText.PantsHemline
            Case "Band" : DrawPantHemBand()
            Case "Godets"
                Select Case udtStyle.GodetStyle
                    Case 1 : TriangleGodet()
                    Case 2 : SemiCircleGodet()
                    Case 3 : CircularGodet()
                End Select
            Case "Flounce" : CircularRuffles(udtSetting.RuffleWidth)
            Case "Ruffles" : StraightRuffles(udtSetting.RuffleWidth)
            Case "Scallops" : ScallopedTemplate()
            Case "Points" : PointedTemplate()
            Case "Handkerchief" : HandkerchiefFlounce(udtSetting.RuffleWidth)
            Case "Ribbing" : RibbingHem()
            Case "Pleats" : KnifePleatedHem(udtSetting.RuffleWidth)
            Case "Footies" : FootiesFront()
        End Select

        ' The gusset and sloper overlays are drawn last and don't depend on the style.
        If udtStyle.PantGusset Then PantGusset()

        If udtGlobal.ShowSloper Then PantsSloperFront()

        ' Unless the interface uses buttons or the program is not in release mode, the canvas
        ' stays hidden from the start of the call.
        If udtGlobal.InterfaceStyle = eInterfaceStyle.Buttons Or Not gbReleaseMode Then gActiveCAD.Visible = True
    End Sub

End Module
