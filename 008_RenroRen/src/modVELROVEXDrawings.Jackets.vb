' Builds the jacket front drawing in gsDrawFrontCAD from the current udtStyle and udtStyleText
' records, then moves on to the back drawing. VELROVEXGetJacketDrawing runs fixed stages in order:
' hide and clear the view, draw armholes, place body symbols for the style text, add darts, draw
' side seams and hem, draw the neckline, pleats, yoke, hemline treatment, sleeves and pockets,
' then deselect, show and zoom. Some style texts draw their own neckline or sleeves in the body
' stage and are excluded from the later stage, so the style lists in the switches must stay
' consistent. iLength, computed once at the start, picks Long, Knee or short variants throughout.
Imports RenroRen.modVELROVEXDrawingsNecklines
Imports RenroRen.modVELROVEXDrawingsBack
Imports CADEngineCameo
Imports RenroRen.modFunctionCalls
Imports RenroRen.modGlobals
Imports RenroRen.modStructures

Partial Module modVELROVEXDrawings

#Region "Add Jacket Front Style Drawing"
    ''' <summary>
    ''' Each branch sets the shared SymbolName just before each PlaceDrawingSymbolBP call at dpP0.
    ''' Afterwards SymbolName holds the name of whatever was placed last, possibly by a routine such
    ''' as VELROVEXGetHemShapeDrawing. A style text that matches no case in a switch simply skips
    ''' that stage.
    ''' </summary>
    Friend Sub VELROVEXGetJacketDrawing()
        ' Computed once here and read by every length switch below. VELROVEXGetHemShapeDrawing
        ' computes it again itself. Code 3 picks Long symbols and 2 picks Knee symbols; what other
        ' values give differs from style to style below.
        iLength = VELROVEXGetDrawingLength()

        ' The view is hidden and emptied before anything is placed, and it is made visible only
        ' after the pocket stage.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()
        ' Armholes are drawn for every style before the style switch.
        VELROVEXGetArmholeStyleDrawing()
        ' The first switch places only body symbols and matches the style text exactly. Styles
        ' such as Classic, Weskit, Oversized or Raglan have no case here and get their body from
        ' the dart, side-shape and hem stages below.
        Select Case udtStyleText.UStyle
            Case "Scarf Wrap"
                Select Case iLength
                    Case 3
                        SymbolName = "ScarfWrapLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "ScarfWrapKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ScarfWrapShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Box always places CropTop. The crop hem is left out only when FNeckline is 29.
            Case "Box"
                SymbolName = "CropTop"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                If udtStyle.FNeckline <> 29 Then
                    SymbolName = "CropTopHem"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            ' Length pieces accumulate here, and only codes 1, 2 and 3 add a hem. Any other
            ' iLength value leaves just the two side seams.
            Case "Yoked Swing"
                'Place Upper & Lower sideseam
                SymbolName = "UnfittedFlaredUpperSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "UnfittedFlaredLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Example: iLength 3 places UnfittedFlaredKnee, UnfittedFlaredLong and
                ' FlaredLongHem, so the long side seam is built from the knee segment plus the
                ' long segment.
                Select Case iLength
                    Case 1
                        SymbolName = "FlaredShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "UnfittedFlaredKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "UnfittedFlaredKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "UnfittedFlaredLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' The base cape is followed by a length extension and a flared hem of the same length.
            Case "Cape"
                SymbolName = "Cape"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                Select Case iLength
                    Case 3
                        SymbolName = "CapeLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CapeKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CapeShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Unlike Box, Cropped places the crop hem whatever the neckline is.
            Case "Cropped"
                SymbolName = "CropTop"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CropTopHem"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' The side seams and three panel pieces are placed at every length. The length switch
            ' then adds the lower pieces and the hem.
            Case "Panel"
                'Place Upper & Lower sideseam
                SymbolName = "UnfittedUpperSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                'Place Centre Front/Princess Panel
                SymbolName = "PrincessPanel"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                'Place Empire CF
                SymbolName = "EmpirePrincessPanel"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                'Place Short Princess Panel
                SymbolName = "PrincessPanelShort"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Long adds both the knee and long panel and seam segments. Short (1) adds only
                ' its hem, and any other code adds no hem at all.
                Select Case iLength
                    Case 3
                        SymbolName = "PrincessPanelLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PrincessPanelKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        'Lower Sideseam
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        'Lower Sideseam
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "PrincessPanelKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraightShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Blazer uses HemlineSweep rather than length alone. Sweep 1 gives straight seams,
            ' sweep 2 gives flared ones, and any other sweep places no side seam.
            ' VELROVEXGetHemShapeDrawing is always called, and this is the only hem shape call Blazer
            ' gets.
            Case "Blazer"
                Select Case udtStyle.HemlineSweep
                    Case 1
                        SymbolName = "UnfittedUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Straight seams at length 1 add no lower segment. The hem at every length
                        ' comes from the hem shape call below.
                        Select Case iLength
                            Case 2
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StraightKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2
                        ' The flared sweep places no upper or lower unfitted seam. Length 1 uses
                        ' FlaredSideseam, and Knee and Long use the flared segments alone.
                        Select Case iLength
                            Case 1
                                SymbolName = "FlaredSideseam"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                VELROVEXGetHemShapeDrawing()

            Case "Jeans"
                SymbolName = "JeansJacket"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Only closures 1, 2 and 3 add a closure variant; any other code leaves the plain
                ' jeans jacket.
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

            Case "Bolero"
                SymbolName = "Bolero"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Peplum delegates its body to VELROVEXGetPeplumDrawing. Later it gets its own dart
            ' routine and skips the side-seam and hem stage entirely.
            Case "Peplum"
                VELROVEXGetPeplumDrawing()

            ' The Dolman style is drawn as the Kimono symbol with the Dolman symbol added over the
            ' same point.
            Case "Dolman"
                SymbolName = "Kimono"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Kimono"
                SymbolName = "Kimono"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Shrug"
                ' Closures other than 1 and 2, 0 included, use the plain Shrug symbol.
                Select Case udtStyle.UClosure
                    Case 1
                        SymbolName = "SngShrug"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "DblShrug"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Shrug"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Trench Coat"
                ' The body and seam segments are chosen first. The flared hem is then chosen
                ' separately by the same iLength, so every length ends with a hem.
                Select Case iLength
                    Case 3
                        SymbolName = "TrenchCoat"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "TrenchCoat"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlaredKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "TrenchCoatShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case iLength
                    Case 3
                        SymbolName = "FlaredLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FlaredShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' The strap is added only when a sleeve is present, there is no cuff, and the
                ' sleeve style is not 30. For example, SleeveStyle 5 with SleeveCuff 0 places the
                ' strap, but SleeveStyle 30 does not.
                If udtStyle.SleeveStyle > 0 And udtStyle.SleeveCuff = 0 And udtStyle.SleeveStyle <> 30 Then
                    SymbolName = "SleeveStrap"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case "Hoodie"
                SymbolName = "Hoodie"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "UnfittedUpperSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedLowerSide"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength
                    Case 3
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "StraightShortHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Warm Up"
                ' Each branch only sets SymbolName, so exactly one raglan body is placed after the
                ' switch. Codes 3 and 29 share the V neck, and unlisted codes fall back to the
                ' jewel neck.
                Select Case udtStyle.FNeckline
                    Case 3, 29
                        SymbolName = "RaglanVNeck"
                    Case 2
                        SymbolName = "RaglanScoopNeck"
                    Case 16
                        SymbolName = "RaglanCurvedVeeNeck"
                    Case 5
                        SymbolName = "RaglanSweetheartNeck"
                    Case 6
                        SymbolName = "RaglanSquareNeck"
                    Case 11
                        SymbolName = "RaglanLapelNeck"
                    Case Else
                        SymbolName = "RaglanJewelNeck"
                End Select
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Warm Up draws its neckline and sleeves here, even when SleeveStyle is 0. That is
                ' why it is excluded from the later neckline and sleeve stages. It is still listed
                ' for side shape and hem below.
                Call VELROVEXGetNecklineDrawing()
                Call VELROVEXGetSleeveDrawing()

            Case "Hooded Wrap"
                ' Lower seam segments are added only for Knee and Long. Short gets only the robe
                ' symbol and no separate hem.
                Select Case iLength
                    Case 3
                        SymbolName = "HoodedRobeLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        'Lower Sideseam
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HoodedRobeKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        'Lower Sideseam
                        SymbolName = "StraightKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "HoodedRobeShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Hooded Wrap gets sleeves only from this call, because the later sleeve stage
                ' excludes it.
                If udtStyle.SleeveStyle > 0 Then Call VELROVEXGetSleeveDrawing()

            Case "Swing Cape"
                ' UClosure 11 drops the hem at Long and Short lengths, but the Knee branch places
                ' its hem whatever the closure is.
                Select Case iLength
                    Case 3
                        SymbolName = "SwingCapeLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "StraightLongHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2
                        SymbolName = "SwingCapeKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "SwingCapeShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "StraightShortHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            Case "Capelet"
                SymbolName = "Capelet"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Layered Cape"
                SymbolName = "LayeredCape"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Poncho"
                ' UClosure 11 drops the flared hem at every length. No sleeve is drawn for Poncho
                ' anywhere in this method, because the sleeve stage excludes it.
                Select Case iLength
                    Case 3
                        SymbolName = "PonchoLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "FlaredLongHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 2
                        SymbolName = "PonchoKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "FlaredKneeHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case Else
                        SymbolName = "PonchoShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If udtStyle.UClosure <> 11 Then
                            SymbolName = "FlaredShortHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            Case "Crossover Wrap"
                SymbolName = "CrossoverWrap"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Deco Cape"
                SymbolName = "DecoCape"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Pleated Capelet"
                SymbolName = "PleatedCape"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Petal Capelet"
                SymbolName = "PetalCape"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Wench Cape"
                SymbolName = "WenchCape"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Evening Cloak"
                Select Case iLength
                    Case 3
                        SymbolName = "CloakLong"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CloakKnee"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "CloakShort"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' The dart stage gives Peplum its own routine and the listed styles the standard front
        ' darts. Styles not listed, such as Box, Blazer or Oversized, get no front darts.
        Select Case udtStyleText.UStyle
            Case "Peplum"
                Call VELROVEXGetPeplumFrontDarts()
            Case "Classic", "Weskit", "Yoked", "Yoked Swing", "Dolman", "Raglan", "Kimono", "Scarf Wrap", "Side Placket"
                'Add Front Darts
                Call VELROVEXGetFrontDartsDrawing()
        End Select

        ' Peplum matches an empty case so it skips this stage completely. Every other style passes
        ' into the dart-code test, whether or not it was listed earlier.
        Select Case udtStyleText.UStyle
            Case "Peplum"
            Case Else
                Select Case udtStyle.FDarts
                    ' Dart code 11 swaps in flared unfitted seams and a flared hem for any
                    ' non-Peplum style. The side-shape and hem-shape routines are then not called.
                    ' Lengths other than 1, 2 and 3 place only the two side seams.
                    Case 11
                        'Place Upper & Lower sideseam
                        SymbolName = "UnfittedFlaredUpperSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedFlaredLowerSide"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 1
                                SymbolName = "FlaredShortHem"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "UnfittedFlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKneeHem"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedFlaredKnee"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedFlaredLong"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLongHem"
                                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else
                        Select Case udtStyleText.UStyle
                            ' Only these styles get the side-shape routine and, possibly, the
                            ' hem-shape routine. Styles that build their own hem above are not
                            ' listed. Example: Classic with FDarts 0, treatment text other than
                            ' Godets and UClosure 1 runs both routines.
                            Case "Classic", "Warm Up", "Weskit", "Yoked", "Oversized", "Dolman", "Raglan", "Kimono", "Scarf Wrap", "Side Placket"
                                Call VELROVEXGetSideShapeDrawing()
                                ' A Godets treatment keeps the side shape but suppresses the hem
                                ' shape. The hemline treatment routine later draws its own symbols
                                ' when the numeric HemlineTreatment is above 0.
                                If udtStyleText.HemlineTreatment = "Godets" Then
                                Else
                                    ' Closure 11 also suppresses the hem shape. Swing Cape and
                                    ' Poncho use this same code to drop their hems.
                                    If udtStyle.UClosure = 11 Then
                                    Else
                                        Call VELROVEXGetHemShapeDrawing()
                                    End If
                                End If
                        End Select
                End Select
        End Select

        Select Case udtStyleText.UStyle
            ' These styles get no neckline from this stage. Warm Up has already drawn one, and the
            ' others rely on the neckline built into their body symbols.
            Case "Bolero", "Shrug", "Hoodie", "Asymmetrical", "Hooded Wrap", "Scarf Wrap", "Layered Cape", "Pleated Capelet", "Petal Capelet", "Deco Cape", "Crossover Wrap", "Warm Up"
            Case Else
                Call VELROVEXGetNecklineDrawing()
        End Select

        'Add Front Box Pleat
        If udtStyle.CFBoxPleat = True Or udtStyle.FKickPleat = True Or udtStyle.SsBoxPleat = True Then
            ' A single pleat routine handles all three pleat flags. It runs once however many of
            ' them are set.
            Call VELROVEXGetFrontBoxPleatDrawing()
        End If

        'Add Front Yoke
        If udtStyle.FYoke = True Then Call VELROVEXGetYokeFrontDrawing()

        'Add Hemline Treatment
        If udtStyle.HemlineTreatment > 0 Then Call VELROVEXGetHemlineTreatment()

        'Add Sleeve
        If udtStyle.SleeveStyle > 0 And udtStyleText.UStyle <> "Poncho" And udtStyleText.UStyle <> "Warm Up" And udtStyleText.UStyle <> "Hooded Wrap" Then Call VELROVEXGetSleeveDrawing()

        'Add Pockets
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or
            udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or
            udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
            ' Called once if any of the nine pocket fields is above 0, however many pockets are
            ' set.
            Call VELROVEXGetUpperPocketDrawing()
        End If

        'Ensure none selected.
        bReturnVal = gsDrawFrontCAD.DeSelectAll()

        ' The view is shown again only after every front symbol is placed and the selection is
        ' cleared, and then ZoomAllTool is called on the finished drawing.
        gsDrawFrontCAD.Visible = True
        Call gsDrawFrontCAD.ZoomAllTool()

        ' The back drawing is built last, after the front view is complete and visible.
        Call VELROVEXGetJacketBackDrawing()

    End Sub
#End Region

End Module
