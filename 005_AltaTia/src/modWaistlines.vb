''' <summary>
''' Draws the flat pattern pieces that finish a garment's waist into the active CAD drawing. These
''' are straight, ribbing, curved, contoured, elastic, sailor, tie and stretch-yoke waistbands, belt
''' loops and fly pieces. Each routine sets a layer and color, builds its outline in the shared
''' scratch points dpP0/dpP1/dpP2 from the global waist lengths and udtSetting, and adds seams when
''' SeamAll is positive. It then labels the piece through gsPieceName and DrawText and passes the
''' layer and a placement point to SeparatePieces. Closure overlaps come from WaistbandExtensions or
''' GetExtensions, which write the shared FExtension and BExtension fields, so those must be
''' refreshed before a routine draws with them. PantWaistband and ContouredWaistband chain to
''' BeltLoops, and ElasticWaistband can chain to ElasticBackWaistband.
''' </summary>
Module modWaistlines
    ''' <summary>
    ''' Scratch endpoints shared by every routine in the module; each routine overwrites them before
    ''' each drawing call, so nothing in them survives from one call to the next.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Front overlap past the right-hand end of a band, set by WaistbandExtensions or GetExtensions
    ''' through ByRef and read by the drawing routines afterwards.
    ''' </summary>
    Private FExtension As Double
    ''' <summary>
    ''' Back overlap past the far end of a band; like FExtension, it keeps its last value whenever
    ''' WaistbandExtensions matches no case.
    ''' </summary>
    Private BExtension As Double
    ''' <summary>
    ''' Used by ContouredWaistband for the two upper side corners (P0, P1) and the middle point of
    ''' the upper arc (P2).
    ''' </summary>
    Private P0, P1, P2 As modStructures.Point2d
    Private dWaistHeight As Double
    Private CfTopPt, SsTopPt, CbTopPt, SsMidPt, CfMidPt, CbMidPt As modStructures.Point2d
    Private RDartMidPt, LDartMidPt, RDart2MidPt As modStructures.Point2d
    Private LDart2MidPt, FMidPt, BMidPt, FMid2Pt, BMid2Pt As modStructures.Point2d
    Private LegLength, dAngle As Double
    Private FFacingPt, BFacingPt As modStructures.Point2d
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last each time a routine fetches the handle of the entity
    ''' it just drew; no routine here reads it afterwards.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Draws one rectangular ribbing band on layer 135, two band widths tall, running from X = 0 to
    ''' the left. Its length counts only 80% of the back waist, so the ribbing comes out shorter
    ''' than the full waist.
    ''' </summary>
    Friend Sub RibbingWaistband()
        Dim dWaistLength As Double = 0

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 135&)
        gActiveCAD.SetColor(-1&, colWaistband)

        ' The length is twice the front waist plus 80% of the back waist. With gdFWaistLength 4
        ' and gdBWaistLength 5, this gives (4 + 4) * 2 = 16.
        dWaistLength = (gdFWaistLength + gdBWaistLength * 0.8) * 2

        ' The left edge is drawn first so that gActiveCAD.Last returns its handle and
        ' SetDoNotCopyXData tags this edge rather than another one.
        dpP0.X = -dWaistLength
        dpP0.Y = 0
        dpP1.X = -dWaistLength
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        ' The remaining three edges close the rectangle from (0,0) to (-length, 2 *
        ' WaistbandWidth), in the order right, bottom and top.
        dpP0.X = 0
        dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dWaistLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = -dWaistLength
        dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = 0
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        ' Runs only after the whole outline is on layer 135 and before the label is placed, and
        ' only when a seam allowance is set.
        If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)
        ' The label sits 4 units in from the left end and half a unit below the top edge.
        dpP0.X = -(dWaistLength - 4)
        dpP0.Y = udtSetting.WaistbandWidth * 2 - 0.5
        gsPieceName = "Ribbing Waistband"
        DrawText(dpP0, 135&)

        ' Picks where SeparatePieces will put the band, by garment type and lower style. For a
        ' garment type not listed, dpP0 still holds the label point from above, and that point is
        ' passed on.
        Select Case giGarmentType
            Case 14
                Select Case udtStyleText.LStyle
                    Case "Yoked", "Tiered"
                        dpP0.X = 0
                        ' Yoked and tiered skirts use a fixed offset of 7 above the finished skirt
                        ' length, not one based on the band width.
                        dpP0.Y = udtSetting.SkirtFinLength + 7

                    Case "Gathered", "Straight", "Gored", "Skirt"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + udtSetting.WaistbandWidth * 4

                    Case "Jeans"
                        dpP0.X = 0
                        ' For jeans the band is placed six band widths past the side-seam length,
                        ' where other styles use two.
                        dpP0.Y = gdSideseam + udtSetting.WaistbandWidth * 6

                    Case Else
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + udtSetting.WaistbandWidth * 2
                End Select
            Case 5, 6
                Select Case udtStyleText.LStyle
                    Case "Jeans"
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + udtSetting.WaistbandWidth * 6

                    Case Else
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + udtSetting.WaistbandWidth * 2
                End Select
            Case 8
                dpP0.X = 0
                dpP0.Y = udtSetting.SkirtFinLength + udtSetting.WaistbandWidth * 4
        End Select
        SeparatePieces(135, dpP0)
    End Sub
    ''' <summary>
    ''' Draws a straight, folded pant or skirt waistband whose length is twice the front plus back
    ''' waist, with the front and back overlaps added at the ends. It marks the side notches and the
    ''' center lines according to the garment type and the lower closure, and adds belt-loop
    ''' diamonds when chosen. Afterwards it places the piece and, when belt loops are on, draws the
    ''' loop strip.
    ''' </summary>
    Friend Sub PantWaistband()
        'Assign layer 
        gActiveCAD.SetLayer(-1&, 135&)
        gActiveCAD.SetColor(-1&, colWaistband)

        'called in Main
        WaistbandExtensions(FExtension, BExtension)

        ' The bottom edge runs from FExtension to -(BExtension + 2(F + B)). With F = 4, B = 5,
        ' BExtension 2 and FExtension 0, it runs from 0 to -20.
        dpP0.X = FExtension
        dpP0.Y = 0
        dpP1.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Takes the handle of the bottom edge just added and tags it with SetDoNotCopyXData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
        dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = FExtension
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        ' The fold line runs at half height (WaistbandWidth), because the band is drawn two widths
        ' tall and folds over.
        dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
        dpP0.Y = udtSetting.WaistbandWidth
        dpP1.X = FExtension
        dpP1.Y = udtSetting.WaistbandWidth
        DrawMarkings(dpP0, dpP1)

        ' Garment type 1 gets its own notch and center-back layout. Every other type takes the
        ' closure-based layout below.
        Select Case giGarmentType
            Case 1
                ' Only the module field is cleared, after the bottom and top edges have already
                ' been drawn with its old value. The right end below is drawn at X = 0, and the
                ' field keeps 0 until WaistbandExtensions runs again.
                FExtension = 0
                ' The notches sit a back-waist length in from each end, at -B and -(2(F+B) - B).
                ' With F = 4 and B = 5 they fall at -5 and -13.
                dpP0.X = -gdBWaistLength
                dpP0.Y = 0
                dpP1.X = -gdBWaistLength
                dpP1.Y = 0.25
                DrawNotch(dpP0, dpP1)
                dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                dpP0.Y = 0!
                dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                dpP1.Y = 0.25
                DrawNotch(dpP0, dpP1)
                ' The full-height notch at -(F + B) marks the halfway point of the band. With F =
                ' 4 and B = 5 it falls at -9.
                dpP0.X = -(gdFWaistLength + gdBWaistLength)
                dpP0.Y = 0!
                dpP1.X = -(gdFWaistLength + gdBWaistLength)
                dpP1.Y = udtSetting.WaistbandWidth * 2
                DrawNotch(dpP0, dpP1)
                dpP0.X = 0!
                dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0!
                dpP1.Y = 0!
                AddLineBP(dpP0, dpP1)
                'Center Back
                dpP0.X = -0.125
                dpP0.Y = udtSetting.WaistbandWidth + 0.25
                DrawCBText(dpP0)

                ' The center-back mark sits at the nominal end, -2(F+B). The cut end lies
                ' BExtension further out and is drawn next.
                dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                dpP0.Y = 0
                dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                dpP1.Y = udtSetting.WaistbandWidth * 2
                DrawCB(dpP0, dpP1)
                dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
                dpP0.Y = 0
                dpP1.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
                dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)
            Case Else
                ' The closure decides which lengths set the notches. Closures 0 and 4 use the back
                ' length from each end, so the ends fall at center back. Closures 1, 2, 3 and the
                ' rest use the front length, so the ends fall at center front.
                Select Case udtStyle.LClosure
                    Case 0
                        dpP0.X = -gdBWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdBWaistLength
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        ' dpP0.X still equals -B from the notch, so the first diamond sits on the
                        ' fold line at the notch. The next two sit at -B/2 and -1.5B. With B = 5
                        ' that gives -5, -2.5 and -7.5.
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -gdBWaistLength / 2
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdBWaistLength + gdBWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                        dpP0.Y = 0!
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        ' These mirror the three diamonds from the left end. With F = 4 and B = 5
                        ' (total 18) they fall at -13, -15.5 and -10.5.
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength + gdBWaistLength / 2))
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0!
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        ' One more loop diamond sits on the fold line at the band's midpoint, -(F
                        ' + B).
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        ' Closure 0 has no overlap at either end, so both ends are plain cut lines
                        ' at X = 0 and X = -2(F + B).
                        dpP0.X = 0!
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0!
                        dpP1.Y = 0!
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    Case 1, 2
                        ' The notches sit a front-waist length in from each end, because with
                        ' these closures the ends are center front. With F = 4 they fall at -4 and
                        ' -(2(F+B) - 4).
                        dpP0.X = -gdFWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdFWaistLength
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -gdFWaistLength / 2
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdFWaistLength + gdFWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP0.Y = 0!
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength + gdFWaistLength / 2))
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0!
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        ' The cut end is drawn at FExtension, and the center-front line is drawn
                        ' separately at X = 0 as a marking.
                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        '	Center Front
                        dpP0.X = 0!
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0!
                        dpP1.Y = 0!
                        DrawCF(dpP0, dpP1)
                        'Center Front Text
                        dpP0.X = -0.125
                        dpP0.Y = 0.125
                        DrawCFText(dpP0)

                        ' The far cut end lies BExtension beyond the second center-front line at
                        ' -2(F + B).
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 + BExtension)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 + BExtension)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCF(dpP0, dpP1)
                        ' The CF text is nudged an eighth of a unit right of the far center line,
                        ' so it lands inside the band.
                        dpP0.X = dpP0.X + 0.125
                        dpP0.Y = 0.125
                        DrawCFText(dpP0)
                    ' Closure 3 matches closures 1 and 2, except that the far end is cut exactly
                    ' at -2(F + B) with no back overlap and no second CF mark.
                    Case 3
                        dpP0.X = -gdFWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdFWaistLength
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -gdFWaistLength / 2
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdFWaistLength + gdFWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP0.Y = 0!
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength + gdFWaistLength / 2))
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0!
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        '	Center Front
                        dpP0.X = 0!
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0!
                        dpP1.Y = 0!
                        DrawCF(dpP0, dpP1)
                        'Center Front Text
                        dpP0.X = -0.125
                        dpP0.Y = 0.125
                        DrawCFText(dpP0)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    ' Closure 4 uses back-length notches as closure 0 does, but the far end gets a
                    ' BExtension overlap past a marked center back.
                    Case 4
                        dpP0.X = -gdBWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdBWaistLength
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -gdBWaistLength / 2
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdBWaistLength + gdBWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength)
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdBWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength + gdBWaistLength / 2))
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0!
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = 0!
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0!
                        dpP1.Y = 0!
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCB(dpP0, dpP1)
                        dpP0.X = -0.125
                        dpP0.Y = udtSetting.WaistbandWidth + 0.25
                        DrawCBText(dpP0)
                    ' Any other closure uses front-length notches. Here the center-front line runs
                    ' SeamAll beyond the top and bottom edges, so it reaches across the seam
                    ' allowance.
                    Case Else
                        dpP0.X = -gdFWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdFWaistLength
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -gdFWaistLength / 2
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -(gdFWaistLength + gdFWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP0.Y = 0!
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
                        dpP1.Y = 0.25
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength / 2)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - (gdFWaistLength + gdFWaistLength / 2))
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = -(gdFWaistLength + gdBWaistLength)
                        dpP0.Y = 0!
                        dpP1.X = -(gdFWaistLength + gdBWaistLength)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawNotch(dpP0, dpP1)
                        If udtStyle.BeltLoops = True Then
                            dpP0.X = -(gdFWaistLength + gdBWaistLength)
                            dpP0.Y = udtSetting.WaistbandWidth
                            DrawDiamondMarking(dpP0)
                        End If

                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        'Center Front
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                        dpP1.X = 0
                        dpP1.Y = -udtSetting.SeamAll
                        DrawCF(dpP0, dpP1)
                        dpP0.X = -0.125
                        dpP0.Y = 0.125
                        DrawCFText(dpP0)
                        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP0.Y = 0
                        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                End Select

        End Select

        ' Seams are added after all edges and markings exist and before the label, as in the other
        ' routines.
        If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)
        dpP0.X = -4
        dpP0.Y = udtSetting.WaistbandWidth
        gsPieceName = "Waistband"
        DrawText(dpP0, 135&)

        ' Chooses the placement point. For types 5 and 7, or any style not matched, dpP0 keeps the
        ' label point (-4, WaistbandWidth).
        Select Case giGarmentType
            Case 1
                Select Case udtStyleText.UStyle
                    Case "Fitting Skirt"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 7
                    Case "Fitting Pants"
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 7
                End Select

            Case 6
                Select Case udtStyleText.LStyle
                    Case "Tap Shorts"
                        dpP0.X = 0
                        ' Tap shorts use a fixed height of 15, not one based on the side-seam
                        ' length.
                        dpP0.Y = 15
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 7
                End Select
            Case 14
                Select Case udtStyleText.UStyle
                    Case "Jeans"
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 5
                    Case "Classic Pants", "Skort", "Culottes"
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 3
                    Case Else
                        Select Case udtStyleText.LStyle
                            Case "Yoked", "Tiered"
                                dpP0.X = 0
                                dpP0.Y = udtSetting.SkirtFinLength + 7
                            Case "Circle"
                                dpP0.X = 5
                                dpP0.Y = udtSetting.SkirtFinLength
                            Case "Handkerchief"
                                dpP0.X = 5
                                dpP0.Y = 3
                            Case Else
                                dpP0.X = 0
                                dpP0.Y = udtSetting.SkirtFinLength + 3
                        End Select
                End Select
            Case 8
                Select Case udtStyleText.LStyle
                    Case "Puzzle"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 15
                    Case "Handkerchief"
                        dpP0.X = udtSetting.SkirtFinLength
                        dpP0.Y = 5
                    Case "Tiered", "Chevron", "Asymmetrical"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 12
                    Case "Yoked"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 8
                    Case "Knife Pleats"
                        ' For knife pleats the band is moved right by F + 3B as well as up.
                        dpP0.X = gdFWaistLength + gdBWaistLength * 3
                        dpP0.Y = udtSetting.SkirtFinLength + 7
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 7
                End Select
            Case 4
                dpP0.X = 0
                dpP0.Y = -(udtSetting.FinLength + 6)
            Case 5, 7
        End Select
        SeparatePieces(135, dpP0)

        ' The belt-loop strip is drawn only after this band has been placed, because BeltLoops
        ' reuses dpP0 and switches to its own layer.
        If udtStyle.BeltLoops = True Then
            BeltLoops()
        End If
    End Sub
    ''' <summary>
    ''' Draws a waistband covering half the waist (F + B) plus both overlaps, two band widths tall.
    ''' The front end is rounded off by an arc instead of being cut square.
    ''' </summary>
    Friend Sub CurvedWaistband()

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 135&)
        gActiveCAD.SetColor(-1&, colWaistband)

        'called in Main
        WaistbandExtensions(FExtension, BExtension)

        dpP0.X = FExtension
        dpP0.Y = 0
        ' The bottom edge runs from FExtension to -(BExtension + F + B). With F = 4, B = 5 and no
        ' overlaps, it runs from 0 to -9.
        dpP1.X = -(BExtension + (gdFWaistLength + gdBWaistLength))
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength))
        dpP0.Y = 0
        dpP1.X = -(BExtension + (gdFWaistLength + gdBWaistLength))
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(BExtension + (gdFWaistLength + gdBWaistLength))
        dpP0.Y = udtSetting.WaistbandWidth * 2
        ' The top edge stops one unit short of FExtension, where the rounding arc begins.
        dpP1.X = FExtension - 1
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        ' The arc goes from the bottom corner through the mid-height point straight above it and
        ' ends at the shortened top edge. This closes the front end with a curve.
        dpP0.X = FExtension
        dpP0.Y = 0
        dpP1.X = FExtension
        dpP1.Y = udtSetting.WaistbandWidth
        dpP2.X = FExtension - 1
        dpP2.Y = udtSetting.WaistbandWidth * 2
        AddArcBP(dpP0, dpP1, dpP2)

        If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)
        dpP0.X = -4
        dpP0.Y = udtSetting.WaistbandWidth
        gsPieceName = "Waistband"
        DrawText(dpP0, 135&)

        ' As in PantWaistband, garment types that are not listed, and types 5 and 7, leave dpP0 at
        ' the label point.
        Select Case giGarmentType
            Case 6
                dpP0.X = 0
                dpP0.Y = gdSideseam + 5
            Case 14
                Select Case udtStyleText.UStyle
                    Case "Jeans", "Classic Pants", "Skort"
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 7
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 7
                End Select
            Case 8
                Select Case udtStyleText.LStyle
                    Case "Handkerchief"
                        dpP0.X = udtSetting.SkirtFinLength
                        dpP0.Y = 5
                    Case "Tiered", "Chevron"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 12
                    Case "Yoked"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 8
                    Case "Knife Pleats"
                        dpP0.X = 27
                        dpP0.Y = udtSetting.SkirtFinLength + 5
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 5
                End Select
            Case 4
                dpP0.X = 0
                dpP0.Y = -(udtSetting.FinLength + 6)
            Case 5, 7
        End Select
        SeparatePieces(135, dpP0)

    End Sub
    ''' <summary>
    ''' Draws a contoured, curved waistband as two concentric-looking arcs joined by angled side
    ''' edges, then places closure notches and center marks along the lower arc. The three-point
    ''' arcs go from the front end, through the middle at -(F + B), to the back end. They dip when
    ''' all three drops are positive and bow the other way when they are not.
    ''' </summary>
    Friend Sub ContouredWaistband()
        'Assign layer 
        gActiveCAD.SetLayer(-1&, 135&)
        gActiveCAD.SetColor(-1&, colWaistband)

        'called in Main
        WaistbandExtensions(FExtension, BExtension)

        Dim StartPt, EndPt, MidPt As modStructures.Point2d
        'Side Seam (Curved, and possibly angled away from Waistline)
        If udtSetting.CfDrop > 0 And udtSetting.CbDrop > 0 And udtSetting.SsDrop > 0 Then
            StartPt.X = FExtension
            StartPt.Y = 1
            MidPt.X = -(gdFWaistLength + gdBWaistLength)
            MidPt.Y = 0
            EndPt.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
            EndPt.Y = 1
            AddArcBP(StartPt, MidPt, EndPt)
            ' LocatePtArc writes into P0 a point found from the arc and the band width. LinePt
            ' then replaces P0 with a point one band width from StartPt at -gdRAngle relative to
            ' that line, and the side edge is drawn to it.
            LocatePtArc(StartPt, MidPt, EndPt, udtSetting.WaistbandWidth, P0)
            LinePt(StartPt, P0, udtSetting.WaistbandWidth, -gdRAngle, P0)
            AddLineBP(StartPt, P0)
            ' The same construction from the back end, with the angle's sign reversed so the edge
            ' leans the mirrored way.
            LocatePtArc(EndPt, MidPt, StartPt, udtSetting.WaistbandWidth, P1)
            LinePt(EndPt, P1, udtSetting.WaistbandWidth, gdRAngle, P1)
            AddLineBP(EndPt, P1)
        Else
            StartPt.X = FExtension
            StartPt.Y = -1
            MidPt.X = -(gdFWaistLength + gdBWaistLength)
            MidPt.Y = 0
            EndPt.X = -(BExtension + (gdFWaistLength + gdBWaistLength) * 2)
            EndPt.Y = -1
            AddArcBP(StartPt, MidPt, EndPt)
            LocatePtArc(StartPt, MidPt, EndPt, udtSetting.WaistbandWidth, P0)
            LinePt(StartPt, P0, udtSetting.WaistbandWidth, -gdRAngle, P0)
            AddLineBP(StartPt, P0)
            LocatePtArc(EndPt, MidPt, StartPt, udtSetting.WaistbandWidth, P1)
            LinePt(EndPt, P1, udtSetting.WaistbandWidth, gdRAngle, P1)
            AddLineBP(EndPt, P1)
        End If
        ' The upper arc passes through P0, then a point one band width above the lower arc's
        ' middle, then P1. Unlike the straight bands, this band is one width tall, not two.
        P2.X = MidPt.X
        P2.Y = udtSetting.WaistbandWidth
        AddArcBP(P0, P2, P1)
        ' The handle tagged with SetDoNotCopyXData is that of the upper arc, the last entity
        ' drawn.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        'Add Closure here
        Select Case udtStyleText.LClosure
            Case "No Closure"
                ' The front notch lies F + FExtension from the front end and the back notch B from
                ' the back end. The full-width notch stays at the arc's middle point.
                LocatePtArc(StartPt, MidPt, EndPt, gdFWaistLength + FExtension, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)
                LocatePtArc(EndPt, MidPt, StartPt, gdBWaistLength, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)

                dpP0.X = -(gdFWaistLength + gdBWaistLength)
                dpP0.Y = 0!
                dpP1.X = -(gdFWaistLength + gdBWaistLength)
                dpP1.Y = udtSetting.WaistbandWidth
                DrawNotch(dpP0, dpP1)
            Case "Button Front", "Wrap Front"
                LocatePtArc(StartPt, MidPt, EndPt, gdFWaistLength + FExtension, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)
                LocatePtArc(EndPt, MidPt, StartPt, gdBWaistLength + BExtension, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)

                dpP0.X = -(gdFWaistLength + gdBWaistLength)
                dpP0.Y = 0
                dpP1.X = -(gdFWaistLength + gdBWaistLength)
                dpP1.Y = udtSetting.WaistbandWidth
                DrawNotch(dpP0, dpP1)
                ' LocatePtArc writes back into StartPt, so from here StartPt is the center-front
                ' mark position, not the arc's front end. The later LocatePtArc call that names
                ' StartPt as an end uses this moved point.
                LocatePtArc(StartPt, MidPt, EndPt, FExtension, StartPt)
                dpP1.X = StartPt.X
                dpP1.Y = StartPt.Y + 1
                DrawCF(StartPt, dpP1)
                dpP0.X = StartPt.X
                dpP0.Y = StartPt.Y + 0.5
                DrawCFText(dpP0)

                ' EndPt is overwritten the same way, becoming the center-back mark point
                ' BExtension from the back end.
                LocatePtArc(EndPt, MidPt, StartPt, BExtension, EndPt)
                dpP1.X = EndPt.X
                dpP1.Y = EndPt.Y + 1
                DrawCB(EndPt, dpP1)
                dpP0.X = EndPt.X
                dpP0.Y = EndPt.Y + 0.5
                DrawCFText(dpP0)
            Case "Front Zipper", "Zipper Fly", "Button Fly"
                LocatePtArc(StartPt, MidPt, EndPt, gdFWaistLength + FExtension, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)
                LocatePtArc(EndPt, MidPt, StartPt, gdBWaistLength, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)

                dpP0.X = -(gdFWaistLength + gdBWaistLength)
                dpP0.Y = 0!
                dpP1.X = -(gdFWaistLength + gdBWaistLength)
                dpP1.Y = udtSetting.WaistbandWidth
                DrawNotch(dpP0, dpP1)
                ' With front zippers and flies, only the front end carries an overlap, so only the
                ' center-front line and text are added.
                LocatePtArc(StartPt, MidPt, EndPt, FExtension, StartPt)
                dpP1.X = StartPt.X
                dpP1.Y = StartPt.Y + 1
                DrawCF(StartPt, dpP1)
                dpP0.X = StartPt.X
                dpP0.Y = StartPt.Y + 0.5
                DrawCFText(dpP0)
            Case "Back Zipper"
                ' For a back zipper, the front notch uses F alone and the back notch adds
                ' BExtension, because the overlap is at the back.
                LocatePtArc(StartPt, MidPt, EndPt, gdFWaistLength, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)
                LocatePtArc(EndPt, MidPt, StartPt, gdBWaistLength + BExtension, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)
                dpP0.X = -(gdFWaistLength + gdBWaistLength)
                dpP0.Y = 0!
                dpP1.X = -(gdFWaistLength + gdBWaistLength)
                dpP1.Y = udtSetting.WaistbandWidth
                DrawNotch(dpP0, dpP1)
                LocatePtArc(EndPt, MidPt, StartPt, BExtension, EndPt)
                dpP1.X = EndPt.X
                dpP1.Y = EndPt.Y + 1
                DrawCB(EndPt, dpP1)
                dpP0.X = EndPt.X
                dpP0.Y = EndPt.Y + 0.5
                DrawCBText(dpP0)
            Case "Side Zipper"
                ' For a side zipper, the lengths are swapped: B plus FExtension from the front end
                ' and F from the back end. The label drawn at the front mark reads "Sideseam",
                ' turned to gdRAngle.
                LocatePtArc(StartPt, MidPt, EndPt, gdBWaistLength + FExtension, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)
                LocatePtArc(EndPt, MidPt, StartPt, gdFWaistLength, dpP0)
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y + 0.25
                DrawNotch(dpP0, dpP1)

                ' Here the middle notch is drawn from MidPt itself, one band width tall.
                dpP1.X = MidPt.X
                dpP1.Y = udtSetting.WaistbandWidth
                DrawNotch(MidPt, dpP1)

                LocatePtArc(StartPt, MidPt, EndPt, FExtension, StartPt)
                dpP1.X = StartPt.X
                dpP1.Y = StartPt.Y + 1
                DrawCF(StartPt, dpP1)
                dpP0.X = StartPt.X
                dpP0.Y = StartPt.Y + 0.5
                gsPieceName = "Sideseam"
                DrawTextToAngle(dpP0, gdRAngle)
            Case Else
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)
        ' The label is set just right of the middle of the band and a quarter unit below the band
        ' width.
        dpP0.X = MidPt.X + 0.5
        dpP0.Y = udtSetting.WaistbandWidth - 0.25
        gsPieceName = "Waistband"
        DrawText(dpP0, 135&)

        Select Case giGarmentType
            Case 6
                dpP0.X = 0
                dpP0.Y = gdSideseam + 5
            Case 14
                Select Case udtStyleText.UStyle
                    Case "Jeans", "Classic Pants", "Skort"
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 7
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 7
                End Select
            Case 8
                Select Case udtStyleText.LStyle
                    Case "Handkerchief"
                        dpP0.X = udtSetting.SkirtFinLength
                        dpP0.Y = 5
                    Case "Tiered", "Chevron"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 12
                    Case "Yoked"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 8
                    Case "Knife Pleats"
                        dpP0.X = 27
                        dpP0.Y = udtSetting.SkirtFinLength + 5
                    Case "Puzzle"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 15
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 5
                End Select
            Case 4
                dpP0.X = 0
                dpP0.Y = -(udtSetting.FinLength + 6)
            Case 5, 7
        End Select
        SeparatePieces(135, dpP0)

        ' Belt loops are drawn only after this band has been placed.
        If udtStyle.BeltLoops = True Then
            BeltLoops()
        End If
    End Sub
    ''' <summary>
    ''' Draws the separate fly piece on layer 102. It is a 1.5-wide strip whose length depends on
    ''' the lower style, with a curved bottom corner. The piece is flipped after its seams are
    ''' added, then labeled and placed.
    ''' </summary>
    Friend Sub FlyFront()
        Dim FlyLength As Double = 0
        Dim FlyWidth As Double = 0

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 102&)
        gActiveCAD.SetColor(-1&, colUSFront)
        FlyWidth = 1.5
        Select Case udtStyleText.LStyle
            Case "Jeans"
                ' Jeans take their fly length from the crotch depth less one. With gdCrotchDepth
                ' 10, the fly is 9 long. Other named styles use fixed lengths of 7 or 6, and all
                ' remaining styles use 8.
                FlyLength = gdCrotchDepth - 1
            Case "Classic Jeans"
                FlyLength = 7
            Case "Hip Huggers"
                FlyLength = 6
            Case Else
                FlyLength = 8
        End Select

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -FlyWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The outer edge stops 2 short of the full length, where the curved corner begins.
        dpP0.X = -FlyWidth
        dpP0.Y = -(FlyLength - 2)
        dpP1.X = -FlyWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -FlyLength
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' dpP0 is still (0, -FlyLength) from the edge just drawn, so the circle marking lands at
        ' the bottom of the fold edge.
        CircleMarking(dpP0)

        ' The curve runs from the end of the outer edge at (-1.5, -(L - 2)) through (-0.25, -(L -
        ' 0.1)) to (0, -L). With L = 8, it passes through (-0.25, -7.9).
        dpP0.X = -FlyWidth
        dpP0.Y = -(FlyLength - 2)
        dpP1.X = -0.25
        dpP1.Y = -(FlyLength - 0.1)
        dpP2.X = 0
        dpP2.Y = -FlyLength
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -FlyWidth
        dpP0.Y = 0
        dpP1.X = -FlyWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -FlyLength
        dpP1.X = 0
        dpP1.Y = -FlyLength
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        ' The flip comes after the seam allowance is added, so the seams are flipped with the
        ' outline.
        FlipSelected(102)
        dpP0.X = -1
        dpP0.Y = -1
        gsPieceName = "Fly"
        DrawText(dpP0, 102&)

        ' Boxers sit beside the fly at height FlyLength. Other pants, type 14 and type 8 use the
        ' side-seam or skirt length, and any other type keeps the label point.
        Select Case giGarmentType
            Case 5, 6
                Select Case udtStyleText.LStyle
                    Case "Boxers"
                        dpP0.X = 8
                        dpP0.Y = FlyLength
                    Case Else
                        dpP0.X = 4
                        dpP0.Y = gdSideseam
                End Select
            Case 14
                dpP0.X = 6
                dpP0.Y = gdSideseam

            Case 8
                dpP0.X = 4
                dpP0.Y = udtSetting.SkirtFinLength
        End Select
        SeparatePieces(102, dpP0)

    End Sub
    ''' <summary>
    ''' Adds a cut-on fly extension to the lower front piece on layer 108. It runs 1.5 to the right
    ''' of the center-front waist point, down to 1.5 above the front mid-hip point, and curves into
    ''' that point.
    ''' </summary>
    Friend Sub CutOnFlyFront(ByVal CfWaistPt As modStructures.Point2d, ByVal FMidHip As modStructures.Point2d)
        Dim FlyWidth As Double = 0

        FlyWidth = 1.5

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 108&)
        gActiveCAD.SetColor(-1&, colLFront)

        ' The top of the extension is a horizontal line out from the center-front waist point, one
        ' fly width long.
        dpP1.X = CfWaistPt.X + FlyWidth
        dpP1.Y = CfWaistPt.Y
        AddLineBP(CfWaistPt, dpP1)

        dpP0.X = CfWaistPt.X + FlyWidth
        dpP0.Y = CfWaistPt.Y
        ' The straight outer edge ends 1.5 above the mid-hip point, leaving room for the curve.
        dpP1.X = FMidHip.X + FlyWidth
        dpP1.Y = FMidHip.Y + 1.5
        AddLineBP(dpP0, dpP1)

        dpP0.X = FMidHip.X + FlyWidth
        dpP0.Y = FMidHip.Y + 1.5
        dpP1.X = FMidHip.X + FlyWidth
        dpP1.Y = FMidHip.Y + 1
        ' The values set on dpP1 just before this are replaced. The arc passes through a point a
        ' quarter unit right of the mid-hip point at its height, then ends on the mid-hip point.
        dpP1.X = FMidHip.X + 0.25
        dpP1.Y = FMidHip.Y
        AddArcBP(dpP0, dpP1, FMidHip)
    End Sub
    ''' <summary>
    ''' Draws the front (or only) elastic waistband on layer 135. Its length and height depend on
    ''' the garment type, the lower waist style and the closure. For some types and styles it then
    ''' calls ElasticBackWaistband for a separate back band and places the pieces.
    ''' </summary>
    Friend Sub ElasticWaistband()
        Dim WaistLength As Double = 0
        Dim LCenterFold As Double = 0

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 135&)
        gActiveCAD.SetColor(-1&, colWaistband)

        ' Waist style 7 clears the back overlap and skips WaistbandExtensions, so FExtension keeps
        ' whatever value it last held.
        If udtStyle.LWaist = 7 Then
            BExtension = 0
        Else
            WaistbandExtensions(FExtension, BExtension)
        End If

        Select Case giGarmentType
            ' Type 5 uses only the front waist length and a fixed height of 2 in place of the band
            ' width.
            Case 5
                WaistLength = gdFWaistLength
                LCenterFold = 2
            Case 6, 8, 14
                Select Case udtStyle.LWaist
                    ' Waist styles 7 and 4 draw only the front length here, because the back is
                    ' drawn by ElasticBackWaistband. Other styles span the whole waist: with F = 4
                    ' and B = 5, WaistLength = 18.
                    Case 7, 4
                        WaistLength = gdFWaistLength
                    Case Else
                        WaistLength = (gdFWaistLength + gdBWaistLength) * 2
                End Select
            ' Type 7 sets nothing, so WaistLength stays 0 and no outline is drawn below.
            Case 7
        End Select

        Select Case giGarmentType
            Case 5
                dpP0.X = -WaistLength
                dpP0.Y = 0
                dpP1.X = -WaistLength
                dpP1.Y = LCenterFold
                AddLineBP(dpP0, dpP1)
                ' The center-front line runs SeamAll past the top and bottom edges so it crosses
                ' the seam allowance.
                dpP0.X = 0
                dpP0.Y = LCenterFold + udtSetting.SeamAll
                dpP1.X = 0
                dpP1.Y = -udtSetting.SeamAll
                DrawCF(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = 0
                dpP1.X = -WaistLength
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = -WaistLength
                dpP0.Y = LCenterFold
                dpP1.X = FExtension
                dpP1.Y = LCenterFold
                AddLineBP(dpP0, dpP1)

            Case 6, 14
                Select Case udtStyle.LClosure
                    Case 0
                        dpP0.X = -WaistLength
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -WaistLength
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    ' Closure 4 marks center back at -WaistLength, and the actual end lies
                    ' BExtension beyond it.
                    Case 4
                        '	Center Back
                        dpP0.X = -WaistLength
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCB(dpP0, dpP1)
                        dpP0.X = -(WaistLength + BExtension)
                        dpP0.Y = 0
                        dpP1.X = -(WaistLength + BExtension)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = -(WaistLength + BExtension)
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -(WaistLength + BExtension)
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    ' Closure 5 extends the band past the center-back mark by FExtension, not
                    ' BExtension.
                    Case 5
                        '	Center Back
                        dpP0.X = -WaistLength
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        DrawCB(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = -(WaistLength + FExtension)
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(WaistLength + FExtension)
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(WaistLength + FExtension)
                        dpP0.Y = 0
                        dpP1.X = -(WaistLength + FExtension)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    ' These closures mark center front at X = 0 and cut the band at FExtension
                    ' beyond it.
                    Case 3, 9, 10
                        dpP0.X = -WaistLength
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -WaistLength
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                End Select
            Case 8
                Select Case udtStyle.LClosure
                    Case 0
                        dpP0.X = -WaistLength
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                        dpP1.X = 0
                        dpP1.Y = -udtSetting.SeamAll
                        DrawCF(dpP0, dpP1)
                        ' The center-front line just drawn is tagged as a mirror line through
                        ' SetMirrorLineXData.
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)

                        dpP0.X = FExtension
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -WaistLength
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    Case 4
                        '	Center Back
                        dpP0.X = -(WaistLength + BExtension)
                        dpP0.Y = 0
                        dpP1.X = -(WaistLength + BExtension)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                        dpP1.X = 0
                        dpP1.Y = -udtSetting.SeamAll
                        DrawCF(dpP0, dpP1)
                        'MirrorLine with flag
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)

                        '	Center Front
                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = -(WaistLength + BExtension)
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -(WaistLength + BExtension)
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    Case 5
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = 0
                        dpP1.X = -(WaistLength + FExtension)
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(WaistLength + FExtension)
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)

                        dpP0.X = -(WaistLength + FExtension)
                        dpP0.Y = 0
                        dpP1.X = -(WaistLength + FExtension)
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    Case Else
                        dpP0.X = -WaistLength
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        'CenterFront Marking
                        dpP0.X = 0
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = 0
                        dpP1.Y = 0
                        DrawCF(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = 0
                        dpP1.X = -WaistLength
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = -WaistLength
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                        dpP0.X = FExtension
                        dpP0.Y = udtSetting.WaistbandWidth * 2
                        dpP1.X = FExtension
                        dpP1.Y = 0
                        AddLineBP(dpP0, dpP1)
                End Select
            Case 7
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)
        ' The label starts one unit in from the left end. For type 7, where WaistLength is 0, this
        ' puts it at X = 1.
        dpP0.X = -(WaistLength - 1)
        dpP0.Y = udtSetting.WaistbandWidth * 2 - 0.25
        gsPieceName = "Waistband"
        DrawText(dpP0, 135&)

        Select Case giGarmentType
            ' For type 6, the back band is drawn first. dpP0 is set only afterwards, because
            ' ElasticBackWaistband reuses the shared dpP0 and switches the layer.
            Case 6
                ' With the cuff text "Culottes", the back band is drawn only for waist styles 4
                ' and 7. For any other cuff text it is drawn unless the dart text is "Princess".
                Select Case udtStyleText.SleeveCuff
                    Case "Culottes"
                        Select Case udtStyle.LWaist
                            Case 4, 7
                                ElasticBackWaistband()
                        End Select
                    Case Else
                        If udtStyleText.LDarts <> "Princess" Then
                            ElasticBackWaistband()
                        End If
                End Select
                dpP0.X = 0
                dpP0.Y = gdSideseam + 5
                SeparatePieces(135, dpP0)
            Case 14
                Select Case udtStyleText.UStyle
                    Case "Jeans", "Classic Pants", "Skort", "Culottes"
                        dpP0.X = 0
                        dpP0.Y = gdSideseam + 3
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 5
                End Select
                ' For type 14, the front band is placed before the back band is drawn. The back
                ' band is skipped only for waist style 3.
                SeparatePieces(135, dpP0)
                If udtStyle.LWaist <> 3 Then
                    ElasticBackWaistband()
                End If
            Case 8
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 8
                    Case "Tiered"
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 12
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = udtSetting.SkirtFinLength + 5
                End Select
                SeparatePieces(135, dpP0)
                ' For skirts (type 8), a back band is drawn only for the listed styles and only
                ' when the waist style is not 3.
                Select Case udtStyleText.LStyle
                    Case "Classic", "Pleated", "Yoked", "A-Line", "Inset Panel", "Gored"
                        If udtStyle.LWaist <> 3 Then
                            ElasticBackWaistband()
                        End If
                    Case Else
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Draws two sailor-style bands, each two band widths tall. The front band is twice the given
    ''' front waist length, on layer 135. The side band is the given side length, on layer 101. Each
    ''' gets its own seams and label, and both are placed side by side above the side-seam length.
    ''' </summary>
    Friend Sub SailorWaistband(ByVal dFWaistLen As Double, ByVal dFSideWaistLen As Double)
        Dim dWaistWidth As Double

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 135&)
        gActiveCAD.SetColor(-1&, colWaistband)

        dWaistWidth = udtSetting.WaistbandWidth * 2

        'Front Waistband
        dpP0.X = -(dFWaistLen * 2)
        dpP0.Y = 0!
        dpP1.X = -(dFWaistLen * 2)
        dpP1.Y = dWaistWidth
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0!
        dpP0.Y = dWaistWidth
        dpP1.X = 0!
        dpP1.Y = 0!
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0!
        dpP0.Y = 0!
        dpP1.X = -(dFWaistLen * 2)
        dpP1.Y = 0!
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(dFWaistLen * 2)
        dpP0.Y = dWaistWidth
        dpP1.X = 0!
        dpP1.Y = dWaistWidth
        AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)
        dpP0.X = -(dFWaistLen * 1.5)
        dpP0.Y = dWaistWidth - 1
        gsPieceName = "Front Waistband"
        DrawText(dpP0, 135&)

        'Side Waistband (Right Front of Garment)
        gActiveCAD.SetLayer(-1&, 101&)
        gActiveCAD.SetColor(-1&, colUCFront)

        dpP0.X = -dFSideWaistLen
        dpP0.Y = 0!
        dpP1.X = -dFSideWaistLen
        dpP1.Y = dWaistWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dWaistWidth
        dpP1.X = 0!
        dpP1.Y = 0!
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0!
        dpP0.Y = 0!
        dpP1.X = -dFSideWaistLen
        dpP1.Y = 0!
        AddLineBP(dpP0, dpP1)
        dpP0.X = -dFSideWaistLen
        dpP0.Y = dWaistWidth
        dpP1.X = 0!
        dpP1.Y = dWaistWidth
        AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)
        dpP0.X = -(dFSideWaistLen - 3)
        dpP0.Y = dWaistWidth - 1
        gsPieceName = "Side Waistband"
        DrawText(dpP0, 101&)

        'PLACE RIGHT SIDE PIECES
        dpP0.X = 2
        dpP0.Y = gdSideseam + 5
        SeparatePieces(135, dpP0)

        dpP0.X = -10
        dpP0.Y = gdSideseam + 5
        SeparatePieces(101, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the back sailor band on layer 136. With closure 4, it is the back waist plus a back
    ''' overlap, with a marked center back. Otherwise it is twice the back waist with plain ends. It
    ''' is then labeled and placed left of the body width.
    ''' </summary>
    Friend Sub SailorBackWaistband()
        'Assign layer 
        gActiveCAD.SetLayer(-1&, 136&)
        gActiveCAD.SetColor(-1&, colBWaistband)

        'called in Main
        WaistbandExtensions(FExtension, BExtension)

        Dim dWaistWidth As Double = udtSetting.WaistbandWidth * 2

        'Back Waistband (Right Back of Garment)
        Select Case udtStyle.LClosure
            Case 4 'CB Drawstring
                ' With B = 5 and BExtension 2, the band runs from 0 to -7, and center back is
                ' marked at -5.
                dpP0.X = -(gdBWaistLength + BExtension)
                dpP0.Y = 0
                dpP1.X = -(gdBWaistLength + BExtension)
                dpP1.Y = dWaistWidth
                AddLineBP(dpP0, dpP1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetDoNotCopyXData(glEHandle0)

                '	Center Back
                dpP0.X = -gdBWaistLength
                dpP0.Y = 0
                dpP1.X = -gdBWaistLength
                dpP1.Y = dWaistWidth
                DrawCB(dpP0, dpP1)

                dpP0.X = -(gdBWaistLength + BExtension)
                dpP0.Y = dWaistWidth
                dpP1.X = 0!
                dpP1.Y = dWaistWidth
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0!
                dpP0.Y = 0!
                dpP1.X = -(gdBWaistLength + BExtension)
                dpP1.Y = 0!
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0!
                dpP0.Y = dWaistWidth
                dpP1.X = 0!
                dpP1.Y = 0!
                AddLineBP(dpP0, dpP1)
            Case Else
                ' Without the drawstring closure, the band is a plain rectangle of length 2B with
                ' no center mark.
                dpP0.X = -(gdBWaistLength * 2)
                dpP0.Y = 0
                dpP1.X = -(gdBWaistLength * 2)
                dpP1.Y = dWaistWidth
                AddLineBP(dpP0, dpP1)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetDoNotCopyXData(glEHandle0)

                '	Center Front
                dpP0.X = -(gdBWaistLength * 2)
                dpP0.Y = dWaistWidth
                dpP1.X = 0!
                dpP1.Y = dWaistWidth
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0!
                dpP0.Y = 0!
                dpP1.X = -(gdBWaistLength * 2)
                dpP1.Y = 0!
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0!
                dpP0.Y = dWaistWidth
                dpP1.X = 0!
                dpP1.Y = 0!
                AddLineBP(dpP0, dpP1)
        End Select
        dpP0.X = -(gdBWaistLength - 4)
        dpP0.Y = dWaistWidth - 1
        gsPieceName = "Back Waistband"
        DrawText(dpP0, 136&)
        ' Here the label is drawn before the seams are added, unlike most routines in this module.
        If udtSetting.SeamAll > 0 Then AddSeams(136, colBWaistband, False)

        'PLACE LEFT SIDE PIECES
        dpP0.X = -(gdBodyWidth + 2)
        dpP0.Y = gdSideseam + 5
        SeparatePieces(136, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the back elastic band on layer 136, two band widths tall, spanning the back waist. The
    ''' drawstring closure adds a back overlap past a marked center back. Other closures mark center
    ''' back according to the garment type. The band is then labeled, given seams and placed by
    ''' garment type.
    ''' </summary>
    Friend Sub ElasticBackWaistband()
        'Assign layer
        gActiveCAD.SetLayer(-1&, 136&)
        gActiveCAD.SetColor(-1&, colBWaistband)

        ' Waist style 4 clears the back overlap and skips WaistbandExtensions. Otherwise, that
        ' call can rewrite both shared extension fields.
        If udtStyle.LWaist = 4 Then
            BExtension = 0
        Else
            WaistbandExtensions(FExtension, BExtension)
        End If

        'Center Back
        Select Case udtStyle.LClosure
            Case 4 'CB Drawstring
                dpP0.X = -(gdBWaistLength + BExtension)
                dpP0.Y = 0
                dpP1.X = -(gdBWaistLength + BExtension)
                dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)
                '	Center Back
                dpP0.X = -gdBWaistLength
                ' The center-back line runs SeamAll past both long edges so it crosses the seam
                ' allowance.
                dpP0.Y = -udtSetting.SeamAll
                dpP1.X = -gdBWaistLength
                dpP1.Y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                DrawCB(dpP0, dpP1)

                '	Center Front
                dpP0.X = -(gdBWaistLength + BExtension)
                dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0!
                dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0!
                dpP0.Y = 0!
                dpP1.X = -(gdBWaistLength + BExtension)
                dpP1.Y = 0!
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0!
                dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0!
                dpP1.Y = 0!
                AddLineBP(dpP0, dpP1)
            Case Else
                '	Center Back
                Select Case giGarmentType
                    ' For types 6 and 14, the end at -B is a plain cut line. For type 8, it is a
                    ' center-back line tagged as the mirror line. Any other type leaves that end
                    ' undrawn.
                    Case 6, 14
                        dpP0.X = -gdBWaistLength
                        dpP0.Y = 0
                        dpP1.X = -gdBWaistLength
                        dpP1.Y = udtSetting.WaistbandWidth * 2
                        AddLineBP(dpP0, dpP1)
                    Case 8
                        dpP0.X = -gdBWaistLength
                        dpP0.Y = -udtSetting.SeamAll
                        dpP1.X = -gdBWaistLength
                        dpP1.Y = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll
                        DrawCB(dpP0, dpP1)
                        'MirrorLine with flag
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    Case Else
                End Select
                'Center Front
                dpP0.X = -gdBWaistLength
                dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0!
                dpP1.Y = udtSetting.WaistbandWidth * 2
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0!
                dpP0.Y = 0!
                dpP1.X = -gdBWaistLength
                dpP1.Y = 0!
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0!
                dpP0.Y = udtSetting.WaistbandWidth * 2
                dpP1.X = 0!
                dpP1.Y = 0!
                AddLineBP(dpP0, dpP1)
        End Select
        dpP0.X = -(gdBWaistLength - 2)
        dpP0.Y = udtSetting.WaistbandWidth * 2 - 1 / 2
        gsPieceName = "Waistband"
        DrawText(dpP0, 136&)

        If udtSetting.SeamAll > 0 Then AddSeams(136, colBWaistband, False)

        ' The back band is placed left of the front one, three units in from the body width in
        ' most cases. A garment type not listed keeps the label point.
        Select Case giGarmentType
            Case 6
                dpP0.X = -(gdBodyWidth - 3)
                dpP0.Y = gdSideseam + 5
            Case 14
                Select Case udtStyleText.UStyle
                    Case "Jeans", "Classic Pants", "Skort", "Culottes"
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = gdSideseam + 3
                    Case Else
                        dpP0.X = -(gdBodyWidth - 3)
                        dpP0.Y = udtSetting.SkirtFinLength + 5
                End Select
            Case 8
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                        dpP0.X = -(gdBodyWidth - 3)
                        dpP0.Y = udtSetting.SkirtFinLength + 8
                    Case "Tiered"
                        dpP0.X = -(gdBodyWidth - 3)
                        dpP0.Y = udtSetting.SkirtFinLength + 12
                    Case Else
                        dpP0.X = -(gdBodyWidth - 3)
                        dpP0.Y = udtSetting.SkirtFinLength + 5
                End Select
        End Select
        SeparatePieces(136, dpP0)

    End Sub
    ''' <summary>
    ''' Sets the front and back overlaps through ByRef from the garment type and closure text. The
    ''' parameters shadow the module fields of the same name, and callers pass those fields. A case
    ''' that matches nothing leaves both values as they were, so a stale overlap from an earlier
    ''' call survives.
    ''' </summary>
    Friend Sub WaistbandExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
        Dim Ext As Double

        ' The two checks together give a button allowance of 0.25 for buttons under 3/4 and 1/2
        ' for 3/4 and up.
        If udtSetting.ButtonWidth < 3 / 4 Then
            Ext = 0.25
        End If
        If udtSetting.ButtonWidth >= 3 / 4 Then
            Ext = 1 / 2
        End If

        Select Case giGarmentType
            Case 1
                FExtension = 0
                BExtension = 2
            Case 8
                Select Case udtStyleText.LClosure
                    Case "No Closure"
                        FExtension = 0
                        BExtension = 0
                    Case "Button Front"
                        Select Case udtStyle.LWaist
                            ' Both waist-style branches give the same result: half the button
                            ' width plus the allowance. A 1-wide button gives 0.5 + 0.5 = 1 at
                            ' each end, and a 1/2-wide button gives 0.25 + 0.25 = 0.5.
                            Case 9
                                FExtension = udtSetting.ButtonWidth / 2 + Ext
                                BExtension = udtSetting.ButtonWidth / 2 + Ext
                            Case Else
                                FExtension = udtSetting.ButtonWidth / 2 + Ext
                                BExtension = udtSetting.ButtonWidth / 2 + Ext
                        End Select
                    Case "Wrap Front"
                        ' A wrap front overlaps by twice the dart positions: FDartPosition * 2 at
                        ' the front and BDartPosition * 2 at the back.
                        Select Case udtStyleText.SkirtWrapShape
                            Case "Petal"
                                FExtension = udtSetting.FDartPosition * 2
                                BExtension = udtSetting.BDartPosition * 2
                            Case Else
                                FExtension = udtSetting.FDartPosition * 2
                                BExtension = udtSetting.BDartPosition * 2
                        End Select
                    Case "Front Zipper", "Side Zipper", "Side Gusset", "Side Button"
                        FExtension = 2
                        BExtension = 0
                    Case "Back Zipper"
                        FExtension = 0
                        BExtension = 2
                    Case "Zipper Fly", "Button Fly"
                        FExtension = 1.5
                        BExtension = 0
                End Select
            Case 14
                Select Case udtStyleText.LClosure
                    Case "No Closure"
                        FExtension = 0
                        BExtension = 0
                    ' For type 14, the overlap is 1 at whichever end holds the closure.
                    Case "Front Zipper", "Front Button"
                        FExtension = 1
                        BExtension = 0
                    Case "Back Zipper", "Back Button"
                        FExtension = 0
                        BExtension = 1
                End Select

            Case 6
                Select Case udtStyleText.LClosure

                    Case "No Closure"
                        FExtension = 0
                        BExtension = 0
                    Case "Front Zipper", "Side Zipper", "Side Gusset", "Side Button"
                        FExtension = 2
                        BExtension = 0
                    Case "Back Zipper"
                        FExtension = 0
                        BExtension = 2
                    Case "Zipper Fly", "Button Fly"
                        FExtension = 1.5
                        BExtension = 0
                End Select
            ' Type 4 gets a button-sized front overlap and no back overlap.
            Case 4
                FExtension = udtSetting.ButtonWidth / 2 + Ext
                BExtension = 0
            ' Types 5 and 7 set nothing, so the incoming values are kept.
            Case 5, 7 'tie front, Pants
        End Select
    End Sub
    ''' <summary>
    ''' Draws a jacket waistband, two band widths tall, spanning twice the front plus back waist,
    ''' with FExtension added at both ends. It marks side notches a front length in from each end,
    ''' adds CF markings at both ends for closures 1 and 2, and places the piece below the finished
    ''' length.
    ''' </summary>
    Friend Sub JeansJacketWaistband()

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 135&)
        gActiveCAD.SetColor(-1&, colWaistband)

        'called in Main
        'Horizontal Waistband
        GetExtensions(FExtension, BExtension)

        ' Upper closures 1 and 2 mark center front at X = 0 and at -2(F + B), so the two ends meet
        ' at the front opening.
        If udtStyle.UClosure = 1 Or udtStyle.UClosure = 2 Then
            dpP0.X = 0
            dpP0.Y = udtSetting.WaistbandWidth * 2
            dpP1.X = 0
            dpP1.Y = 0
            DrawCF(dpP0, dpP1)

            dpP0.X = -0.125
            dpP0.Y = 0.125
            DrawCFText(dpP0)

            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
            dpP0.Y = 0
            dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
            dpP1.Y = udtSetting.WaistbandWidth * 2
            DrawCF(dpP0, dpP1)
            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
            dpP0.Y = 0.125
            DrawCFText(dpP0)
        End If

        dpP0.X = FExtension
        dpP0.Y = 0
        ' The band is cut FExtension beyond both center-front lines. With F = 4, B = 5 and
        ' FExtension 1, it runs from 1 to -19.
        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension)
        dpP0.Y = 0
        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension)
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension)
        dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = 0 + FExtension
        dpP1.Y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = udtSetting.WaistbandWidth * 2
        dpP1.X = FExtension
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'Center Front
        dpP0.X = -gdFWaistLength
        dpP0.Y = 0
        dpP1.X = -gdFWaistLength
        dpP1.Y = 0.25
        DrawNotch(dpP0, dpP1)

        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
        dpP0.Y = 0
        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
        dpP1.Y = 0.25
        DrawNotch(dpP0, dpP1)

        dpP0.X = -(gdFWaistLength + gdBWaistLength)
        dpP0.Y = 0
        dpP1.X = -(gdFWaistLength + gdBWaistLength)
        dpP1.Y = udtSetting.WaistbandWidth * 2
        DrawNotch(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)
        dpP0.X = -4
        dpP0.Y = udtSetting.WaistbandWidth
        gsPieceName = "Waistband"
        DrawText(dpP0, 135&)

        'PLACE RIGHT SIDE PIECES
        dpP0.X = 0
        ' The piece is placed below the origin, 8 beyond the finished length.
        dpP0.Y = -(8 + udtSetting.FinLength)
        SeparatePieces(135, dpP0)
    End Sub
    ''' <summary>
    ''' Builds a peplum waistband the same way as JeansJacketWaistband, but its height is twice
    ''' BeltWidth instead of the band width. Upper closures 11 and 12 drop the front overlap.
    ''' </summary>
    Friend Sub PeplumWaistband()

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 135&)
        gActiveCAD.SetColor(-1&, colWaistband)

        'called in Main
        'Horizontal Waistband
        GetExtensions(FExtension, BExtension)

        ' Clearing FExtension here, after GetExtensions, makes both ends of the band sit exactly
        ' on the center-front lines.
        If udtStyle.UClosure = 12 Or udtStyle.UClosure = 11 Then
            FExtension = 0
        End If

        If udtStyle.UClosure = 1 Or udtStyle.UClosure = 2 Then
            dpP0.X = 0
            dpP0.Y = udtSetting.BeltWidth * 2
            dpP1.X = 0
            dpP1.Y = 0
            DrawCF(dpP0, dpP1)

            dpP0.X = -0.125
            dpP0.Y = 0.125
            DrawCFText(dpP0)

            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
            dpP0.Y = 0
            dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2)
            dpP1.Y = udtSetting.BeltWidth * 2
            DrawCF(dpP0, dpP1)
            dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
            dpP0.Y = 0.125
            DrawCFText(dpP0)
        End If

        dpP0.X = FExtension
        dpP0.Y = 0
        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The bottom edge is the entity tagged with SetDoNotCopyXData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension)
        dpP0.Y = 0
        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension)
        dpP1.Y = udtSetting.BeltWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 + FExtension)
        dpP0.Y = udtSetting.BeltWidth * 2
        dpP1.X = 0 + FExtension
        dpP1.Y = udtSetting.BeltWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = udtSetting.BeltWidth * 2
        dpP1.X = FExtension
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'Center Front
        dpP0.X = -gdFWaistLength
        dpP0.Y = 0
        dpP1.X = -gdFWaistLength
        dpP1.Y = 0.25
        DrawNotch(dpP0, dpP1)

        dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
        dpP0.Y = 0
        dpP1.X = -((gdFWaistLength + gdBWaistLength) * 2 - gdFWaistLength)
        dpP1.Y = 0.25
        DrawNotch(dpP0, dpP1)

        dpP0.X = -(gdFWaistLength + gdBWaistLength)
        dpP0.Y = 0
        dpP1.X = -(gdFWaistLength + gdBWaistLength)
        dpP1.Y = udtSetting.BeltWidth * 2
        DrawNotch(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)
        dpP0.X = -4
        dpP0.Y = udtSetting.BeltWidth
        gsPieceName = "Waistband"
        DrawText(dpP0, 135&)

        'PLACE RIGHT SIDE PIECES
        dpP0.X = 0
        ' The peplum band is placed 3 below the finished length, closer than the jacket band's 8.
        dpP0.Y = -(3 + udtSetting.FinLength)
        SeparatePieces(135, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the front stretch yoke on layer 135. It spans the front plus back waist and is twice
    ''' the yoke depth tall, with its left end marked as a place-on-fold center-front mirror line.
    ''' It also clears the shared FExtension field.
    ''' </summary>
    Friend Sub StretchYokeFront()
        Dim dWaistLength As Double

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 135&)
        gActiveCAD.SetColor(-1&, colWaistband)
        dWaistLength = gdFWaistLength + gdBWaistLength
        FExtension = 0.0#
        dpP0.X = 0!
        dpP0.Y = 0!
        dpP1.X = -dWaistLength
        dpP1.Y = 0!
        AddLineBP(dpP0, dpP1)

        '	Center Front
        dpP0.X = -dWaistLength
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -dWaistLength
        dpP1.Y = udtSetting.LYokeDepth * 2 + udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        dpP0.X = -(dWaistLength - 1 / 4)
        dpP0.Y = udtSetting.LYokeDepth
        DrawPlaceOnFoldText(dpP0, gdRAngle)

        dpP0.X = -dWaistLength
        dpP0.Y = udtSetting.LYokeDepth * 2
        dpP1.X = 0!
        dpP1.Y = udtSetting.LYokeDepth * 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0!
        dpP0.Y = udtSetting.LYokeDepth * 2
        dpP1.X = 0!
        dpP1.Y = 0!
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(dWaistLength - 4)
        dpP0.Y = udtSetting.LYokeDepth * 2 - 1
        gsPieceName = "Stretch Yoke"
        DrawText(dpP0, 135&)
        If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)

        ' The yoke is placed only for types 6 and 8. For any other type, SeparatePieces is not
        ' called.
        Select Case giGarmentType
            Case 6
                dpP0.X = 0
                dpP0.Y = gdSideseam + 5
                SeparatePieces(135, dpP0)
            Case 8
                dpP0.X = 0
                dpP0.Y = udtSetting.SkirtFinLength + 5
                SeparatePieces(135, dpP0)
        End Select
    End Sub
    ''' <summary>
    ''' Draws the back stretch yoke on layer 136 as a plain rectangle, the back waist long and twice
    ''' the yoke depth tall, then labels, seams and places it.
    ''' </summary>
    Friend Sub StretchYokeBack()
        'Assign layer 
        gActiveCAD.SetLayer(-1&, 136&)
        gActiveCAD.SetColor(-1&, colBWaistband)

        dpP0.X = 0!
        dpP0.Y = 0!
        dpP1.X = -gdBWaistLength
        dpP1.Y = 0!
        AddLineBP(dpP0, dpP1)
        '	Center Front
        dpP0.X = -gdBWaistLength
        dpP0.Y = 0
        dpP1.X = -gdBWaistLength
        dpP1.Y = udtSetting.LYokeDepth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBWaistLength
        dpP0.Y = udtSetting.LYokeDepth * 2
        dpP1.X = 0!
        dpP1.Y = udtSetting.LYokeDepth * 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0!
        dpP0.Y = udtSetting.LYokeDepth * 2
        dpP1.X = 0!
        dpP1.Y = 0!
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBWaistLength - 4)
        dpP0.Y = udtSetting.LYokeDepth * 2 - 1
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 136&)
        If udtSetting.SeamAll > 0 Then AddSeams(136, colBWaistband, False)

        Select Case giGarmentType
            Case 6
                ' For type 6, the back yoke is moved left by a quarter of the hip measurement plus
                ' twice the yoke depth. With HipCir 40 and LYokeDepth 2, that is -(10 + 4) = -14.
                dpP0.X = -(udtMeas.HipCir / 4 + udtSetting.LYokeDepth * 2)
                dpP0.Y = gdSideseam + 5
            Case 8
                dpP0.X = -(gdBodyWidth - 3)
                dpP0.Y = udtSetting.SkirtFinLength + 5
        End Select
        ' For types other than 6 and 8, dpP0 still holds the label point, and SeparatePieces
        ' receives it.
        SeparatePieces(136, dpP0)
    End Sub
    ''' <summary>
    ''' Draws one strip on layer 143 that is cut into seven belt loops, split by six markings. It
    ''' places the strip by garment type.
    ''' </summary>
    Friend Sub BeltLoops()
        Dim LoopHeight As Double = 0
        Dim LoopWidth As Double = 0
        Dim Space As Double = 0
        Dim i As Double
        Dim n As Integer

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 143&)
        gActiveCAD.SetColor(-1&, colStraps)

        ' The strip is one unit plus two seam allowances tall. Its length is seven times the band
        ' width plus a half unit plus two seam allowances. With WaistbandWidth 1.5 and SeamAll
        ' 0.5, it is 2 tall and (1.5 + 0.5 + 1) * 7 = 21 long.
        LoopHeight = 1 + udtSetting.SeamAll * 2
        LoopWidth = (udtSetting.WaistbandWidth + 1 / 2 + udtSetting.SeamAll * 2) * 7
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = LoopHeight
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = LoopWidth
        dpP0.Y = 0
        dpP1.X = LoopWidth
        dpP1.Y = LoopHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = LoopWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = LoopHeight
        dpP1.X = LoopWidth
        dpP1.Y = LoopHeight
        AddLineBP(dpP0, dpP1)
        ' Each loop is a seventh of the strip. With a length of 21, the loops are 3 long and the
        ' marks fall at 3, 6, 9, 12, 15 and 18.
        Space = LoopWidth / 7
        i = Space
        ' Six passes (n = 0 to 5) give the six inner divisions. The ends are the strip's edges.
        For n = 0 To 5
            dpP0.X = i
            dpP0.Y = LoopHeight
            dpP1.X = i
            dpP1.Y = 0
            DrawMarkings(dpP0, dpP1)
            i = i + Space
        Next n
        dpP0.X = 1
        dpP0.Y = LoopHeight * 0.6
        gsPieceName = "Belt Loops"
        DrawText(dpP0, 143&)
        ' Types 5 and 6 place the strip above the side-seam length, and type 8 above the skirt
        ' length. Any other type keeps the label point.
        Select Case giGarmentType
            Case 5, 6
                dpP0.X = -(gdFWaistLength + gdBWaistLength)
                dpP0.Y = gdSideseam + udtSetting.WaistbandWidth * 5
            Case 8
                dpP0.X = -((gdFWaistLength + gdBWaistLength) * 2)
                dpP0.Y = udtSetting.SkirtFinLength + udtSetting.WaistbandWidth * 5
        End Select
        SeparatePieces(143, dpP0)
    End Sub
    ''' <summary>
    ''' Draws a tie waistband on layer 136 as a strip 20 longer than the waist and 2 tall, running
    ''' to the right from X = 0. A marking sits at its middle, circles a quarter waist either side
    ''' of it on both long edges, and a fold mark runs along half height. It is labeled and placed
    ''' according to the lower style.
    ''' </summary>
    Friend Sub TieWaistband()
        Dim LWaistWidth As Double = 0
        Dim LWaistHeight As Double = 1
        Dim Wrap As Integer = 1

        'Assign layer 
        gActiveCAD.SetLayer(-1&, 136&)
        gActiveCAD.SetColor(-1&, colBWaistband)

        ' With WaistCir 28, the strip is 48 long. Wrap is the middle, 24, and the circles fall at
        ' 24 - 7 = 17 and 24 + 7 = 31.
        LWaistWidth = udtMeas.WaistCir + 20
        ' CInt rounds half values to the nearest even integer, so an odd length such as 47 gives
        ' 24, not 23.5. The middle mark and the circles therefore move by half a unit.
        Wrap = CInt(LWaistWidth / 2)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = LWaistWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = Wrap
        dpP0.Y = 0
        dpP1.X = Wrap
        dpP1.Y = LWaistHeight * 2
        DrawMarkings(dpP0, dpP1)
        dpP0.X = Wrap + udtMeas.WaistCir / 4
        dpP0.Y = 0
        CircleMarking(dpP0)
        dpP0.X = Wrap - udtMeas.WaistCir / 4
        dpP0.Y = 0
        CircleMarking(dpP0)
        dpP0.X = LWaistWidth
        dpP0.Y = LWaistHeight * 2
        dpP1.X = 0
        dpP1.Y = LWaistHeight * 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = Wrap + udtMeas.WaistCir / 4
        dpP0.Y = LWaistHeight * 2
        CircleMarking(dpP0)
        dpP0.X = Wrap - udtMeas.WaistCir / 4
        dpP0.Y = LWaistHeight * 2
        CircleMarking(dpP0)

        ' The lengthwise marking at LWaistHeight sits halfway up the strip, along the fold.
        dpP0.X = LWaistWidth
        dpP0.Y = LWaistHeight
        dpP1.X = 0
        dpP1.Y = LWaistHeight
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = LWaistHeight * 2
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = LWaistWidth
        dpP0.Y = 0
        dpP1.X = dpP0.X
        dpP1.Y = LWaistHeight * 2
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(136, colBWaistband, False)
        dpP0.X = 4
        dpP0.Y = LWaistHeight
        ' Crinoline styles label the piece "Front Waistband". All other styles use "Waistband".
        Select Case udtStyleText.LStyle
            Case "Crinoline"
                gsPieceName = "Front Waistband"
            Case Else
                gsPieceName = "Waistband"
        End Select
        DrawText(dpP0, 136&)

        ' Crinoline and the two named gown styles place the strip left of the origin, by its full
        ' length. The gown style with "2" also drops it below the finished skirt length. All other
        ' styles place it 10 below the origin.
        Select Case udtStyleText.LStyle
            Case "Crinoline"
                dpP0.X = -(udtMeas.WaistCir + 20)
                dpP0.Y = 10
            Case "17EarlyGown2"
                dpP0.X = -LWaistWidth
                dpP0.Y = -(7 + udtSetting.SkirtFinLength)
            Case "17EarlyGown1"
                dpP0.X = -LWaistWidth
                dpP0.Y = -15
            Case Else
                dpP0.X = 0
                dpP0.Y = -10
        End Select
        SeparatePieces(136, dpP0)
    End Sub
End Module
