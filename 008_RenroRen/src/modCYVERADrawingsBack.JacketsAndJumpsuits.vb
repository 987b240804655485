' Builds the back-view CAD drawing for a jacket or a jumpsuit, using the shared back drawing
' control gsDrawBackCAD. Each routine hides and clears the control, then stacks named symbols at
' the common point dpP0 and calls other back-drawing routines in a fixed order. The symbols are
' chosen from the shared style record (sleeve style, armhole type, waist fit, hemline sweep,
' closure and flags) and from its text record (upper style, peplum style). The jacket routine also
' uses a length code. Every placement goes through PlaceBackDrawingSymbolBP with the module-level
' SymbolName, so SymbolName is reassigned before each call and keeps the last name afterwards.
' Both routines end by deselecting everything, zooming to fit, showing the control and zooming
' again.
Option Explicit On

Partial Module modCYVERADrawingsBack

#Region "Global Variables"
    'Primary Clothing drawing variables
#End Region

    'GET CYVERA JACKET DRAWING
    '**********************
    Friend Sub CYVERAGetJacketBackDrawing()

        'BEGIN DRAWING
        '*************

        'CLEAR CAD DRAWING
        iLength = CYVERAGetDrawingLength()
        ' iLength, read just above, drives every length choice below: 2 selects the Knee symbols,
        ' 3 selects the Long ones, and any other value falls to a Short variant or adds nothing.
        ' The control stays hidden for the whole build and is only made visible after the final
        ' zoom, so nothing in between can leave early without leaving it hidden.
        gsDrawBackCAD.Visible = False
        gsDrawBackCAD.ClearDrawing()

        'CHOOSE SLEEVE TYPE AND PLACE SYMBOL
        '***********************************
        'SET BACK NECKLINE
        If udtStyle.SleeveStyle = 31 Or udtStyle.SleeveStyle = 7 Then '31 = S, 7 = V
            ' Sleeve styles 31 and 7 bypass ArmholeType completely and always get the Classic
            ' base, whatever armhole type is stored.
            SymbolName = "Classic"

            'DRAW SYMBOL
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        Else
            'SELECT ARMHOLE TYPE
            Select Case udtStyle.ArmholeType
                ' ArmholeType values outside 1 to 5 match no case, so no armhole base symbol is
                ' placed and the build carries on with the upper-style layers only.
                Case 1
                    SymbolName = "Classic"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Armhole type 2 is the only one that depends on upper style. For example, a Jeans
                ' jacket with type 2 gets Classic, while a Blazer with type 2 gets Casual.
                Case 2
                    Select Case udtStyleText.UStyle
                        Case "Jeans"
                            SymbolName = "Classic"
                        Case Else
                            SymbolName = "Casual"
                    End Select

                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Types 3 and 5 place the same StraightArm symbol.
                Case 3
                    SymbolName = "StraightArm"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "Sleeveless"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 5
                    SymbolName = "StraightArm"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If


        'DRAW CYVERA BASED UPON UPPER
        '*************************
        Select Case udtStyleText.UStyle
            ' The short placket is always placed, and length 2 or 3 stacks a Knee or Long placket
            ' on top of it. For example, iLength 3 leaves both SsPlacketShort and SsPlacketLong on
            ' the drawing, while a short length leaves only the short one.
            Case "Side Placket"
                'ADD DRAWING SYMBOL VALUES TO DRAWING LAYERS
                SymbolName = "SsPlacketShort"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "SsPlacketLong"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SsPlacketKnee"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' The style line is always placed. A length layer is added only when HemlineSweep is 1
            ' or 2, and both sweep branches choose the same symbols. A sweep of 0, or a length
            ' other than 2 or 3, leaves just the style line.
            Case "Blazer"
                'ADD DRAWING SYMBOL VALUES TO DRAWING LAYERS
                SymbolName = "PanelStyleLine"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Each cape length places a pair: the cape outline and a flared hem of matching
            ' length. Case Else covers every length except 2 and 3, so short is also the default.
            Case "Cape"
                Select Case iLength
                    Case 3
                        SymbolName = "CapeLong"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemLong"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CapeKnee"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemKnee"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "CapeShort"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemShort"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' A Dolman jacket places Dolman before Kimono. The jumpsuit routine places the same
            ' two symbols in the reverse order.
            Case "Dolman"
                SymbolName = "Dolman"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Kimono"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Kimono"
                SymbolName = "Kimono"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' This is a separate branch from the Jeans test in the armhole step, so a Jeans jacket
            ' may receive both a Classic armhole and this back symbol.
            Case "Jeans"
                SymbolName = "JeansJacketBack"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case "Bolero"
                SymbolName = "BoleroBack"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Panel repeats the Blazer logic exactly: the style line, then Knee or Long only for
            ' sweep 1 or 2 and length 2 or 3.
            Case "Panel"
                'ADD DRAWING SYMBOL VALUES TO DRAWING LAYERS
                SymbolName = "PanelStyleLine"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case "Poncho"
                SymbolName = "Poncho"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Hooded Wrap falls back to the short back for any length other than 2 or 3. It also
            ' skips the neckline routine further down.
            Case "Hooded Wrap"
                Select Case iLength
                    Case 2
                        SymbolName = "HoodedWrapBackKnee"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HoodedWrapBackLong"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HoodedWrapBackShort"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Trench Coat uses the same three-way length split. Further down it gets only the hem
            ' shape routine, not the side shape.
            Case "Trench Coat"
                Select Case iLength
                    Case 2
                        SymbolName = "TrenchCoatBackKnee"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TrenchCoatBackLong"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "TrenchCoatBackShort"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Tail Coat makes two passes over WaistFit. This first pass places the upper side and
            ' waistline pair, where 1 is Fitted, 3 is SemiFitted and 2 is Unfitted. A WaistFit
            ' outside 1 to 3 places nothing for this style.
            Case "Tail Coat"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedUpperSide"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedWaistline"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedUpperSide"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SemiFittedWaistline"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedUpperSide"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedWaistline"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' The second pass adds the tail coat back with the same mapping of WaistFit
                ' values, so each valid fit ends up with three layers.
                Select Case udtStyle.WaistFit
                    Case 1
                        'ADD DRAWING SYMBOL VALUES TO DRAWING LAYERS
                        SymbolName = "FittedTailCoatBack"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedTailCoatBack"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedTailCoatBack"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Peplum starts with the same upper side and waistline pair that Tail Coat uses,
            ' chosen by WaistFit.
            Case "Peplum"
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedUpperSide"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedWaistline"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedUpperSide"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SemiFittedWaistline"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedUpperSide"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedWaistline"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' The peplum belt is added only when BeltedBack is set, and it also needs a
                ' WaistFit of 1, 2 or 3.
                If udtStyle.BeltedBack = True Then
                    Select Case udtStyle.WaistFit
                        Case 1
                            SymbolName = "FittedPeplumBelt"
                            'DRAW SYMBOL
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SemiFittedPeplumBelt"
                            'DRAW SYMBOL
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "UnfittedPeplumBelt"
                            'DRAW SYMBOL
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
                ' Only the Split and Waistband peplum styles add a layer here, chosen by WaistFit.
                ' Any other PeplumStyle text adds none, and those same two styles later skip the
                ' side and hem shape routines.
                Select Case udtStyleText.PeplumStyle
                    Case "Split"
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedSplitPeplumBack"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SemiFittedSplitPeplumBack"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedSplitPeplumBack"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Waistband"
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedWaistband"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SemiFittedWaistband"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedWaistband"
                                'DRAW SYMBOL
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

        End Select

        'BACK KICK PLEAT
        '***************
        If udtStyle.BKickPleat = True Then
            ' The kick pleat check runs for every upper style once the style layers are placed.
            ' Any length other than 2 or 3 gets the short pleat.
            Select Case iLength
                Case 2
                    SymbolName = "KickPleatKnee"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "KickPleatLong"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    SymbolName = "KickPleatShort"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        'CHOOSE SIDE SHAPE AND PLACE CYVERA SIDE SYMBOLS
        '********************************************
        Select Case udtStyleText.UStyle
            ' These styles get the side shape routine and then the hem shape routine. Styles not
            ' listed here, such as Cape, Jeans, Bolero, Poncho, Hooded Wrap and Tail Coat, get
            ' neither.
            Case "Classic", "Side Placket", "Cardigan", "Panel", "Blazer", "Raglan", "Warm Up", "Oversized", "Dolman", "Kimono", "Casual", "Box"
                CYVERAGetSideShapeBackDrawing()
                'CHOOSE DRAWING TYPE AND PLACE CYVERA CLOSURE SYMBOLS
                'SEE MLBGRID.VBM
                CYVERAGetHemShapeBackDrawing()
            Case "Peplum"
                ' A Peplum whose style is Split or Waistband skips both routines, so the peplum
                ' layers placed above form its only lower shape. Any other peplum text gets the
                ' side and hem shapes as usual.
                If udtStyleText.PeplumStyle <> "Split" And udtStyleText.PeplumStyle <> "Waistband" Then
                    CYVERAGetSideShapeBackDrawing()
                    'CHOOSE DRAWING TYPE AND PLACE CYVERA CLOSURE SYMBOLS
                    'SEE MLBGRID.VBM
                    CYVERAGetHemShapeBackDrawing()
                End If
            Case "Trench Coat"
                ' Trench Coat gets the hem shape but no side shape.
                CYVERAGetHemShapeBackDrawing()
        End Select

        'GET CYVERA SIDE NOTCHES
        '********************

        Select Case udtStyleText.UStyle
            ' The darts list differs from the side shape list. It adds Peplum (whatever its peplum
            ' style) and Tail Coat, and it leaves out Panel, Warm Up, Oversized and Casual.
            Case "Classic", "Box", "Cardigan", "Blazer", "Dolman", "Raglan", "Kimono", "Peplum", "Tail Coat", "Side Placket"
                CYVERAGetBackDartsDrawing()
        End Select

        Select Case udtStyleText.UStyle
            ' Only Bolero and Hooded Wrap skip the back neckline. Every other style gets it,
            ' including any style text that no branch above recognises.
            Case "Bolero", "Hooded Wrap"
                'do nothing
            Case Else
                CYVERAGetNecklineBackDrawing()
        End Select

        'DRAW CYVERA HEMLINE TREATMENT
        '**************************
        If udtStyle.HemlineTreatment > 0 Then
            ' A HemlineTreatment of zero or below skips the hemline routine.
            CYVERAGetHemlineTreatment()
        End If

        'DRAW CYVERA SLEEVE
        '***************
        If udtStyle.SleeveStyle > 0 Then
            ' Every positive SleeveStyle draws a sleeve, so styles 31 and 7 also reach this call
            ' even though they forced the Classic base earlier.
            CYVERAGetSleeveBackDrawing()
        End If

        'ZOOM INTO DRAWING
        '*****************
        ReturnVal = gsDrawBackCAD.DeSelectAll()
        ' DeSelectAll's result is stored in ReturnVal but not checked here. Zoom-to-fit runs once
        ' while the control is hidden and again after it is shown, just below.
        gsDrawBackCAD.ZoomAllTool()

        'DRAW CAD DRAWING
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()

    End Sub

    'DRAW JUMPSUIT DRAWING
    '*********************
    Friend Sub CYVERAGetJumpsuitBackDrawing()

        'BEGIN DRAWING
        '*************

        'CLEAR AND TURN OFF CAD SCREEN

        gsDrawBackCAD.Visible = False
        ' Unlike the jacket routine, this one never reads a drawing length, so none of its choices
        ' depend on iLength.
        gsDrawBackCAD.ClearDrawing()

        'SET BACK NECKLINE
        If udtStyle.SleeveStyle = 31 Or udtStyle.SleeveStyle = 7 Then '31 = S, 7 = V
            ' Sleeve styles 31 and 7 override ArmholeType here too and always get the Classic
            ' base.
            SymbolName = "Classic"

            'DRAW SYMBOL
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        Else

            'SELECT ARMHOLE TYPE
            'PLACE SYMBOL
            Select Case udtStyle.ArmholeType
                Case 1
                    SymbolName = "Classic"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Armhole type 2 always gives Casual here; the jacket routine's Jeans exception
                ' does not apply to jumpsuits.
                Case 2
                    SymbolName = "Casual"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    ' Leotard and Bodysuit with armhole type 3 get the Classic base; every other
                    ' jumpsuit style gets StraightArm. ArmholeType values outside 1 to 5 place no
                    ' base symbol.
                    If udtStyleText.UStyle = "Leotard" Or udtStyleText.UStyle = "Bodysuit" Then
                        SymbolName = "Classic"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "StraightArm"
                        'DRAW SYMBOL
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case 4
                    SymbolName = "Sleeveless"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 5
                    SymbolName = "StraightArm"
                    'DRAW SYMBOL
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        'ADD CYVERA UPPER SHAPE
        '*******************
        Select Case udtStyleText.UStyle
            Case "Dolman"
                ' Kimono is placed before Dolman, which is the reverse of the jacket order.
                SymbolName = "Kimono"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Overalls"
                ' Overalls adds its own back and a pant crotch. Later it skips both neckline
                ' routines, and it still receives the general BackCrotch and pant back.
                SymbolName = "OverallsBack"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "PantCrotch"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Leotard"
                ' Leotard gets only the fitted upper side and its leg style. It is excluded from
                ' BackCrotch and from the pant back below, so the leg-style routine draws its
                ' whole lower back.
                SymbolName = "FittedUpperSide"
                'DRAW SYMBOL
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                'DRAW CYVERA LOWER LEG BACK
                CYVERAGetLeotardLegStyleBackDrawing()
        End Select

        'CHOOSE SIDE SHAPE AND PLACE CYVERA SIDE SYMBOLS
        '********************************************
        Select Case udtStyleText.UStyle
            ' Leotard and Overalls are not in this list, so they get no side shape.
            Case "Classic", "Tee Shirt", "Tank", "Dolman", "Kimono", "Raglan", "Oversized", "Bodysuit"
                CYVERAGetSideShapeBackDrawing()
        End Select

        'PLACE SIDE NOTCHES
        '******************
        Select Case udtStyleText.UStyle
            ' The darts list is the side shape list without Oversized and Bodysuit.
            Case "Classic", "Tee Shirt", "Tank", "Dolman", "Kimono", "Raglan"
                CYVERAGetBackDartsDrawing()
        End Select

        'DRAW CROTCH SYMBOL
        '******************
        If udtStyleText.UStyle <> "Leotard" Then
            ' BackCrotch is placed for every style except Leotard, including styles that match no
            ' branch above. For example, Overalls ends up with both PantCrotch and BackCrotch.
            SymbolName = "BackCrotch"
            'DRAW SYMBOL
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        'DRAW BACK NECKLINE SYMBOL
        '*************************
        Select Case udtStyle.BClosure
            'No Closure, Hidden Seam Magnetic
            Case 0, 2
                ' With no closure (0) or a hidden seam magnetic closure (2), the jumpsuit-specific
                ' neckline is drawn. Every other BClosure value uses the general back neckline.
                ' Overalls gets neither, whatever the closure.
                If udtStyleText.UStyle <> "Overalls" Then
                    CYVERAGetJumpsuitNecklineBackDrawing()
                End If
            Case Else
                If udtStyleText.UStyle <> "Overalls" Then
                    CYVERAGetNecklineBackDrawing()
                End If
        End Select

        'DRAW PANT BACK
        '**************
        If udtStyleText.UStyle <> "Leotard" Then
            ' The pant back is drawn for every style except Leotard, whose lower half comes from
            ' the leg-style routine instead.
            CYVERAGetJumpsuitPantsBackDrawing()
        End If

        'DRAW SLEEVE SYMBOL
        '******************
        If udtStyle.SleeveStyle > 0 Then
            ' Any positive SleeveStyle adds the sleeve once everything else is placed.
            CYVERAGetSleeveBackDrawing()
        End If

        'ZOOM INTO DRAWING
        '*****************
        ReturnVal = gsDrawBackCAD.DeSelectAll()
        ' This repeats the jacket finish: deselect, zoom while hidden, show the control, then zoom
        ' again.
        gsDrawBackCAD.ZoomAllTool()

        'DRAW CAD DRAWING
        gsDrawBackCAD.Visible = True
        gsDrawBackCAD.ZoomAllTool()

    End Sub
End Module
