''' <summary>
''' Draws the back neckline of a garment pattern into the active CAD drawing, picking a curve, line
''' or opening shape from udtStyle.BNeckline and the current udtSetting and udtMeas values.
''' DrawBackNeckline is the main dispatcher, while the raglan, yoke, strapped and off-shoulder
''' routines are separate entry points that reuse the simpler shape routines. Each routine starts
''' from the center-back neck point from GetCbNeckPoint and the side neck point gdpBNeckPt. Center
''' back lies at X = -gdBodyWidth and a deeper neckline has a smaller Y. Results go back to globals
''' such as gdBNeckLength, gdpBNeckPt and gdpCbPleatAtNeck, and the module-level points are scratch
''' values that every routine overwrites.
''' </summary>
Module modNecklineShapesBack
    ''' <summary>
    ''' Scratch points shared by all routines. Each routine assigns the coordinates it needs right
    ''' before use, so no value from an earlier call should be counted on.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last in the yoke routine; glEHandle0 is then tagged as a
    ''' mirror line.
    ''' </summary>
    Private bReturnVal As Boolean
    Private CenterTop As Point2d
    Private CenterBottom As Point2d
    Private Int1 As Point2d
    ''' <summary>
    ''' Copy of gdpBNeckPt made by DrawBackNeckline, or the mid-neck point made by
    ''' DrawRaglanBackNeckline, before it is passed by value to a shape routine.
    ''' </summary>
    Private BNeckPt As Point2d
    Private BUDartPoint As Point2d
    Private BLDartPoint As Point2d
    ''' <summary>
    ''' Set only in OffShoulderBackNeckline: the seam allowance for facings and non-straight hems,
    ''' otherwise the hem width.
    ''' </summary>
    Private HemAllowance As Double
    ''' <summary>
    ''' FExtension and BExtension are filled by GetExtensions. DrawYokeBackNeckline reads BExtension
    ''' without calling GetExtensions, so an earlier routine must already have filled it.
    ''' </summary>
    Private FExtension As Double
    Private BExtension As Double
    ''' <summary>
    ''' Scratch length, reused for arc lengths, line lengths and dart leg lengths depending on the
    ''' routine.
    ''' </summary>
    Private LegLength As Double
    Private dAngle As Double
    ''' <summary>
    ''' Center-back neck point, refreshed from GetCbNeckPoint at the start of each shape routine and
    ''' sometimes clamped afterwards.
    ''' </summary>
    Private CBNeckPt As Point2d
    Private NeckTop As Point2d
    Private NeckBottom As Point2d
    Private dpMidDart As Point2d

    ''' <summary>
    ''' Selects the layer and color, then branches on the back neckline style code. Most styles go
    ''' to a dedicated routine, and a few simple ones are drawn inline from dpBack, the center-back
    ''' neck point. The layer is reset to 100 and colUFront at the end, whichever branch ran.
    ''' </summary>
    Friend Sub DrawBackNeckline _
        (ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim Pt1 As New Point2d, dBackTopLevel As New Double, dpBack As New Point2d, dpBackShldPt As New Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(dpBack)

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        dpBackShldPt.X = gdpBShldPt.X
        dpBackShldPt.Y = gdpBShldPt.Y
        ' Back top level is the midpoint between the shoulder and arm-depth heights, shifted by
        ' chest level and arm drop. For example, shoulder Y 16, arm depth Y 8, chest level 0.5 and
        ' arm drop 0 give 16 - 4 + 0.5 = 12.5.
        dBackTopLevel = gdpBShldPt.Y - (gdpBShldPt.Y - gdpBArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop

        ' An unset style (0) is treated as style 1, which falls into the jewel branch below.
        If udtStyle.BNeckline = 0 Then udtStyle.BNeckline = 1

        Select Case udtStyle.BNeckline
            Case 36 : DrawBackBellNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 17 : DrawBackDoubleDiamondNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 18 : DrawBackDoubleKeyholeNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 38 : DrawBackDoublePointedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 19 : DrawBackDoubleTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 25 : DrawBackHeartNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 20 : DrawBackHexagonNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 21 : DrawBackHorseshoeNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 22 : DrawBackInvertedTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 39 : DrawBackKnottedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 23 : DrawBackLacedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 35 : DrawBackOvalNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 40 : DrawBackOpenCowlNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 41 : DrawBackOpenScallopedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 24 : DrawBackOpenSquareNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 34 : DrawBackPetalNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 26 : DrawBackPointedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 27 : DrawBackRoundedSquareNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 28 : DrawBackScallopedNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 37 : DrawBackStarNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 29 : DrawBackSweetheartNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 30 : DrawBackTeardropNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 31 : DrawBackTriangleNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            Case 32 : DrawBackWideDiamondNeckline(BNeckPt, BackFinLength, iLayerNum, LayerColor)
            ' Only this style routine takes no neck point; it works from the finished length
            ' alone.
            Case 33 : DrawWideVeeBackStyle(BackFinLength, iLayerNum, LayerColor)

            Case 1, 7, 8, 42
                DrawBackJewelNeckline(BNeckPt)
            Case 2
                DrawBackScoopNeckline(BNeckPt) 'scoop
            Case 6
                DrawBackSquareNeckline(BNeckPt) 'square
            Case 3
                DrawBackVNeckline(BNeckPt) '"V" or 3/8 scoop
            Case 5
                DrawBackCurvedVeeNeckline(BNeckPt) 'curved "V
            Case 15
                DrawBackDiamondNeckline(BNeckPt, BackFinLength) 'diamond
            Case 14
                DrawBackKeyholeNeckline(BNeckPt, BackFinLength) 'keyhole w/changes
            Case 12
                ' The depth is capped at 6, so a setting of 8 lowers dpBack by 6 only.
                If udtSetting.BNeckDepth > 6 Then udtSetting.BNeckDepth = 6
                dpBack.Y = dpBack.Y - udtSetting.BNeckDepth
            Case 44
                ' Arc from the center-back neck point through a point 0.25 above it to the side
                ' neck point.
                dpP1.X = dpBack.X
                dpP1.Y = dpBack.Y + 0.25
                AddArcBP(dpBack, dpP1, BNeckPt)
            Case 13
                ' Keeps the center-back neck point at least one unit below the shoulder height.
                If dpBack.Y > dpBackShldPt.Y Then dpBack.Y = dpBackShldPt.Y - 1
                Select Case giBBodySide
                    Case 1
                        ' For body side 1 the shoulder X is reflected across the center-back line.
                        ' With gdBodyWidth 8 and shoulder X -5 this gives -(8 + 3) = -11, three
                        ' units past center back, just as -5 was three units inside it.
                        dpBackShldPt.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(dpBackShldPt.X)))
                        dpP1.X = dpBack.X - 0.5
                        dpP1.Y = dpBack.Y
                        ' A 1-unit shoulder segment runs from the shoulder toward center back, and
                        ' the neck arc ends at its inner end. Each side bends the arc's middle
                        ' point 0.5 the opposite way.
                        dpP0.X = dpBackShldPt.X + 1
                        dpP0.Y = dpBackShldPt.Y
                        AddLineBP(dpBackShldPt, dpP0)
                        AddArcBP(dpBack, dpP1, dpP0)
                    Case Else
                        dpP1.X = dpBack.X + 0.5
                        dpP1.Y = dpBack.Y
                        dpP0.X = dpBackShldPt.X - 1
                        dpP0.Y = dpBackShldPt.Y
                        AddLineBP(dpBackShldPt, dpP0)
                        AddArcBP(dpBack, dpP1, dpP0)
                        gdBNeckLength = LENGTHOFARC(dpBack, dpP1, dpP0)
                End Select
            Case 16
                ' If lowering by the neck depth would go past the back top level, the point is set
                ' 1 above that level instead. With top level 12.5, dpBack.Y 17 and depth 6, 11 <
                ' 12.5, so Y becomes 13.5.
                If dpBack.Y - udtSetting.BNeckDepth < dBackTopLevel Then
                    dpBack.Y = dBackTopLevel + 1
                Else
                    dpBack.Y = dpBack.Y - udtSetting.BNeckDepth
                End If
                CalcBackUpperArmscyeInt(dpBack.Y)
                ' Forces the armscye intersection to the same height, so the neckline drawn next
                ' is a horizontal line from center back to the armhole.
                gdpBArmscyeInt.Y = dpBack.Y
                AddLineBP(dpBack, gdpBArmscyeInt)
            Case 11, 43
                ' Builds a point from the shoulder toward the neck at half the shoulder length
                ' plus 1.5. It is then recomputed from the shoulder with the same leg length and
                ' the negated angle from INCHtoRAD, which gives the turning point Pt1 of this
                ' two-arc neckline.
                Locate(dpBackShldPt, BNeckPt, (udtMeas.ShLth / 2 + 1.5), Pt1)
                dAngle = INCHtoRAD(dpBackShldPt, Pt1, 1)
                LegLength = LINELENGTH(dpBackShldPt, Pt1)
                LinePt(dpBackShldPt, Pt1, LegLength, -dAngle, Pt1)
                Locate(BNeckPt, Pt1, 0.25, dpP1)
                ' Lowers the arc's middle point by 0.1 so the short neck-to-Pt1 arc bows instead
                ' of lying flat.
                dpP1.Y = dpP1.Y - 0.1
                AddArcBP(BNeckPt, dpP1, Pt1)
                dpP1.X = -(gdBodyWidth - 0.5)
                dpP1.Y = dpBack.Y
                AddArcBP(Pt1, dpP1, dpBack)
                ' Only the second arc, from Pt1 down to center back, counts in gdBNeckLength.
                gdBNeckLength = LENGTHOFARC(Pt1, dpP1, dpBack)
            Case 4
                ' Simple round back: the arc bends through a point 0.5 in from center back at
                ' center-back neck height.
                dpP1.X = dpBack.X + 0.5
                dpP1.Y = dpBack.Y
                AddArcBP(dpBack, dpP1, BNeckPt)
                gdBNeckLength = LENGTHOFARC(dpBack, dpP1, BNeckPt)
        End Select
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
    End Sub

    ''' <summary>
    ''' Draws the jewel (round) back neckline. With back darts style 3 it splits the curve around a
    ''' neckline dart and sums the two pieces; otherwise it draws one arc shaped by BNeckWidth and
    ''' BNeckHeight. In both paths it records gdBNeckLength and, except for component 2 with darts,
    ''' updates gdpBNeckPt.
    ''' </summary>
    Friend Sub DrawBackJewelNeckline(ByVal BNeckPt As Point2d)
        GetCbNeckPoint(CBNeckPt)
        If udtStyle.BDarts = 3 Then
            If giComponentFlag = 1 Then
                ' Only component 1 recomputes the darts. For other components gdpLeftBackDt and
                ' gdpRightBackDt must already hold values from an earlier run.
                dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                dpP0.Y = 0
                CalcBackNecklineDarts(dpP0, CBNeckPt.Y, BNeckPt)
                LegLength = LINELENGTH(dpP0, gdpLeftBackDt)
                ' Moves the right dart leg so it is the same distance from the dart base as the
                ' left leg, so both legs match when the dart is sewn.
                Locate(dpP0, gdpRightBackDt, LegLength, gdpRightBackDt)
                gdpBNeckPt.X = BNeckPt.X
                gdpBNeckPt.Y = BNeckPt.Y
            End If
            Select Case giComponentFlag
                Case 2
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CBNeckPt.Y
                    dpP1.X = -(gdBodyWidth - 0.5)
                    dpP1.Y = CBNeckPt.Y
                    AddArcBP(CBNeckPt, dpP1, BNeckPt)
                Case Else
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = CBNeckPt.Y
                    dpP1.X = -(gdBodyWidth - 0.5)
                    dpP1.Y = CBNeckPt.Y
                    ' Center-back part of the neckline, from center back up to the left dart leg.
                    AddArcBP(dpP0, dpP1, gdpLeftBackDt)
                    LegLength = LENGTHOFARC(dpP0, dpP1, gdpLeftBackDt)
                    ' Shoulder-side part, from the right dart leg to the neck point, bowed 0.1
                    ' below its quarter-unit point. It is drawn on layer 105 and the layer returns
                    ' to 104 afterwards.
                    Locate(gdpRightBackDt, BNeckPt, 0.25, P0)
                    P0.Y = P0.Y - 0.1
                    gActiveCAD.SetLayer(-1, 105)
                    gActiveCAD.SetColor(-1, colUSBack)
                    AddArcBP(gdpRightBackDt, P0, BNeckPt)
                    gActiveCAD.SetLayer(-1, 104)
                    gActiveCAD.SetColor(-1, colUBack)
                    gdpBNeckPt.X = BNeckPt.X
                    gdpBNeckPt.Y = BNeckPt.Y
                    ' The neck length is the sum of both arcs, so the dart opening is left out of
                    ' the seam length.
                    gdBNeckLength = LENGTHOFARC(gdpRightBackDt, P0, BNeckPt) + LegLength
            End Select
        Else
            ' The arc's middle point starts 0.5 in from center back at neck height and is moved by
            ' the width and height settings. With settings 0 and 0.25 it sits at (-(W - 0.5), CB.Y
            ' + 0.25).
            dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
            dpP1.Y = CBNeckPt.Y + udtSetting.BNeckHeight
            Select Case giGarmentType
                Case 1
                    ' Garment type 1 draws the neck arc as markings rather than as a plain
                    ' boundary arc.
                    DrawArcMarkings(CBNeckPt, dpP1, BNeckPt)
                Case Else
                    AddArcBP(CBNeckPt, dpP1, BNeckPt)
            End Select
            gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
            gdpBNeckPt.X = BNeckPt.X
            gdpBNeckPt.Y = BNeckPt.Y
            If udtStyle.CbBoxPleat Then
                If giComponentFlag = 2 Then
                Else
                    ' Box pleat: a short arc from the center-back neck, bending 0.25 outward, to a
                    ' point half the pleat width out and 0.75 up. A pleat width of 2 puts that
                    ' point 1 beyond center back.
                    dpP1.X = CBNeckPt.X - 0.25
                    dpP1.Y = CBNeckPt.Y
                    gdpCbPleatAtNeck.X = CBNeckPt.X - (udtSetting.PleatWidth / 2)
                    gdpCbPleatAtNeck.Y = CBNeckPt.Y + 0.75
                    AddArcBP(CBNeckPt, dpP1, gdpCbPleatAtNeck)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Scoop: an arc from center back to a break point, then a straight line from the break point
    ''' to the neck point. The neck length is the arc plus the line.
    ''' </summary>
    Friend Sub DrawBackScoopNeckline(ByVal BNeckPt As Point2d) 'scoop
        GetCbNeckPoint(CBNeckPt)
        dpP1.X = CBNeckPt.X + 0.25
        dpP1.Y = CBNeckPt.Y
        ' The break point is 0.6875 toward center back from the side neck X and 1.8125 above the
        ' center-back neck, before the width and height settings. With neck X -5, CB Y 14 and zero
        ' settings it lands at (-5.6875, 15.8125).
        dpP2.X = gdpBNeckPt.X - 0.6875 + udtSetting.BNeckWidth
        dpP2.Y = CBNeckPt.Y + 1.8125 + udtSetting.BNeckHeight
        AddArcBP(CBNeckPt, dpP1, dpP2)
        LegLength = LENGTHOFARC(CBNeckPt, dpP1, dpP2)
        ' Same point as dpP2, rebuilt as the start of the straight segment.
        dpP0.X = gdpBNeckPt.X - 0.6875 + udtSetting.BNeckWidth
        dpP0.Y = CBNeckPt.Y + 1.8125 + udtSetting.BNeckHeight
        AddLineBP(dpP0, BNeckPt)
        gdBNeckLength = LegLength + LINELENGTH(dpP0, BNeckPt)
        If udtStyle.CbBoxPleat Then
            If giComponentFlag = 2 Then
            Else
                dpP1.X = CBNeckPt.X - 0.25
                dpP1.Y = CBNeckPt.Y
                gdpCbPleatAtNeck.X = CBNeckPt.X - (udtSetting.PleatWidth / 2)
                ' The scoop pleat point sits 1.5 above the center-back neck, higher than the
                ' jewel's 0.75.
                gdpCbPleatAtNeck.Y = CBNeckPt.Y + 1.5
                AddArcBP(CBNeckPt, dpP1, gdpCbPleatAtNeck)
            End If
        End If
    End Sub

    Friend Sub DrawBackSquareNeckline(ByVal BNeckPt As Point2d) 'square
        GetCbNeckPoint(CBNeckPt)
        ' Square corner: 1 toward center back from the neck point, at center-back neck height plus
        ' BNeckHeight. The two lines from it to the neck point and to center back form the square.
        dpP0.X = BNeckPt.X - 1 + udtSetting.BNeckWidth
        dpP0.Y = CBNeckPt.Y + udtSetting.BNeckHeight
        AddLineBP(dpP0, BNeckPt)
        dpP0.X = BNeckPt.X - 1 + udtSetting.BNeckWidth
        dpP0.Y = CBNeckPt.Y + udtSetting.BNeckHeight
        AddLineBP(dpP0, CBNeckPt)
        gdBNeckLength = LINELENGTH(dpP0, BNeckPt) + LINELENGTH(dpP0, CBNeckPt)
        If udtStyle.CbBoxPleat Then
            If giComponentFlag = 2 Then
            Else
                gdpCbPleatAtNeck.X = CBNeckPt.X - (udtSetting.PleatWidth / 2)
                gdpCbPleatAtNeck.Y = CBNeckPt.Y
                ' For a square neck the pleat line is horizontal, half the pleat width out from
                ' the center-back neck.
                AddLineBP(CBNeckPt, gdpCbPleatAtNeck)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Straight V from center back to the neck point. With no closure, some styles draw a solid
    ''' line and the rest draw markings, plus an offset seam allowance outline.
    ''' </summary>
    Friend Sub DrawBackVNeckline(ByVal BNeckPt As Point2d) '"V" or 3/8 scoop
        GetCbNeckPoint(CBNeckPt)
        Select Case udtStyle.BClosure
            Case 0
                ' Leotard, bodysuit, garment type 12 and box-pleat backs get a solid line; every
                ' other style gets markings only.
                If udtStyleText.UStyle = "Leotard" Or udtStyleText.UStyle = "Bodysuit" Or giGarmentType = 12 Or udtStyle.CbBoxPleat Then
                    AddLineBP(CBNeckPt, BNeckPt)
                Else
                    DrawMarkings(CBNeckPt, BNeckPt)
                End If
                gdBNeckLength = LINELENGTH(CBNeckPt, BNeckPt)
                If udtStyleText.UStyle <> "Bodysuit" And udtStyleText.UStyle <> "Leotard" And giGarmentType <> 12 Then
                    If udtSetting.SeamAll > 0 And udtStyle.CbBoxPleat = False Then
                        ' P0 and P1 are built one seam allowance in from each end of the V and
                        ' pushed out sideways by the same amount, in opposite turning directions.
                        ' Int1 is where the line through them meets the vertical center-back line,
                        ' so the allowance closes onto center back.
                        Locate(CBNeckPt, BNeckPt, udtSetting.SeamAll, P0)
                        LinePt(CBNeckPt, P0, udtSetting.SeamAll, gdRAngle, P0)
                        Locate(BNeckPt, CBNeckPt, udtSetting.SeamAll, P1)
                        LinePt(BNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                        dpP1.X = CBNeckPt.X
                        dpP1.Y = 0
                        FindInt(P0, P1, CBNeckPt, dpP1, Int1)
                        DrawHemlineSeam(P1, Int1)
                        DrawCB(CBNeckPt, Int1)
                        Locate(P1, P0, -udtSetting.SeamAll, P0)
                        DrawHemlineSeam(P1, P0)
                        LinePt(P0, P1, udtSetting.SeamAll, gdRAngle, P1)
                        DrawHemlineSeam(P0, P1)
                    End If
                End If
            Case Else
                AddLineBP(CBNeckPt, BNeckPt)
                gdBNeckLength = LINELENGTH(CBNeckPt, BNeckPt)
        End Select
        If udtStyle.CbBoxPleat Then
            If giComponentFlag = 2 Then
            Else
                gdpCbPleatAtNeck.X = CBNeckPt.X - (udtSetting.PleatWidth / 2)
                ' The pleat point is raised by half the V length, so a 6-unit V puts it 3 above
                ' the center-back neck.
                gdpCbPleatAtNeck.Y = CBNeckPt.Y + gdBNeckLength / 2
                AddLineBP(CBNeckPt, gdpCbPleatAtNeck)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Curved V: an arc whose middle point sits 0.25 in from center back and 0.25 above its neck,
    ''' adjusted by the width and height settings. With no closure it can add a curved
    ''' seam-allowance outline.
    ''' </summary>
    Friend Sub DrawBackCurvedVeeNeckline(ByVal BNeckPt As Point2d)
        GetCbNeckPoint(CBNeckPt)
        Select Case udtStyle.BClosure
            Case 0
                dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
                dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight
                If udtStyleText.UStyle = "Bodysuit" Or udtStyleText.UStyle = "Leotard" Or giGarmentType = 12 Or udtStyle.CbBoxPleat Then
                    AddArcBP(CBNeckPt, dpP1, BNeckPt)
                Else
                    DrawArcMarkings(CBNeckPt, dpP1, BNeckPt)
                End If
                gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
                If udtStyleText.UStyle <> "Bodysuit" And udtStyleText.UStyle <> "Leotard" And giGarmentType <> 12 Then
                    If udtSetting.SeamAll > 0 And udtStyle.CbBoxPleat = False Then
                        dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
                        dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight
                        ' P2 is 3 along the neck arc and P3 is one seam allowance less. P2 is then
                        ' pushed sideways by the seam allowance to give a point on the offset
                        ' curve.
                        LocatePtArc(CBNeckPt, dpP1, BNeckPt, 3, P2)
                        LocatePtArc(CBNeckPt, dpP1, BNeckPt, 3 - udtSetting.SeamAll, P3)
                        LinePt(P2, P3, udtSetting.SeamAll, -gdRAngle, P2)
                        Locate(CBNeckPt, BNeckPt, udtSetting.SeamAll, P0)
                        LinePt(CBNeckPt, P0, udtSetting.SeamAll, gdRAngle, P0)
                        Locate(BNeckPt, CBNeckPt, udtSetting.SeamAll, P1)
                        LinePt(BNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                        Int1.X = CBNeckPt.X
                        ' Int1 is directly above the center-back neck by the seam allowance; the
                        ' offset curve runs from P1 through P2 to it.
                        Int1.Y = CBNeckPt.Y + udtSetting.SeamAll
                        dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
                        dpP1.Y = Int1.Y + 0.25 + udtSetting.BNeckHeight
                        DrawHemlineSeamCurve(P1, P2, Int1)
                        DrawCB(CBNeckPt, Int1)
                        Locate(P1, P0, -udtSetting.SeamAll, P0)
                        DrawHemlineSeam(P1, P0)
                        LinePt(P0, P1, udtSetting.SeamAll, gdRAngle, P1)
                        DrawHemlineSeam(P0, P1)
                    End If
                End If
            Case Else
                ' With a closure the middle point is measured from CBNeckPt.X rather than
                ' -gdBodyWidth, and no seam outline is drawn.
                dpP1.X = CBNeckPt.X + 0.25 + udtSetting.BNeckWidth
                dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight
                AddArcBP(CBNeckPt, dpP1, BNeckPt)
                gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
        End Select
    End Sub

    ''' <summary>
    ''' Diamond opening: a neck arc across the top, a vertical closure band at center back, and a
    ''' diamond below it that reaches out to the dart position. Closures 1 and 3 add a button
    ''' extension.
    ''' </summary>
    Friend Sub DrawBackDiamondNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double) 'diamond
        Dim dAngle1 As Double = 0
        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CBNeckPt)
        ' The opening's low point is clamped. If the depth would reach below the finished length
        ' it sits 1 above that length; if the depth is under 3 it is forced to 3 below Cb. For
        ' example, Cb 17, depth 2 and fin length 10 give Y 14.
        If udtMeas.Cb - udtSetting.BNeckDepth < BackFinLength Then
            CBNeckPt.Y = BackFinLength + 1
        ElseIf udtSetting.BNeckDepth < 3 Then
            CBNeckPt.Y = udtMeas.Cb - 3
        End If

        dpP0.X = CBNeckPt.X
        ' The top of the back sits 0.5 below Cb, and the neck arc starts there rather than at the
        ' lowered center-back point.
        dpP0.Y = udtMeas.Cb - 0.5
        dpP1.X = CBNeckPt.X + 0.5
        dpP1.Y = udtMeas.Cb - 0.5
        AddArcBP(dpP0, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BNeckPt)

        dpP0.X = CBNeckPt.X
        dpP0.Y = udtMeas.Cb - 0.5
        dpP1.X = CBNeckPt.X
        ' The band below the top is ButtonWidth + 1 long, so a 0.5 button gives a band from Cb -
        ' 0.5 down to Cb - 2.
        dpP1.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)

        If udtStyle.BClosure = 0 Then
            AddLineBP(dpP0, dpP1)
        Else
            DrawCB(dpP0, dpP1)
        End If

        ' Despite its name, dAngle1 is a distance: half the drop from the band bottom to the
        ' diamond's low point. With band bottom 15 and low point 14 it is 0.5, so the side corner
        ' sits at Y 14.5.
        dAngle1 = ((udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)) - CBNeckPt.Y) / 2
        dpP0.X = -gdBodyWidth
        dpP0.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
        dpP1.X = CBNeckPt.X + udtSetting.BTorsoDartPosition
        dpP1.Y = CBNeckPt.Y + dAngle1
        AddLineBP(dpP0, dpP1)

        dpP1.X = CBNeckPt.X + udtSetting.BTorsoDartPosition
        dpP1.Y = CBNeckPt.Y + dAngle1
        AddLineBP(CBNeckPt, dpP1)

        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CBNeckPt)
        End Select
    End Sub

    ''' <summary>
    ''' Keyhole: the same clamped low point, neck arc and center-back band as the diamond. The
    ''' opening is then one arc from the band bottom back down to the low point, bowed out by the
    ''' width and height settings.
    ''' </summary>
    Friend Sub DrawBackKeyholeNeckline(ByVal BNeckPt As Point2d, ByVal BackFinLength As Double)

        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CBNeckPt)
        If udtMeas.Cb - udtSetting.BNeckDepth < BackFinLength Then
            CBNeckPt.Y = BackFinLength + 1
        ElseIf udtSetting.BNeckDepth < 3 Then
            CBNeckPt.Y = udtMeas.Cb - 3
        End If

        dpP0.X = CBNeckPt.X
        dpP0.Y = udtMeas.Cb - 0.5
        dpP1.X = CBNeckPt.X + 0.5
        dpP1.Y = udtMeas.Cb - 0.5
        AddArcBP(dpP0, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BNeckPt)

        dpP0.X = CBNeckPt.X
        dpP0.Y = udtMeas.Cb - 0.5
        dpP1.X = CBNeckPt.X
        dpP1.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)

        If udtStyle.BClosure = 0 Then
            AddLineBP(dpP0, dpP1)
        Else
            DrawCB(dpP0, dpP1)
        End If

        dpP0.X = CBNeckPt.X
        dpP0.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
        dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
        dpP1.Y = CBNeckPt.Y + 0.25 + udtSetting.BNeckHeight
        AddArcBP(dpP0, dpP1, CBNeckPt)
        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CBNeckPt)
        End Select
    End Sub

    ''' <summary>
    ''' Draws the button extension rectangle beside the diamond or keyhole band, plus a buttonhole
    ''' marking with a short cross tick.
    ''' </summary>
    Friend Sub DrawBackDiamondNeckButtonExtension(ByVal CbNeckPt As Point2d)
        Dim dSpace As Double = 0
        Dim dBExt As Double = 0

        ' Spacing is 0.25 for buttons under 0.75 and 0.5 from 0.75 up. The extension is half the
        ' button plus the spacing: a 0.5 button gives 0.25 + 0.25 = 0.5.
        If udtSetting.ButtonWidth < 0.75 Then dSpace = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then dSpace = 0.5
        If udtStyle.BClosure = 3 Then dBExt = udtSetting.ButtonWidth / 2 + dSpace
        Select Case udtStyle.BClosure
            Case 1, 3
                If udtStyle.BClosure = 1 Then dBExt = udtSetting.ButtonWidth / 2 + dSpace

                ' The outer edge, top and bottom lines close a rectangle dBExt wide against the
                ' center-back band.
                dpP0.X = CbNeckPt.X - dBExt
                dpP0.Y = udtMeas.Cb - 0.5
                dpP1.X = CbNeckPt.X - dBExt
                dpP1.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
                AddLineBP(dpP0, dpP1)

                dpP0.X = CbNeckPt.X
                dpP0.Y = udtMeas.Cb - 0.5
                dpP1.X = CbNeckPt.X - dBExt
                dpP1.Y = udtMeas.Cb - 0.5
                AddLineBP(dpP0, dpP1)

                dpP0.X = CbNeckPt.X
                dpP0.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
                dpP1.X = CbNeckPt.X - dBExt
                dpP1.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1)
                AddLineBP(dpP0, dpP1)

                dpP0.X = CbNeckPt.X - 0.125
                ' The buttonhole starts 0.125 outside center back at Cb - 0.5 - (ButtonWidth +
                ' 1.5) / 2 and runs ButtonWidth + 0.125 outward. With Cb 17 and a 0.5 button it is
                ' at Y 15.5 and 0.625 long.
                dpP0.Y = udtMeas.Cb - 0.5 - ((udtSetting.ButtonWidth + 1.5) / 2)
                dpP1.X = dpP0.X - (udtSetting.ButtonWidth + 0.125)
                dpP1.Y = dpP0.Y
                DrawMarkings(dpP0, dpP1)

                ' The tick spans 0.125 above to 0.125 below the buttonhole line at its inner end.
                dpP0.Y = dpP0.Y + 0.125
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y - 0.25
                DrawMarkings(dpP0, dpP1)

                If udtStyle.BClosure = 1 Then dBExt = 0
        End Select
    End Sub

    ''' <summary>
    ''' Raglan backs start the neckline from a point 1.25 along the base neck arc instead of the
    ''' shoulder neck point. Only styles 1, 8, 2, 6 and 3 draw anything. The jewel routine then
    ''' stores that mid-neck point in gdpBNeckPt.
    ''' </summary>
    Friend Sub DrawRaglanBackNeckline()
        Dim Pt1 As New Point2d
        GetCbNeckPoint(Pt1)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = Pt1.Y

        ' The arc runs from the current side neck point through a point 0.5 in from center back to
        ' the center-back neck. The point 1.25 along it becomes gdpBMidNeck.
        LocatePtArc(gdpBNeckPt, dpP1, Pt1, 1.25, gdpBMidNeck)
        BNeckPt.X = gdpBMidNeck.X
        BNeckPt.Y = gdpBMidNeck.Y

        Select Case udtStyle.BNeckline
            Case 1, 8 : DrawBackJewelNeckline(BNeckPt) 'round
            Case 2 : DrawBackScoopNeckline(BNeckPt) 'scoop
            Case 6 : DrawBackSquareNeckline(BNeckPt) 'square
            Case 3 : DrawBackVNeckline(BNeckPt) '"V" or 3/8 scoop
        End Select
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
    End Sub

    ''' <summary>
    ''' Yoke piece: draws the neck arc for the supported dart styles, then the center-back edge by
    ''' closure type, then optional seam allowance extensions, all on layer 132.
    ''' </summary>
    Friend Sub DrawYokeBackNeckline(ByVal YokeDepth As Double)
        Dim Neck As New Point2d, CBNeckPt As New Point2d, CB As Point2d
        'pattern pieces
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        GetCbNeckPoint(CBNeckPt)
        CB.X = -gdBodyWidth
        CB.Y = YokeDepth

        Select Case udtStyle.BDarts
            Case 0, 1, 5, 7
                Neck.X = gdpBNeckPt.X
                Neck.Y = gdpBNeckPt.Y
            Case 6
                ' Dart style 6 gets the neck point from a neckline dart based 3 in from center
                ' back. For styles outside the two lists, Neck keeps its default value and no arc
                ' is drawn.
                dpP0.X = -(gdBodyWidth - 3)
                dpP0.Y = 0
                CalcBackNecklineDarts(dpP0, CBNeckPt.Y, Neck)
        End Select
        Select Case udtStyle.BDarts
            Case 0, 1, 5, 7
                dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
                dpP1.Y = CBNeckPt.Y + udtSetting.BNeckHeight
                AddArcBP(CBNeckPt, dpP1, Neck)
                gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, Neck)
        End Select
        Select Case udtStyle.BClosure
            Case 1, 2 '1" Yoke
                AddLineBP(CB, CBNeckPt)
                dpP0.X = -(gdBodyWidth - 0.25)
                dpP0.Y = CBNeckPt.Y - 1
            Case 3, 4 '1-1/2" Yoke
                DrawCB(CB, CBNeckPt)
                ' Button closures record the finished center-back length and the start height for
                ' buttons, then draw the extension as a rectangle BExtension wide, from the neck
                ' down to the yoke depth.
                gdFinCBLength = LINELENGTH(CB, CBNeckPt)
                gdBStartButton = CBNeckPt.Y
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CBNeckPt.Y
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CB.Y
                AddLineBP(dpP0, dpP1)
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CBNeckPt.Y
                AddLineBP(CBNeckPt, dpP1)
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = YokeDepth
                AddLineBP(CB, dpP1)
                dpP0.X = -(gdBodyWidth - 0.25)
                dpP0.Y = CBNeckPt.Y - 1
                DrawCBText(dpP0)
            Case 0
                If udtStyle.YokeSeam <> 4 Then
                    DrawCB(CB, CBNeckPt)
                    If udtStyle.CbBoxPleat = False Then
                        ' With no closure and no box pleat, the center-back line just drawn is
                        ' fetched as the last entity and marked as a mirror line.
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    End If
                End If
        End Select
        If udtSetting.SeamAll > 0 Then
            Select Case udtStyle.BClosure
                Case 0 '1/2" seam allowance
                    dpP1.X = -gdBodyWidth
                    ' Seam allowance lines continue the center-back edge SeamAll above the neck
                    ' and SeamAll below the yoke seam.
                    dpP1.Y = CBNeckPt.Y + udtSetting.SeamAll
                    DrawHemlineSeam(CBNeckPt, dpP1)
                    dpP1.X = -gdBodyWidth
                    dpP1.Y = CB.Y - udtSetting.SeamAll
                    DrawHemlineSeam(CB, dpP1)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Strapped back: recomputes the center-back neck and the armscye point, then ends the neckline
    ''' a strap width inside the armscye, as a scoop arc (style 2) or a square corner (style 6).
    ''' </summary>
    Friend Sub DrawStrappedBackNeckline(ByVal CbNeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim BBackLoc As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)

        CbNeckPt.X = -gdBodyWidth
        ' The passed center-back point is ignored and replaced by Cb minus the neck depth, then
        ' clamped the same way as in the diamond routine.
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        'if neckdepth needs to be longer than HalterLength then it changes 
        '               this way neckline will stay the same and not cause extremely short hallter tops down the back
        If CbNeckPt.Y < BackFinLength Then
            CbNeckPt.Y = BackFinLength + 1
        ElseIf udtSetting.BNeckDepth < 3 Then
            CbNeckPt.Y = udtMeas.Cb - 3
        End If

        ' Overwrites the global armscye point: 0.5 in from the shoulder plus the chest width, and
        ' 3 below the shoulder adjusted by chest level and arm drop.
        gdpBArmscyeInt.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        gdpBArmscyeInt.Y = gdpBShldPt.Y - 3 + udtSetting.BChestLevel - udtSetting.Armdrop
        BBackLoc.X = gdpBArmscyeInt.X - udtSetting.StrapWidth
        BBackLoc.Y = gdpBArmscyeInt.Y

        Select Case udtStyle.BNeckline
            Case 2
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = CbNeckPt.Y
                AddArcBP(CbNeckPt, dpP1, BBackLoc)

                gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, BBackLoc)
            Case 6
                dpP0.X = BBackLoc.X - 1 + udtSetting.BNeckWidth
                dpP0.Y = CbNeckPt.Y + udtSetting.BNeckHeight
                AddLineBP(dpP0, BBackLoc)

                ' For the square style gdBNeckLength holds the corner-to-strap segment only; the
                ' corner-to-center-back line drawn next is not added.
                gdBNeckLength = LINELENGTH(dpP0, BBackLoc)

                dpP0.X = BBackLoc.X - 1 + udtSetting.BNeckWidth
                dpP0.Y = CbNeckPt.Y + udtSetting.BNeckHeight
                AddLineBP(dpP0, CbNeckPt)
        End Select
    End Sub

    ''' <summary>
    ''' Off-shoulder back: sets the center back at Cb minus the neck depth with no clamp, draws an
    ''' alternate center back, then an arc (style 3) or a V (style 4) to the given neck point.
    ''' </summary>
    Friend Sub OffShoulderBackNeckline(ByVal NeckPt As Point2d, ByVal BackFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim CB As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        CB.X = -gdBodyWidth
        CB.Y = udtMeas.Cb - udtSetting.BNeckDepth
        'if neckdepth needs to be longer than HalterLength then it changes 
        '         this way neckline will stay the same and not cause extremely short hallter tops down the back
        If giComponentFlag = 2 Or giComponentFlag = 3 Then 'neck facing or grading neck line for a facing
            ' Facings and facing grades (components 2 and 3) use the seam allowance. Otherwise a
            ' "Straight" hem shape uses the hem width and any other shape uses the seam allowance.
            HemAllowance = udtSetting.SeamAll
        Else
            Select Case udtStyleText.HemShape
                Case "Straight" : HemAllowance = udtSetting.HemWidth
                Case Else : HemAllowance = udtSetting.SeamAll
            End Select
        End If

        GetExtensions(FExtension, BExtension)
        ' The center-back length passed on is the finished back length minus the center-back
        ' extension setting.
        DrawAlternateCenterBack(CB, BackFinLength - udtSetting.CbExtension, HemAllowance, BExtension, iLayerNum, LayerColor)

        Select Case udtStyle.BNeckline
            Case 3
                dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
                dpP1.Y = CB.Y + udtSetting.BNeckHeight
                AddArcBP(CB, dpP1, NeckPt)

                gdBNeckLength = LENGTHOFARC(CB, dpP1, NeckPt)
            Case 4
                ' The V routine takes its own center-back point from GetCbNeckPoint, not the CB
                ' computed here.
                DrawBackVNeckline(NeckPt)
        End Select
    End Sub
End Module
