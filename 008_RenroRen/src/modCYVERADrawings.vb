' Builds the front view of a shirt drawing in the shared front CAD canvas from the current style
' settings, then starts the back view. The one routine hides and clears the canvas, places library
' symbols chosen from udtStyle and udtStyleText, and hands off to the other CYVERAGet routines for
' side shape, hem, darts, yoke, neckline, hem treatment, sleeves and pockets. The canvas is shown
' and zoomed to fit only after all front pieces are placed. The module-level fields hold the
' placement point, the last symbol name and the length category that later branches reuse.
Imports CADEngine
Imports DevExpress.Utils.FormatInfo

Partial Module modCYVERADrawings
    ''' <summary>
    ''' Insertion point passed to every PlaceDrawingSymbolBP call in this routine, so all front
    ''' symbols share one origin and must be drawn in that common frame.
    ''' </summary>
    Private dpP0 As modStructures.Point2d

    ''' <summary>
    ''' Holds the result of the final DeSelectAll call.
    ''' </summary>
    Private ReturnVal As Boolean = False
    ''' <summary>
    ''' Reused scratch field: each branch overwrites it just before passing it to
    ''' PlaceDrawingSymbolBP.
    ''' </summary>
    Private SymbolName As String = ""

    ''' <summary>
    ''' Length category from CYVERAGetDrawingLength, cached so the Sweatshirt, Caftan and Panel
    ''' Shirt branches all see the same value.
    ''' </summary>
    Private iLength As Integer = 0

    Friend Sub CYVERAGetShirtDrawing()
        ' The branches below read 3 as long and 2 as knee, and treat any other value as short.
        iLength = CYVERAGetDrawingLength()

        ' The canvas stays hidden while it is cleared and refilled, and is shown again only after
        ' the last front piece is placed.
        modGlobals.gsDrawFrontCAD.Visible = False
        modGlobals.gsDrawFrontCAD.ClearDrawing()

        ' Places the armhole base symbol. Sleeve style takes priority over both the style name and
        ' the armhole type.
        Select Case udtStyle.SleeveStyle
            ' Sleeve styles 31 and 7 always get the Classic armhole, even for a Formal Vest.
            Case 31, 7 ' Tank Top and Strapless Top
                SymbolName = "Classic"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                Select Case udtStyleText.UStyle
                    ' A Formal Vest gets no armhole symbol here. Its outline comes from the vest
                    ' symbols in the next Select.
                    Case Is = "Formal Vest"
                    Case Else
                        ' An ArmholeType outside 1 to 5 places no armhole symbol, and no error is
                        ' raised.
                        Select Case udtStyle.ArmholeType
                            Case 1      ' Classic
                                SymbolName = "Classic"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2      ' Casual
                                SymbolName = "Casual"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3      ' Straight
                                SymbolName = "StraightArm"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4      ' Sleeveless
                                SymbolName = "Sleeveless"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 5      ' Off the Shoulder
                                ' Off the Shoulder reuses the StraightArm symbol.
                                SymbolName = "StraightArm"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' Adds the symbols specific to each style on top of the armhole base. Styles not listed
        ' here add nothing at this step.
        Select Case udtStyleText.UStyle
            Case Is = "Sweatshirt"
                ' For example, a Sweatshirt with iLength 2 and ArmholeType 2 ends up with Casual,
                ' then StraightRibbingKnee.
                Select Case iLength
                    Case 3
                        SymbolName = "StraightRibbingLong"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "StraightRibbingKnee"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "StraightRibbingShort"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Is = "Dress Shirt"
                SymbolName = "DressShirtYoke"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Banded Tank"
                ' A HemlineSweep other than 1 or 2 places no Banded Tank symbol.
                Select Case udtStyle.HemlineSweep
                    Case 1      ' Curved
                        Select Case udtStyle.WaistFit
                            Case 2      ' Unfitted
                                SymbolName = "BandedTankUnfitted"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3      ' Semi-Fitted
                                SymbolName = "BandedTankSemiFitted"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else   ' Fitted
                                SymbolName = "BandedTankFitted"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select


                    Case 2      ' Gradually Flared

                        SymbolName = "BandedTankFlared"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Is = "Caftan"
                Select Case iLength
                    Case 3      ' Long
                        SymbolName = "CaftanLong"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2      ' Knee
                        SymbolName = "CaftanKnee"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else   ' Short
                        SymbolName = "CaftanShort"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Is = "Formal Vest"
                ' Neckline 12 (shawl) selects the shawl vest variants. The same value later stops
                ' the separate neckline drawing from being added.
                Select Case udtStyle.FNeckline
                    Case 12     ' Shawl

                        ' p. 131
                        Select Case udtStyle.UClosure
                            Case 1      ' Single-Breasted
                                SymbolName = "SngFormalVestShawl"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2      ' Double-Breasted
                                SymbolName = "DblFormalVestShawl"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3      ' Zipper
                                SymbolName = "ZipFormalVestShawl"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' An unknown closure falls back to the single-breasted shawl symbol.
                            Case Else
                                SymbolName = "SngFormalVestShawl"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else       ' All Other Necklines

                        Select Case udtStyle.UClosure
                            Case 1      ' Single-Breasted
                                SymbolName = "FormalVestSng"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2      ' Dbl-Breasted Symbol
                                SymbolName = "FormalVestDbl"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3      ' ZIpper Symbol
                                SymbolName = "FormalVestZip"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 7      ' Hidden
                                SymbolName = "FormalVestHid"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' Any closure other than 1, 2, 3 or 7 is drawn as single-breasted.
                            Case Else
                                SymbolName = "FormalVestSng"
                                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case Is = "Classic Vest"
                Select Case udtStyle.UClosure
                    Case 1      ' Single-Breasted
                        SymbolName = "ClassicVestSng"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2      ' Double-Breasted
                        SymbolName = "ClassicVestDbl"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3      ' Zipper
                        SymbolName = "ClassicVestZip"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 7      ' Hidden
                        SymbolName = "ClassicVestHid"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else   ' Single-Breasted
                        SymbolName = "ClassicVestSng"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case Is = "Bolero Vest"
                SymbolName = "Bolero"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Dolman"
                ' Dolman is drawn as the Kimono symbol with the Dolman symbol laid over it, placed
                ' in that order.
                SymbolName = "Kimono"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Dolman"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Kimono"
                SymbolName = "Kimono"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Hoodie"
                SymbolName = "Hoodie"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Wrap Shirt"
                SymbolName = "WrapTop"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case Is = "Panel Shirt"
                SymbolName = "PanelStyleLine"
                modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' The style line is always placed. A long or knee length adds its extension, while
                ' the short length adds nothing more.
                Select Case iLength
                    Case 3
                        SymbolName = "PanelLong"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "PanelKnee"
                        modFunctionCalls.PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' Only these styles get the side-seam and hem-shape outlines. Vests, Caftan and Wrap Shirt
        ' rely on their own symbols.
        Select Case udtStyleText.UStyle
            Case Is = "Classic",
                      "Tee Shirt",
                      "Sweatshirt",
                      "Side Placket",
                      "Banded Tank",
                      "Bike Shirt",
                      "Dress Shirt",
                      "Casual Shirt",
                      "Oversized Shirt",
                      "Tank",
                      "Dolman",
                      "Kimono",
                      "Raglan",
                      "Hoodie",
                      "Panel Shirt"

                ' The side shape is drawn before the hem shape.
                CYVERAGetSideShapeDrawing()
                CYVERAGetHemShapeDrawing()
        End Select


        ' Front darts are limited to this narrower set of styles.
        Select Case udtStyleText.UStyle
            Case Is = "Classic",
                      "Tee Shirt",
                      "Sweatshirt",
                      "Dress Shirt",
                      "Raglan",
                      "Side Placket",
                      "Dolman",
                      "Kimono"
                CYVERAGetFrontDartsDrawing()
        End Select

        ' The yoke is driven by the FYoke flag alone, separately from the DressShirtYoke symbol
        ' placed for Dress Shirt.
        If udtStyle.FYoke = True Then CYVERAGetFrontYokeDrawing()

        ' These styles' symbols already carry their neckline, so no neckline drawing is added for
        ' them.
        Select Case udtStyleText.UStyle
            Case Is = "Bolero Vest",
                      "Hoodie",
                      "Wrap Shirt",
                      "Banded Tank"
                ' * Do Nothing *

            Case Is = "Formal Vest"
                ' A shawl-neck Formal Vest skips this because the shawl symbol placed above
                ' already forms the neckline.
                If udtStyle.FNeckline <> 12 Then CYVERAGetNecklineDrawing()

            Case Else
                CYVERAGetNecklineDrawing()
        End Select

        ' Zero means no hem treatment or no sleeve, so the matching routine is skipped.
        If udtStyle.HemlineTreatment > 0 Then CYVERAGetHemlineTreatment()
        If udtStyle.SleeveStyle > 0 Then CYVERAGetSleeveDrawing()

        ' A single nonzero pocket setting among the eight numbered pockets and LPocket is enough
        ' to run the pocket routine once. That routine is responsible for drawing whichever
        ' pockets are set.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or
           udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or
           udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then CYVERAGetUpperPocketDrawing()

        ' Clears any selection left by the placements so the finished view opens with nothing
        ' selected.
        ReturnVal = modGlobals.gsDrawFrontCAD.DeSelectAll()

        ' The canvas is made visible before ZoomAllTool, so the zoom fits the complete set of
        ' placed front pieces.
        modGlobals.gsDrawFrontCAD.Visible = True
        modGlobals.gsDrawFrontCAD.ZoomAllTool()

        ' The back view is built only after the front is finished and displayed.
        CYVERAGetShirtBackDrawing()
    End Sub

End Module
