' Picks one hemline drawing symbol for the current pants style and places it. It reads only the
' shared style records udtStyleText and udtStyle plus iLength. GetPantsHemlineDrawing tests the
' garment in a fixed order: culottes, sweat pants, convertible, skort panel, then all other
' styles. Each tested group ends with Exit Sub, so at most one group ever runs. Inside a group,
' nested Select Case blocks on the hemline code, the length option and the leg style put a literal
' symbol name into the shared SymbolName variable and pass it with dpP0 to PlaceDrawingSymbolBP. A
' combination with no matching case places nothing and leaves SymbolName unchanged.
Partial Module modDrawings
    ''' <summary>
    ''' Takes no arguments, so module-wide state drives the whole choice: udtStyleText.LStyle,
    ''' udtStyle and iLength must already describe the garment, and dpP0 must already hold the value
    ''' to pass, because none of them is assigned here. At most one PlaceDrawingSymbolBP call
    ''' happens per invocation, since each SymbolName assignment is directly followed by that call
    ''' and every enclosing branch then exits. Each Select Case uses single-value equality cases, so
    ''' the order of cases inside a block has no effect. Only the order of the If tests and the
    ''' final general Select decides which table handles a garment.
    ''' </summary>
    Friend Sub GetPantsHemlineDrawing()
        ' The LStyle string tests come before the SkortPanel flag. A style whose text is Culottes,
        ' Sweat Pants or Convertible is therefore drawn from its own table even when
        ' udtStyle.SkortPanel is True. The test is a plain = string comparison, so whether letter
        ' case matters depends on the Option Compare setting in effect. Under the default Binary
        ' setting, a name with different casing fails this test and continues to the skort or
        ' general branches.
        If udtStyleText.LStyle = "Culottes" Then
            ' Culottes recognise only four hemline codes: 3, 6, 8 and 7, whose symbol names carry
            ' Godets, Ruffle, Points and Scallops. Any other code, including 0, matches nothing
            ' here and still reaches the Exit Sub below. A culottes garment with any other hemline
            ' therefore gets no hemline symbol at all, rather than the general plain-hem drawing.
            Select Case udtStyle.PantsHemline
                Case Is = 3
                    ' Within a culottes hemline, only the length option picks the symbol; the leg
                    ' style is never read. Values 1 to 5 map to Shorts, Bermuda, Knee, Capri and
                    ' Ankle in that order, and any value outside 1..5 places nothing.
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            ' Example: LStyle Culottes, PantsHemline 3 and PantLenOption 1 reach
                            ' this case and place CulottesGodetsShorts. With PantLenOption 5
                            ' instead, the same hemline places CulottesGodetsAnkle.
                            SymbolName = "CulottesGodetsShorts"
                            ' SymbolName is shared state rather than a local. After this call it
                            ' still holds the name just placed, and later code that reads it sees
                            ' that value, or the value from before this sub if no case matched.
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "CulottesGodetsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "CulottesGodetsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "CulottesGodetsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "CulottesGodetsAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Ruffle culottes repeat the godet length table with Ruffle in place of Godets.
                ' The singular Ruffle makes these names distinct from the Ruffles names that the
                ' skort and general tables place.
                Case Is = 6
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "CulottesRuffleShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "CulottesRuffleBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "CulottesRuffleKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "CulottesRuffleCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "CulottesRuffleAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Hemline 8 is listed before 7 in this block. Each case tests one exact value, so
                ' the listing order does not change which symbol is chosen.
                Case Is = 8
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "CulottesPointsShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "CulottesPointsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "CulottesPointsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "CulottesPointsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "CulottesPointsAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Scallops culottes follow the same five-length pattern. A new culottes hemline
                ' needs its own case here, because unlisted codes are skipped without drawing.
                Case Is = 7
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "CulottesScallopsShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "CulottesScallopsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "CulottesScallopsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "CulottesScallopsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "CulottesScallopsAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' Exits even when no symbol was placed above, which keeps culottes out of the
            ' sweat-pants, convertible, skort and general tables.
            Exit Sub
        End If

        ' Sweat pants are tested only after culottes and are recognised by their exact LStyle
        ' text. Only hemline codes 10 and 2, ribbing and band by their symbol names, get
        ' sweat-pants symbols; every other code falls to Case Else.
        If udtStyleText.LStyle = "Sweat Pants" Then
            Select Case udtStyle.PantsHemline
                Case Is = 10
                    ' Unlike the other tables in this sub, the ribbing and band cases take the
                    ' length from iLength rather than udtStyle.PantLenOption. These two cases
                    ' therefore depend on iLength holding a value from 1 to 5 before the call.
                    ' Example: PantsHemline 10 with iLength 3 places SweatPantsRibbingKnee
                    ' whatever PantLenOption holds.
                    Select Case iLength
                        Case Is = 1
                            SymbolName = "SweatPantsRibbingShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "SweatPantsRibbingBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "SweatPantsRibbingKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "SweatPantsRibbingCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "SweatPantsRibbingAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Band hemline for sweat pants, again keyed on iLength. The names mirror the
                ' ribbing case with Band in place of Ribbing.
                Case Is = 2
                    Select Case iLength
                        Case Is = 1
                            SymbolName = "SweatPantsBandShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "SweatPantsBandBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "SweatPantsBandKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "SweatPantsBandCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "SweatPantsBandAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Any other sweat-pants hemline draws the plain hem chosen by PantLenOption. This
                ' includes 0 and codes such as 3 or 12 that have their own symbols in other
                ' tables. The five names match the skort plain-hem table exactly. They also match
                ' the general plain-hem names for lengths 1 to 3 and its straight-leg entries for
                ' 4 and 5, since leg style is ignored here.
                Case Else
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "ShortsHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "BermudaHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "KneeHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "StraightHemCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "StraightHemAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' Leaves after the sweat-pants table so none of the later branches can draw a second
            ' hemline symbol.
            Exit Sub
        End If

        ' Convertible garments are drawn at a single length. Every symbol in this block ends in
        ' AnkleR or ConvertibleHem, and the choice never reads PantLenOption or iLength. The
        ' second key is the leg style, with entries only for slim (1), tapered (2) and straight
        ' (4). Leg-style codes 3 and 5, flared and boot cut in the general table, place nothing
        ' here.
        If udtStyleText.LStyle = "Convertible" Then
            Select Case udtStyle.PantsHemline
                ' Example: Convertible with PantsHemline 2 and PantLegStyle 2 places
                ' TaperedBandAnkleR. With PantLegStyle 3, the inner Select matches nothing and the
                ' sub still exits without drawing.
                Case Is = 2 'bands
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1 'slim
                            SymbolName = "SlimBandAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'tapered
                            SymbolName = "TaperedBandAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'straight
                            SymbolName = "StraightBandAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Each convertible hemline case below has the same three leg-style entries. Only
                ' the middle word of the symbol name changes, so adding a leg style means adding a
                ' case to every block.
                Case Is = 3 'godet/flounce
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1 'slim
                            SymbolName = "SlimGodetsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'tapered
                            SymbolName = "TaperedGodetsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'straight
                            SymbolName = "StraightGodetsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Is = 4 'flounce
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1 'slim
                            SymbolName = "SlimFlounceAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'tapered
                            SymbolName = "TaperedFlounceAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'straight
                            SymbolName = "StraightFlounceAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Ruffle convertibles use the singular Ruffle spelling, as culottes do, not the
                ' Ruffles spelling of the skort and general tables.
                Case Is = 6 'ruffle
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1 'slim
                            SymbolName = "SlimRuffleAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'tapered
                            SymbolName = "TaperedRuffleAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'straight
                            SymbolName = "StraightRuffleAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Handkerchief convertibles keep the slim, tapered and straight pattern; no other
                ' leg style has a handkerchief symbol here.
                Case Is = 9 'Handkerchief
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1 'slim
                            SymbolName = "SlimHandkerchiefAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'tapered
                            SymbolName = "TaperedHandkerchiefAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'straight
                            SymbolName = "StraightHandkerchiefAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Is = 10 'Ribbing
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1 'slim
                            SymbolName = "SlimRibbingAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'tapered
                            SymbolName = "TaperedRibbingAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'straight
                            SymbolName = "StraightRibbingAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Points (8), scallops (7) and pleats (11) follow out of numeric order. That is
                ' harmless, because each case matches a single exact code.
                Case Is = 8 'Points
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1 'slim
                            SymbolName = "SlimPointsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'tapered
                            SymbolName = "TaperedPointsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'straight
                            SymbolName = "StraightPointsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Is = 7 'Scallops
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1 'slim
                            SymbolName = "SlimScallopsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'tapered
                            SymbolName = "TaperedScallopsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'straight
                            SymbolName = "StraightScallopsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Pleats convertibles end the list of trimmed hems. Any code not named in this
                ' block, listed or not, goes to the Case Else below.
                Case Is = 11 'Pleats
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1 'slim
                            SymbolName = "SlimPleatsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'tapered
                            SymbolName = "TaperedPleatsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'straight
                            SymbolName = "StraightPleatsAnkleR"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Every hemline code not listed above draws the convertible default hem for the
                ' leg style. That covers 0, 1, 5 and 12 and any unknown value. Example:
                ' PantsHemline 5 with PantLegStyle 4 places StraightConvertibleHem, not a cuff
                ' symbol, because cuffs have no convertible case.
                Case Else
                    Select Case udtStyle.PantLegStyle
                        Case Is = 1
                            SymbolName = "SlimConvertibleHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "TaperedConvertibleHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "StraightConvertibleHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' Ends convertible handling so the skort and general tables are never reached for this
            ' style.
            Exit Sub
        End If

        ' The skort flag is consulted only for styles that matched none of the three LStyle names
        ' above. PantLegStyle is never read in this block. Lengths 1 to 3 reuse the general
        ' table's fixed names. Lengths 4 and 5 use fixed names, mostly without the leg-style
        ' prefix that the general table chooses.
        If udtStyle.SkortPanel Then
            ' Only codes 0, 3, 4, 6, 7, 8, 9, 10 and 11 have skort entries. Codes 1, 2, 5 and 12
            ' match no case here and fall to the Exit Sub after End Select. A skort with the
            ' stirrup, band, cuff or footie hemline therefore gets no hemline symbol, not the
            ' general one.
            Select Case udtStyle.PantsHemline
                Case Is = 0
                    Select Case udtStyle.PantLenOption
                        Case Is = 1
                            SymbolName = "ShortsHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2
                            SymbolName = "BermudaHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3
                            SymbolName = "KneeHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4
                            SymbolName = "StraightHemCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5
                            SymbolName = "StraightHemAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Each skort case exits on its own. The Exit Sub after the outer End Select
                    ' covers the codes that have no case.
                    Exit Sub
                Case Is = 3 'godet
                    Select Case udtStyle.PantLenOption
                        Case Is = 1 'shorts
                            SymbolName = "GodetShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'bermuda
                            SymbolName = "GodetBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3 'knee
                            SymbolName = "GodetKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'capri
                            SymbolName = "GodetCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' For godet, length 5 places SlimGodet. The flounce, ruffle, scallops,
                        ' points, handkerchief, pleats and ribbing cases instead place a
                        ' Straight-prefixed name at length 5.
                        Case Is = 5
                            SymbolName = "SlimGodet"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Exit Sub
                Case Is = 4 'flounce
                    Select Case udtStyle.PantLenOption
                        Case Is = 1 'shorts
                            SymbolName = "FlounceShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'bermuda
                            SymbolName = "FlounceBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3 'knee
                            SymbolName = "FlounceKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'capri
                            SymbolName = "FlounceCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The inline notes call length 5 straight. The general table treats 5 as
                        ' the ankle length with a leg-style choice, but the skort table has no
                        ' such choice, so StraightFlounce is placed for every leg style. The
                        ' general table also places StraightFlounce for a straight-leg flounce
                        ' ankle.
                        Case Is = 5 'straight
                            SymbolName = "StraightFlounce"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Exit Sub
                Case Is = 6 'ruffle
                    Select Case udtStyle.PantLenOption
                        Case Is = 1 'shorts
                            SymbolName = "RufflesShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'bermuda
                            SymbolName = "RufflesBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3 'knee
                            SymbolName = "RufflesKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Ruffle capri for skorts is StraightRufflesCapri, the same name the
                        ' general table places for a straight-leg ruffle capri. The other skort
                        ' capri entries carry no leg-style prefix.
                        Case Is = 4 'capri
                            SymbolName = "StraightRufflesCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5 'straight
                            SymbolName = "StraightRuffles"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Exit Sub
                ' Scallops for skorts: lengths 1 to 3 share names with the general table, while
                ' ScallopsCapri and StraightScallops appear only in this skort table.
                Case Is = 7 'scallops
                    Select Case udtStyle.PantLenOption
                        Case Is = 1 'shorts
                            SymbolName = "ScallopsShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'bermuda
                            SymbolName = "ScallopsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3 'knee
                            SymbolName = "ScallopsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'capri
                            SymbolName = "ScallopsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5 'straight
                            SymbolName = "StraightScallops"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Exit Sub
                ' Points for skorts follow the scallops pattern, with PointsCapri and
                ' StraightPoints at lengths 4 and 5.
                Case Is = 8 'points
                    Select Case udtStyle.PantLenOption
                        Case Is = 1 'shorts
                            SymbolName = "PointsShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'bermuda
                            SymbolName = "PointsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3 'knee
                            SymbolName = "PointsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'capri
                            SymbolName = "PointsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5 'straight
                            SymbolName = "StraightPoints"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Exit Sub
                ' Handkerchief for skorts: lengths 1 to 3 reuse HandkerchiefShorts,
                ' HandkerchiefBermuda and HandkerchiefKnee from the general table.
                Case Is = 9 'handkerchief
                    Select Case udtStyle.PantLenOption
                        Case Is = 1 'shorts
                            SymbolName = "HandkerchiefShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'bermuda
                            SymbolName = "HandkerchiefBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3 'knee
                            SymbolName = "HandkerchiefKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The skort handkerchief capri name puts Straight after Handkerchief. It
                        ' differs from the general table's StraightHandkerchiefCapri, so renaming
                        ' a symbol in one table does not carry over to the other.
                        Case Is = 4 'capri
                            SymbolName = "HandkerchiefStraightCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5 'straight
                            SymbolName = "StraightHandkerchief"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Exit Sub
                ' Pleats for skorts: PleatsShorts, PleatsBermuda and PleatsKnee are shared with
                ' the general table, while PleatsCapri and StraightPleats appear only here.
                Case Is = 11 'pleats
                    Select Case udtStyle.PantLenOption
                        Case Is = 1 'shorts
                            SymbolName = "PleatsShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'bermuda
                            SymbolName = "PleatsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3 'knee
                            SymbolName = "PleatsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'capri
                            SymbolName = "PleatsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5 'straight
                            SymbolName = "StraightPleats"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Exit Sub
                ' Ribbing is the last skort case. As elsewhere the order is irrelevant, and length
                ' 5 places StraightRibbing.
                Case Is = 10 'ribbing
                    Select Case udtStyle.PantLenOption
                        Case Is = 1 'shorts
                            SymbolName = "RibbingShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 2 'bermuda
                            SymbolName = "RibbingBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 3 'knee
                            SymbolName = "RibbingKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 4 'capri
                            SymbolName = "RibbingCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Is = 5 'straight
                            SymbolName = "StraightRibbing"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Exit Sub
            End Select
            ' Reached only when the hemline code had no skort case. Without this exit, an unlisted
            ' skort hemline would continue into the general table and draw a non-skort symbol.
            Exit Sub
        End If

        ' Every garment that is not culottes, sweat pants, convertible or a skort arrives here.
        ' For most hemlines, the length option picks a fixed symbol for lengths 1 to 3. For capri
        ' (4) and ankle (5), a third Select on PantLegStyle picks the leg-specific version. An
        ' unknown hemline code matches nothing, and the sub ends without drawing.
        Select Case udtStyle.PantsHemline
            ' Code 0 draws a plain hem. It is the only general hemline whose capri and ankle
            ' tables include flared (3) and boot cut (5); the trimmed hems handle only slim,
            ' tapered and straight.
            Case Is = 0
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "ShortsHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "BermudaHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "KneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        ' Example: PantsHemline 0, PantLenOption 4 and PantLegStyle 5 place
                        ' BootCutHemCapri. A PantLegStyle of 0 or 6 would match no case and place
                        ' nothing.
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedHemCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimHemCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3 'flared
                                SymbolName = "FlaredHemCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 5 'boot cut
                                SymbolName = "BootCutHemCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightHemCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        ' The ankle plain hem covers the same five leg styles as capri, with Ankle
                        ' in each name. The straight entry, StraightHemAnkle, is also the fixed
                        ' length-5 name in the sweat-pants and skort plain-hem tables.
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedHemAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimHemAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 3 'flared
                                SymbolName = "FlaredHemAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 5 'boot cut
                                SymbolName = "BootCutHemAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightHemAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' Stops after the plain hem so no later case runs.
                Exit Sub
            ' Code 1 (stirrup symbols) ignores the length option and has entries only for tapered
            ' and slim legs; any other leg style places nothing. Example: PantLegStyle 1 places
            ' SlimStirrups whether PantLenOption is 1 or 5.
            Case Is = 1
                Select Case udtStyle.PantLegStyle
                    Case Is = 2 'tapered
                        SymbolName = "TaperedStirrups"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 1 'slim
                        SymbolName = "SlimStirrups"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Exit Sub
            ' Code 5 (cuff symbols) differs from the other trimmed hems: capri uses the single
            ' name CuffsCapri for every leg style, and only the ankle length branches on leg
            ' style.
            Case Is = 5
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "CuffsShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "CuffsBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "CuffsKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        SymbolName = "CuffsCapri"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 5
                        ' Flared and boot-cut legs have no ankle cuff symbol, so PantLegStyle 3 or
                        ' 5 places nothing here.
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedCuffsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimCuffsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightCuffsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Codes 6, 4, 2, 3, 7, 8, 9, 11 and 10 below share one shape. Shorts, bermuda and knee
            ' each get a fixed name. Capri and ankle then choose a slim, tapered or straight
            ' variant. Example: PantsHemline 6, PantLenOption 5 and PantLegStyle 4 place
            ' StraightRuffles.
            Case Is = 6
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "RufflesShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "RufflesBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "RufflesKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Ruffle capri and ankle pick the leg variant. StraightRufflesCapri and
                    ' StraightRuffles are also the names the skort table places at lengths 4 and
                    ' 5.
                    Case Is = 4
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedRufflesCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimRufflesCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightRufflesCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedRuffles"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimRuffles"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightRuffles"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Flounce (4): the ankle names carry no Ankle suffix, such as SlimFlounce, matching
            ' the ruffle case above. StraightFlounce is shared with the skort table's length 5.
            Case Is = 4
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "FlounceShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "FlounceBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "FlounceKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedFlounceCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimFlounceCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightFlounceCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedFlounce"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimFlounce"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightFlounce"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Band (2): the general band names differ from the sweat-pants SweatPantsBand names
            ' and the convertible BandAnkleR names. The three tables therefore draw distinct
            ' symbols for the same code.
            Case Is = 2
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "BandShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "BandBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "BandKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedBandCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimBandCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightBandCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedBandAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimBandAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightBandAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Godet (3): GodetShorts, GodetBermuda and GodetKnee are the same names the skort
            ' table places. Capri and ankle use Godet with a leg prefix, such as
            ' TaperedGodetCapri, rather than the Godets spelling of culottes and convertibles.
            Case Is = 3
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "GodetShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "GodetBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "GodetKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedGodetCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimGodetCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightGodetCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedGodetAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimGodetAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightGodetAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Scallops (7): example PantLenOption 2 places ScallopsBermuda regardless of
            ' PantLegStyle, because leg style is read only inside lengths 4 and 5.
            Case Is = 7
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "ScallopsShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "ScallopsBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "ScallopsKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedScallopsCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimScallopsCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightScallopsCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedScallopsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimScallopsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightScallopsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Points (8) repeat the scallops structure; a PantLenOption outside 1..5 places
            ' nothing and still exits.
            Case Is = 8
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "PointsShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "PointsBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "PointsKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedPointsCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimPointsCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightPointsCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedPointsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimPointsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightPointsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Handkerchief (9): the capri names put the leg prefix first, such as
            ' StraightHandkerchiefCapri, unlike the skort table's HandkerchiefStraightCapri.
            Case Is = 9
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "HandkerchiefShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "HandkerchiefBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "HandkerchiefKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedHandkerchiefCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimHandkerchiefCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightHandkerchiefCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedHandkerchiefAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimHandkerchiefAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightHandkerchiefAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Pleats (11) follow the same three-fixed-then-leg-variant pattern as the other
            ' trimmed hems.
            Case Is = 11
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "PleatsShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "PleatsBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "PleatsKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedPleatsCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimPleatsCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightPleatsCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2 'tapered
                                SymbolName = "TaperedPleatsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1 'slim
                                SymbolName = "SlimPleatsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4 'straight
                                SymbolName = "StraightPleatsAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Ribbing (10): the general ribbing names differ from SweatPantsRibbing and the
            ' convertible RibbingAnkleR names, so the same code draws different symbols depending
            ' on which branch handled the garment.
            Case Is = 10
                Select Case udtStyle.PantLenOption
                    Case Is = 1
                        SymbolName = "RibbingShorts"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 2
                        SymbolName = "RibbingBermuda"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 3
                        SymbolName = "RibbingKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Is = 4
                        ' These leg-style cases carry no inline names but use the same codes as
                        ' the other tables: 2 tapered, 1 slim, 4 straight.
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2
                                SymbolName = "TaperedRibbingCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1
                                SymbolName = "SlimRibbingCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                SymbolName = "StraightRibbingCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Is = 5
                        Select Case udtStyle.PantLegStyle
                            Case Is = 2
                                SymbolName = "TaperedRibbingAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 1
                                SymbolName = "SlimRibbingAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Is = 4
                                SymbolName = "StraightRibbingAnkle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                Exit Sub
            ' Code 12 (Footies) is the only general hemline that reads neither the length option
            ' nor the leg style, so it always places the same symbol. Elsewhere, code 12 draws the
            ' convertible default hem, the sweat-pants plain hem, or nothing for culottes and
            ' skorts.
            Case Is = 12
                SymbolName = "Footies"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Exit Sub
        End Select
    End Sub
End Module
