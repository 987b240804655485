''' <summary>
''' Draws flat pattern pieces (facings, a lace closure strip, gather bands and plain templates) into
''' the active CAD document, each on its own layer and color. Each Sub picks a layer and color,
''' builds an outline one edge at a time by loading the module-level scratch points and passing them
''' to AddLineBP, places a label, and usually adds seam allowance when udtSetting.SeamAll is above
''' zero before calling SeparatePieces with an offset. Sizes come from shared globals such as
''' gdFacingLength, udtMeas and udtSetting, or from fixed numbers. Every Sub shares the same scratch
''' points, but each assigns them before reading them, so no Sub depends on values left by another.
''' </summary>
Module modHistoricFacings

    ''' <summary>
    ''' Scratch endpoints reused for every edge and mark in every Sub; they are module fields, so
    ''' their values persist between calls.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpp2 As modStructures.Point2d
    ''' <summary>
    ''' Output points filled by Locate or LinePt and then used as line endpoints.
    ''' </summary>
    Dim P1 As modStructures.Point2d
    Dim P0 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    ''' <summary>
    ''' Read only by the Ruched Bustle branch of GeneralFacingHistoric.
    ''' </summary>
    Dim dLegLength As Double = 0

    'Facings
    Friend Sub GeneralFacingHistoric(ByVal bAddSeams As Boolean)
        Dim dLength As Double = 0
        Dim dWidth As Double = 0

        ' Layer 129 with colFacingFront is shared with the sleeve facing and the fitchets facing.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        dLength = gdFacingLength
        dWidth = gdFacingWidth

        ' The four edges trace the rectangle from (0,0) up the left side, across the top, down the
        ' right side and along the bottom.
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5 : dpP0.Y = 0.5

        ' Unlike the other Subs, this one does not set gsPieceName, so the label shows whatever
        ' name the caller left there.
        AddTextBP(dpP0, gsPieceName)

        Select Case udtStyleText.UStyle
            Case "Ruched Bustle"
                dpP0.X = 0 : dpP0.Y = 0
                dpP1.X = 0 : dpP1.Y = dLength

                ' One third of the left edge, so a facing 12 long gives a leg of 4.
                dLegLength = LINELENGTH(dpP0, dpP1) / 3

                ' Two points on the left edge measured from the top corner, dividing it into
                ' thirds; with length 12 they sit at distances 4 and 8.
                Locate(dpP1, dpP0, dLegLength, P0)
                Locate(dpP1, dpP0, dLegLength * 2, P1)

                ' Each mark runs the full facing width horizontally at the height of its point.
                P2.X = P0.X + gdFacingWidth : P2.Y = P0.Y
                DrawMarkings(P0, P2)

                P2.X = P1.X + gdFacingWidth : P2.Y = P1.Y
                DrawMarkings(P1, P2)
            Case Else
        End Select

        ' Seams are added only when the caller asks for them and a seam allowance is configured.
        If udtSetting.SeamAll > 0 And bAddSeams = True Then
            AddSeams(129, colFacingFront, False)
        End If
    End Sub

    ''' <summary>
    ''' The layer and color come from the caller, so the same rectangle serves several binding
    ''' pieces.
    ''' </summary>
    Friend Sub BindingTemplate(ByVal dFacingLength As Double, ByVal dFacingWidth As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dFacingLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = dFacingLength
        dpP1.X = dFacingWidth : dpP1.Y = dFacingLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = dFacingWidth : dpP0.Y = dFacingLength
        dpP1.X = dFacingWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dFacingWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5 : dpP0.Y = 1

        DrawTextToAngle(dpP0, gdRAngle)

        ' Only layer 124 is moved by SeparatePieces; other layers stay where they were drawn. No
        ' seam allowance is added here.
        If iLayerNum = 124 Then
            dpP0.X = 10 : dpP0.Y = 0
            SeparatePieces(124, dpP0)
        End If

    End Sub

    Friend Sub FourteenSurcoteSleeveFacing()
        Dim dLength As Double = 0
        Dim dWidth As Double = 0

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' Two units longer than the general facing, with a fixed width of 4.
        dLength = gdFacingLength + 2
        dWidth = 4

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        ' A short crossbar 1/4 wide, centred on the facing and 2 below the top edge; with width 4
        ' it runs from x = 1.875 to 2.125.
        dpP0.X = dWidth / 2 - 1 / 8 : dpP0.Y = dLength - 2
        dpP1.X = dWidth / 2 + 1 / 8 : dpP1.Y = dLength - 2

        DrawMarkings(dpP0, dpP1)

        ' A centre line from the bottom edge up to the crossbar.
        dpP0.X = dWidth / 2 : dpP0.Y = 0
        dpP1.X = dWidth / 2 : dpP1.Y = dLength - 2

        DrawMarkings(dpP0, dpP1)

        ' The two side lines start 1/4 either side of the centre at the bottom and narrow to the
        ' crossbar ends, giving a tapered slot.
        dpP0.X = dWidth / 2 - 1 / 4 : dpP0.Y = 0
        dpP1.X = dWidth / 2 - 1 / 8 : dpP1.Y = dLength - 2

        DrawMarkings(dpP0, dpP1)

        dpP0.X = dWidth / 2 + 1 / 4 : dpP0.Y = 0
        dpP1.X = dWidth / 2 + 1 / 8 : dpP1.Y = dLength - 2

        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0.5 : dpP0.Y = 0.5

        gsPieceName = "Sleeve Facing"
        DrawTextToAngle(dpP0, gdRAngle)

        If udtSetting.SeamAll > 0 Then
            AddSeams(129, colFacingFront, False)
        End If

        ' The Y offset is the negative of the full piece length.
        dpP0.X = 10 : dpP0.Y = -(gdFacingLength + 2)
        SeparatePieces(129, dpP0)

    End Sub

    Friend Sub LaceClosureFacing()
        Dim dLength As Double = 0
        Dim dWidth As Double = 0

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        ' The strip length depends on the style; unlisted styles use the centre-back measurement
        ' plus hip depth.
        Select Case udtStyleText.UStyle
            Case "12th Bliaut 1", "12th Bliaut Corsage", "Bliaut Corset"
                dLength = gdCBLength
            Case "16th Empire Gown"
                dLength = udtSetting.HipDepth
            Case "15th Gown"
                dLength = gdCBLength + udtSetting.HipDepth
            Case Else
                dLength = udtMeas.Cb + udtSetting.HipDepth
        End Select

        dWidth = 2

        ' The top edge is drawn first, right to left, but the four edges still close the same
        ' 2-wide rectangle.
        dpP0.X = dWidth : dpP0.Y = dLength
        dpP1.X = 0 : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5 : dpP0.Y = 0.5

        gsPieceName = "Lace Closure Facing"
        DrawTextToAngle(dpP0, gdRAngle)

        If udtSetting.SeamAll > 0 Then
            AddSeams(132, colYBack, False)
        End If

        ' The move offset also depends on the style; 14th Cotehardie uses a fixed X of 5 instead
        ' of one based on the back offset.
        Select Case udtStyleText.UStyle
            Case "16th Empire Gown"
                dpP0.X = gdBackXOffset - (gdBodyWidth + 6) : dpP0.Y = 0
            Case "19th Early Gown"
                dpP0.X = gdBackXOffset - (gdBodyWidth + 20) : dpP0.Y = -gdCBLength
            Case "14th Cotehardie"
                dpP0.X = 5 : dpP0.Y = -(gdCBLength / 2)
            Case Else
                dpP0.X = gdBackXOffset - (gdBodyWidth + 6) : dpP0.Y = -(gdCBLength / 2)
        End Select

        SeparatePieces(132, dpP0)

    End Sub

    Friend Sub FitchetsFacing()
        Dim dLength As Double = 0
        Dim dWidth As Double = 0

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' A fixed 9 by 3 piece, independent of any measurement.
        dLength = 9
        dWidth = 3

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        ' These four marks outline a slot 0.5 wide, centred at x = 1.5, running from y = 2 to y =
        ' 7.
        dpP0.X = 1.25 : dpP0.Y = 7
        dpP1.X = 1.75 : dpP1.Y = 7

        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1.25 : dpP0.Y = 7
        dpP1.X = 1.25 : dpP1.Y = 2

        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1.75 : dpP0.Y = 7
        dpP1.X = 1.75 : dpP1.Y = 2

        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1.25 : dpP0.Y = 2
        dpP1.X = 1.75 : dpP1.Y = 2

        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0.5 : dpP0.Y = 0.5

        gsPieceName = "Fitchets Facing"
        DrawTextToAngle(dpP0, gdRAngle)

        If udtSetting.SeamAll > 0 Then
            AddSeams(129, colFacingFront, False)
        End If

        dpP0.X = 5 : dpP0.Y = 5
        SeparatePieces(129, dpP0)

    End Sub

    Friend Sub ArmholeGatherBand()
        Dim dLength As Double = 0
        Dim dWidth As Double = 0


        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colArmholeBand)

        ' The seam allowance is built into the length because AddSeams is not called; with Bicep
        ' 12 and SeamAll 0.5, the length is 14 / 2 + 1 = 8.
        dLength = ((udtMeas.Bicep + 2) / 2) + (udtSetting.SeamAll * 2)
        dWidth = 1

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5 : dpP0.Y = 0.5

        gsPieceName = "Armscye Template"
        DrawTextToAngle(dpP0, gdRAngle)
        dpP0.X = 3 : dpP0.Y = 0
        SeparatePieces(139, dpP0)


    End Sub


    Friend Sub NecklineGatherBandHIST()
        Dim dLength As Double = 0
        Dim dWidth As Double = 0

        gActiveCAD.SetLayer(-1, 138)
        gActiveCAD.SetColor(-1, colNecklineBand)

        ' Twice the distance of the front neck point from the axis, plus 3; a neck point at X =
        ' -3.5 gives 10.
        dLength = Math.Abs(gdpFNeckPt.X * 2) + 3
        dWidth = 2

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = dLength

        ' Instead of a right angle, the top edge leaves the corner at -45 degrees for a distance
        ' equal to the width, ending at P1.
        LinePt(dpP0, dpP1, dWidth, DEG2RAD(-45), P1)
        AddLineBP(dpP0, P1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dWidth : dpP1.Y = 0


        ' The bottom edge mirrors the top at +45 degrees, ending at P0.
        LinePt(dpP0, dpP1, dWidth, DEG2RAD(45), P0)
        AddLineBP(dpP0, P0)


        ' P0 to P1 closes the outline in place of a vertical right edge, so both ends of the band
        ' are slanted.
        AddLineBP(P0, P1)

        dpP0.X = 0.5 : dpP0.Y = 2

        gsPieceName = "Neckline Band"
        DrawTextToAngle(dpP0, gdRAngle)

        If udtSetting.SeamAll > 0 Then
            AddSeams(138, colNecklineBand, False)
        End If

        dpP0.X = 3 : dpP0.Y = 0
        SeparatePieces(138, dpP0)


    End Sub

    Friend Sub ShoulderGatherBandHIST()
        Dim dLength As Double = 0
        Dim dWidth As Double = 0

        gActiveCAD.SetLayer(-1, 141)
        gActiveCAD.SetColor(-1, colShoulderBand)

        ' With FNeckDepth 4 the length is (2.75 + 4) * 2 + 3 = 16.5; the ends are slanted the same
        ' way as the neckline band.
        dLength = ((2.75 + udtSetting.FNeckDepth) * 2) + 3
        dWidth = 2

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = dLength

        LinePt(dpP0, dpP1, dWidth, DEG2RAD(-45), P1)
        AddLineBP(dpP0, P1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dWidth : dpP1.Y = 0

        LinePt(dpP0, dpP1, dWidth, DEG2RAD(45), P0)
        AddLineBP(dpP0, P0)

        AddLineBP(P0, P1)

        dpP0.X = 0.5 : dpP0.Y = 2

        gsPieceName = "Shoulder Band"
        DrawTextToAngle(dpP0, gdRAngle)

        If udtSetting.SeamAll > 0 Then
            AddSeams(141, colShoulderBand, False)
        End If

        dpP0.X = 8 : dpP0.Y = 0
        SeparatePieces(141, dpP0)

    End Sub

    Friend Sub HipGatherBand()
        Dim dLength As Double = 0
        Dim dWidth As Double = 0

        gActiveCAD.SetLayer(-1, 31)
        gActiveCAD.SetColor(-1, colHipBand)

        ' Seam allowance for both ends is added to the length directly, since AddSeams is not
        ' called; a side seam of 10 with SeamAll 0.5 gives 11.
        dLength = gdFSideseamLength + (udtSetting.SeamAll * 2)
        dWidth = 1

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = dLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = dWidth : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dWidth : dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5 : dpP0.Y = 0.5

        gsPieceName = "Sideseam Template"
        DrawTextToAngle(dpP0, gdRAngle)

        dpP0.X = 5 : dpP0.Y = -5
        SeparatePieces(31, dpP0)

    End Sub

End Module
