' Draws the front neckline outline of notched-lapel and revere fronts, and the separate collar
' piece for vests, into the active CAD drawing. The inputs are the measurement, setting and style
' records. Each sub sets a layer and colour, reads the front extension, and places the roll-line
' bottom at that X. It then builds notch and lapel points by intersection, offset and rotation
' before adding lines and three-point arcs. Working points sit in module-level fields and in
' globals such as gdpRollLineTop, so a value left by one call is still there when the next sub
' runs. The two vest subs then label, seam and separate the collar layer.
Imports CalvaNia.modStructures

Module modNotchedCollars

    Dim FHip As Double = 0

    Dim BHip As Double = 0

    Dim dRollAmount As Double

    Dim CfNeckPt As Point2d

    Dim CbNeckPt As Point2d

    Dim CbStylePt As Point2d

    Dim CfHem As Point2d

    Dim FSideHem As Point2d

    Dim dpP0 As Point2d

    Dim dpP1 As Point2d

    Dim dpP2 As Point2d

    Dim bReturnVal As Boolean = False

    Dim LegLength As Double = 0

    Dim FNeckPt As Point2d

    Dim FrontFinLength As Double = 0

    Dim P0 As Point2d

    Dim P1 As Point2d

    Dim P2 As Point2d

    Dim P3 As Point2d

    Dim P4 As Point2d

    Dim P5 As Point2d

    Dim P6 As Point2d

    Dim P7 As Point2d

    Dim P8 As Point2d

    Dim P9 As Point2d

    Dim P10 As Point2d

    Dim TopNotch As Point2d

    Dim BotNotch As Point2d

    Dim NotchPt As Point2d

    Dim MidNotch As Point2d

    Dim dAngle As Double = 0

    Dim FExtension As Double = 0

    Dim BExtension As Double = 0

    ''' <summary>
    ''' Inside LapelNeckline, RevereNeckline and SquareLapelNeckline the BustAdj parameter hides
    ''' this field, so those subs read the argument and not this value.
    ''' </summary>
    Dim BustAdj As Double = 0

    Dim HemAllowance As Double = 0

    Dim dpMidNeck As Point2d

    ''' <summary>
    ''' Bottom end of the roll line. Every sub sets its X to FExtension; its Y is Cf less
    ''' FNeckDepth, plus twice the bust adjustment in the non-vest subs.
    ''' </summary>
    Dim dpRollBot As Point2d

    ''' <summary>
    ''' Lapel tip: first placed at the lapel width, then rotated about the notch by the lapel angle,
    ''' and for peaked styles moved in Y by PeakDepth.
    ''' </summary>
    Dim LapelPt As Point2d

    ''' <summary>
    ''' Builds the roll line from the neck, finds the notch where the lapel edge meets a line square
    ''' to the shoulder, then draws the neck arc, lapel edge and front edge on the caller's layer.
    ''' </summary>
    Friend Sub LapelNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim lEHandle As Long = 0
        Dim dpFinStartPt As Point2d
        Dim dCollarOffset As Double = 0
        Dim dRightAngle As Double = 2
        Dim dpSplitPt As Point2d

        'Lapel Collar GENERATED to make collar pieces with front ends have roll up behind.

        Select Case udtStyle.LapelStyle
            ' Style 3 is the square lapel, which sets its own layer and rebuilds the roll line, so
            ' control leaves before any drawing here.
            Case 3
                Call SquareLapelNeckline(BustAdj, iLayerNum, LayerColor)
                Exit Sub
        End Select

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' FExtension is read right after this call as the X of the roll bottom; BExtension is not
        ' used in this sub.
        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        ' With Cf 15, FNeckDepth 8 and BustAdj 0.5 the roll bottom sits at Y = 15 - 8 + 1 = 8.
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        ' Half the collar width less a quarter, so a collar width of 3 gives an offset of 1.25.
        dCollarOffset = (udtSetting.CollarWidth / 2) - 0.25
        ' The distance is measured from the shoulder point and is the full neck-to-shoulder length
        ' plus the offset, so the target lies the offset beyond the neck point.
        Locate(gdpFShldPt, FNeckPt, LegLength + dCollarOffset, dpFinStartPt)
        Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck)
        ' LinePt writes into the same point it reads, turning the quarter-inch step by gdRAngle to
        ' give the middle point of the neck arc.
        LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck)

        ' These two points, 0.25 apart at height Cf, give FindArcInt a horizontal reference. The
        ' roll top it returns in gdpRollLineTop drives every later step.
        dpP0.X = 0.0#
        dpP0.Y = udtMeas.Cf

        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf
        Call FindArcInt(dpRollBot, dpFinStartPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lEHandle)

        ' Locate writes back into its first argument, so the roll top moves NotchDepth along the
        ' roll line toward the roll bottom.
        Call Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)

        dpP1.X = 0
        dpP1.Y = gdpRollLineTop.Y

        ' The distance from the roll top to X = 0 at the same height; a roll top 2 from centre
        ' with LapelWidth 3 puts LapelPt 5 along that horizontal.
        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        Call Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        ' P4 lies a full shoulder length from the neck point, square to the shoulder line. The
        ' line from the neck to P4 is what the lapel line is cut against.
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4)
        ' NotchPt becomes the crossing of the roll-top-to-lapel line with that square line. It is
        ' the pivot for the lapel rotation below.
        Call FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        LegLength = LINELENGTH(NotchPt, LapelPt)
        ' The rotation keeps the notch-to-tip length unchanged. A LapelAngle of 10 becomes about
        ' 0.1745 radians here.
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        Call DrawMarkings(gdpRollLineTop, dpRollBot)
        Call CircleMarking(gdpRollLineTop)

        ' NotchPt is overwritten with a point NotchWidth along the lapel edge from the roll top.
        ' From here on, every branch uses this marking point rather than the intersection.
        Call Locate(gdpRollLineTop, LapelPt, udtSetting.NotchWidth, NotchPt)
        Call DrawTriangleMarking(NotchPt)

        ' The raglan substitution happens after the roll line is fixed, so it changes only the
        ' neck arc. The extra X nudge is 0.2 less a tenth of NotchDepth: 0.1 for a depth of 1.
        Select Case udtStyleText.UStyle
            Case "Raglan"
                FNeckPt.X = gdpRaglanFMidNeck.X
                FNeckPt.Y = gdpRaglanFMidNeck.Y
                Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck)
                LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck)
                dpMidNeck.X = dpMidNeck.X + 0.2 - (udtSetting.NotchDepth * 0.1)
            Case Else
                'Leave Point as is
        End Select

        Call AddArcBP(FNeckPt, dpMidNeck, gdpRollLineTop)

        Select Case udtStyle.LapelShape
            Case 2
                Select Case udtStyle.LapelStyle
                    Case 2

                        ' Peaked lapel: only the Y of the tip moves, by PeakDepth measured from
                        ' the notch marking; its X stays where the rotation left it.
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth

                        Call AddLineBP(gdpRollLineTop, NotchPt)

                        ' Guide point for the front-edge arc: half a unit from the roll bottom for
                        ' closure 2, otherwise just off the lapel tip.
                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, dpSplitPt)
                        ' Both points lie on the front-edge arc at half the notch-to-tip length
                        ' and a quarter more. With a length of 3 they sit at 1.5 and 1.75, and P0
                        ' becomes where the front edge resumes.
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2 + 0.25, P0)

                        Call AddLineBP(NotchPt, dpSplitPt)
                        Call AddArcBP(dpSplitPt, P1, P0)

                        ' The guide is rebuilt around P0, because the last arc now starts there
                        ' and not at the tip.
                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03
                            dpP1.Y = P0.Y - 0.5
                        End If

                        Call AddArcBP(P0, dpP1, dpRollBot)

                    Case Else

                        ' dRightAngle is a distance of 2 here. P0 and P4 sit 2 back from the tip
                        ' along each edge, and the arc through P1 rounds the corner so the tip
                        ' itself is left off the outline.
                        Locate(LapelPt, gdpRollLineTop, dRightAngle, P0)

                        Locate(LapelPt, gdpRollLineTop, dRightAngle - 0.25, P1)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        'locate Right angle up from end
                        Locate(LapelPt, dpRollBot, dRightAngle, P4)

                        'Add Arc connecting right angle to front edge
                        Call AddArcBP(P0, P1, P4)

                        Call AddLineBP(gdpRollLineTop, P0)
                        Call AddLineBP(P4, dpRollBot)

                End Select
            ' Any shape other than 2 gives a sharp tip: straight edge lines, then one front-edge
            ' arc from the tip to the roll bottom.
            Case Else
                Select Case udtStyle.LapelStyle
                    Case 2
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        Call AddLineBP(gdpRollLineTop, NotchPt)
                        Call AddLineBP(LapelPt, NotchPt)
                    Case Else
                        Call AddLineBP(LapelPt, gdpRollLineTop)
                End Select

                ' Both closures draw the same arc; only its middle guide point differs.
                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5

                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5

                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Vest version with no bust adjustment or raglan handling. It draws the roll line and neck arc
    ''' on the front layer, then builds the lapel as its own collar piece.
    ''' </summary>
    Friend Sub LapelVestNeckline()

        Dim lEHandle As Long = 0
        Dim dpFinStartPt As Point2d
        Dim dCollarOffset As Double = 0
        Dim dRightAngle As Double = 2

        'Lapel VEST Collar.
        gActiveCAD.SetLayer(-1, LAY_UFRONT)
        gActiveCAD.SetColor(-1, colUFront)

        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        ' No bust term here, so the roll bottom is simply Cf less the neck depth.
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        dCollarOffset = (udtSetting.CollarWidth / 2) - 0.25
        Locate(gdpFShldPt, FNeckPt, LegLength + dCollarOffset, dpFinStartPt)
        Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck)
        LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck)

        dpP0.X = 0.0#
        dpP0.Y = udtMeas.Cf

        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf
        Call FindArcInt(dpRollBot, dpFinStartPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lEHandle)

        Call Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)

        dpP1.X = 0
        dpP1.Y = gdpRollLineTop.Y

        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        Call Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4)
        Call FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        LegLength = LINELENGTH(NotchPt, LapelPt)
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        'FRONT PANEL

        Call AddLineBP(gdpRollLineTop, dpRollBot)
        Call AddArcBP(FNeckPt, dpMidNeck, gdpRollLineTop)

        'COLLAR PIECE Ufront Layer changed to colllar layer

        gActiveCAD.SetLayer(-1, LAY_UCOLLAR)
        gActiveCAD.SetColor(-1, colUCollar)
        ' The roll line is added again on the collar layer so the collar piece has its own fold
        ' edge, separate from the front panel.
        Call AddLineBP(gdpRollLineTop, dpRollBot)

        Select Case udtStyle.LapelShape
            Case 2

                Locate(LapelPt, gdpRollLineTop, dRightAngle, P0)

                Locate(LapelPt, gdpRollLineTop, dRightAngle - 0.25, P1)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                End If

                'locate Right angle up from end
                Locate(LapelPt, dpRollBot, dRightAngle, P4)

                'Add Arc connecting right angle to front edge
                Call AddArcBP(P0, P1, P4)

                Call AddLineBP(gdpRollLineTop, P0)
                Call AddLineBP(P4, dpRollBot)

            Case Else

                Call AddLineBP(LapelPt, gdpRollLineTop)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select

        ' The label is placed 1 across and 2 down from the roll top, inside the collar piece.
        dpP0.X = gdpRollLineTop.X + 1
        dpP0.Y = gdpRollLineTop.Y - 2
        ' The piece name is set before DrawText is called, since no name is passed in the call.
        gsPieceName = "Collar"
        Call DrawText(dpP0, LAY_UCOLLAR)
        ' Seam allowances are added only when SeamAll is positive; zero or negative leaves the
        ' bare outline.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_UCOLLAR, colUCollar, True)
        End If

        ' The collar layer is handed to SeparatePieces with an offset of 5 in X and none in Y.
        dpP0.X = 5
        dpP0.Y = 0
        Call SeparatePieces(LAY_UCOLLAR, dpP0)

    End Sub

    ''' <summary>
    ''' Revere neckline without a roll-line construction. The lapel starts straight from the front
    ''' neck point, so FNeckPt stands in for the roll top in every branch.
    ''' </summary>
    Friend Sub RevereNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim dRightAngle As Double = 2
        Dim dpSplitPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        dAngle = DEG2RAD(udtSetting.LapelAngle)

        ' The tip starts LapelWidth beyond the front extension at neck height. It is then rotated
        ' about the neck point, keeping that length; FExtension 1.5 and width 3 give X = 4.5.
        LapelPt.X = FExtension + udtSetting.LapelWidth
        LapelPt.Y = FNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, LapelPt)

        LinePt(FNeckPt, LapelPt, LegLength, dAngle, LapelPt)

        'locate the point to add the shape
        Call Locate(FNeckPt, LapelPt, udtSetting.NotchWidth, NotchPt)

        ' Roll-line markings run from the neck point to the roll bottom here, and no circle or
        ' triangle marking is drawn.
        Call DrawMarkings(FNeckPt, dpRollBot)

        Select Case udtStyle.LapelShape
            Case 2

                Select Case udtStyle.LapelStyle
                    Case 2

                        ' Peak lift is taken from the notch point, which lies NotchWidth along the
                        ' neck-to-tip line.
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth

                        Call AddLineBP(FNeckPt, NotchPt)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, dpSplitPt)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2 + 0.25, P0)

                        Call AddLineBP(NotchPt, dpSplitPt)
                        Call AddArcBP(dpSplitPt, P1, P0)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03
                            dpP1.Y = P0.Y - 0.5
                        End If

                        Call AddArcBP(P0, dpP1, dpRollBot)

                    Case Else
                        ' Same corner rounding as the notched lapel: 2 and 1.75 back from the tip
                        ' toward the neck, and 2 down the front edge.
                        Locate(LapelPt, FNeckPt, dRightAngle, P0)

                        Locate(LapelPt, FNeckPt, dRightAngle - 0.25, P1)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        'locate Right angle up from end
                        Locate(LapelPt, dpRollBot, dRightAngle, P4)

                        'Add Arc connecting right angle to front edge
                        Call AddArcBP(P0, P1, P4)

                        Call AddLineBP(FNeckPt, P0)
                        Call AddLineBP(P4, dpRollBot)

                End Select
            Case Else
                ' Sharp tip: with a peak the edge runs through the notch point, otherwise straight
                ' from neck to tip.
                Select Case udtStyle.LapelStyle
                    Case 2
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        Call AddLineBP(FNeckPt, NotchPt)
                        Call AddLineBP(LapelPt, NotchPt)
                    Case Else
                        Call AddLineBP(FNeckPt, LapelPt)
                End Select


                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Vest revere: the front layer gets only the neck-to-roll-bottom line, and the collar layer
    ''' repeats it before the lapel shape is added.
    ''' </summary>
    Friend Sub RevereVestNeckline()

        Dim dRightAngle As Double = 2

        gActiveCAD.SetLayer(-1, LAY_UFRONT)
        gActiveCAD.SetColor(-1, colUFront)

        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        dAngle = DEG2RAD(udtSetting.LapelAngle)

        LapelPt.X = FExtension + udtSetting.LapelWidth
        LapelPt.Y = FNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, LapelPt)

        LinePt(FNeckPt, LapelPt, LegLength, dAngle, LapelPt)


        'Front Panel
        Call AddLineBP(FNeckPt, dpRollBot)

        'COLLAR PIECE as ufront changed to 116 Collar
        gActiveCAD.SetLayer(-1, LAY_UCOLLAR)
        gActiveCAD.SetColor(-1, colUCollar)

        ' Repeating the fold line on the collar layer closes the collar piece along its inner
        ' edge.
        Call AddLineBP(FNeckPt, dpRollBot)

        Select Case udtStyle.LapelShape
            Case 2

                Locate(LapelPt, FNeckPt, dRightAngle, P0)

                Locate(LapelPt, FNeckPt, dRightAngle - 0.25, P1)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                End If

                'locate Right angle up from end
                Locate(LapelPt, dpRollBot, dRightAngle, P4)

                'Add Arc connecting right angle to front edge
                Call AddArcBP(P0, P1, P4)

                Call AddLineBP(FNeckPt, P0)
                Call AddLineBP(P4, dpRollBot)

            Case Else

                Call AddLineBP(FNeckPt, LapelPt)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select

        ' This sub never sets gdpRollLineTop. The label is placed from whatever value the global
        ' already holds.
        dpP0.X = gdpRollLineTop.X + 1
        dpP0.Y = gdpRollLineTop.Y - 2
        gsPieceName = "Collar"
        Call DrawText(dpP0, LAY_UCOLLAR)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_UCOLLAR, colUCollar, True)
        End If

        dpP0.X = 5
        dpP0.Y = 0
        Call SeparatePieces(LAY_UCOLLAR, dpP0)

    End Sub

    ''' <summary>
    ''' Square lapel: a horizontal line NotchDepth below Cf sets the notch level. The notch comes
    ''' from intersections, and the roll top is placed last, 1 from the notch toward the tip.
    ''' </summary>
    Friend Sub SquareLapelNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        ' Unlike LapelNeckline, the raglan neck point is swapped in before any construction, so
        ' the whole lapel follows it.
        Select Case udtStyleText.UStyle
            Case "Raglan"
                FNeckPt.X = gdpRaglanFMidNeck.X
                FNeckPt.Y = gdpRaglanFMidNeck.Y
            Case Else
                'Leave Point as is
        End Select
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        ' P1 lies 1 beyond the neck point along the shoulder line, measured as the shoulder length
        ' plus 1 from the shoulder point.
        Call Locate(gdpFShldPt, FNeckPt, LegLength + 1, P1)

        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth

        dpP2.X = -2
        dpP2.Y = udtMeas.Cf - udtSetting.NotchDepth

        ' P2 is where the line from P1 toward the origin crosses the horizontal at Cf less
        ' NotchDepth. With Cf 15 and NotchDepth 1 that level is Y = 14.
        Call FindInt(P1, dpP0, dpP1, dpP2, P2)
        ' The same values are assigned again, so the horizontal reference used below is unchanged.
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth
        LegLength = LINELENGTH(P2, dpP1)
        ' TopNotch continues past X = 0 by LapelWidth along the notch-level horizontal.
        Call Locate(P2, dpP1, LegLength + udtSetting.LapelWidth, TopNotch)
        dAngle = DEG2RAD(udtSetting.LapelAngle)
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4)
        ' The notch is where the line from P2 to TopNotch meets the line square to the shoulder
        ' from the neck point.
        Call FindInt(TopNotch, P2, FNeckPt, P4, NotchPt)
        Call AddLineBP(FNeckPt, NotchPt)

        LegLength = LINELENGTH(NotchPt, TopNotch)
        LinePt(NotchPt, TopNotch, LegLength, dAngle, TopNotch)

        ' A shape of 0 is written back as 1 into the shared style record, so the change remains
        ' after this call.
        If udtStyle.LapelShape = 0 Then
            udtStyle.LapelShape = 1
        End If


        Select Case udtStyle.LapelShape
            Case 2
                ' The corner is rounded with points 0.5 and 0.25 in from TopNotch along the top
                ' edge, and P4 0.5 along the front-edge arc.
                Locate(TopNotch, NotchPt, 0.5, P0)
                Locate(TopNotch, NotchPt, 0.25, P1)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = TopNotch.X + 0.03
                    dpP1.Y = TopNotch.Y - 0.5
                End If


                LocatePtArc(TopNotch, dpP1, dpRollBot, 0.5, P4)
                Call AddArcBP(P0, P1, P4)
                Call AddLineBP(NotchPt, P0)
                Call AddLineBP(P4, dpRollBot)
                LegLength = LINELENGTH(NotchPt, TopNotch)
                ' The triangle sits NotchWidth from the notch toward the tip; LegLength computed
                ' just above is not used by it.
                Call Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                Call DrawTriangleMarking(P10)
            Case Else

                Call AddLineBP(TopNotch, NotchPt)
                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(TopNotch, dpP1, dpRollBot)
                Else
                    dpP1.X = TopNotch.X + 0.03
                    dpP1.Y = TopNotch.Y - 0.5
                    Call AddArcBP(TopNotch, dpP1, dpRollBot)
                End If

                LegLength = LINELENGTH(NotchPt, TopNotch)
                Call Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                Call DrawTriangleMarking(P10)
        End Select

        ' gdpRollLineTop is set only now, 1 from the notch toward the tip, after the outline is
        ' drawn. The markings and the circle at the notch use the final points.
        Call Locate(NotchPt, TopNotch, 1, gdpRollLineTop)
        Call DrawMarkings(gdpRollLineTop, dpRollBot)
        Call CircleMarking(NotchPt)

    End Sub

End Module
