' Places the front view of a one-piece garment on gsDrawFrontCAD by picking named drawing symbols
' from the numeric codes in udtStyle and the style text in udtStyleText. Every symbol is placed
' through PlaceDrawingSymbolBP at the shared anchor dpP0. Each placement first overwrites the
' module-level SymbolName and then passes it on. The length code iLength is read once at the start
' and, across every branch, chooses between knee and long variants. Helper routines for darts,
' shapes, neckline, sleeves, pleats, yoke, hem treatment and pockets are called between the symbol
' placements. VELROVEXGetSheathBackDrawing builds the back only after the front has been zoomed.
Partial Module modVELROVEXDrawings

    ''' <summary>
    ''' Builds the front view on gsDrawFrontCAD in a fixed order: clear, armhole, style symbols,
    ''' darts, side and hem shapes, neckline, sleeves, pleats, yoke, hem treatment and pockets. It
    ''' then zooms and draws the back. Choices come from udtStyle and udtStyleText.
    ''' </summary>
    Friend Sub VELROVEXGetSheathDrawing()

        ' iLength is stored in module state and tested below as 2 and 3. In several styles, every
        ' other value falls through Case Else to the knee variant.
        iLength = VELROVEXGetDrawingLength()

        gsDrawFrontCAD.Visible = True

        ' ClearDrawing is called before the armhole helper and before any style symbol is placed.
        gsDrawFrontCAD.ClearDrawing()

        VELROVEXGetArmholeStyleDrawing()

        '2ND LOOP FOR STYLES WITH MULTIPLE LENGTHS
        Select Case udtStyleText.UStyle
            ' The style text must match a Case exactly. A style with no Case here, such as Classic
            ' or Sleeveless, places no style symbol in this block and relies on the helper calls
            ' further down.
            Case "Tent"     'TENT
                SymbolName = "UnfittedFlaredUpperSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedFlaredLowerSide"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Example: iLength 3 places UnfittedFlaredKnee, UnfittedFlaredLong and
                ' FlaredLongHem. iLength 1 or 2 takes Case Else and stops at the knee with
                ' FlaredKneeHem.
                Select Case iLength
                    Case 3
                        SymbolName = "UnfittedFlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedFlaredLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "UnfittedFlaredKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Jumper"   'JUMPER
                ' CollarStyle 19 or 20 switches to JumperSailor. Every other collar code, 0
                ' included, uses the plain Jumper symbol, which Halter also reuses.
                Select Case udtStyle.CollarStyle
                    Case 19, 20
                        SymbolName = "JumperSailor"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Jumper"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Halter"
                SymbolName = "Jumper"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Dolman"
                ' Dolman is drawn as the Kimono symbol, with the Dolman symbol placed after it.
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Inset Yoke"
                SymbolName = "InsetYoke"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Belted"
                Select Case iLength
                    Case 3
                        SymbolName = "BeltedSheathLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "BeltedSheathKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Pleated"      'PLEATED
                SymbolName = "PleatedSheath"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Caftan"       'CAFTAN
                ' Only lengths 2 and 3 have a Caftan symbol, so with any other iLength this block
                ' places nothing for a Caftan.
                Select Case iLength
                    Case 2
                        SymbolName = "CaftanKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CaftanLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Strapped"
                ' ClassicLowerArm is placed for every strapped style. A StrapStyle outside 1 to 3
                ' adds no strap symbol.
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
            Case "Bias Cut Slip"            'BIAS CUT SLIP
                SymbolName = "BiasCutUnfitted"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Straps"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "One Shoulder"         'ONE SHOULDER DRESS & TUNIC
                SymbolName = "OneShoulder"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' SleeveStyle 27 leaves out both right-side arm symbols. Any other value, 0
                ' included, places the upper and lower arm.
                If udtStyle.SleeveStyle = 27 Then
                    'NO ARMS
                Else
                    SymbolName = "ClassicUpperArmR"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ClassicLowerArmR"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Wrap Dress"
                ' The wrap neck symbol is placed before the body. Collar codes not listed fall to
                ' WrapDressNeck.
                Select Case udtStyle.CollarStyle
                    Case 1, 21      'NO COLLAR, SEMI V NECK
                        SymbolName = "WrapConvertible"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2          'STANDARD
                        SymbolName = "WrapShirt"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4          'MANDARIN
                        SymbolName = "WrapMandarin"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 6          'NEHRU
                        SymbolName = "WrapNehru"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "WrapDressNeck"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'PLACE WRAP BASED ON LENGTH AND FLARE AMOUNT
                Select Case udtStyle.HemlineSweep
                    ' HemlineSweep 2 takes the flared wrap symbols. Example: iLength 2 places
                    ' WrapDressStraight then WrapDressFlaredKnee, while iLength 1 places the
                    ' single WrapDressFlared.
                    Case 2      'FLARED
                        Select Case iLength
                            Case 3
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "WrapDressFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "WrapDressFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        ' For any sweep other than 2, HemShape 6 draws one rounded wrap symbol per
                        ' length. The same code makes the hem-shape step further down skip the
                        ' Wrap Dress.
                        Select Case udtStyle.HemShape       'ROUNDED
                            Case 6
                                Select Case iLength
                                    Case 3
                                        SymbolName = "WrapDressRoundedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "WrapDressRoundedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "WrapDressRoundedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case Else
                                ' WrapDressStraight is always placed, and the knee and long pieces
                                ' are added cumulatively, so iLength 1 places WrapDressStraight
                                ' alone.
                                SymbolName = "WrapDressStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 3
                                        SymbolName = "WrapDressKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "WrapDressLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "WrapDressKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select
            Case "Asian"
                SymbolName = "ClassicShoulder"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                If udtStyle.SleeveStyle = 27 Then
                    'NO ARMS
                Else
                    SymbolName = "ClassicUpperArm"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ClassicLowerArm"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                ' CollarStyle 0 adds BackJewel before AsianJewelNeck. AsianJewelNeck is placed for
                ' every Asian collar code.
                If udtStyle.CollarStyle = 0 Then        'SQUARE
                    SymbolName = "BackJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
                SymbolName = "AsianJewelNeck"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Slant Seam"
                ' Only lengths 2 and 3 place symbols, and each length pairs its slant seam with
                ' the matching flared hem.
                Select Case iLength
                    Case 2
                        SymbolName = "SlantSeamKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKneeHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SlantSeamLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLongHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Criss Cross"
                'UNFITTED SKIRT
                If udtStyle.WaistFit = 2 Then
                    ' This branch is reached only when WaistFit is 2. HemlineSweep 2 picks the
                    ' flared unfitted symbol, and any other sweep picks the plain one.
                    Select Case udtStyle.HemlineSweep
                        Case 2      'FLARED
                            SymbolName = "CrissCrossUnfittedFlared"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "CrissCrossUnfitted"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    'SIDE SEAM DART
                    If udtStyle.FDarts = 0 Then
                        ' FDarts 0 gives the plain fitted criss cross. A nonzero FDarts adds the
                        ' side dart, and also CrissCrossDarts unless CollarStyle is 12 or 22.
                        SymbolName = "CrissCrossFitted"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "CrissCrossSideDart"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.CollarStyle = 12 Or udtStyle.CollarStyle = 22 Then
                            'COLLARLESS
                        Else
                            SymbolName = "CrissCrossDarts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If
                End If
            Case "Chemise"              'CHEMISE
                SymbolName = "Chemise"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono Robe"
                Select Case iLength
                    Case 3
                        SymbolName = "KimonoRobeLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "KimonoRobeKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        'PLACE FRONT DARTS
        Select Case udtStyleText.UStyle
            ' VELROVEXGetFrontDartsDrawing runs only for the styles listed here. Tent, Caftan,
            ' Belted, Pleated, Criss Cross, Chemise and other unlisted styles get no call.
            Case "Classic", "Sleeveless", "Wrap Dress", "Tee Shirt", "Yoked", "Jumper", "Sundress", "Halter", "Tie Top", "Dolman", "Raglan", "Kimono", "Strapped", "Strapless", "One Shoulder", "Asian", "Off Shoulder", "Inset Yoke", "Side Placket"
                VELROVEXGetFrontDartsDrawing()
        End Select

        'PLACE FITTED FRONT SHAPES
        If udtStyle.FDarts <> 11 Then

            ' The whole fitted-shape step is skipped when FDarts is 11, whatever the style.
            ' Otherwise only the listed styles get VELROVEXGetSideShapeDrawing.
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Yoked", "Casual", "Wrap Dress", "Tank", "Jumper", "Oversized", "Sundress", "Halter", "Dolman", "Kimono", "Raglan", "Peasant", "Tie Top", "Strapless", "One Shoulder", "Criss Cross", "Bias Cut Slip", "Off Shoulder", "Strapped", "Asian", "Pleated", "Inset Yoke", "Side Placket"
                    VELROVEXGetSideShapeDrawing()
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            ' A Wrap Dress with HemShape 6 already received a rounded wrap symbol
                            ' above, so the hem-shape helper is not called for it.
                            If udtStyle.HemShape <> 6 Then
                                VELROVEXGetHemShapeDrawing()
                            End If
                        Case Else
                            ' The empty Then branch is what skips the hem-shape helper when
                            ' HemlineTreatment is 6 or UClosure is 11.
                            If udtStyle.HemlineTreatment = 6 Or udtStyle.UClosure = 11 Then
                            Else
                                VELROVEXGetHemShapeDrawing()
                            End If
                    End Select
            End Select

        End If

        'NECKLINE 
        Select Case udtStyleText.UStyle
            ' Select Case takes the first matching Case, so Strapless reaches
            ' VELROVEXGetStraplessNecklineDrawing even though it also appears in the empty list
            ' below. Styles in that empty list get no neckline call, and every other style gets
            ' VELROVEXGetNecklineDrawing.
            Case "Criss Cross", "Ballerina"
                VELROVEXGetCrissCrossDrawing()
            Case "Strapless"
                VELROVEXGetStraplessNecklineDrawing()
            Case "Chemise", "Kimono Robe", "Wrap Dress", "Belted", "Strapless", "Bias Cut Slip", "One Shoulder", "Pleated", "Peasant"
            Case Else
                VELROVEXGetNecklineDrawing()
        End Select

        'ARMS
        If udtStyle.SleeveStyle > 0 Then
            Select Case udtStyleText.UStyle
                ' For these two styles the arm is part of the front style symbol, so
                ' VELROVEXGetSleeveDrawing is skipped.
                Case "Chemise", "Kimono Robe"   'ARM IS FRONT ONLY
                Case Else
                    VELROVEXGetSleeveDrawing()
            End Select
        End If

        'FRONT BOX PLEAT
        If udtStyle.CFBoxPleat Or udtStyle.FKickPleat Or udtStyle.SsBoxPleat Then VELROVEXGetFrontBoxPleatDrawing()

        'FRONT YOKE
        If udtStyle.FYoke Then VELROVEXGetYokeFrontDrawing()

        'HEMLINE TREATMENT SHAPE
        If udtStyle.HemlineTreatment > 0 Then VELROVEXGetHemlineTreatment()

        'POCKET(S)
        If (udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0) Then
            ' One positive code among the eight numbered pockets or LPocket is enough to trigger
            ' this call. The helper is called once, not once per pocket.
            VELROVEXGetUpperPocketDrawing()
        End If

        ' The DeSelectAll result is stored in bReturnVal and is not tested here.
        bReturnVal = gsDrawFrontCAD.DeSelectAll()

        gsDrawFrontCAD.Visible = True

        gsDrawFrontCAD.ZoomAllTool()

        ' The back is built as the final step, after the front has been shown and zoomed.
        VELROVEXGetSheathBackDrawing()

    End Sub

End Module
