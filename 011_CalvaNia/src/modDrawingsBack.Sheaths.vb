' Builds the back-view sketch of a sheath-type garment on the gsDrawBackCAD control by placing
' named symbols, all at the anchor point dpP0, chosen from the style record udtStyle and the style
' name in udtStyleText.UStyle. The control is hidden and cleared, the armhole is drawn, and one
' large Select adds body, side, casing and hem pieces for each style. Later passes add darts, side
' and hem shaping, neckline, sleeves, box pleats, yoke and finally a train or a hemline treatment.
' The passes share state through module-level values, chiefly iLength and SymbolName. Their order
' matters because iLength must be set before any branch reads it and the control is shown and
' zoomed only at the end.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modDrawingsBack

    ''' <summary>
    ''' Takes no parameters and returns nothing. Its result is the set of symbols left on
    ''' gsDrawBackCAD, plus the module-level iLength, which this routine sets and later passes it
    ''' into the train drawing.
    ''' </summary>
    Friend Sub GetSheathBackDrawing()

        '********************************************************************************************
        'Procedure : GetSheathBackDrawing
        'Inputs    : none
        'Outputs   : iLength
        'Date      : 3/10/04
        '********************************************************************************************

        iLength = GetDrawingLength()
        ' The cast to Control reaches the Visible property. The control stays hidden while it is
        ' cleared and while every symbol below is placed, and it is shown again only after the
        ' final deselect.
        CType(gsDrawBackCAD, Control).Visible = False
        ' Clearing first means each call rebuilds the sketch from empty. Without it, symbols from
        ' an earlier style would remain under the new ones.
        gsDrawBackCAD.ClearDrawing()

        ' The armhole style is drawn for every style, before any style-specific piece, so the
        ' branches below only add to it.
        GetArmholeStyleBackDrawing()

        ' The first pass places pieces specific to a style, matched on the exact style name. Names
        ' with no Case here, such as "Classic", get nothing from this pass and rely entirely on
        ' the dart, shaping, neckline and sleeve passes further down.
        Select Case udtStyleText.UStyle
            Case "Tent"
                SymbolName = "UnfittedFlaredUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "UnfittedFlaredLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' For Tent, a long dress (3) gets the knee panel, the long panel and the long hem.
                ' Any other length gets the knee panel and the knee hem, so 1 and 2 draw alike.
                Select Case iLength
                    Case 3
                        SymbolName = "UnfittedFlaredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedFlaredLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "UnfittedFlaredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Jumper"
                ' Collar styles 19 and 20 (the jumper and lapel collar, per the code's comment)
                ' swap the plain Jumper back for the SleevelessBSailor symbol. Every other collar
                ' value uses "Jumper".
                Select Case udtStyle.CollarStyle
                    Case 19, 20 'Jumper, Jumper w/ lapel collar
                        SymbolName = "SleevelessBSailor"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "Jumper"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Dolman"
                ' A Dolman is drawn as the Kimono symbol with the Dolman symbol added on top, so
                ' Dolman and Kimono share their base shape.
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Dolman"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono"
                SymbolName = "Kimono"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Belted"
                SymbolName = "BeltedTieBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FittedLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' For Belted, the tie back and the fitted sides are always placed. iLength 3 then
                ' adds the flared long panel and long hem, and any other value adds the flared
                ' knee panel and knee hem.
                Select Case iLength
                    Case 3
                        SymbolName = "FlaredLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "FlaredKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Caftan"
                ' A Caftan has only a length-dependent symbol. With iLength 2 it gets CaftanKnee,
                ' with 3 it gets CaftanLong, and with any other value it keeps only the armhole.
                Select Case iLength
                    Case 2
                        SymbolName = "CaftanKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "CaftanLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Strapped"
                SymbolName = "ClassicLowerArm"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)  'top of straps
                ' Strap styles 1, 2 and 3 all place the same "WideStraps" symbol. Any other strap
                ' value leaves just the ClassicLowerArm piece placed above.
                Select Case udtStyle.StrapStyle
                    Case 1 'cross over back
                        SymbolName = "WideStraps"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'racer back
                        SymbolName = "WideStraps"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'butterfly back
                        SymbolName = "WideStraps"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)  'top of straps
                    Case Else
                End Select
            Case "Bias Cut Slip"
                SymbolName = "BiasCutUnfitted"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "Straps"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "One Shoulder"
                SymbolName = "OneShoulderBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Sleeve style 27 suppresses the left upper and lower arm symbols. Every other
                ' value, including 0, places both of them.
                If Not udtStyle.SleeveStyle = 27 Then
                    SymbolName = "ClassicUpperArmL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ClassicLowerArmL"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Wrap Dress"
                SymbolName = "FittedWaistline"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "WrapDressBackBelt"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Asian"
                SymbolName = "ClassicShoulder"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)  'top of armhole
                ' As with One Shoulder, sleeve style 27 leaves out the classic upper and lower arm
                ' pieces, while every other value draws them under the shoulder piece.
                If Not udtStyle.SleeveStyle = 27 Then
                    SymbolName = "ClassicUpperArm"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ClassicLowerArm"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case "Camisole"
                ' Camisole branches first on Styleline. Styleline 1 and 2 then branch on
                ' CasingStyle: 0 gives unfitted sides and 1 gives a waistline casing with fitted
                ' sides. Any other casing value places no side pieces, although Styleline 2 still
                ' places CamisoleBack, because that call comes before the casing test.
                Select Case udtStyle.Styleline
                    Case 1  'Unfitted
                        Select Case udtStyle.CasingStyle
                            Case 0 'unfitted casing - no blouson
                                SymbolName = "CamisoleBack"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 1 'blousoned casing fold back to catch shoulder
                                SymbolName = "WaistlineCasing"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2  'Tent
                        SymbolName = "CamisoleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyle.CasingStyle
                            Case 0 'unfitted casing - no blouson
                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 1 'blousoned casing fold back to catch shoulder
                                SymbolName = "WaistlineCasing"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FittedUpperSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FittedLowerSide"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Styleline 3 always draws unfitted sides, the camisole back and a
                    ' center-front bra top. It also adds a center-front extension for knee (2) or
                    ' long (3) lengths.
                    Case 3 'free form shape by draping
                        SymbolName = "UnfittedUpperSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "UnfittedLowerSide"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CamisoleBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "CenterFrontBraTopBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' This nested length test only adds the center-front piece. The hem itself
                        ' comes from the separate length test that follows the Styleline switch.
                        Select Case iLength
                            Case 2 'knee
                                SymbolName = "CenterFrontKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'long
                                SymbolName = "CenterFrontLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                'now the hemline straightwaistline 8/19/04 pm
                Select Case iLength
                    ' This hem test runs for every Camisole Styleline value, including ones
                    ' matched by no Case above. A knee length (2) places the knee panel and hem. A
                    ' long length (3) places the knee panel, then the long panel, then the long
                    ' hem, so a long drawing always contains the knee segment.
                    Case 2 'knee
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'long
                        SymbolName = "StraightKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "StraightLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Sundress Nightie"
                'sundress/peasant nightie style hemlines
                Select Case udtStyle.HemlineSweep
                    Case 1 'straight
                        SymbolName = "StraightSundress"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Length works as in the Camisole hem. For example, with sweep 1 and
                        ' iLength 3 the symbols placed are StraightSundress, StraightKnee,
                        ' StraightLong and StraightLongHem, in that order.
                        Select Case iLength
                            Case 2 'knee
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'long
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLongHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'flared
                        SymbolName = "FlaredSundress"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' The flared sweep follows the same pattern with flared pieces. Knee
                        ' length gives FlaredKnee and FlaredKneeHem, and long length adds
                        ' FlaredLong before the long hem.
                        Select Case iLength
                            Case 2 'knee
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'long
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLongHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Peasant Nightie"
                'sundress/peasant nightie style hemlines
                Select Case udtStyle.HemlineSweep
                    Case 1 'straight
                        SymbolName = "StraightPeasant"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2 'knee
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'long
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLongHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'flared
                        SymbolName = "FlaredPeasant"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 2 'knee
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredKneeHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 'long
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "FlaredLongHem"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            Case "Side Placket"
                SymbolName = "SsPlacketUpperSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SsPlacketLowerSide"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' A long Side Placket places both the long and the knee placket segments, a knee
                ' one places only the knee segment, and other lengths place neither.
                Select Case iLength
                    Case 3 'long
                        SymbolName = "SsPlacketLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'knee
                        SymbolName = "SsPlacketKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Slant Seam"
                ' Slant Seam pairs each slant panel with a flared hem of the same length. Values
                ' other than 2 and 3 place nothing.
                Select Case iLength
                    Case 2 'knee
                        SymbolName = "SlantSeamKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredKneeHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 'long
                        SymbolName = "SlantSeamLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlaredLongHem"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Chemise"
                SymbolName = "ChemiseBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case "Kimono Robe"
                ' Kimono Robe uses a single back symbol. iLength 3 picks the long one and every
                ' other value picks the knee one.
                Select Case iLength
                    Case 3
                        SymbolName = "KimonoRobeLongBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "KimonoRobeKneeBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' The second pass adds back darts only for the styles listed. The list includes styles
        ' with no entry in the first pass, such as "Classic", "Casual" and "Halter".
        Select Case udtStyleText.UStyle
            Case "Classic", "Off Shoulder", "Belted", "Casual", "Sleeveless", "Tee Shirt", _
                 "Yoked", "Jumper", "Sundress", "Halter", "Tie Top", "Dolman", "Raglan", "Kimono", _
                 "Strapped", "Strapless", "One Shoulder", "Asian", "Wrap Dress", "Side Placket"
                'now handle the darts
                GetBackDartsDrawing()
        End Select

        ' FDarts 11 skips the whole side-shape and hem-shape pass for every style. The code's
        ' comment says side shaping is then done with tucks at the waistline.
        If Not udtStyle.FDarts = 11 Then   'side shaping has FD using Tucks at waistline
            Select Case udtStyleText.UStyle
                ' The list decides which styles get generic side and hem shaping. Styles missing
                ' from it, such as Tent, Belted and the nighties, rely only on the side and hem
                ' symbols placed in the first pass.
                Case "Classic", "Sleeveless", "Tee Shirt", "Yoked", "Casual", "Tank", "Jumper", "Oversized", _
                     "Sundress", "Halter", "Dolman", "Kimono", "Raglan", "Peasant", "Wrap Dress", "Tie Top", _
                     "Strapless", "One Shoulder", "Criss Cross", "Bias Cut Slip", "Off Shoulder", "Strapped", "Asian", "Pleated", "Inset Yoke", "Side Placket"
                    'side shaping
                    GetSideShapeBackDrawing()
                    ' The hem shape is drawn here only when there is no train. When TrainStyle is
                    ' not 0, the train routine near the end draws the hem as part of the train.
                    If udtStyle.TrainStyle = 0 Then
                        'If no train then get hem shape.  With train the hem is needed for the train
                        GetHemShapeBackDrawing()
                    End If
            End Select

        End If

        ' The neckline pass uses one of four paths. Strapless draws its own back pieces plus a
        ' closure and a neckline extension, and Halter uses its own routine. Five listed styles
        ' get no neckline drawn here, and every other style falls through to the generic neckline
        ' routine.
        Select Case udtStyleText.UStyle
            Case "Strapless"
                SymbolName = "StraplessBack"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "StraplessBackPrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' BClosure 3 adds the StraplessSngBack symbol and 1 adds a zip back. Any other
                ' value adds no closure symbol, but the neckline extension is still drawn.
                Select Case udtStyle.BClosure
                    Case 3
                        SymbolName = "StraplessSngBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "StraplessZipBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                GetNecklineExtensionBackDrawing()
            Case "Halter"
                GetHalterNecklineBackDrawing()
            Case "Bias Cut Slip", "Peasant", "One Shoulder", "Chemise", "Kimono Robe"
                '6/13/07 this includes chemise because bust and peasant cuts overlap on
                'women's size range and the hoped for chemise cut.  we are getting both
            Case Else
                'now get the neckline shape and draw it
                GetNecklineBackDrawing()
        End Select

        ' Only a sleeve style above zero triggers sleeves. Chemise and Kimono Robe are still
        ' skipped even then.
        If udtStyle.SleeveStyle > 0 Then
            'sleeves
            Select Case udtStyleText.UStyle
                '6/13/07 Does not put sleeves on the chemise or kimono robe drawing
                Case "Chemise", "Kimono Robe"
                    'Chemise and Kimono Robe don't have back sleeve.
                Case Else
                    GetSleeveBackDrawing()
            End Select
        End If

        'Box pleats
        If (udtStyle.CbBoxPleat Or udtStyle.BKickPleat Or udtStyle.SsBoxPleat) = True Then GetBackBoxPleatDrawing()

        'Yoke
        If udtStyle.BYoke = True Then GetYokeBackDrawing()

        ' The train and the hemline treatment exclude each other. If TrainStyle is above zero, the
        ' train is drawn from the iLength computed at the top and any HemlineTreatment setting is
        ' ignored.
        If udtStyle.TrainStyle > 0 Then

            'back train shape
            GetSkirtTrainBackDrawing(iLength)
        Else
            ' When there is no train, a HemlineTreatment of zero or less leaves the hem as drawn
            ' by the earlier passes.
            If udtStyle.HemlineTreatment > 0 Then

                'hemline treatment
                GetHemlineTreatmentBackDrawing()
            End If

        End If

        ' Every symbol placement is finished before this deselect. Its return value goes into the
        ' module-level bReturnVal and is not tested here.
        bReturnVal = gsDrawBackCAD.DeSelectAll()
        ' The control is made visible only once all passes have finished, so the partly built
        ' sketch is never displayed.
        CType(gsDrawBackCAD, Control).Visible = True
        ' Zooming comes last so that the view fits the full set of placed symbols, including any
        ' train or hemline treatment.
        gsDrawBackCAD.ZoomAllTool()

    End Sub

End Module
