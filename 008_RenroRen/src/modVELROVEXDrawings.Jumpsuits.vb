' Draws the front view of a jumpsuit on the shared gsDrawFrontCAD canvas by placing named drawing
' symbols, chosen from the numeric codes in udtStyle and the text labels in udtStyleText, and then
' starts the back view. VELROVEXGetJumpsuitDrawing hides and clears the canvas and lays down the
' armhole, bodice, dart, waist, neckline and yoke pieces. It then calls
' VELROVEXGetJumpsuitPantsDrawing for the legs, adds sleeves and pockets, and shows and zooms the
' canvas before calling VELROVEXGetJumpsuitBackDrawing. Every placement passes the module-level
' SymbolName and the same point dpP0 to PlaceDrawingSymbolBP, so pieces pile up at one anchor in
' call order. A selection that matches no Case places nothing for that step, so the style values
' must be filled in before either routine runs.
Partial Module modVELROVEXDrawings

    ''' <summary>
    ''' Each Select block is one drawing step that may place no symbol, one symbol or several, and
    ''' later steps add symbols on top of earlier ones. Reordering the steps changes which pieces
    ''' end up layered together, and the pants routine and the back routine both depend on the
    ''' canvas state this routine leaves behind.
    ''' </summary>
    Friend Sub VELROVEXGetJumpsuitDrawing()
        ' The canvas stays hidden while pieces are added and is made visible again only near the
        ' end, after the selection is cleared.
        gsDrawFrontCAD.Visible = False
        ' Clearing first makes every call rebuild the front view from nothing; without it, symbols
        ' from the previously drawn style would remain under the new ones.
        gsDrawFrontCAD.ClearDrawing()
        'Part 1: Get Armhole Style Drawing
        VELROVEXGetArmholeStyleDrawing()

        '-----------------------------------------------------------------
        'Part 2: Draw Bodice
        '-----------------------------------------------------------------
        '2.(1) Bodice Front
        '----------- STEP1:Get Upper Side Style Drawing & Waist Drawing -----------
        Select Case udtStyleText.UStyle
            ' Halter reuses the Jumper upper-side symbol; it has no symbol of its own in this
            ' step.
            Case "Halter"
                SymbolName = "Jumper"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Dolman is built from two layers at dpP0: the Kimono symbol first, then the Dolman
            ' symbol over it.
            Case "Dolman"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Overalls"
                SymbolName = "Overalls"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Coveralls take the pair of unfitted side symbols, the same pair as Straight Arm, and
            ' STEP3 later gives them no dart or upper-side piece.
            Case "Coveralls"
                SymbolName = "UnfittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Jumper"
                Select Case udtStyle.CollarStyle
                    ' Collar codes 19 and 21 switch to the sailor variant, and every other collar
                    ' code, 0 included, uses the plain Jumper symbol. For example, CollarStyle 21
                    ' places JumperSailor only.
                    Case 19, 21
                        SymbolName = "JumperSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Jumper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Oversized"
                SymbolName = "UnfittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedLowerSide"
            ' Strapped always places the lower arm symbol and then adds a strap symbol only for
            ' StrapStyle 1, 2 or 3. Any other strap value leaves the straps undrawn in this step.
            Case "Strapped"
                SymbolName = "ClassicLowerArm"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.StrapStyle
                    Case 1
                        SymbolName = "WideStraps"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WideTieStraps"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "GatheredWideStraps"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "One Shoulder"
                SymbolName = "OneShoulder"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Asian is assembled in three parts: the shoulder, then the arm pieces unless the
            ' sleeve is straight cut, then a neck symbol chosen by collar.
            Case "Asian"
                SymbolName = "ClassicShoulder"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case udtStyle.SleeveStyle
                    ' SleeveStyle 27 places no arm symbols, so this branch leaves only the
                    ' shoulder. A later sleeve pass still runs, because 27 is greater than 0.
                    Case 27 '   Straight Cut
                    Case Else
                        SymbolName = "ClassicUpperArm"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ClassicLowerArm"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case udtStyle.CollarStyle
                    ' CollarStyle 0 gives the jewel-neck variant, and any other collar code uses
                    ' the general Asian symbol. Either way, the general neckline routine is still
                    ' called later.
                    Case 0
                        SymbolName = "AsianJewelNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Asian"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Straight Arm"
                SymbolName = "UnfittedUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        '----------- STEP3:Get Darts Drawing -----------
        Select Case udtStyle.FDarts
            ' Dart code 11 replaces the ordinary dart work with a blouson symbol chosen by
            ' ULength, and ULength 0 or any value above 4 places nothing here. For example, FDarts
            ' 11 with ULength 3 places EmpireBlouson, the same symbol as ULength 2.
            Case 11     'Princess Cut
                Select Case udtStyle.ULength
                    Case 1
                        SymbolName = "Blouson"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "EmpireBlouson"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "EmpireBlouson"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "DropBlouson"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    ' Only these upper styles get dart and upper-side pieces. Overalls, Coveralls,
                    ' Oversized, Strapped and Straight Arm match nothing here and receive no
                    ' symbol from this step.
                    Case "Classic", "Sleeveless", "Tee Shirt", "Yoked", "Halter", "Sundress", "Raglan", "Dolman", "Kimono", "Jumper", "Tie Top", "Strapless", "Off Shoulder", "Asian", "One Shoulder"
                        Select Case udtStyle.ULength
                            ' ULength 3 adds front darts only when the lower style label is
                            ' Classic or Gathered, then picks the upper side from WaistFit. A
                            ' WaistFit other than 1 or 2 adds no upper side.
                            Case 3
                                Select Case udtStyleText.LStyle
                                    Case "Classic", "Gathered"
                                        VELROVEXGetDressFrontDartsDrawing()
                                End Select
                                Select Case udtStyle.WaistFit
                                    Case 1
                                        Select Case udtStyleText.LStyle
                                            ' With a gathered lower style, WaistFit 1 uses the
                                            ' empire fitted side; every other lower style label
                                            ' uses the plain fitted side.
                                            Case "Gathered"
                                                SymbolName = "EmpireFittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "FittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 2
                                        '   Adjusted to Straight Cut in constructing Fashion Style
                                        Select Case udtStyle.LStyle
                                            Case 4, 7
                                                SymbolName = "EmpireUnfittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "UnfittedUpperSide"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' Every other ULength, 0 included, always gets front darts and a
                            ' fitted upper side. The upper side is kimono-shaped for sleeve codes
                            ' 22 and 23.
                            Case Else
                                VELROVEXGetDressFrontDartsDrawing()
                                Select Case udtStyle.SleeveStyle
                                    Case 22, 23
                                        '   Adjusted to Straight Cut in constructing Fashion Style
                                        SymbolName = "KimonoFittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FittedUpperSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
        End Select

        '----------- STEP4:Get Lower Side and Waist ----------------------------------
        Select Case udtStyle.ULength
            ' STEP4 acts only for ULength 1 to 3, so ULength 0 adds no waistline in this block.
            Case 1 '   Upper Length - Fitted
                Select Case udtStyle.FDarts
                    Case 0
                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Dart code 11 places no waistline here, because STEP3 has already placed
                    ' Blouson for it when ULength is 1. The other cases cover codes 0 to 13, and a
                    ' dart code outside that range also gets no waistline.
                    Case 11
                    Case 8, 9, 10, 12, 13
                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1, 2, 3, 4, 5, 6, 7
                        SymbolName = "FittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 2 '   Upper Length - Empire
                ' Empire lengths add the empire seam except under Princess Cut (11), whose STEP3
                ' branch has placed EmpireBlouson. The natural FittedWaistline below is placed in
                ' both cases.
                If udtStyle.FDarts <> 11 Then
                    SymbolName = "EmpireFittedWaistline"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                SymbolName = "FittedWaistline"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Midriff trim is chosen by its text label, and a label other than these three
                ' adds no trim.
                Select Case udtStyleText.MidriffStyle
                    Case "Gathered"
                        SymbolName = "MidriffGathers"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Pleated"
                        SymbolName = "MidriffPleats"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Cummerbund"
                        SymbolName = "MidriffCummerbund"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 3      '   Upper Length - Blouson
                ' For the blouson length, dart code 11 uses EmpireBlouson and every other dart
                ' code uses the empire fitted waistline.
                Select Case udtStyle.FDarts
                    Case 11
                        SymbolName = "EmpireBlouson"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "EmpireFittedWaistline"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        '-----------------------------------------------------------------
        '2.(3) Necklines 
        '-----------------------------------------------------------------
        '------------------------------------------------------
        'Get Neckline Drawing
        '------------------------------------------------------
        Select Case udtStyleText.UStyle
            Case "Overalls"
                ' Overalls take a bib symbol picked by UClosure. Codes 1, 2 and 3 each have their
                ' own symbol and any other value falls back to the no-closure bib. The general
                ' neckline routine is never called for Overalls.
                Select Case udtStyle.UClosure
                    Case 1    ' Bib Overalls
                        SymbolName = "SngOveralls"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2    ' Bib Overalls
                        SymbolName = "DblOveralls"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "ZipOveralls"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "NoClosureOveralls"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Strapless uses its own neckline routine in place of the general one.
            Case "Strapless"
                VELROVEXGetStraplessNecklineDrawing()
            ' These styles skip neckline drawing. Victorian and Peasant also match nothing in
            ' STEP1, so this routine gives them neither an upper-style symbol nor a neckline.
            Case "One Shoulder", "Victorian", "Peasant"
            ' All remaining upper styles, Jumper and Asian included, go through the general
            ' neckline routine, which draws on top of any neck symbol STEP1 already placed.
            Case Else
                VELROVEXGetNecklineDrawing()
        End Select

        '------------------------------------------------------
        ' Front: Adjustment for Yoke line
        '------------------------------------------------------
        If udtStyle.FYoke Then VELROVEXGetYokeFrontDrawing()

        '-----------------------------------------------------------------
        '2.(4) Sleeve Drawing
        '-----------------------------------------------------------------
        VELROVEXGetJumpsuitPantsDrawing()

        ' The pants routine called just above runs before the sleeves. A SleeveStyle of 0 or below
        ' skips the sleeve routine entirely.
        If udtStyle.SleeveStyle > 0 Then VELROVEXGetSleeveDrawing()

        '-----------------------------------------------------------------
        '3. Pocket Placement Drawing
        '-----------------------------------------------------------------
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then
            ' The upper pocket routine is called once if any of the eight upper pocket codes is
            ' positive. For example, Pocket1 = 0 with Pocket5 = 2 still triggers it.
            VELROVEXGetUpperPocketDrawing()
        End If
        ' LPocket is tested on its own, so lower pockets are drawn whether or not any upper pocket
        ' was.
        If udtStyle.LPocket > 0 Then VELROVEXGetLowerPocketDrawing()

        ' Clears the selection left by the many placements before the canvas is shown; the result
        ' goes into the shared bReturnVal.
        bReturnVal = gsDrawFrontCAD.DeSelectAll
        gsDrawFrontCAD.Visible = True
        ' Zoom-to-fit runs once the canvas is visible and every front piece is placed, so the view
        ' frames the finished front. The back view is started only after this.
        gsDrawFrontCAD.ZoomAllTool()

        '---------------------------------------------
        VELROVEXGetJumpsuitBackDrawing()
    End Sub

    ''' <summary>
    ''' Places the jumpsuit leg pieces on the same front canvas, chosen by the lower style label and
    ''' by PantLenOption copied into the shared iLength. It neither clears nor hides the canvas, so
    ''' it relies on the caller for both; VELROVEXGetJumpsuitDrawing calls it while the canvas is
    ''' still hidden.
    ''' </summary>
    Friend Sub VELROVEXGetJumpsuitPantsDrawing()
        ' iLength picks one of five leg-length symbols in every length switch below (1 to 5). A
        ' value of 0 or above 5 places no length symbol, but the crotch symbols and the hemline
        ' call still run.
        iLength = udtStyle.PantLenOption
        ' A lower style other than Culottes, Classic, Princess or Gathered places no leg pieces,
        ' and only the hemline routine at the end runs for it.
        Select Case udtStyleText.LStyle
            ' Culottes always get the fitted lower side and the front crotch, then one culottes
            ' symbol for the length.
            Case "Culottes"
                SymbolName = "FittedLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FrontCrotch"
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
            Case "Classic", "Princess"
                Select Case udtStyleText.UStyle
                    ' Overalls, Coveralls and Straight Arm skip the fitted lower side and get only
                    ' the crotch. STEP1 of the caller has already placed UnfittedLowerSide for
                    ' Coveralls and Straight Arm.
                    Case "Overalls", "Coveralls", "Straight Arm"
                        SymbolName = "FrontCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FittedLowerSide"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FrontCrotch"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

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
                    ' Lengths 4 and 5 also depend on PantLegStyle codes 1 to 5, and any other leg
                    ' code places no capri or ankle symbol. For example, iLength 5 with
                    ' PantLegStyle 3 places FlaredAnkle.
                    Case 4
                        Select Case udtStyle.PantLegStyle
                            Case 2
                                SymbolName = "TaperedCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "SlimCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "BootCutCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightCapri"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5
                        Select Case udtStyle.PantLegStyle
                            Case 2
                                SymbolName = "TaperedAnkle"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "SlimAnkle"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredAnkle"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StraightAnkle"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "BootCutAnkle"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                '-----------------------------------------------
                'Trousers
                '-----------------------------------------------
                Select Case udtStyle.CrotchCut
                    ' CrotchCut 2 adds a trousers symbol for the same iLength on top of the length
                    ' symbol just placed. At full length, PantLegStyle 2 and 4 share the plain
                    ' Trousers symbol.
                    Case 2    ' Trousers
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
                                    Case 2, 4
                                        SymbolName = "Trousers"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "TrouserSlim"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "TrouserFlared"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "TrouserBootCut"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
                ' With ULength 0 and dart code 8, 9, 12 or 13, the princess waist and a trousers
                ' symbol for the length are added. This check runs independently of the CrotchCut
                ' block above and of the Princess check below.
                If udtStyle.ULength = 0 Then
                    Select Case udtStyle.FDarts
                        Case 8, 12, 9, 13
                            'Overhipped
                            SymbolName = "PrincessWaist"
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
                                        Case 2, 4
                                            SymbolName = "Trousers"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 1
                                            SymbolName = "TrouserSlim"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TrouserFlared"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 5
                                            SymbolName = "TrouserBootCut"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                End If
                ' The Princess lower style always adds PrincessWaist and a trousers symbol for the
                ' length, whatever ULength, FDarts or CrotchCut hold. For example, Princess with
                ' iLength 3 places PrincessWaist, then TrousersKnee.
                If udtStyleText.LStyle = "Princess" Then
                    SymbolName = "PrincessWaist"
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
                                Case 2, 4
                                    SymbolName = "Trousers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "TrouserSlim"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TrouserFlared"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "TrouserBootCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' The Gathered lower style draws only the crotch and an EmpirePegTop symbol for the
            ' length; no lower side symbol is placed here.
            Case "Gathered"
                SymbolName = "FrontCrotch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 1
                        SymbolName = "EmpirePegTopShorts"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "EmpirePegTopBermuda"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "EmpirePegTopKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "EmpirePegTopCapri"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "EmpirePegTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        '---------------------------------------------------------
        'Pants Hemline Drawing
        '---------------------------------------------------------
        VELROVEXGetPantsHemlineDrawing()

        ' The hemline routine just above runs for every lower style, even one that matched no
        ' Case. The selection is then cleared here, and the caller clears it again before showing
        ' the canvas.
        bReturnVal = gsDrawFrontCAD.DeSelectAll
    End Sub
End Module
