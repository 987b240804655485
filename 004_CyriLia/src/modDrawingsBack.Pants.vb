' Builds the back view of a lower-body garment on the gsDrawBackCAD control by choosing named
' drawing symbols from the current style and its options, placing each one at dpP0.
' GetPantsBackDrawing hides and clears the control, then places the body, crotch, leg outline and
' hem symbols for the style family. It then calls GetPantsBackHemlineDrawing for the long-leg
' styles, adds waist and closure symbols in a second pass over the style text, and calls
' GetPantsPocketBackDrawing for every style. Finally it deselects, shows and zooms the control.
' Its inputs are the shared udtStyle and udtStyleText values, so these must be filled before the
' call, and it overwrites the shared iLength and SymbolName as it goes.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Rebuilds the back view from scratch for the current style. Style families are keyed by the
    ''' text in udtStyleText.LStyle, and options by the numbers in udtStyle. Every symbol goes in at
    ''' the same point, dpP0, so the shapes stack into one back view. Any exception goes to
    ''' GeneralError, and the Catch shows the control again.
    ''' </summary>
    Friend Sub GetPantsBackDrawing()

        ' Everything from here to the zoom runs inside one Try. A failure in any placement skips
        ' the remaining symbols, and the partial drawing is left as it stands until the Catch
        ' makes the control visible again.
        Try
            ' The length option is copied once into iLength, and every length branch below reads
            ' it. Judging by the symbol names, 1 to 5 run from Shorts through Bermuda, Knee and
            ' Capri to full length. A value outside 1 to 5 matches no length case, so only the
            ' base, waist and pocket symbols appear.
            iLength = udtStyle.PantLenOption

            ' Hiding the control first keeps the half-built stack of symbols out of sight while
            ' they are added one by one. The matching Visible = True comes after the deselect, and
            ' the Catch restores it on failure.
            gsDrawBackCAD.Visible = False

            ' Clearing is what makes this a rebuild: without it, each call would pile the new
            ' symbols on top of the previous style's shapes at the same point.
            gsDrawBackCAD.ClearDrawing()

            ' Only the first matching Case runs. Style text that matches none of these places
            ' nothing here, but it still reaches the waist, closure and pocket steps further down.
            Select Case udtStyleText.LStyle

                ' These seven styles share one leg build. For example, Classic with CrotchCut 2,
                ' iLength 5, PantLegStyle 3 and no cuffs places FittedLowerSide, BackCrotch,
                ' PantCrotch, TrouserFlared and FlaredAnkle, in that order.
                Case "Classic", "No Sideseam", "Stretch Yoke", "Chevron", "Bike Pants", "Boyfriend", "No Ss Boyfriend"


                    ' The side, back crotch, then crotch base appears at the start of every
                    ' long-leg family; the lingerie cases and Boxers skip it, and Booty and
                    ' Running Shorts use a leotard crotch instead. The leg and hem symbols are
                    ' placed after it.
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "BackCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' The Trousers leg outlines are added only when CrotchCut is 2. Any other
                    ' value, zero included, goes straight on to the hem symbols, so those pants
                    ' get no separate leg outline.
                    Select Case udtStyle.CrotchCut

                        Case 2

                            ' Lengths 1 to 4 ignore the leg style and use one outline each; only
                            ' full length (5) branches again on PantLegStyle.
                            Select Case iLength

                                Case 1
                                    SymbolName = "TrousersShorts"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "TrousersBermuda"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "TrousersKnee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "TrousersCapri"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 5

                                    ' Leg styles 2 and 4 share the plain Trousers outline, so in
                                    ' the back view they differ only through the Tapered or
                                    ' Straight hem symbols chosen below. A leg style outside 1 to
                                    ' 5 places no outline.
                                    Select Case udtStyle.PantLegStyle

                                        Case 2, 4
                                            SymbolName = "Trousers"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 1
                                            SymbolName = "TrouserSlim"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 3
                                            SymbolName = "TrouserFlared"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 5
                                            SymbolName = "TrouserBootCut"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                            End Select

                        Case Else

                    End Select

                    ' Text equal to "Cuffs" suppresses every hem symbol in this block, and the
                    ' empty Then branch is that cuffed case. The comparison is exact, so any other
                    ' spelling or spacing still gets hem symbols.
                    If udtStyleText.HemlineTreatment = "Cuffs" Then

                    Else

                        ' Hem symbols follow the same length scale as the outlines above. Shorts,
                        ' Bermuda and knee hems are the same for every leg style, while capri and
                        ' full length pick a hem by PantLegStyle.
                        Select Case iLength

                            Case 1
                                SymbolName = "Shorts"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "Bermuda"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "Knee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4

                                ' At capri length each of the five leg styles has its own hem, and
                                ' a value outside 1 to 5 places none. For example, iLength 4 with
                                ' PantLegStyle 5 gives BootCutCapri.
                                Select Case udtStyle.PantLegStyle

                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "SlimCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "StraightCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            ' Full length maps the leg styles the same way as capri, with the
                            ' Capri suffix swapped for Ankle; for example, PantLegStyle 1 gives
                            ' SlimAnkle.
                            Case 5

                                Select Case udtStyle.PantLegStyle

                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    End If

                    ' Bike Pants adds its own symbol after the shared outline and hem, so it is
                    ' the last shape placed in this family.
                    If udtStyleText.LStyle = "Bike Pants" Then

                        SymbolName = "BikePants"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End If

                    ' Chevron adds an overlay only for leg styles 1, 3 and 5. Styles 2 and 4 keep
                    ' the shared drawing with no chevron symbol.
                    If udtStyleText.LStyle = "Chevron" Then

                        Select Case udtStyle.PantLegStyle

                            Case 1
                                SymbolName = "ChevronSlim"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "ChevronFlared"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 5
                                SymbolName = "ChevronBootCut"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        End Select

                    End If


                    If udtStyleText.LStyle = "Puzzle" Then
                        Select Case iLength
                            Case 4
                                SymbolName = "PuzzleCapri"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "Puzzle"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                ' Princess repeats the shared build but adds PrincessWaist after the three base
                ' symbols. It always places a Trousers outline by length, with no CrotchCut test.
                Case "Princess"

                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessWaist"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' This uses the same length-to-outline mapping as the CrotchCut 2 branch
                    ' above: length 5 again splits by leg style, with 2 and 4 sharing Trousers.
                    Select Case iLength

                        Case 1
                            SymbolName = "TrousersShorts"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "TrousersBermuda"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "TrousersKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "TrousersCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 5

                            Select Case udtStyle.PantLegStyle

                                Case 2, 4
                                    SymbolName = "Trousers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 1
                                    SymbolName = "TrouserSlim"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "TrouserFlared"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 5
                                    SymbolName = "TrouserBootCut"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    ' The hem symbols here match the shared branch exactly, including the text
                    ' test for "Cuffs".
                    If udtStyleText.HemlineTreatment = "Cuffs" Then

                    Else

                        Select Case iLength

                            Case 1
                                SymbolName = "Shorts"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "Bermuda"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "Knee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4

                                Select Case udtStyle.PantLegStyle

                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "SlimCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "StraightCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 5

                                Select Case udtStyle.PantLegStyle

                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    End If


                ' Sweat Pants has no leg outline and no leg-style choice: each length gets one
                ' fixed hem.
                Case "Sweat Pants"

                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' This test reads the numeric udtStyle.HemlineTreatment, not the text that
                    ' Classic and Princess use. Only 0 gets a hem symbol; any other value leaves
                    ' the legs without one.
                    Select Case udtStyle.HemlineTreatment

                        Case 0

                            Select Case iLength

                                Case 1
                                    SymbolName = "Shorts"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "Bermuda"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "Knee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                ' Capri and full length always use the Straight hems here,
                                ' whatever PantLegStyle holds.
                                Case 4
                                    SymbolName = "StraightCapri"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 5
                                    SymbolName = "StraightAnkle"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case Else

                    End Select

                ' Leggings take one outline per length and no hem symbol from this block. Their
                ' waist is fixed to ElasticWaist in the waist pass below, whatever LWaist holds.
                Case "Leggings"
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' A length outside 1 to 5 leaves Leggings with only the three base symbols.
                    Select Case iLength

                        Case 1
                            SymbolName = "LeggingsShorts"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "LeggingsBermuda"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "LeggingsKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "LeggingsCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 5
                            SymbolName = "Leggings"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' Side Panel adds PanelHipCurve to the three base symbols, then places a panel
                ' outline by length.
                Case "Side Panel"

                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PanelHipCurve"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength

                        Case 1
                            SymbolName = "PanelPantShorts"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "PanelPantBermuda"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "PanelPantKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4

                            ' At capri and full length only leg style 1 gets the slim panel. Every
                            ' other value, including 0 or an out-of-range number, takes the
                            ' general panel, so lengths 4 and 5 always get an outline here.
                            Select Case udtStyle.PantLegStyle

                                Case 1
                                    SymbolName = "PanelPantSlimCapri"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "PanelPantCapri"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 5

                            Select Case udtStyle.PantLegStyle

                                Case 1
                                    SymbolName = "PanelPantSlim"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "PanelPant"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                    ' Side Panel tests the numeric hemline value: 5 suppresses the hem, and any
                    ' other value draws one.
                    If udtStyle.HemlineTreatment = 5 Then

                    Else

                        Select Case iLength

                            Case 1
                                SymbolName = "Shorts"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "Bermuda"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "Knee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4

                                ' Only leg styles 1, 2 and 4 have hems here. Unlike the shared
                                ' branch, Flared (3) and Boot Cut (5) place no hem symbol at capri
                                ' or full length.
                                Select Case udtStyle.PantLegStyle

                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "SlimCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "StraightCapri"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 5

                                Select Case udtStyle.PantLegStyle

                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    End If


                ' Convertible places PantCrotch before BackCrotch, the reverse of the order every
                ' other family uses.
                Case "Convertible"

                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' The leg is a single convertible back symbol chosen by leg style, with no
                    ' length branch. Case Else makes Slim the fallback, so 1, 0 and any unlisted
                    ' value all give SlimConvertibleBack.
                    Select Case udtStyle.PantLegStyle

                        Case 5
                            SymbolName = "BootCutConvertibleBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "TaperedConvertibleBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "StraightConvertibleBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "FlaredConvertibleBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "SlimConvertibleBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                    ' Closure 17 adds two placket symbols, fitted and then convertible. Any other
                    ' closure adds none here, though closures 3 and 4 still get zipper symbols in
                    ' the waist pass below.
                    If udtStyle.LClosure = 17 Then

                        SymbolName = "SsPlacketFitted"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SsPlacketConvertible"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End If


                ' Boxers is one complete symbol with no base, leg or hem parts. It still goes
                ' through the waist, closure and pocket steps below because it is not in the
                ' lingerie list.
                Case "Boxers"
                    SymbolName = "BoxersBack"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                'Lycra Base Styles
                Case "Booty Shorts", "Running Shorts"
                    ' Both styles share one build that swaps BackCrotch for LeotardBackCrotch and
                    ' reads no length or leg-style option.
                    SymbolName = "FittedLowerSide"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "LeotardBackCrotch"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BootyShortsBack"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Briefs start with no base symbols: the whole back comes from one leg-cut symbol
                ' chosen by LeotardLegStyle.
                Case "Briefs"

                    Select Case udtStyle.LeotardLegStyle

                        Case 1
                            SymbolName = "BriefHip"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' LDarts = 1 adds a princess cut that matches the chosen leg cut; any
                            ' other value, 0 included, leaves the cut plain.
                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipCut"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 2
                            SymbolName = "BriefHighHip"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHighHipCut"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 3
                            SymbolName = "BriefHigh"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHighCut"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 4
                            SymbolName = "BriefThigh"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessThighCut"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        ' Leg style 5 has no dart overlay, so LDarts is not read for this cut. A
                        ' value outside 1 to 5 leaves Briefs with nothing from this block.
                        Case 5
                            SymbolName = "LittleBoyBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


                ' Hip Huggers follow the Briefs pattern, with each cut taking an optional princess
                ' overlay, but only leg styles 1 to 4 are handled.
                Case "Hip Huggers"

                    Select Case udtStyle.LeotardLegStyle

                        Case 1
                            SymbolName = "HipHuggerHip"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipHuggerHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 2
                            SymbolName = "HipHuggerHighHip"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipHuggerHighHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 3
                            SymbolName = "HipHuggerHigh"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipHuggerHighCut"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 4
                            SymbolName = "HipHuggerThigh"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessHipHuggerThigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                    End Select

                ' Bikinis use the same four cuts and optional overlays as Hip Huggers; leg style 5
                ' or any other value places nothing here.
                Case "Bikinis"

                    Select Case udtStyle.LeotardLegStyle

                        Case 1
                            SymbolName = "BikiniHip"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessBikiniHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 2
                            SymbolName = "BikiniHighHip"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessBikiniHighHip"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 3
                            SymbolName = "BikiniHigh"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessBikiniHigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 4
                            SymbolName = "BikiniThigh"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            If udtStyle.LDarts = 1 Then
                                SymbolName = "PrincessBikiniThigh"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                    End Select

                ' These single-symbol styles read no options. All of them are in the empty Case of
                ' the waist pass, so apart from pockets this one symbol is their whole back view.
                Case "Shorty"
                    SymbolName = "ShortyBack"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "String Bikini"
                    SymbolName = "StringBikini"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Thong"
                    SymbolName = "ThongBack"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Waist Brief"
                    SymbolName = "WaistBrief"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Bloomers"
                    SymbolName = "Bloomer"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Tap Pants carry the waist finish in the body symbol: LWaist 3 gives the
                ' drawstring version and every other value the elastic one. Tap Pants are in the
                ' lingerie list below, so the general waist pass never adds a second waist for
                ' them.
                Case "Tap Pants"

                    Select Case udtStyle.LWaist

                        Case 3
                            SymbolName = "TapPantsDrawstring"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "TapPantsElastic"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select


            End Select

            ' The hemline drawing runs as a separate pass only for the long-leg families, after
            ' their leg and hem symbols and before the waist symbols. Convertible, Boxers, Booty
            ' and Running Shorts and all the lingerie styles skip it.
            Select Case udtStyleText.LStyle
                Case "Classic", "Princess", "Sweat Pants", "Side Panel", "No Sideseam", "Stretch Yoke", "Bike Pants", "Leggings", "Chevron", "Boyfriend", "No Ss Boyfriend"

                    GetPantsBackHemlineDrawing()

            End Select

            ' Waist and closure symbols come from a second pass over the style text, so a new
            ' style needs a matching entry here as well as in the first block.
            Select Case udtStyleText.LStyle
                ' This empty Case keeps these styles out of Case Else, which would otherwise add
                ' waist and zipper symbols based on LWaist and LClosure.
                Case "Briefs", "Hip Huggers", "Bikinis", "Thong", "String Bikini", "Waist Brief", "Bloomers", "Tap Pants", "Shorty"

                ' Leggings always get the elastic waist and never any closure symbols. Gathers are
                ' added only for WaistFit 2 or 3.
                Case "Leggings"

                    SymbolName = "ElasticWaist"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyle.WaistFit

                        Case 2

                            SymbolName = "SemiFittedGathers"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3

                            SymbolName = "UnfittedGathers"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' Stretch Yoke takes its yoke symbol as the whole waist; LWaist, WaistFit and
                ' LClosure are not read for it.
                Case "Stretch Yoke"

                    SymbolName = "StretchYoke"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Every other style, including any style text the first block did not match,
                ' builds its waist from LWaist and WaistFit and then its closure from LClosure.
                Case Else

                    Select Case udtStyle.LWaist

                        ' LWaist 1 and 3 draw the same elastic waist here. WaistFit then picks the
                        ' gathers: 2 gives SemiFittedGathers, 3 gives UnfittedGathers, and any
                        ' other value adds none.
                        Case 1, 3

                            SymbolName = "ElasticWaist"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.WaistFit

                                Case 2

                                    SymbolName = "SemiFittedGathers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3

                                    SymbolName = "UnfittedGathers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' A ribbing waist follows the same gathers rule as the elastic one, with
                        ' the gathers placed after the waist symbol.
                        Case 4
                            SymbolName = "RibbingWaist"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.WaistFit

                                Case 2

                                    SymbolName = "SemiFittedGathers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3

                                    SymbolName = "UnfittedGathers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Here the gathers are placed before the Waistband symbol, the reverse of
                        ' the elastic and ribbing cases. For example, LWaist 2 with WaistFit 3
                        ' places UnfittedGathers and then Waistband.
                        Case 2

                            Select Case udtStyle.WaistFit

                                Case 2

                                    SymbolName = "SemiFittedGathers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3

                                    SymbolName = "UnfittedGathers"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            SymbolName = "Waistband"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' Any other LWaist, including 0, draws no waist and no gathers, but the
                        ' closure symbols below are still placed.
                        Case Else

                    End Select

                    ' Closure 3 adds a button and a waist zipper, closure 4 a side zipper button,
                    ' and any other value adds nothing. This runs for every style in this Case
                    ' Else, whatever its waist.
                    Select Case udtStyle.LClosure

                        Case 3

                            SymbolName = "ZipperButton"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "WaistZipper"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SideZipperButton"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select


            '**Pant Pockets
            GetPantsPocketBackDrawing()

            ' By this point the pocket pass has run for every style, lingerie included.
            ' Deselecting clears any selection left by the placements before the view is shown;
            ' the returned status goes to ReturnVal and is not checked here.
            ReturnVal = gsDrawBackCAD.DeSelectAll

            ' The zoom comes last so that the fitted view takes in every placed symbol, pockets
            ' included.
            gsDrawBackCAD.Visible = True
            gsDrawBackCAD.ZoomAllTool()


        Catch ex As Exception
            ' The control was hidden at the top, so it has to be shown again here, or a failed
            ' rebuild would leave the back view hidden.
            gsDrawBackCAD.Visible = True
            ' GetCurrentMethod returns this method's own name, GetPantsBackDrawing, which
            ' GeneralError receives along with the exception. The error is handled here and not
            ' rethrown to the caller.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try


    End Sub


End Module
