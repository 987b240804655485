' Builds the front sketch of a blouse-type garment on the front CAD canvas by placing named
' drawing symbols, then starts the back sketch. VELROVEXGetBlouseDrawing clears the hidden canvas
' and then runs fixed passes. The passes are keyed mainly on the style name in udtStyleText.UStyle
' and refined by numeric fields of udtStyle: body outline, front darts, side and hem shape,
' neckline, then optional pleats, yoke, sleeves, hemline treatment and pockets. The module-level
' SymbolName and dpP0 carry each symbol name and placement point into PlaceDrawingSymbolBP.
' Foundation, activewear and swimwear requests go straight to BLB routines.
Partial Module modVELROVEXDrawings

    ''' <summary>
    ''' Placement point passed unchanged to every PlaceDrawingSymbolBP call in this module, so all
    ''' symbols are placed against the same point and differ only by name.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Scratch holder for the next symbol's name; each branch sets it immediately before the
    ''' placement call that reads it.
    ''' </summary>
    Dim SymbolName As String = ""
    ''' <summary>
    ''' Drawing length code from VELROVEXGetDrawingLength, refreshed at the start of each drawing
    ''' pass rather than kept from an earlier one.
    ''' </summary>
    Dim iLength As Integer = 0
    Dim sClosure As String = ""
    Dim sNeck As String = ""
    Dim sCollar As String = ""
    Dim sOpenExt As String = ""

    ''' <summary>
    ''' Order matters here. The canvas is hidden and cleared first so symbols from a previously
    ''' drawn style never survive. Only after every pass is it shown and zoomed, so ZoomAllTool fits
    ''' the complete front. The back sketch is requested last. Styles not named in the first Select
    ''' Case, such as Classic or Tee Shirt, get no body symbol and are built only from the armhole,
    ''' darts, side, hem and neckline passes.
    ''' </summary>
    Friend Sub VELROVEXGetBlouseDrawing()

        iLength = VELROVEXGetDrawingLength()

        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()

        ' The armhole is drawn before any body symbol for every style, including styles the Select
        ' below does not recognise.
        VELROVEXGetArmholeStyleDrawing()

        Select Case udtStyleText.UStyle
            Case "Tie Front" 'For now this symbol will be the only symbol for this style.
                SymbolName = "TieBlouse"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Dress Shirt"
                SymbolName = "ShirtTailFrontShort"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "ShirtTailBackShort"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Formal Vest"
                ' FNeckline 12 selects the shawl set. The shawl set has no hidden-closure symbol,
                ' so UClosure 7 there falls to Case Else and draws SngFormalVestShawl, while with
                ' any other neckline UClosure 7 gives FormalVestHid.
                Select Case udtStyle.FNeckline
                    Case 12 'Draw Shawl Vests
                        Select Case udtStyle.UClosure
                            Case 1 'Single breasted
                                SymbolName = "SngFormalVestShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Double breasted
                                SymbolName = "DblFormalVestShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Zipper
                                SymbolName = "ZipFormalVestShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SngFormalVestShawl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 1 'Single breasted
                                SymbolName = "FormalVestSng"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Double breasted
                                SymbolName = "FormalVestDbl"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'Zipper
                                SymbolName = "FormalVestZip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 7 'Hidden
                                SymbolName = "FormalVestHid"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FormalVestSng"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Caftan"
                SymbolName = "Caftan"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Mock Wrap"
                ' Only WaistFit 2 gives the unfitted outline; every other value, including 0,
                ' draws the fitted one.
                Select Case udtStyle.WaistFit
                    Case 2
                        SymbolName = "MockWrapUnfitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "MockWrapFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Classic Vest", "Pinafore Vest"
                Select Case udtStyle.UClosure
                    Case 1 'Single Breasted
                        SymbolName = "ClassicVestSng"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Double Breasted
                        SymbolName = "ClassicVestDbl"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'Zipper
                        SymbolName = "ClassicVestZip"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 7 'Hidden
                        SymbolName = "ClassicVestHid"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ClassicVestSng"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Bolero Vest"
                SymbolName = "Bolero"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Halter"
                SymbolName = "Jumper"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Crop Top"
                SymbolName = "CropTop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CropTopHem"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Criss Cross" 'Add darts drawing if neccessary
                ' Example: WaistFit 1, FDarts 3 and CollarStyle 5 place CrissCrossSideDart and
                ' CrissCrossDarts, while the same with CollarStyle 12 or 22 places only the
                ' side-dart symbol. With WaistFit 2 the darts are ignored, and only HemlineSweep 2
                ' switches to the flared unfitted outline.
                Select Case udtStyle.WaistFit
                    Case 2
                        If udtStyle.HemlineSweep = 2 Then
                            SymbolName = "CrissCrossUnfittedFlared"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "CrissCrossUnfitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        If udtStyle.FDarts = 0 Then
                            SymbolName = "CrissCrossFitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "CrissCrossSideDart"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.CollarStyle <> 12 And udtStyle.CollarStyle <> 22 Then
                                SymbolName = "CrissCrossDarts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        End If
                End Select
            Case "Dolman"
                ' Dolman reuses the Kimono outline and then adds the Dolman symbol.
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Jumper"
                Select Case udtStyle.CollarStyle
                    Case 19, 20 'Sailor collars
                        SymbolName = "JumperSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Jumper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Waistband"
                SymbolName = "WaistbandTop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Bustier"
                Select Case udtStyle.UClosure
                    Case 3 'Front zipper
                        SymbolName = "PaneledCorsetFrontZipper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "PaneledCorset"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Victorian"
                SymbolName = "VictorianSheath"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Twist"
                SymbolName = "TwistTop"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Peplum"
                VELROVEXGetPeplumDrawing()
            Case "Corset 1" 'Reserved for corset blouse styles.
                SymbolName = "Corset1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Corset 2"
                SymbolName = "Corset2"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Corset 3"
                SymbolName = "Corset3"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Corset 4"
                SymbolName = "Corset4"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Corset 5"
                Select Case udtStyle.UClosure
                    Case 3 'Front Zipper
                        SymbolName = "Corset5FrontZip"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 17 'Front Lace
                        SymbolName = "Corset5FrontLace"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Corset5"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Corset 6"
                SymbolName = "Corset6"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Front darts pass: Peplum uses its own dart routine and the listed styles use the general
        ' one. Every other style, such as the vests, Caftan and the corsets, gets no front darts
        ' here.
        Select Case udtStyleText.UStyle
            Case "Peplum"
                VELROVEXGetPeplumFrontDarts()
            Case "Classic", "Tee Shirt", "Crop Top", "Mock Wrap", "Yoked", "Raglan", "Sleeveless",
                 "Sundress", "Halter", "Dolman", "Kimono", "Jumper", "Tie Top", "Twist", "Criss Cross",
                 "Dress Shirt", "Side Placket", "Casual Shirt"
                VELROVEXGetFrontDartsDrawing()
        End Select

        ' Side and hem pass. FDarts 11 replaces both helper routines with three fixed flared
        ' symbols, and UClosure 11 keeps the side shape but skips the hem shape. Dress Shirt never
        ' calls the hem routine; its shirt-tail symbols come from the first pass instead.
        Select Case udtStyleText.UStyle
            Case "Classic", "Tee Shirt", "Sleeveless", "Mock Wrap", "Yoked", "Tank", "Swing",
                "Sundress", "Halter", "Peasant", "Criss Cross", "Dolman", "Raglan", "Kimono",
                "Jumper", "Tie Top", "Twist", "Side Placket"
                Select Case udtStyle.FDarts
                    Case 11
                        SymbolName = "UnfittedFlaredUpperSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedFlaredLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredShortHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        VELROVEXGetSideShapeDrawing()
                        If udtStyle.UClosure <> 11 Then VELROVEXGetHemShapeDrawing()
                End Select
            Case "Casual Shirt", "Oversized Shirt"
                VELROVEXGetSideShapeDrawing()
                If udtStyle.UClosure <> 11 Then VELROVEXGetHemShapeDrawing()
            Case "Dress Shirt"
                VELROVEXGetSideShapeDrawing()
            Case "Caftan"
                SymbolName = "StraightShortHem"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' Neckline pass. Criss Cross and Ballerina draw their crossover instead of a neckline, and
        ' Formal Vest skips the neckline for FNeckline 12, where the shawl symbol placed above is
        ' used. The styles in the empty Case get no neckline from here, and all remaining styles
        ' call VELROVEXGetNecklineDrawing.
        Select Case udtStyleText.UStyle
            Case "Criss Cross", "Ballerina"
                VELROVEXGetCrissCrossDrawing()
            Case "Formal Vest"
                If udtStyle.FNeckline <> 12 Then
                    VELROVEXGetNecklineDrawing()
                End If
            Case "Mock Wrap", "Bolero Vest", "Twist", "Bustier",
                 "Victorian", "Peasant", "Corset 1", "Corset 2", "Corset 3", "Corset 4",
                 "Corset 5", "Corset 6"

            Case Else
                VELROVEXGetNecklineDrawing()
        End Select

        ' Any one of the three pleat settings triggers the single pleat call; Or here evaluates
        ' all three before testing.
        If udtStyle.CFBoxPleat Or udtStyle.FKickPleat Or udtStyle.SsBoxPleat Then
            VELROVEXGetFrontBoxPleatDrawing()
        End If

        If udtStyle.FYoke Then
            VELROVEXGetYokeFrontDrawing()
        End If

        If udtStyle.SleeveStyle > 0 Then
            VELROVEXGetSleeveDrawing()
        End If

        If udtStyle.HemlineTreatment > 0 Then
            VELROVEXGetHemlineTreatment()
        End If

        ' One call covers all nine pocket fields: it runs once if any of them is positive, however
        ' many are set.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 _
            Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 _
            Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 _
            Or udtStyle.LPocket > 0 Then
            VELROVEXGetUpperPocketDrawing()
        End If

        ' Selection is cleared before the canvas is shown; the returned status goes into
        ' bReturnVal and does not change what follows.
        bReturnVal = gsDrawFrontCAD.DeSelectAll()

        gsDrawFrontCAD.Visible = True

        ' Zooming after Visible = True fits the view to everything placed above.
        gsDrawFrontCAD.ZoomAllTool()

        ' The back sketch is built only after the front canvas is finished and shown.
        VELROVEXGetBlouseBackDrawing()

    End Sub

    ' Foundation, activewear and swimwear (garment Tags 10 to 12) are drawn by the BLB designer's
    ' sketches, as the women's designer switches to them for these garments.
    Friend Sub VELROVEXGetFoundationDrawing()
        BLBGetFoundationDrawing()
    End Sub

    ''' <summary>
    ''' Like the foundation case, this only delegates. Unlike VELROVEXGetBlouseDrawing, nothing here
    ''' hides, clears or zooms the canvas or starts a back sketch, so the BLB routine alone decides
    ''' the result.
    ''' </summary>
    Friend Sub VELROVEXGetActivewearDrawing()
        BLBGetActivewearDrawing()
    End Sub

    Friend Sub VELROVEXGetSwimwearDrawing()
        BLBGetSwimwearDrawing()
    End Sub

End Module
