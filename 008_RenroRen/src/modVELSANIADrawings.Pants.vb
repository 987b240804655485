' Builds the front view of a pants style on the gsDrawFrontCAD canvas by clearing it and then
' stacking named drawing symbols, all inserted at the same point dpP0 through
' PlaceDrawingSymbolBP. The main choice is the style text in udtStyleText.LStyle, refined by
' numeric options in udtStyle such as length, leg style, crotch cut, hemline, waist, closure, belt
' loops and the skort panel flag. After the body and legs are placed, later passes add the hemline
' shape, the sailor pieces, the front darts, the waist treatment, the faced gathers and the
' pockets, in that order. Only then is the canvas shown and zoomed, and the back view is built
' last by VELSANIAGetPantsBackDrawing. SymbolName, iLength and dpP0 are not declared in this
' method, so each step overwrites the shared SymbolName just before it places a symbol.
Option Explicit On

Imports CADEngineCameo.NET
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit.Layout
Partial Module modVELSANIADrawings

    ''' <summary>
    ''' Each call adds one symbol to what is already on the canvas and never removes one, so the
    ''' finished front view is the sum of every symbol chosen across all the passes below. A value
    ''' that matches no Case adds nothing at that step, and the method carries on with the next
    ''' pass. An exception skips the rest of the build, including the back drawing, and is handed to
    ''' GeneralErrorNoDialog.
    ''' </summary>
    Friend Sub VELSANIAGetPantsDrawing()
        Try

            ' PantLenOption is copied into iLength once. The case comments throughout map 1 to 5
            ' as Shorts, Bermuda, Knee, Capri and Ankle. Any other value, including 0, places no
            ' length-based leg symbol in the blocks that read it, except Tiered, whose Case Else
            ' catches it. Some skort code below reads PantLenOption directly, which holds the same
            ' number.
            iLength = udtStyle.PantLenOption
            ' The canvas stays hidden from here until every front symbol is placed. Visible is set
            ' back to True only after ZoomAllTool, near the end of the Try block.
            gsDrawFrontCAD.Visible = False
            ' Clearing first means the new style starts from an empty drawing. Without it, symbols
            ' from the style drawn last would stay under the new ones, because placement only ever
            ' adds.
            gsDrawFrontCAD.ClearDrawing()

            ' The first pass places the body block, the crotch lines and the leg outline for the
            ' chosen style. Matching is done on exact style text. A style text that equals none of
            ' these Cases places no body here, but the hemline, sailor, dart, waist, gathers and
            ' pocket passes still run.
            Select Case udtStyleText.LStyle

                ' Side Placket uses the standard fitted block with both crotch symbols, then a
                ' plain leg chosen only by length. Capri and Ankle always take the straight
                ' variants here, whatever PantLegStyle holds.
                Case "Side Placket"

                    'Place Pant Block
                    SymbolName = "FittedLowerSide"
                    ' Every symbol is inserted at the same point, dpP0. The pieces therefore line
                    ' up only through how each symbol is drawn relative to that point. No offsets
                    ' are applied in this method.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Main Crotch Pattern
                    SymbolName = "PantCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Main Crotch Pattern
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Example: iLength 2 gives FittedLowerSide, PantCrotch, FrontCrotch and then
                    ' Bermuda, in that order.
                    Select Case iLength
                        Case 1 'Shorts
                            SymbolName = "Shorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "Bermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "Knee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "StraightCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle 
                            SymbolName = "StraightAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Culottes uses the same block and crotches as Side Placket, but the legs come
                ' from the Culottes-named family. At ankle length the plain "Culottes" symbol is
                ' used.
                Case "Culottes"

                    'Place Pant Block
                    SymbolName = "FittedLowerSide"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Main Crotch Pattern
                    SymbolName = "PantCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Main Crotch Pattern
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 1 'Shorts
                            SymbolName = "CulottesShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "CulottesBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "CulottesKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "CulottesCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle 
                            SymbolName = "Culottes"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    'Add Darts
                    If udtStyleText.LDarts = "Box Pleats" Then
                        ' Box pleats form an extra layer over the culotte leg chosen just above,
                        ' picked by the same length. For example, Knee with Box Pleats gives
                        ' CulottesKnee followed by PleatedCulottesKnee. Any other LDarts text adds
                        ' nothing here. Culottes still gets front darts later from
                        ' VELSANIAGetPantFrontDarts unless LWaist is 9.
                        Select Case iLength
                            Case 1 'Shorts
                                SymbolName = "PleatedCulottesShorts"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Bermuda
                                SymbolName = "PleatedCulottesBermuda"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Knee
                                SymbolName = "PleatedCulottesKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 'Capri
                                SymbolName = "PleatedCulottesCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 'Ankle 
                                SymbolName = "PleatedCulottes"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                ' These twelve style names share one path. When SkortPanel is True, the pant body
                ' is replaced by a fitted block plus one skort overlay, with no crotch symbols.
                ' Otherwise the normal trouser body is built. The Bike Pants, Chevron and Puzzle
                ' add-ons after this If run in either branch.
                Case "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "No Sideseam", "Inset Panel", "Stretch Yoke", "Sailor", "Chevron", "Puzzle", "Bike Pants", "Boyfriend"

                    If udtStyle.SkortPanel = True Then
                        'Place Pant Block
                        SymbolName = "FittedLowerSide"
                        ' The skort branch places only FittedLowerSide as its block. PantCrotch
                        ' and FrontCrotch are not placed for skorts.
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The skort overlay is chosen first by wrap shape and then by length.
                        ' Straight, Diagonal, Rounded, Scalloped, Curved and Petal each have one
                        ' symbol for each length from 1 to 5. An unknown shape, or a length
                        ' outside 1 to 5, leaves only the fitted block from this branch. Example:
                        ' shape "Petal" with length 4 adds SkortPetalCapri.
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Straight"
                                ' This reads PantLenOption directly rather than iLength. Both hold
                                ' the same value, because iLength was copied from it at the start.
                                Select Case udtStyle.PantLenOption
                                    Case 1 'Shorts
                                        SymbolName = "SkortStraightShorts"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Bermuda
                                        SymbolName = "SkortStraightBermuda"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 'Knee
                                        SymbolName = "SkortStraightKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4 'Capri
                                        SymbolName = "SkortStraightCapri"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5 'Ankle 
                                        SymbolName = "SkortStraightAnkle"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Diagonal"
                                Select Case udtStyle.PantLenOption
                                    Case 1 'Shorts
                                        SymbolName = "SkortDiagonalShorts"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Bermuda
                                        SymbolName = "SkortDiagonalBermuda"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 'Knee
                                        SymbolName = "SkortDiagonalKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4 'Capri
                                        SymbolName = "SkortDiagonalCapri"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5 'Ankle 
                                        SymbolName = "SkortDiagonalAnkle"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Rounded"
                                Select Case udtStyle.PantLenOption
                                    Case 1 'Shorts
                                        SymbolName = "SkortRoundedShorts"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Bermuda
                                        SymbolName = "SkortRoundedBermuda"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 'Knee
                                        SymbolName = "SkortRoundedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4 'Capri
                                        SymbolName = "SkortRoundedCapri"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5 'Ankle 
                                        SymbolName = "SkortRoundedAnkle"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Scalloped"
                                Select Case udtStyle.PantLenOption
                                    Case 1 'Shorts
                                        SymbolName = "SkortScallopedShorts"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Bermuda
                                        SymbolName = "SkortScallopedBermuda"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 'Knee
                                        SymbolName = "SkortScallopedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4 'Capri
                                        SymbolName = "SkortScallopedCapri"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5 'Ankle 
                                        SymbolName = "SkortScallopedAnkle"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case "Curved"
                                Select Case udtStyle.PantLenOption
                                    Case 1 'Shorts
                                        SymbolName = "SkortCurvedShorts"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Bermuda
                                        SymbolName = "SkortCurvedBermuda"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 'Knee
                                        SymbolName = "SkortCurvedKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4 'Capri
                                        SymbolName = "SkortCurvedCapri"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5 'Ankle 
                                        SymbolName = "SkortCurvedAnkle"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case "Petal"
                                Select Case udtStyle.PantLenOption
                                    Case 1 'Shorts
                                        SymbolName = "SkortPetalShorts"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2 'Bermuda
                                        SymbolName = "SkortPetalBermuda"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3 'Knee
                                        SymbolName = "SkortPetalKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4 'Capri
                                        SymbolName = "SkortPetalCapri"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5 'Ankle 
                                        SymbolName = "SkortPetalAnkle"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    Else
                        ' The jeans-style names use the hip-hugger block and the hip-hugger crotch
                        ' in place of the fitted block and PantCrotch. Every other style in this
                        ' group takes the fitted pair.
                        If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                            'Place Pant Block
                            SymbolName = "HipHuggerHipCurve"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            'Place Main Crotch Pattern
                            SymbolName = "HipHuggerPantCrotch"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Else
                            'Place Pant Block
                            SymbolName = "FittedLowerSide"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            'Place Main Crotch Pattern
                            SymbolName = "PantCrotch"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                        'Place Main Crotch Pattern
                        SymbolName = "FrontCrotch"
                        ' FrontCrotch is placed after whichever block was chosen just above, so
                        ' both block families end with the same front crotch symbol.
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' A trouser leg layer is added here only when CrotchCut is 2; other values
                        ' skip it. For lengths 1 to 4 the length alone picks the symbol. For
                        ' Ankle, the leg style decides, and 2 and 4 share "Trousers". A leg style
                        ' outside 1 to 5 at ankle length places nothing.
                        Select Case udtStyle.CrotchCut
                            Case 2
                                Select Case iLength
                                    Case 1 'Shorts
                                        SymbolName = "TrousersShorts"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'Bermuda
                                        SymbolName = "TrousersBermuda"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 'Knee
                                        SymbolName = "TrousersKnee"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4 'Capri
                                        SymbolName = "TrousersCapri"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5 'Ankle 
                                        ' Example: CrotchCut 2, length 5 and leg style 5 add
                                        ' TrouserBootCut. Leg style 0 at this point adds no
                                        ' trouser symbol.
                                        Select Case udtStyle.PantLegStyle
                                            Case 2, 4 'Straight, Tapered
                                                SymbolName = "Trousers"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 1 'Slim
                                                SymbolName = "TrouserSlim"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3 'Flared
                                                SymbolName = "TrouserFlared"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 5 'Boot Cut
                                                SymbolName = "TrouserBootCut"
                                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select


                        'Add Trouser Leg Front
                        If udtStyleText.LDarts = "Princess" Then

                            ' Princess darts first add a waist-shaping symbol. Jeans styles get
                            ' PrincessHipHugger, and the other styles get PrincessWaist, except
                            ' Sailor, which gets none here. The trouser leg chosen by length and
                            ' leg style then follows, using the same mapping as the crotch-cut
                            ' block above. A style with both CrotchCut 2 and Princess darts
                            ' therefore places the same trouser symbol twice.
                            If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                                SymbolName = "PrincessHipHugger"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                If udtStyleText.LStyle <> "Sailor" Then
                                    SymbolName = "PrincessWaist"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If

                            End If
                            Select Case iLength
                                Case 1 'Shorts
                                    SymbolName = "TrousersShorts"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Bermuda
                                    SymbolName = "TrousersBermuda"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Knee
                                    SymbolName = "TrousersKnee"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Capri
                                    SymbolName = "TrousersCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'Ankle 
                                    Select Case udtStyle.PantLegStyle
                                        Case 2, 4 'Straight, Tapered
                                            SymbolName = "Trousers"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 'Slim
                                            SymbolName = "TrouserSlim"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Flared
                                            SymbolName = "TrouserFlared"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'Boot Cut
                                            SymbolName = "TrouserBootCut"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If


                        ' The plain leg outline is added unless PantsHemline is 5. Shorts, Bermuda
                        ' and Knee use one symbol each, while Capri and Ankle depend on
                        ' PantLegStyle. Example: Classic with no skort, length 4, leg style 3 and
                        ' hemline 0 gives FittedLowerSide, PantCrotch, FrontCrotch and
                        ' FlaredCapri. VELSANIAGetPantsHemlineDrawing still runs for this style
                        ' after the first pass.
                        If Not udtStyle.PantsHemline = 5 Then

                            Select Case iLength
                                Case 1 'Shorts
                                    SymbolName = "Shorts"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Bermuda
                                    SymbolName = "Bermuda"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Knee
                                    SymbolName = "Knee"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Capri
                                    ' At Capri length each leg style from 1 to 5 has its own
                                    ' symbol, and Tapered and Straight differ here. A leg style
                                    ' outside that range adds no Capri leg.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2 'Tapered
                                            SymbolName = "TaperedCapri"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 'Slim
                                            SymbolName = "SlimCapri"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Flared
                                            SymbolName = "FlaredCapri"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'Boot Cut
                                            SymbolName = "BootCutCapri"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 'Straight
                                            SymbolName = "StraightCapri"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 5 'Ankle 
                                    ' At Ankle length the same five leg styles map to the matching
                                    ' Ankle symbols. Example: leg style 4 gives StraightAnkle.
                                    Select Case udtStyle.PantLegStyle
                                        Case 2 'Tapered
                                            SymbolName = "TaperedAnkle"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1 'Slim
                                            SymbolName = "SlimAnkle"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 'Flared
                                            SymbolName = "FlaredAnkle"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 4 'Straight
                                            SymbolName = "StraightAnkle"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5 'Boot Cut
                                            SymbolName = "BootCutAnkle"
                                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If
                    End If

                    ' The Bike Pants overlay is added after the block and legs, whether or not
                    ' SkortPanel is set.
                    If udtStyleText.LStyle = "Bike Pants" Then

                        SymbolName = "BikePants"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End If

                    ' Chevron overlays exist only for leg styles 1, 3 and 5. With leg style 2 or
                    ' 4, a Chevron pant shows only the body and legs placed above.
                    If udtStyleText.LStyle = "Chevron" Then

                        Select Case udtStyle.PantLegStyle
                            Case 1 'Slim
                                SymbolName = "ChevronSlim"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Flared
                                SymbolName = "ChevronFlared"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 'Boot Cut
                                SymbolName = "ChevronBootCut"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                    ' The Puzzle overlay is added only at Capri (4) and Ankle (5) length. Shorter
                    ' lengths get nothing extra from this block.
                    If udtStyleText.LStyle = "Puzzle" Then
                        Select Case iLength
                            Case 4
                                SymbolName = "PuzzleCapri"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "Puzzle"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                ' Sweat Pants always get the block and both crotches. The leg outline is placed
                ' only when PantsHemline is 0; any other hemline value places no leg symbol in
                ' this pass. VELSANIAGetPantsHemlineDrawing still runs for this style later.
                Case "Sweat Pants"
                    'Place Pant Block
                    SymbolName = "FittedLowerSide"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Main Crotch Pattern
                    SymbolName = "PantCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Main Crotch Pattern
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyle.PantsHemline
                        Case 0
                            Select Case iLength
                                Case 1 'Shorts
                                    SymbolName = "Shorts"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 'Bermuda
                                    SymbolName = "Bermuda"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Knee
                                    SymbolName = "Knee"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'Capri
                                    SymbolName = "StraightCapri"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'Ankle 
                                    SymbolName = "StraightAnkle"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Contoured places a block and crotch, then the Contoured waist shape, then
                ' FrontCrotch. No length-based leg symbol is placed for this style in this pass.
                ' It is also not in the hemline list below.
                Case "Contoured"
                    If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                        'Place Pant Block
                        SymbolName = "HipHuggerHipCurve"
                        ' The jeans test here mirrors the other styles, and picks the hip-hugger
                        ' pair in place of the fitted pair.
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "HipHuggerPantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Else
                        'Place Pant Block
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "PantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End If

                    'Place Contoured Waist
                    SymbolName = "Contoured"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Front Crotch
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Pegged places no FittedLowerSide block. It starts from the two crotch symbols
                ' and then adds one PegTop-named symbol chosen by length.
                Case "Pegged"

                    'Place Front Crotch
                    SymbolName = "PantCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Front Crotch
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Example: length 5 gives PantCrotch, FrontCrotch and then PegTop. A length
                    ' outside 1 to 5 leaves only the two crotch symbols.
                    Select Case iLength
                        Case 1 'Shorts
                            SymbolName = "PegTopShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "PegTopBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "PegTopKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "PegTopCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle 
                            SymbolName = "PegTop"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Convertible builds its block and crotches as the other fitted styles do, then
                ' adds a convertible leg chosen by PantLegStyle alone; length is not consulted.
                Case "Convertible"

                    If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                        'Place Pant Block
                        SymbolName = "HipHuggerHipCurve"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "HipHuggerPantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Else
                        'Place Pant Block
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "PantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End If

                    'Place Front Crotch
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Case Else makes Slim the fallback. Leg style 1, and any unlisted value
                    ' including 0, give SlimConvertible.
                    Select Case udtStyle.PantLegStyle
                        Case 5 'Boot Cut
                            SymbolName = "BootCutConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Tapered
                            SymbolName = "TaperedConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Straight
                            SymbolName = "StraightConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Flared
                            SymbolName = "FlaredConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'Slim
                            SymbolName = "SlimConvertible"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Briefs places a block and crotch, then the Briefs symbol. FrontCrotch and a
                ' length-based leg are not placed, and Briefs is not in the hemline list.
                Case "Briefs"

                    If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                        'Place Pant Block
                        SymbolName = "HipHuggerHipCurve"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "HipHuggerPantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Else
                        'Place Pant Block
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "PantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End If

                    'Add Briefs
                    SymbolName = "Briefs"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Work Out has the same body as the other fitted styles, with the plain leg set.
                ' Capri and Ankle always take the straight variants. When LWaist is 3 or 7, the
                ' waist pass later adds WorkOutWaist and FacingWaist for this style.
                Case "Work Out"

                    If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                        'Place Pant Block
                        SymbolName = "HipHuggerHipCurve"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "HipHuggerPantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Else
                        'Place Pant Block
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "PantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    'Place Front Crotch
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' The empty Case Else only states that lengths outside 1 to 5 add no leg here.
                    Select Case iLength
                        Case 1 'Shorts
                            SymbolName = "Shorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "Bermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "Knee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "StraightCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle 
                            SymbolName = "StraightAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            'Do Nothing
                    End Select

                ' For Panel, the block choice also picks the matching panel overlay:
                ' PanelHipHugger for jeans styles and PanelHipCurve for the others.
                Case "Panel"

                    If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                        'Place Pant Block
                        SymbolName = "HipHuggerHipCurve"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "HipHuggerPantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Add Hip Hugger Panel
                        SymbolName = "PanelHipHugger"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Else
                        'Place Pant Block
                        SymbolName = "FittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Place Main Crotch Pattern
                        SymbolName = "PantCrotch"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Add Hip Curve Panel
                        SymbolName = "PanelHipCurve"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End If

                    'Add Main Crotch Pattern
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Each length adds a panel leg and then a plain leg. Capri pairs with
                    ' TaperedCapri, while Ankle pairs with StraightAnkle. Example: length 3 places
                    ' PanelPantKnee and then Knee.
                    Select Case iLength
                        Case 1
                            SymbolName = "PanelPantShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Shorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PanelPantBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Bermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PanelPantKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Knee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PanelPantCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "TaperedCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "PanelPant"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightAnkle"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Tiered"
                    'Place Pant Block
                    SymbolName = "FittedLowerSide"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Main Crotch Pattern
                    SymbolName = "PantCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Add Main Crotch Pattern
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' For Tiered, length 4 gives TieredCapri. Every other value, including 0 or
                    ' anything above 5, gives Tiered because of Case Else.
                    Select Case iLength
                        Case 4
                            SymbolName = "TieredCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Tiered"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Tap Shorts draws one symbol chosen by the waist option rather than by length.
                ' LWaist 3 or 7 gives the elastic version, 10 gives the drawstring version, and
                ' any other value gives the base TapPants. In the waist pass, 3 or 7 adds nothing
                ' more for this style because of the Exit Select there.
                Case "Tap Shorts"
                    Select Case udtStyle.LWaist
                        Case 3, 7
                            SymbolName = "TapPantsElastic"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "TapPantsDrawstring"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "TapPants"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Wrap Pants"

                    ' Wrap Pants draws one symbol by length, with no block or crotch. In the waist
                    ' pass, LWaist 1, 4, 6 or 8 skips the plain Waistband for this style, but belt
                    ' loops and closures there still apply.
                    Select Case iLength
                        Case 1
                            SymbolName = "WrapPantsShort"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "WrapPantsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WrapPantsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WrapPantsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "WrapPants"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Tights"

                    'Place Pant Block
                    SymbolName = "FittedLowerSide"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Front Crotch
                    SymbolName = "PantCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Front Crotch
                    SymbolName = "FrontCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Tights uses the fitted body and crotches, then a Leggings-named leg by
                    ' length. Example: length 2 gives LeggingsBermuda. The hemline pass runs for
                    ' Tights afterwards.
                    Select Case iLength
                        Case 1 'Shorts
                            SymbolName = "LeggingsShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "LeggingsBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "LeggingsKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "LeggingsCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle 
                            SymbolName = "Leggings"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Boxers"

                    'Add Boxers
                    SymbolName = "Boxers"
                    ' Boxers places a single symbol with no block, crotch or length choice, and it
                    ' is not in the hemline list.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)


                Case "Bloomers"

                    'Add Bloomers
                    SymbolName = "Bloomers"
                    ' Bloomers is likewise a single symbol. When LWaist is 3 or 7, the waist pass
                    ' also adds nothing for it.
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Running Shorts uses the fitted block, PantCrotch and Briefs, without FrontCrotch
                ' or a length-based leg.
                Case "Running Shorts"

                    'Place Pant Block
                    SymbolName = "FittedLowerSide"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Place Main Crotch Pattern
                    SymbolName = "PantCrotch"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Add Briefs
                    SymbolName = "Briefs"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select

            'Add Pant Hemline Shape
            Select Case udtStyleText.LStyle
                ' The hemline pass runs only for these eighteen styles, after all their body and
                ' leg symbols. Chevron, Bike Pants, Contoured, Briefs, Tiered, Tap Shorts, Wrap
                ' Pants, Boxers, Bloomers and Running Shorts do not call it. SkortPanel is not
                ' checked, so skort variants of the listed styles still call it.
                Case "Convertible", "Sweat Pants", "Side Placket", "Culottes", "Classic", "Classic Jeans", "Hip Huggers", "Pull On", "Pegged", "Work Out", "Panel", "No Sideseam", "Sailor", "Inset Panel", "Stretch Yoke", "Tights", "Puzzle", "Boyfriend"
                    'Place Pant Shape
                    Call VELSANIAGetPantsHemlineDrawing()
            End Select

            'Add Sailor Waistbelt
            Select Case udtStyleText.LStyle
                ' The sailor pieces come after the hemline pass. SailorPant is placed first, then
                ' a trouser leg by length using the same mapping as the trouser blocks above.
                ' Sailor is also handled by the general waist pass below.
                Case "Sailor"
                    'Add Sailor Pant Block
                    SymbolName = "SailorPant"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 1 'Shorts
                            SymbolName = "TrousersShorts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Bermuda
                            SymbolName = "TrousersBermuda"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 'Knee
                            SymbolName = "TrousersKnee"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'Capri
                            SymbolName = "TrousersCapri"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5 'Ankle 
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4 'Straight, Tapered
                                    SymbolName = "Trousers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1 'Slim
                                    SymbolName = "TrouserSlim"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'Flared
                                    SymbolName = "TrouserFlared"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'Boot Cut
                                    SymbolName = "TrouserBootCut"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    'Add Sailor Waistband
                    If udtStyle.LWaist = 1 Or udtStyle.LWaist = 4 Then
                        ' LWaist 1 or 4 gives the sailor waistband. Every other value, including
                        ' 0, gives the sailor waist facing. Example: LWaist 1 leads to both
                        ' SailorWaistband here and Waistband in the waist pass.
                        SymbolName = "SailorWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "SailorWaistFacing"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
            End Select

            'Place Pants Front Darts
            Select Case udtStyleText.LStyle
                ' These styles get front darts unless LWaist is 9, which places YokedWaist in the
                ' waist pass below. Styles not in this list, such as the jeans styles, get no
                ' front darts from this call.
                Case "Classic", "Culottes", "Tiered", "Puzzle", "No Sideseam", "Boyfriend", "No Ss Boyfriend", "Convertible", "Contoured"
                    Select Case udtStyle.LWaist
                        Case 9
                            'Do Nothing
                        Case Else
                            Call VELSANIAGetPantFrontDarts()
                    End Select
            End Select

            ' In the waist pass, LWaist picks the waist family, and most families then add closure
            ' symbols from LClosure. Values with no Case here, including 0, place no waist and no
            ' closure symbol.
            Select Case udtStyle.LWaist
                Case 1, 4, 6, 8
                    ' The parentheses matter, because And binds tighter than Or. Without them, a
                    ' Classic Jeans skort would also take the hip-hugger waistband. With them,
                    ' both names need SkortPanel to be False.
                    If (udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers") And Not udtStyle.SkortPanel Then
                        SymbolName = "HipHuggerWaistband"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.BeltLoops = True Then
                            SymbolName = "HipHuggerBeltLoops"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                        'Add Pants Closure
                        Select Case udtStyle.LClosure
                            Case 3 'Zipper
                                SymbolName = "HipZipperButton"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 'Side Zipper
                                SymbolName = "HipHuggerSideZipper"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Closures 9 and 10 draw both the fly and the zipper button, closure 3
                            ' draws only the button, and other closure values add nothing.
                            ' Example: Hip Huggers with LWaist 4, LClosure 10 and belt loops gives
                            ' HipHuggerWaistband, HipHuggerBeltLoops, HipHuggerFlyFront and
                            ' HipZipperButton.
                            Case 9, 10 'Fly Front- Zipper
                                SymbolName = "HipHuggerFlyFront"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "HipZipperButton"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Else
                        ' For skorts, closure 3 selects the front-zipper version of the waistband
                        ' itself. No separate closure symbol is placed, so side or fly closures do
                        ' not appear on a skort.
                        If udtStyle.SkortPanel = True Then
                            Select Case udtStyle.LClosure
                                Case 3 'Front Zipper
                                    SymbolName = "SkortWaistbandFrontZipper"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SkortWaistband"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            If udtStyle.BeltLoops = True Then
                                SymbolName = "SkortBeltLoops"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Else
                            ' Wrap Pants skip the plain Waistband, but they still get belt loops
                            ' and closure symbols when these are set.
                            If udtStyleText.LStyle <> "Wrap Pants" Then
                                SymbolName = "Waistband"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            If udtStyle.BeltLoops = True Then
                                SymbolName = "BeltLoops"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            'Add Pants Closure
                            Select Case udtStyle.LClosure
                                ' Example: a non-jeans style with LWaist 8, LClosure 9 and no belt
                                ' loops gives Waistband, FlyFront and ZipperButton here, and then
                                ' FacedGathers in the next pass.
                                Case 3 'Zipper
                                    SymbolName = "ZipperButton"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5 'Side Zipper
                                    SymbolName = "SideZipper"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 9, 10 'Fly Front- Zipper
                                    SymbolName = "FlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ZipperButton"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    End If

                ' Facing waists 2 and 11 use HipHuggerFacingWaist for jeans styles and FacingWaist
                ' otherwise. Only the side-zipper and fly-front closures are drawn here, with no
                ' zipper button. LWaist 11 also receives FacedGathers after this pass.
                Case 2, 11
                    If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "HipHuggerFacingWaist"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        'Add Pants Closure
                        Select Case udtStyle.LClosure
                            Case 5 'Side Zipper
                                SymbolName = "SideZipper"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 9, 10 'Fly Front- Zipper
                                SymbolName = "HipHuggerFlyFront"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else

                        ' A skort gets the same FacingWaist but no closure symbol, whatever
                        ' LClosure holds.
                        If udtStyle.SkortPanel = True Then
                            SymbolName = "FacingWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FacingWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            'Add Pants Closure
                            Select Case udtStyle.LClosure
                                Case 5 'Side Zipper
                                    SymbolName = "SideZipper"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 9, 10 'Fly Front- Zipper
                                    SymbolName = "FlyFront"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    End If

                ' Elastic waists 3 and 7 depend on the style. Stretch Yoke gets only its yoke
                ' symbol. Exit Select leaves only this inner style Select, so Tap Shorts and
                ' Bloomers add nothing and control moves on to the gathers pass. Work Out gets its
                ' own waist plus a facing, and no closure.
                Case 3, 7
                    Select Case udtStyleText.LStyle
                        Case "Stretch Yoke"
                            SymbolName = "StretchYoke"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case "Tap Shorts", "Bloomers"
                            Exit Select
                        Case "Work Out"
                            SymbolName = "WorkOutWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FacingWaist"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            ' Jeans styles get only the hip-hugger elastic waist, with no gathers
                            ' and no closure symbol.
                            If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                                SymbolName = "HipHuggerElasticWaist"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "ElasticWaist"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Pegged gets the elastic waist without UnfittedGathers. Every
                                ' other non-jeans style here gets the gathers, followed by a
                                ' side-zipper or fly-front symbol when LClosure is 5, 9 or 10.
                                If Not udtStyleText.LStyle = "Pegged" Then
                                    SymbolName = "UnfittedGathers"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                'Add Pants Closure
                                Select Case udtStyle.LClosure
                                    Case 5 'Side Zipper
                                        SymbolName = "SideZipper"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 9, 10 'Fly Front- Zipper
                                        SymbolName = "FlyFront"
                                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If

                    End Select


                ' A ribbing waist always adds gathers, and places no closure symbol whatever
                ' LClosure holds.
                Case 12
                    SymbolName = "RibbingWaist"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "UnfittedGathers"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' For a drawstring waist, jeans styles get only the hip-hugger drawstring symbol,
                ' with no gathers or closure. Other styles get the drawstring, the gathers and a
                ' side-zipper or fly-front symbol when set.
                Case 10
                    If udtStyleText.LStyle = "Classic Jeans" Or udtStyleText.LStyle = "Hip Huggers" Or udtStyleText.LStyle = "Jeans" Then
                        SymbolName = "HipHuggerDrawstringWaist"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "DrawstringWaist"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedGathers"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        'Add Pants Closure
                        Select Case udtStyle.LClosure
                            Case 5 'Side Zipper
                                SymbolName = "SideZipper"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 9, 10 'Fly Front- Zipper
                                SymbolName = "FlyFront"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                ' LWaist 5 gives the high waist and a facing for every style, plus a side-zipper
                ' or fly-front symbol for closures 5, 9 or 10.
                Case 5
                    SymbolName = "HighWaist"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FacingWaist"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    'Add Pants Closure
                    Select Case udtStyle.LClosure
                        Case 5 'Side Zipper
                            SymbolName = "SideZipper"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 9, 10 'Fly Front- Zipper
                            SymbolName = "FlyFront"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' LWaist 9 gives a facing and the yoked waist. Only the side zipper, closure 5, is
                ' drawn here. This is also the value that suppressed the front darts above.
                Case 9
                    SymbolName = "FacingWaist"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "YokedWaist"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Fly-front closures 9 and 10 fall to Case Else here, so a yoked waist never
                    ' shows a fly.
                    Select Case udtStyle.LClosure
                        Case 5
                            SymbolName = "SideZipper"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            'Do Nothing
                    End Select

            End Select

            'Add Facing Waist Gathers
            Select Case udtStyle.LWaist
                ' Faced gathers add to what the waist pass placed. LWaist 8 already has a
                ' waistband from the first family and 11 a facing from the second, and both get
                ' FacedGathers on top.
                Case 8, 11
                    SymbolName = "FacedGathers"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            'Place Pants Pockets
            Call VELSANIAGetPantsPocketDrawing()

            ' Pockets from VELSANIAGetPantsPocketDrawing are the last front symbols. After them,
            ' the selection is cleared, the canvas is shown and ZoomAllTool fits the finished
            ' drawing, since zooming earlier would fit only part of it. The DeSelectAll result is
            ' stored in ReturnVal and is not checked here.
            ReturnVal = gsDrawFrontCAD.DeSelectAll
            gsDrawFrontCAD.Visible = True
            ' The back view is built only after the front is complete and visible. An exception
            ' anywhere in the front build skips it.
            gsDrawFrontCAD.ZoomAllTool()

            'Get Pants Back Drawing
            Call VELSANIAGetPantsBackDrawing()

        Catch Ex As Exception
            ' The current method name and the exception are passed to GeneralErrorNoDialog, and
            ' nothing is rethrown. Symbols already placed stay on the canvas. Visible was set to
            ' False at the start and is set back to True only inside the Try block, so a failure
            ' leaves the front canvas hidden.
            Dim ProcName As String
            ProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(ProcName, Ex)
        End Try
    End Sub

End Module
