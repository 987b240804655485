' Builds the front drawing for a pants style in the CAD control gsDrawFrontCAD, then calls
' GetPantsBackDrawing. GetPantsDrawing reads the shared style records udtStyle and udtStyleText
' and picks symbol names from them. It places each symbol at the shared origin dpP0 through
' PlaceDrawingSymbolBP, writing the name into the shared SymbolName first. Symbols go down in
' layers: body and leg by style and length, the hemline routine, Sailor extras, front darts, waist
' finish and closure, faced gathers, then pockets. The control is cleared and hidden before the
' first placement, and is deselected, shown and zoomed only after the last front symbol is placed.
Imports CADEngineCAMEO_NET
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Svg

Partial Module modDrawings

    ''' <summary>
    ''' Takes no arguments and returns nothing. All input comes from udtStyle, udtStyleText and
    ''' dpP0, and the result is the set of symbols left on gsDrawFrontCAD together with what the
    ''' called sub-drawings add. iLength is copied from udtStyle.PantLenOption before anything else,
    ''' so every length switch below sees the current style. An iLength outside 1 to 5 matches no
    ''' length Case, so the style then gets no leg or hem symbol from those switches, and no error
    ''' is raised.
    ''' </summary>
    Friend Sub GetPantsDrawing()
        'Get master symbols for the style, do stuff that applies to all views first
        iLength = udtStyle.PantLenOption                     '1 = Shorts, 2 = Bermuda, 3 = Knee, 4 = Capri, 5 = Ankle
        ' Hiding the control first keeps the front from being shown half built; it is made visible
        ' again only near the end, after DeSelectAll.
        gsDrawFrontCAD.Visible = False
        ' Every placement below only adds symbols. Without this clear, the symbols of the
        ' previously drawn style would stay on the front underneath the new ones.
        gsDrawFrontCAD.ClearDrawing()

        ' First layer: base, crotch and leg-shape symbols chosen by the style name. A style name
        ' not listed in any Case places nothing here, though the later sections can still add
        ' hemline, waist and pocket symbols for it.
        Select Case udtStyleText.LStyle
            Case "Side Placket"
                ' Each placement sets the shared SymbolName immediately before
                ' PlaceDrawingSymbolBP and passes it in, and every symbol in this sub uses the
                ' same origin dpP0. A new placement should follow the same two-line pattern.
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Side Placket uses straight legs: lengths 4 and 5 take StraightCapri and
                ' StraightAnkle, the same symbols the Classic hemline uses for leg style 4.
                Select Case iLength
                    Case 1
                        SymbolName = "Shorts"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "Bermuda"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Knee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "StraightCapri"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "StraightAnkle"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Culottes place the same three base symbols as Side Placket, in a different order,
            ' and then a culotte leg by length. Length 5 uses the bare Culottes symbol rather than
            ' an Ankle-suffixed name.
            Case "Culottes"
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 1
                        SymbolName = "CulottesShorts"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CulottesBermuda"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CulottesKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "CulottesCapri"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "Culottes"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' LDarts 3 adds a pleated overlay on top of the plain culotte leg already placed,
                ' not in place of it. For example, LDarts 3 with length 2 places both
                ' CulottesBermuda and PleatedCulottesBermuda.
                If udtStyle.LDarts = 3 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "PleatedCulottesShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PleatedCulottesBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PleatedCulottesKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PleatedCulottesCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "PleatedCulottes"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            ' Ten style names share this branch. Classic Jeans and Hip Huggers are singled out
            ' again inside it for hip-hugger variants, Sailor for the princess rule, and Inset
            ' Panel for its extra line.
            Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "No Sideseam",
              "Inset Panel", "Stretch Yoke", "Sailor", "Boyfriend", "No Ss Boyfriend"
                ' A skort panel replaces the whole pant front for these styles. Only
                ' FittedLowerSide and one skort hem symbol are placed, with no FrontCrotch,
                ' PantCrotch, trouser leg, princess line or hem from the Else branch.
                If udtStyle.SkortPanel = True Then
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The skort symbol is picked first by wrap shape, then by length. A shape
                    ' outside the six listed, or a length outside 1 to 5, leaves only
                    ' FittedLowerSide on the front.
                    Select Case udtStyleText.SkirtWrapShape
                        Case "Straight"
                            ' PantLenOption is read directly here; it is the value iLength was
                            ' copied from at the start. Each of the six shapes repeats this
                            ' five-way mapping to Skort<Shape><Length>, so adding a shape means
                            ' adding a Case with five matching symbol names.
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "SkortStraightShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SkortStraightBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SkortStraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SkortStraightCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "SkortStraightAnkle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Diagonal"
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "SkortDiagonalShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SkortDiagonalBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SkortDiagonalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SkortDiagonalCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "SkortDiagonalAnkle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Rounded"
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "SkortRoundedShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SkortRoundedBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SkortRoundedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SkortRoundedCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "SkortRoundedAnkle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Scalloped"
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "SkortScallopedShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SkortScallopedBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SkortScallopedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SkortScallopedCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "SkortScallopedAnkle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Curved"
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "SkortCurvedShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SkortCurvedBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SkortCurvedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SkortCurvedCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "SkortCurvedAnkle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Petal"
                            Select Case udtStyle.PantLenOption
                                Case 1
                                    SymbolName = "SkortPetalShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SkortPetalBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SkortPetalKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SkortPetalCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "SkortPetalAnkle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Else
                    'Get the FrontCrotch symbol for everything that has a fitted front
                    SymbolName = "FrontCrotch"
                    ' FrontCrotch is placed for every non-skort style in this branch, hip-hugger
                    ' ones included, before their side and crotch symbols.
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    'Get the Fitted Lower Side and Pant Crotch symbols for everything that has these options
                    If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" _
                       Or udtStyleText.LStyle = "Jeans" Then
                        ' Classic Jeans and Hip Huggers swap the plain side and crotch symbols for
                        ' the HipHugger versions. Every other style in this branch gets
                        ' FittedLowerSide and PantCrotch.
                        SymbolName = "HipHuggerHipCurve"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "HipHuggerPantCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PantCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' CrotchCut 1 places nothing extra. CrotchCut 2 adds a trouser leg chosen by
                    ' length, and at full length also by leg style. Any other CrotchCut value adds
                    ' nothing.
                    Select Case udtStyle.CrotchCut
                        Case 1 'Set Principle seam and dart
                        Case 2 'Set Trouser legs
                            'Set the leg style
                            Select Case iLength
                                Case 1
                                    SymbolName = "TrousersShorts"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TrousersBermuda"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TrousersKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "TrousersCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    ' At length 5, leg styles 2 and 4 both map to the plain
                                    ' Trousers symbol. A leg style outside 1 to 5 places no
                                    ' trouser leg.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2, 4 'Tapered
                                            SymbolName = "Trousers"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 'Slim
                                            SymbolName = "TrouserSlim"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Flared
                                            SymbolName = "TrouserFlared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'Bootcut
                                            SymbolName = "TrouserBootCut"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                    ' LDarts 4 adds a princess line, which starts from the hip for the hip-hugger
                    ' styles and from the waist for the others. It also adds the same trouser-leg
                    ' set used for CrotchCut 2, chosen by length and, at length 5, by leg style.
                    If udtStyle.LDarts = 4 Then
                        'Get Princess for everything but the Sailor
                        If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" _
                           Or udtStyleText.LStyle = "Jeans" Then
                            ' Sailor still receives the trouser leg below, but no princess symbol;
                            ' its own SailorPant symbol is added later in the Sailor section.
                            SymbolName = "PrincessHipHugger"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf udtStyleText.LStyle = "Sailor" Then
                            'Don't add anything for the Sailor
                        Else
                            SymbolName = "PrincessWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        'Add the leg symbol
                        Select Case iLength
                            Case 1
                                SymbolName = "TrousersShorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TrousersBermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TrousersKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TrousersCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2, 4 'Tapered
                                        SymbolName = "Trousers"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 'Slim
                                        SymbolName = "TrouserSlim"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'Flared
                                        SymbolName = "TrouserFlared"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5 'Bootcut
                                        SymbolName = "TrouserBootCut"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    End If
                    'Add a line for the Inset Panel
                    If udtStyleText.LStyle = "Inset Panel" Then
                        ' InsetPanel is reached only without a skort panel, because the skort
                        ' branch above bypasses this whole Else.
                        SymbolName = "InsetPanel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' PantsHemline 5 places no hem symbol here. Any other value, including 0, gets
                    ' a hem by length and, for capri and ankle lengths, by leg style. For example,
                    ' PantLegStyle 3 at length 5 gives FlaredAnkle.
                    If udtStyle.PantsHemline = 5 Then   'Mimic the front/back pattern
                    Else 'Set the hemline
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                ' Unlike the trouser legs, leg style 4 here has its own Straight
                                ' symbol instead of sharing one with Tapered. A leg style outside
                                ' 1 to 5 leaves a capri or ankle length without a hem.
                                Select Case udtStyle.PantLegStyle
                                    Case 2 'Tapered Capri
                                        SymbolName = "TaperedCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 'Slim Capri
                                        SymbolName = "SlimCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'Flared Capri
                                        SymbolName = "FlaredCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5 'Bootcut Capri
                                        SymbolName = "BootCutCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2 'Tapered Ankle
                                        SymbolName = "TaperedAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1 'Slim Ankle
                                        SymbolName = "SlimAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'Flared Ankle
                                        SymbolName = "FlaredAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5 'Bootcut Ankle
                                        SymbolName = "BootCutAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If
                End If

            ' Sweat Pants get the three fitted base symbols, but a hem symbol only when
            ' PantsHemline is 0. Any other hemline value leaves the leg without a hem in this
            ' section.
            Case "Sweat Pants"
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.PantsHemline
                    ' Within PantsHemline 0, lengths 4 and 5 always take the straight capri and
                    ' ankle symbols, whatever PantLegStyle holds.
                    Case 0 'Fit Hemline
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "StraightAnkle"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Contoured places one fixed leg symbol for every length, so iLength is not consulted
            ' for this style.
            Case "Contoured"
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Contoured"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Pegged skips FittedLowerSide, so its side comes only from the PegTop symbol for the
            ' chosen length; length 5 uses the bare PegTop.
            Case "Pegged"
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 1
                        SymbolName = "PegTopShorts"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PegTopBermuda"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PegTopKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PegTopCapri"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "PegTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Convertible ignores length and picks its leg by PantLegStyle alone.
            Case "Convertible"
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.PantLegStyle
                    Case 5 'Bootcut
                        SymbolName = "BootCutConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Tapered Convertible
                        SymbolName = "TaperedConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "StraightConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'Flared
                        SymbolName = "FlaredConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Case Else catches leg style 1 and any other value, such as 0, so a
                    ' Convertible always gets exactly one leg symbol.
                    Case Else
                        SymbolName = "SlimConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Briefs place three fixed symbols and ignore length and leg style.
            Case "Briefs"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Briefs"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Work Out uses fixed hems: length 4 is always TaperedCapri and length 5 always
            ' StraightAnkle, whatever PantLegStyle holds.
            Case "Work Out"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 1
                        SymbolName = "Shorts"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "Bermuda"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "Knee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "TaperedCapri"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "StraightAnkle"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Side Panel adds PanelHipCurve and then, for each valid length, both a panel leg and
            ' its hem, so a length of 1 to 5 adds two symbols. For example, length 4 adds
            ' PanelPantCapri and TaperedCapri.
            Case "Side Panel"
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PanelHipCurve"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 1
                        SymbolName = "PanelPantShorts"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Shorts"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PanelPantBermuda"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Bermuda"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PanelPantKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Knee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PanelPantCapri"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "TaperedCapri"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "PanelPant"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightAnkle"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Tap Pants depend on waist type, not length: LWaist 0 or 1 gives TapPants, 2 gives
            ' the elastic version and 3 the drawstring one. Any other waist value places nothing
            ' here.
            Case "Tap Pants"
                Select Case udtStyle.LWaist
                    Case 0, 1
                        SymbolName = "TapPants"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TapPantsElastic"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TapPantsDrawstring"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Wrap Pants get no crotch or side base symbols; each length maps to one wrap symbol,
            ' and length 1 uses the singular Short name.
            Case "Wrap Pants"
                Select Case iLength
                    Case 1
                        SymbolName = "WrapPantsShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WrapPantsBermuda"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WrapPantsKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WrapPantsCapri"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "WrapPants"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' The hemline routine runs only for the styles listed here; Contoured, Briefs, Tap Pants
        ' and Wrap Pants never reach it. It runs for a skorted Classic-family style too, since
        ' SkortPanel is not tested here.
        Select Case udtStyleText.LStyle
            Case "Sweat Pants", "Convertible", "Work Out", "Culottes", "Side Placket", "Classic", "Classic Jeans", "Hip Huggers",
                  "Pull On", "Pegged", "Work Out", "Side Panel", "No Sideseam", "Sailor", "Inset Panel", "Stretch Yoke", "Boyfriend", "No Ss Boyfriend"
                GetPantsHemlineDrawing() 'Do the pants hemline drawing, fronts only
        End Select

        ' Sailor extras are placed after the hemline routine and regardless of SkortPanel:
        ' SailorPant, a trouser leg by length (by leg style at length 5), and a waist finish.
        If udtStyleText.LStyle = "Sailor" Then
            SymbolName = "SailorPant"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
            Select Case iLength
                Case 1
                    SymbolName = "TrousersShorts"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2
                    SymbolName = "TrousersBermuda"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "TrousersKnee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "TrousersCapri"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 5
                    Select Case udtStyle.PantLegStyle
                        Case 2, 4 'Tapered
                            SymbolName = "Trousers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 1 'Slim
                            SymbolName = "TrouserSlim"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Flared
                            SymbolName = "TrouserFlared"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Bootcut
                            SymbolName = "TrouserBootCut"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select
            ' LWaist 1 or 4 gives SailorWaistband, and every other value, including 0, gives
            ' SailorWaistFacing. These come on top of whatever the waist section below places for
            ' the same LWaist; for example, LWaist 1 without a skort also adds the plain
            ' Waistband.
            If udtStyle.LWaist = 1 Or udtStyle.LWaist = 4 Then
                SymbolName = "SailorWaistband"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Else
                SymbolName = "SailorWaistFacing"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            End If
        End If

        ' Front darts are added through GetPantFrontDarts only for these six styles, and after the
        ' body and hem layers have been placed.
        Select Case udtStyleText.LStyle
            Case "Classic", "No Sideseam", "Boyfriend", "No Ss Boyfriend", "Convertible", "Contoured"
                ' add pants front darts
                Select Case udtStyle.LWaist
                    Case 9 'Yoked Waist doesn't get darts
                    Case Else
                        GetPantFrontDarts()
                End Select
        End Select

        'Add the waistband style
        Select Case udtStyle.LWaist
            ' Each Case list here is an Or of equality tests, so Case Is = 1, 4, 6, 8 matches any
            ' of the four values. LWaist 0, 10 or any other unlisted value places no waist or
            ' closure symbol in this section.
            Case Is = 1, 4, 6, 8
                ' Hip-hugger styles get their own band only without a skort panel. A skorted Hip
                ' Huggers falls through to the skort waistband below instead.
                If (udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers") And udtStyle.SkortPanel = False Then
                    SymbolName = "HipHuggerWaistband"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    If udtStyle.BeltLoops = True Then
                        SymbolName = "HipHuggerBeltLoops"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    ' Closure 3 adds the band trim only, 9 and 10 add the fly and the trim, and 5
                    ' adds the hip-hugger side zipper. Other closures add nothing here.
                    Select Case udtStyle.LClosure
                        Case 3 'Hip Fly
                            SymbolName = "HipWaistbandFlyFront"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 9, 10 'Front Button Fly, Front Zipper Fly
                            SymbolName = "HipHuggerFlyFront"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "HipWaistbandFlyFront"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Side Zipper
                            SymbolName = "HipHuggerSideZipper"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    Select Case udtStyle.SkortPanel
                        Case True
                            ' Skort waists choose the band by closure alone: 3 gives
                            ' SkortWaistbandFrontZipper, and anything else gives SkortWaistband.
                            ' No separate fly or zipper symbol follows for a skort.
                            Select Case udtStyle.LClosure
                                Case 3
                                    SymbolName = "SkortWaistbandFrontZipper" 'Trim the opening style
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SkortWaistband" 'No opening style
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            If udtStyle.BeltLoops = True Then
                                SymbolName = "SkortBeltLoops"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case Else
                            ' Wrap Pants skip the plain Waistband but still get belt loops and
                            ' closure symbols from the steps below.
                            If udtStyleText.LStyle = "Wrap Pants" Then    'no standard waistband
                            Else
                                SymbolName = "Waistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            If udtStyle.BeltLoops = True Then
                                SymbolName = "BeltLoops"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' Closures 9 and 10 place FlyFront followed by ZipperButton, so a fly
                            ' front always carries the same button symbol as closure 3.
                            Select Case udtStyle.LClosure
                                Case 3 'Zipper Button
                                    SymbolName = "ZipperButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 9, 10 'Front Button Fly, Front Zipper Fly
                                    SymbolName = "FlyFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipperButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'Side Zipper
                                    SymbolName = "SideZipper"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Waist types 2 and 11 use a facing. Hip-hugger styles get HipHuggerFacingWaist
            ' whatever SkortPanel holds, unlike the band group above, which tests it.
            Case Is = 2, 11
                If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" _
                   Or udtStyleText.LStyle = "Jeans" Then
                    SymbolName = "HipHuggerFacingWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.LClosure
                        Case 5
                            SymbolName = "SideZipper"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 9, 10 'Front Button Fly, Front Zipper Fly
                            SymbolName = "HipHuggerFlyFront"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' With a skort panel, FacingWaist is placed without any closure symbol.
                    ' Without one, closure 5 adds SideZipper and 9 or 10 add FlyFront.
                    If udtStyle.SkortPanel = True Then
                        SymbolName = "FacingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "FacingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.LClosure
                            Case 5
                                SymbolName = "SideZipper"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 9, 10 'Front Button Fly, Front Zipper Fly
                                SymbolName = "FlyFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                End If
            ' For waist types 3 and 7 the symbols depend on the style name: Stretch Yoke, Tap
            ' Pants and Work Out are handled by name, and all others get an elastic waist.
            Case Is = 3, 7
                ' Stretch Yoke
                Select Case udtStyleText.LStyle
                    Case "Stretch Yoke"
                        SymbolName = "StretchYoke"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Tap Pants get nothing here. With LWaist 3 the style section has already
                    ' placed TapPantsDrawstring; with LWaist 7 no waist symbol is placed for them
                    ' at all.
                    Case "Tap Pants"
                        'do nothing
                    Case "Work Out"
                        ' Work Out gets its own waist symbol plus FacingWaist, with no closure
                        ' symbol whatever LClosure holds.
                        SymbolName = "WorkOutWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FacingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        ' Hip-hugger styles get only HipHuggerElasticWaist here, with no gathers
                        ' and no closure symbol.
                        If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" _
                           Or udtStyleText.LStyle = "Jeans" Then
                            SymbolName = "HipHuggerElasticWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "ElasticWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Pegged gets the elastic waist without UnfittedGathers; every other
                            ' style reaching this Else gets both, plus a side zipper or fly when
                            ' LClosure is 5, 9 or 10.
                            If Not udtStyleText.LStyle = "Pegged" Then
                                SymbolName = "UnfittedGathers"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case udtStyle.LClosure
                                Case 5
                                    SymbolName = "SideZipper"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 9, 10 'Front Button Fly, Front Zipper Fly
                                    SymbolName = "FlyFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select

            ' Waist type 5 places HighWaist and its facing for every style, then a side zipper or
            ' a fly by closure.
            Case Is = 5
                SymbolName = "HighWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FacingWaist"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.LClosure
                    Case 5
                        SymbolName = "SideZipper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 9, 10 'Front Button Fly, Front Zipper Fly
                        SymbolName = "FlyFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Waist type 9 places FacingWaist in every case and uses the fly version of the yoke
            ' when the closure is 9 or 10. The darts section above has already skipped darts for
            ' this waist.
            Case Is = 9
                Select Case udtStyle.LClosure
                    Case 9, 10 'Front Button Fly, Front Zipper Fly
                        SymbolName = "FacingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "YokedWaistFlyFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FacingWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "YokedWaist"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' The side zipper is tested separately so that it can go with the plain yoke;
                ' closure 5 never selects the fly yoke above.
                Select Case udtStyle.LClosure
                    Case 5
                        SymbolName = "SideZipper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' Gathers are added on top of the waist already placed: 8 is in the band group and 11 in
        ' the faced group. For example, LWaist 11 on Classic without a skort gives FacingWaist
        ' plus FacedGathers.
        Select Case udtStyle.LWaist
            Case Is = 8, 11
                SymbolName = "FacedGathers"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Pockets are placed last among the front symbols, after the waist and closure, while the
        ' control is still hidden.
        GetPantsPocketDrawing() 'Do the pants pockets drawing - back pockets as well

        ' The result of DeSelectAll is stored in the shared bReturnVal and is not checked here.
        ' The front is then shown with nothing selected.
        bReturnVal = gsDrawFrontCAD.DeSelectAll()
        ' The control becomes visible again only after every front symbol is in place, which
        ' undoes the hiding done at the start.
        gsDrawFrontCAD.Visible = True
        ' The zoom is called after the last placement and after the control is visible, so it acts
        ' on the finished front drawing.
        gsDrawFrontCAD.ZoomAllTool()

        ' Called last, after the front control is shown and zoomed; nothing in this sub depends on
        ' what it does.
        GetPantsBackDrawing()  'Do the pants back drawing

    End Sub


End Module
