' Builds the front view of a jacket on the gsDrawFrontCAD canvas by stacking named symbols, each
' placed through PlaceDrawingSymbolBP at the same point dpP0, and then hands off to the back
' drawing. The choices come from the style records: udtStyle holds numeric settings such as sleeve
' style, armhole type, closure, waist fit, hemline sweep and pockets, and udtStyleText holds the
' style and peplum names. Every symbol shares one origin, so the layers overlap in a single frame
' rather than being laid out side by side. The order of work is fixed: hide and clear the canvas,
' place an armhole base, add style-specific symbols, then side and hem shapes, darts, neckline,
' hemline treatment, sleeves and pockets, and finally deselect, zoom and show before drawing the
' back. SymbolName is overwritten before each placement and carries no meaning between steps.
Partial Module modCYVERADrawings

    ''' <summary>
    ''' Draws the front of a jacket from the current style settings, then its back.
    ''' </summary>
    Friend Sub CYVERAGetJacketDrawing()

        ' The length code picks the length variant for Cape, Panel, Hooded Wrap and Trench Coat: 3
        ' gives the Long symbols and 2 the Knee ones. Any other value gives Short only where a
        ' Case Else exists. For example, a Cape with length 1 gets CapeArms, CapeShort and
        ' FlaredHemShort, while a Panel with length 1 gets no length symbol at all.
        iLength = CYVERAGetDrawingLength()

        ' The canvas stays hidden while symbols are placed and is only shown again after the final
        ' deselect and zoom at the end of this routine.
        gsDrawFrontCAD.Visible = False
        ' Each call starts from an empty canvas, so symbols from a previously drawn style do not
        ' carry over into the new drawing.
        gsDrawFrontCAD.ClearDrawing()
        ' Get highest level of sleeves and armholes
        If (udtStyle.SleeveStyle = 31) Or (udtStyle.SleeveStyle = 7) Then
            SymbolName = "Classic"
            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
        Else
            ' Armhole types 3 and 5 both place StraightArm. A value outside 1 to 5 places no
            ' armhole base symbol, and drawing carries on without one.
            Select Case udtStyle.ArmholeType
                Case 1 'Symbol "Classic"
                    SymbolName = "Classic"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 2 'Symbol "Casual"
                    ' A Jeans style swaps the Casual armhole for Classic, so a Jeans jacket never
                    ' gets the Casual base whatever armhole type is set.
                    Select Case udtStyleText.UStyle
                        Case "Jeans"
                            SymbolName = "Classic"
                        Case Else
                            SymbolName = "Casual"
                    End Select
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 3 'Symbol "StraightArm"
                    SymbolName = "StraightArm"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 4 'Symbol "Sleeveless"
                    SymbolName = "Sleeveless"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case 5 'Symbol "StraightArm"
                    SymbolName = "StraightArm"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        ' Style-specific symbols are added on top of the armhole base. Styles not listed here,
        ' such as Classic or Blazer, add nothing at this step and rely on the shape, dart and
        ' neckline steps further down.
        Select Case udtStyleText.UStyle
            Case "Cape"
                SymbolName = "CapeArms"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "CapeLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CapeKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CapeShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredHemShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Dolman places the Dolman symbol and then Kimono as well, while a Kimono style places
            ' only the Kimono symbol.
            Case "Dolman"
                SymbolName = "Dolman"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Kimono"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Jeans" 'Symbol "JeansJacket"
                SymbolName = "JeansJacket"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Only closure values 1, 2 and 3 add a Jeans closure symbol. Any other value
                ' leaves just the JeansJacket body.
                Select Case udtStyle.UClosure
                    Case 1
                        SymbolName = "JeansJacketSng"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "JeansJacketDbl"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "JeansJacketZip"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Bolero" 'Symbol "Bolero"
                SymbolName = "Bolero"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Panel" 'Symbol "PanelStyleLine"
                SymbolName = "PanelStyleLine"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Sweep values 1 and 2 behave the same way here, and each adds a panel length
                ' symbol only at length 2 or 3. Any other sweep or length leaves only
                ' PanelStyleLine. For example, sweep 2 with length 3 places PanelStyleLine and
                ' PanelLong.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "PanelKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PanelLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' A second pass over the same sweep and length adds the matching Princess symbol.
                ' With sweep 2 and length 3 the full Panel set is PanelStyleLine, PanelLong and
                ' PrincessLong.
                Select Case udtStyle.HemlineSweep
                    ' Symbol "Princess"
                    Case 1
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 2
                                SymbolName = "PrincessKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PrincessLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Poncho"
                SymbolName = "Poncho"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Hooded Wrap"
                Select Case iLength
                    Case 2
                        SymbolName = "HoodedWrapKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "HoodedWrapLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HoodedWrapShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Trench Coat"
                Select Case iLength
                    Case 2
                        SymbolName = "TrenchCoatKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "TrenchCoatLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "TrenchCoatShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Tail Coat"
                ' Waist fit 1 maps to the Fitted symbols, 3 to SemiFitted and 2 to Unfitted. Any
                ' other value places no body symbols here, and the closure step below also finds
                ' no match, so a Tail Coat would get nothing style-specific.
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedWaistline"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SemiFittedWaistline"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedWaistline"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Closures are grouped: 1, 7 and 8 share the Sng symbols, 2 and 13 the Dbl
                ' symbols, and 3 and 15 the Zip symbols. Values 4, 5 and 6 match but place
                ' nothing, as does any other value. For example, closure 13 with waist fit 3
                ' places SemiFittedTailCoatDbl.
                Select Case udtStyle.UClosure
                    Case 1, 7, 8
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedTailCoatSng"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SemiFittedTailCoatSng"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedTailCoatSng"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 13
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedTailCoatDbl"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SemiFittedTailCoatDbl"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedTailCoatDbl"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3, 15
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedTailCoatZip"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SemiFittedTailCoatZip"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedTailCoatZip"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4
                    Case 5
                    Case 6
                End Select
            ' A Peplum is built in three layers, each keyed on the same waist fit mapping: first
            ' the upper side and waistline, then an optional belt, then the peplum variant.
            Case "Peplum"

                ' Symbol "FittedUpperSide" for pepulm 08.29.2013
                Select Case udtStyle.WaistFit
                    Case 1
                        SymbolName = "FittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FittedWaistline"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SemiFittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SemiFittedWaistline"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedWaistline"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Symbol "FittedPeplumBelt"
                If udtStyle.BeltedFront = True Then
                    ' The belt symbol is placed only when BeltedFront is True. It still depends on
                    ' waist fit being 1, 2 or 3, so any other waist fit places no belt even when
                    ' BeltedFront is set.
                    Select Case udtStyle.WaistFit
                        Case 1
                            SymbolName = "FittedPeplumBelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SemiFittedPeplumBelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "UnfittedPeplumBelt"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' Only the Split and Waistband peplum styles add symbols here. Any other peplum
                ' style adds nothing at this step but does get the side and hem shapes further
                ' down.
                Select Case udtStyleText.PeplumStyle
                    ' Symbol "FittedSplitPeplum"
                    Case "Split"
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedSplitPeplum"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SemiFittedSplitPeplum"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedSplitPeplum"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Waistband"
                        ' The closure picks the waistband front: 1 gives Sng, 2 gives Dbl, 7 gives
                        ' Hid, 8 gives Bp, and 3 or 15 gives Zip. Values 4 to 6 are matched but
                        ' place nothing.
                        Select Case udtStyle.UClosure
                            Case 1
                                SymbolName = "SngWaistband"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "DblWaistband"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 7
                                SymbolName = "HidWaistband"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 8
                                SymbolName = "BpWaistband"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3, 15
                                SymbolName = "ZipWaistband"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' None is not an option for waistband
                            Case 4
                            Case 5
                            Case 6
                        End Select
                        ' The waistband body follows the waist fit and is placed whatever the
                        ' closure is, so closure 4 still gets a waistband body with no front
                        ' symbol.
                        Select Case udtStyle.WaistFit
                            Case 1
                                SymbolName = "FittedWaistband"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "SemiFittedWaistband"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedWaistband"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' Side and hem shapes are drawn only for the styles listed here. Trench Coat gets only the
        ' hem shape. Cape, Jeans, Bolero, Poncho, Hooded Wrap and Tail Coat get neither.
        Select Case udtStyleText.UStyle
            Case "Classic", "Box", "Side Placket", "Blazer", "Cardigan", "Panel", "Raglan", "Warm Up", "Oversized", "Dolman", "Kimono", "Casual"
                CYVERAGetSideShapeDrawing()
                CYVERAGetHemShapeDrawing()
            Case "Peplum"
                ' condition when peplum is NOT 'Split' or 'Waistband'
                If udtStyleText.PeplumStyle <> "Split" And udtStyleText.PeplumStyle <> "Waistband" Then
                    CYVERAGetSideShapeDrawing()
                    CYVERAGetHemShapeDrawing()
                End If
            Case "Trench Coat"
                CYVERAGetHemShapeDrawing()
        End Select

        Select Case udtStyleText.UStyle

            ' Front darts are drawn only for the styles listed here. Jeans, Cape, Bolero,
            ' Panel-free styles such as Poncho, Trench Coat and Hooded Wrap get none, even though
            ' Panel does not appear in this list either.
            Case "Classic", "Box", "Side Placket", "Blazer", "Raglan", "Dolman", "Kimono", "Cardigan", "Peplum", "Tail Coat"
                CYVERAGetFrontDartsDrawing()
        End Select


        ' Bolero and Hooded Wrap get no neckline. Every other style, including ones not named
        ' anywhere else in this routine, gets one.
        Select Case udtStyleText.UStyle
            Case "Bolero", "Hooded Wrap"
            Case Else
                CYVERAGetNecklineDrawing()
        End Select

        ' The hemline treatment is drawn only for positive values. Zero or a negative value skips
        ' it.
        If udtStyle.HemlineTreatment > 0 Then
            CYVERAGetHemlineTreatment()
        End If

        ' sleeve style is not 'None'
        If udtStyle.SleeveStyle > 0 Then
            ' Sleeves are drawn for any positive sleeve style, including 7 and 31, which also
            ' forced the Classic armhole base earlier.
            CYVERAGetSleeveDrawing()
        End If

        ' draw the pockets when any pocket is chosen

        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or _
           udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or _
           udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or _
           udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or _
           udtStyle.LPocket > 0 Then
            ' Any positive value among Pocket1 to Pocket8 or LPocket triggers a single call,
            ' however many pocket fields are set.
            CYVERAGetUpperPocketDrawing()
        End If

        ' Placing symbols can leave items selected, so this clears any selection before the canvas
        ' is shown. The returned value goes into ReturnVal.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()
        ' ZoomAllTool runs both before and after the canvas is made visible. If this block is
        ' reordered, keep both calls around the Visible change.
        gsDrawFrontCAD.ZoomAllTool()
        gsDrawFrontCAD.Visible = True
        ' The front is finished and visible before the back drawing starts, so the back routine
        ' runs only after this front canvas has been fully built and zoomed.
        gsDrawFrontCAD.ZoomAllTool()

        ' Shown back half of jacket
        CYVERAGetJacketBackDrawing()

    End Sub
End Module
