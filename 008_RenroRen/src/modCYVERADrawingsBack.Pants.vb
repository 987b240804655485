' Builds the back view of a pants, shorts or briefs pattern by choosing symbol names from the
' current style settings and passing each one, with the point dpP0, to PlaceBackDrawingSymbolBP.
' All input comes from the style name in udtStyleText.LStyle and from numeric codes in udtStyle
' such as PantLenOption, PantLegStyle, PantsHemline, CrotchCut, LWaist and LClosure. gsDrawBackCAD
' is hidden and cleared first. Symbols are then added in a fixed order: body outline by style,
' hemline drawing, back darts, waistband, gusset and pockets. Only after that is the canvas shown
' again. SymbolName is reassigned right before each placement call, and every length switch reads
' iLength, which is set once at the start.
Partial Module modCYVERADrawingsBack
    ''' <summary>
    ''' Takes no parameters and returns nothing. Every input comes from udtStyle and udtStyleText,
    ''' and the result is only the set of symbols added to gsDrawBackCAD. A style name that matches
    ''' none of the Case strings skips the body outline, the hemline call and the darts. It still
    ''' reaches the waistband Case Else, the gusset check and the pocket call.
    ''' </summary>
    Friend Sub CYVERAGetPantsBackDrawing()
        ' PantLenOption is read once into iLength. The length switches below treat 1 to 5 as
        ' shorts, bermuda, knee, capri and long. Any other value places no length symbol in those
        ' switches.
        iLength = udtStyle.PantLenOption
        ' The canvas stays hidden through every placement below and is made visible again only
        ' after the pocket call and zoom at the end.
        gsDrawBackCAD.Visible = False
        ' Runs before any placement call, so everything added afterwards comes from the current
        ' style settings.
        gsDrawBackCAD.ClearDrawing()
        ' Chooses the body outline by matching the style name. Ten trouser-like styles share one
        ' branch, the others each have their own, and an unlisted name places nothing here.
        Select Case udtStyleText.LStyle
            ' These ten styles share the crotch, hem-length and closure logic below. Per-style
            ' differences are handled by the If and Select checks inside this branch.
            Case "Classic", "Classic Jeans", "Hip Huggers", "No Sideseam", "Chevron", "Stretch Yoke", "Sailor",
                 "Bike Shorts", "Boyfriend", "No Ss Boyfriend"
                ' Classic Jeans and Hip Huggers get the hip-hugger side curve and crotch, while
                ' the other eight styles in this branch get FittedLowerSide and PantCrotch. Either
                ' way two symbols are placed before BackCrotch.
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                    SymbolName = "HipHuggerHipCurve"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "HipHuggerPantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' Placed for every style in this branch, whichever pair was chosen above.
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Only Classic Jeans adds the full yoke; this single-case Select behaves like an
                ' If.
                Select Case udtStyleText.LStyle
                    Case "Classic Jeans"
                        ' case jeans full yoke
                        SymbolName = "JeansYoke"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Trouser outlines are added only when CrotchCut is 2, and any other CrotchCut
                ' value places none of the Trousers symbols. The hemline-driven length outline
                ' below is chosen independently. For example, Classic with CrotchCut 2, iLength 5,
                ' leg style 3 and hemline 0 places TrousersFlared here and SlackFlaredLong below.
                Select Case udtStyle.CrotchCut
                    Case 2 ' st
                        ' Lengths 1 to 4 pick a trouser outline by length alone; only length 5
                        ' also looks at PantLegStyle.
                        Select Case iLength
                            Case 1 ' shorts
                                SymbolName = "TrousersShorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' bermuda
                                SymbolName = "TrousersBermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' knee
                                SymbolName = "TrousersKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' capri
                                SymbolName = "TrousersCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 ' long
                                ' Leg style codes follow one mapping throughout this procedure: 1
                                ' slim, 2 tapered, 3 flared, 4 straight and 5 boot cut. Any other
                                ' code places no long trouser outline.
                                Select Case udtStyle.PantLegStyle
                                    Case 4 ' straight
                                        SymbolName = "TrousersStraight"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 ' tapered
                                        SymbolName = "TrousersTapered"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 ' slim
                                        SymbolName = "TrousersSlim"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 ' flared
                                        SymbolName = "TrousersFlared"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5 ' boot cut
                                        SymbolName = "TrousersBootCut"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

                ' For hemline 5 (ledge), no length outline is placed here.
                ' CYVERAGetPantsBackHemlineDrawing still runs for these styles afterwards.
                Select Case udtStyle.PantsHemline
                    Case 5 ' ledge
                    Case Else
                        ' others
                        Select Case iLength
                            Case 1 ' shorts
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' bermuda
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' knee
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' capri
                                ' Capri picks a leg-specific capri outline for each of the five
                                ' leg style codes. An unlisted code places no capri outline.
                                Select Case udtStyle.PantLegStyle
                                    Case 2 ' tapered
                                        SymbolName = "Capri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 ' slim
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 ' flared
                                        SymbolName = "FlaredCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5 ' boot cut
                                        SymbolName = "BootCutCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 ' straight
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5 ' long
                                ' Long uses the Slack names for slim, tapered, flared and
                                ' straight, but BootCutLong for boot cut.
                                Select Case udtStyle.PantLegStyle
                                    Case 2 ' tapered
                                        SymbolName = "SlackTaperedLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 ' slim
                                        SymbolName = "SlackSlimLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 ' flared
                                        SymbolName = "SlackFlaredLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 ' straight
                                        SymbolName = "SlackStraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5 ' boot cut
                                        SymbolName = "BootCutLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

                ' BikePants is added on top of whichever length outline iLength selected, because
                ' the length switches above do not exclude Bike Shorts.
                If udtStyleText.LStyle = "Bike Shorts" Then
                    SymbolName = "BikePants"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Chevron adds an overlay only for slim, flared and boot cut. Tapered, straight
                ' and other codes get no Chevron symbol.
                If udtStyleText.LStyle = "Chevron" Then
                    Select Case udtStyle.PantLegStyle
                        Case 1 ' slim
                            SymbolName = "ChevronSlim"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' flared
                            SymbolName = "ChevronFlared"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 ' boot cut
                            SymbolName = "ChevronBootCut"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' LClosure 21 adds the side placket for any style in this branch, and the Work Out
                ' branch applies the same test. The Side Placket style places it without checking
                ' LClosure.
                If udtStyle.LClosure = 21 Then ' side placket
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Sweat Pants uses the fitted side, crotch and back crotch. It adds a length outline
            ' only when PantsHemline is 0; with any other hemline value this branch places no
            ' length symbol, though the hemline call further down still runs.
            Case "Sweat Pants"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                Select Case udtStyle.PantsHemline
                    Case 0 ' slacks
                        ' Capri and long always use the straight variants here, because
                        ' PantLegStyle is not consulted for Sweat Pants.
                        Select Case iLength
                            Case 1 ' shorts
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' bermuda
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' knee
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' capri
                                SymbolName = "StraightCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 ' long
                                SymbolName = "SlackStraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select


            ' The leg outline here is chosen by PantLegStyle alone; iLength and PantsHemline are
            ' not read in this branch.
            Case "Convertible"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.PantLegStyle
                    Case 5 'boot cut
                        SymbolName = "BootCutConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' tapered
                        SymbolName = "TaperedConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' straight
                        SymbolName = "StraightConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' flared
                        SymbolName = "FlaredConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Case Else makes slim the fallback, so leg style 1, 0 or any unlisted code
                    ' gives SlimConvertibleBack.
                    Case Else ' slim
                        SymbolName = "SlimConvertibleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Briefs places no BackCrotch and no length outline. It is absent from the later
            ' hemline and dart lists, so nothing more is added until the waistband step.
            Case "Briefs"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Briefs"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "WaistDart1"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)


            ' A single symbol. Boxers is also outside the hemline and dart lists, so the waistband
            ' step is the next to add anything.
            Case "Boxers"
                SymbolName = "BoxersBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Work Out"

                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Capri and long always use the straight variants, as in Sweat Pants, but here
                ' PantsHemline is not checked before the length outline is placed.
                Select Case iLength
                    Case 1 ' shorts
                        SymbolName = "Shorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' bermuda
                        SymbolName = "Bermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' knee
                        SymbolName = "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' capri
                        SymbolName = "StraightCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5 ' long
                        SymbolName = "SlackStraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
                If udtStyle.LClosure = 21 Then ' side placket
                    SymbolName = "SsPlacketFitted"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' The placket goes first and is placed whatever LClosure holds. Each length then pairs
            ' its outline with a matching placket length: iLength 3 gives Knee and SsPlacketKnee,
            ' and iLength 5 gives SlackStraightLong and SsPlacket.
            Case "Side Placket"   'slacks with ss placket
                SymbolName = "SsPlacketFitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength
                    Case 1 ' shorts
                        SymbolName = "Shorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' bermuda
                        SymbolName = "Bermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' knee
                        SymbolName = "Knee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' capri
                        SymbolName = "StraightCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketCapri"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5 ' long
                        SymbolName = "SlackStraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacket"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Panel places up to two outline layers per length. A PanelPant symbol is chosen from
            ' iLength first, and then, unless the hemline is ledge, the second switch adds a plain
            ' length symbol.
            Case "Panel"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PanelHipCurve"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 1 ' shorts
                        SymbolName = "PanelPantShorts"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' bermuda
                        SymbolName = "PanelPantBermuda"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' knee
                        SymbolName = "PanelPantKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' capri
                        ' SymbolName is set inside the inner Select and placed once after it, so
                        ' Case Else gives the general panel capri to every leg style except slim.
                        Select Case udtStyle.PantLegStyle
                            Case 1 ' slim capri
                                SymbolName = "PanelPantSlimCapri"
                            Case Else
                                SymbolName = "PanelPantCapri"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5 ' long
                        ' Same pattern as the capri case: slim gets PanelPantSlim and every other
                        ' leg style code gets PanelPant.
                        Select Case udtStyle.PantLegStyle
                            Case 1 ' slim
                                SymbolName = "PanelPantSlim"
                            Case Else
                                SymbolName = "PanelPant"
                        End Select
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' The capri and long choices here list only tapered, slim and straight. With
                ' flared (3) or boot cut (5), for example iLength 5 and leg style 3, only
                ' PanelPant from the switch above is placed.
                Select Case udtStyle.PantsHemline
                    Case 5 ' ledge
                    Case Else
                        Select Case iLength
                            Case 1 ' shorts
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' bermuda
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' knee
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' capri
                                Select Case udtStyle.PantLegStyle
                                    Case 2 ' tapered
                                        SymbolName = "Capri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 ' slim
                                        SymbolName = "SlimCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 ' straight
                                        SymbolName = "StraightCapri"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5 ' long
                                Select Case udtStyle.PantLegStyle
                                    Case 2 ' tapered
                                        SymbolName = "SlackTaperedLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 ' slim
                                        SymbolName = "SlackSlimLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 ' regular straight leg
                                        SymbolName = "SlackStraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select


            ' ElasticWaist is placed here as part of the body, before PantCrotch. The waistband
            ' step can place it again when LWaist is 3, 4 or 12.
            Case "Tights"
                SymbolName = "ElasticWaist"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "BackCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Stirrups (hemline 1) add SlimStirrups whatever the leg style or length, and are
                ' placed in addition to the length outline below.
                Select Case udtStyle.PantsHemline
                    Case 1 ' stirrups
                        SymbolName = "SlimStirrups"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Flared tights get an outline only for capri or long, so shorts, bermuda and knee
                ' with leg style 3 place nothing. Every other leg style uses the slim variants for
                ' capri and long.
                Select Case udtStyle.PantLegStyle
                    Case 3 ' flared
                        Select Case iLength
                            Case 4 ' capri
                                SymbolName = "FlaredCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 ' long
                                SymbolName = "SlackFlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case iLength
                            Case 1 ' shorts
                                SymbolName = "Shorts"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 ' bermuda
                                SymbolName = "Bermuda"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 ' knee
                                SymbolName = "Knee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 ' capri
                                SymbolName = "SlimCapri"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 ' long
                                SymbolName = "SlackSlimLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Bikini Briefs places no crotch or side symbols. The leg opening comes from
            ' LeotardLegStyle: codes 1, 2 and 4 map to hip, high and thigh cut, and any other code
            ' adds no leg symbol.
            Case "Bikini Briefs"
                SymbolName = "BikiniWaistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.LeotardLegStyle
                        ' high cut, hip cut, thigh cut
                    Case 1 ' hip cut
                        SymbolName = "HipCutFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ' high cut
                        SymbolName = "HighCutFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 ' thigh cut
                        SymbolName = "ThighCutFitted"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' A single symbol. This style and Bikini Briefs are also skipped by the waistband step
            ' below.
            Case "String Bikini"
                SymbolName = "StringBikini"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Reuses the Briefs symbol after the fitted side and crotch, with no BackCrotch. Like
            ' Briefs, Running Shorts gets no hemline or dart call.
            Case "Running Shorts"
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Briefs"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' The hemline drawing runs after the body outline for the sixteen listed styles, which are
        ' exactly the branches that place BackCrotch. Briefs, Boxers, both bikinis and Running
        ' Shorts skip it.
        Select Case udtStyleText.LStyle
            Case "Classic", "Classic Jeans", "Hip Huggers", "No Sideseam", "Chevron", "Stretch Yoke", "Sailor",
                 "Bike Shorts", "Boyfriend", "No Ss Boyfriend", "Sweat Pants", "Convertible", "Work Out",
                 "Side Placket", "Panel", "Tights"
                CYVERAGetPantsBackHemlineDrawing()
        End Select

        ' Back darts are requested for these six styles only. Classic Jeans, Hip Huggers, Stretch
        ' Yoke, Sailor, Bike Shorts and the remaining styles get no CYVERAGetPantBackDarts call.
        Select Case udtStyleText.LStyle
            Case "Classic", "Chevron", "No Sideseam", "Convertible", "Boyfriend", "No Ss Boyfriend"
                CYVERAGetPantBackDarts()
        End Select

        ' Now do waistbands 
        Select Case udtStyleText.LStyle
            ' The empty case keeps the bikinis out of Case Else, so they get no waistband symbol.
            Case "Bikini Briefs", "String Bikini"

            ' Stretch Yoke replaces the waistband with its StretchYoke symbol, so LWaist,
            ' BeltLoops and LClosure do not affect its waist.
            Case "Stretch Yoke"
                SymbolName = "StretchYoke"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case Else
                ' Waist codes group as 1, 6 and 7 for zipper, 2 for facing, 13 for ribbing and 3,
                ' 4 and 12 for elastic. Any other LWaist value places no waistband symbol.
                Select Case udtStyle.LWaist
                    Case 1, 6, 7 ' zipper
                        ' Hip-rise styles get the HipHugger waist pieces and every other style
                        ' gets the standard set. For example, Classic with LWaist 1, BeltLoops on
                        ' and LClosure 22 places ZipperWaist, BeltLoops and SideGusset.
                        If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                            SymbolName = "HipHuggerWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops Then
                                SymbolName = "HipHuggerBeltLoops"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' LClosure 4 and 22 are tested as alternatives, and any other closure,
                            ' including 21 for the side placket, adds no waistband piece here.
                            If udtStyle.LClosure = 4 Then
                                SymbolName = "HipWaistbandFlyFront"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf udtStyle.LClosure = 22 Then
                                SymbolName = "HipHuggerSideGusset"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            SymbolName = "ZipperWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.BeltLoops Then
                                SymbolName = "BeltLoops"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            If udtStyle.LClosure = 4 Then
                                SymbolName = "WaistbandFlyFront"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ElseIf udtStyle.LClosure = 22 Then
                                SymbolName = "SideGusset"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If

                    Case 2 ' facing 
                        ' Facing waists use the hip-hugger facing for the same two styles. Belt
                        ' loops and closure are not checked for facings.
                        If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Then
                            SymbolName = "HipHuggerFacingWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FacingWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    ' Ribbing and elastic waists do not check style, belt loops or closure.
                    Case 13 ' ribbing
                        SymbolName = "RibbingWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3, 4, 12 ' elastic
                        SymbolName = "ElasticWaist"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
        End Select

        ' Checked for every style, including the bikinis and Boxers, after the waistband step.
        If udtStyle.PantGusset Then
            SymbolName = "PantGusset"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If
        ' Pocket symbols are requested last, for every style and after the waistband and gusset.
        CYVERAGetPantsPocketBackDrawing()

        ' Selection is cleared and the view zoomed before the canvas is made visible again.
        ReturnVal = gsDrawBackCAD.DeSelectAll
        gsDrawBackCAD.ZoomAllTool
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool
    End Sub


End Module
