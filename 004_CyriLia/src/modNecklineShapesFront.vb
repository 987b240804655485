''' <summary>
''' Drafts front neckline shapes for a bodice pattern into the active CAD drawing. DrawFrontNeckline
''' reads udtStyle.FNeckline and hands the front neck and shoulder points to one drafting routine,
''' and the raglan, yoke, right-front, strapped, off-shoulder and corset entry points choose among
''' the same routines or draw their own mirrored or reduced variants. Each routine builds points
''' relative to center front at X 0 from udtMeas, udtSetting and udtStyle. It draws through
''' AddArcBP, AddLineBP, DrawCF and the hemline-seam helpers and leaves the neckline length in
''' gdFNeckLength. Several routines also move shared globals such as gdpFNeckPt, gdpNeckTop,
''' gdpNeckBottom, gdpDrapedFNeckPt and gdpCfPleatAtNeck, which DrawCenterFrontBoxPleat reads back.
''' The Private fields are scratch storage shared by every routine, and routines call one another,
''' so each value is set just before it is used and is not carried across calls.
''' </summary>
Module modNecklineShapesFront
    ''' <summary>
    ''' Scratch points shared by every routine. Nested calls overwrite them, so a caller must
    ''' rebuild them after calling another drafting routine; several routines recompute the same
    ''' coordinates for this reason.
    ''' </summary>
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    ''' <summary>
    ''' Scratch points used mostly for seam-allowance offsets, pleat edges and draped-neck
    ''' construction; like dpP0 to dpP2 they hold nothing between calls.
    ''' </summary>
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d
    ''' <summary>
    ''' Set by OffShoulderFrontNeckline and read by CorsetOffShoulderFrontNeckline and
    ''' CorsetOffShoulderBackNeckline, so those need OffShoulderFrontNeckline to run first.
    ''' DrawCenterFrontBoxPleat takes a parameter of the same name that hides this field.
    ''' </summary>
    Private HemAllowance As Double = 0
    ''' <summary>
    ''' Filled by GetExtensions. FExtension is the X of the center-front extension line where the
    ''' facing seam offsets are cut off.
    ''' </summary>
    Private FExtension As Double = 0
    Private BExtension As Double = 0
    Private CenterTop As Point2d
    Private CenterBottom As Point2d
    ''' <summary>
    ''' Receives intersections from FindInt and FindArcInt, or is set directly where the meeting
    ''' point is known, as in DrawCurvedVeeNeckline.
    ''' </summary>
    Private Int1 As Point2d
    ''' <summary>
    ''' Distance from a pivot point to the point being turned. It is recomputed right before each
    ''' LinePt call so the turned point keeps its own distance from the pivot.
    ''' </summary>
    Private LegLength As Double = 0
    Private dAngle As Double = 0
    Private BNeckPt As Point2d
    ''' <summary>
    ''' Filled by GetFrontDartPoint. Routines that take FUDartPoint as a parameter read the
    ''' parameter instead, which hides this field.
    ''' </summary>
    Private FUDartPoint, FLDartPoint As Point2d
    ''' <summary>
    ''' Filled by GetCfNeckPoint. DrawFrontNeckline, DrawSweetHeartNeckline, DrawTajNeckline,
    ''' DrawRaglanFrontNeckline, DrawYokeFrontNeckline and DrawRightFrontNeckline declare a local of
    ''' the same name, so their changes stay local.
    ''' </summary>
    Private CfNeckPt As Point2d
    ''' <summary>
    ''' Dart-leg ends at the neckline. NeckBottom stays where it was built and NeckTop is the leg
    ''' turned by the dart angle; the opening between them is the dart.
    ''' </summary>
    Private NeckTop As Point2d
    Private NeckBottom As Point2d
    Private dpMidDart As Point2d

    '----------------------------------------
    'front neckline drawing routines
    '----------------------------------------
    Friend Sub DrawFrontNeckline(ByVal BustAdj As Double, ByVal SideDartAngle As Double, ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        'set neck balance from RTW sloper here and pass to each call
        Dim FNeckPt As Point2d
        Dim ShoulderPt As Point2d
        Dim dHlength As Double = 0.0
        ' Set to 0.25 when ButtonWidth is below 0.75 and to 0.5 from 0.75 up; for example 0.625
        ' gives 0.25 and 1.0 gives 0.5.
        Dim dCfNeckSize As Double = 0.0

        'neck adjustment
        Dim dFrontNeckLength As Double = 0.0
        ' This local hides the module field. GetCfNeckPoint below fills it, and the cases that use
        ' CfNeckPt directly (33, 26, 14, 13, 18 and 6) read it; called routines fill their own
        ' copy.
        Dim CfNeckPt As Point2d
        Dim IntToCf As Point2d

        If udtSetting.ButtonWidth < 0.75 Then dCfNeckSize = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then dCfNeckSize = 0.5

        GetCfNeckPoint(CfNeckPt)


        ' Fills the module-level dart points. The routines below that take FUDartPoint receive
        ' this value as their parameter.
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' Local copies of the global neck and shoulder points. The routines receive them ByVal, so
        ' when a routine turns its FNeckPt, gdpFNeckPt changes only where that routine writes it
        ' back.
        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y


        ' The layer and colour are set once for the whole dispatch. DrawJewelNeckline with FDarts
        ' 3 and DrawVictorianNeckline switch to other layers part way and finish on layer 100.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Style codes pick the drafting routine. Codes 1, 15 and 30 share the jewel routine and 22
        ' and 23 share one case. Codes 19, 20, 29 and 32 have no case here and draw nothing.
        Select Case udtStyle.FNeckline

            ' Codes 34 to 50 receive the front neck point, finished length, layer and colour; they
            ' are given no bust adjustment or dart angle.
            Case 34
                Call DrawFrontBellNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 35
                Call DrawFrontDoublePointedNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 37
                Call DrawFrontHeartNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 36
                Call DrawFrontInvertedTriangleNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 47
                Call DrawFrontNotchedVeeNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 38
                Call DrawFrontOvalNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 39
                Call DrawFrontOpenSquareNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 40
                Call DrawFrontPetalNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 41
                Call DrawFrontPointedNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 48
                Call DrawFrontPointedUpNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 49
                Call DrawFrontNotchedSquareNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 50
                Call DrawFrontPointedSweetheartNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 42
                Call DrawFrontRoundedSquareNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 43
                Call DrawFrontScallopedNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 44
                Call DrawFrontStarNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 45
                Call DrawFrontTeardropNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 46
                Call DrawFrontTunicNeckline(FNeckPt, FrontFinLength, iLayerNum, LayerColor)
            Case 16
                ' These routines take BustAdj and SideDartAngle and fetch their own center-front
                ' and dart points.
                Call DrawFunnelNeck(BustAdj, FNeckPt, SideDartAngle)
            Case 21
                Call DrawBuiltUpNeck(BustAdj, FNeckPt, SideDartAngle)
            Case 31
                Call DrawVictorianNeckline(ShoulderPt, BustAdj, FNeckPt, SideDartAngle)
            Case 25
                Call DrawPleatedNeckline(BustAdj, FNeckPt, SideDartAngle)
            Case 27
                Call DrawSteppedNeckline(BustAdj, FNeckPt, SideDartAngle)
            Case 10
                ' Triangle, keyhole and diamond take FrontFinLength so they can keep the
                ' center-front neck point at least 1 past the finished length.
                Call DrawTriangleNeckline(FrontFinLength, BustAdj, FNeckPt)
            Case 11
                Call DrawKeyholeNeckline(FrontFinLength, BustAdj, FNeckPt)
            Case 12
                Call DrawDiamondNeckline(FrontFinLength, BustAdj, FNeckPt)
            Case 3
                ' These pass the module-level FUDartPoint filled above, along with the side-dart
                ' angle that turns points when FDarts is 12.
                Call DrawScoopNeckline(BustAdj, FUDartPoint, FNeckPt, SideDartAngle)
            Case 2
                Call DrawJeweledVeeNeckline(BustAdj, FUDartPoint, FNeckPt, SideDartAngle)
            Case 7
                Call DrawVeeBoatNeckline(BustAdj, FNeckPt, SideDartAngle)
            Case 4 'Vee Neck includes Vee Keyhole (14)
                Call DrawVeeNeckline(BustAdj, FUDartPoint, FNeckPt, SideDartAngle)
            Case 5 'Curved Vee
                Call DrawCurvedVeeNeckline(BustAdj, FUDartPoint, FNeckPt, SideDartAngle)
            Case 28 'Taj
                Call DrawTajNeckline(BustAdj, FUDartPoint, FNeckPt, SideDartAngle)
            Case 8
                Call DrawSweetHeartNeckline(BustAdj, FUDartPoint, FNeckPt, SideDartAngle)
            Case 9
                Call DrawSquareNeckline(BustAdj, FUDartPoint, FNeckPt, SideDartAngle)
            Case 1, 15, 30 'Jewel, Illusion, Jewel With Waistline Darts Front
                Call DrawJewelNeckline(BustAdj, FNeckPt, SideDartAngle)
            Case 33
                ' Body side 1 draws the mirror image: the neck point's X is negated across center
                ' front. Only the other side records gdFNeckLength.
                Select Case giFBodySide
                    Case Is = 1
                        ' for back
                        dpP0.X = -FNeckPt.X
                        dpP0.Y = FNeckPt.Y
                        dpP1.X = 0
                        dpP1.Y = CfNeckPt.Y + 0.25
                        Call AddArcBP(CfNeckPt, dpP1, dpP0)
                    Case Else

                        dpP1.X = 0 ' CfNeckPt is the center of the arc
                        dpP1.Y = CfNeckPt.Y + 0.25
                        Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
                        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
                End Select
            Case 26
                ' Case 26 replaces the dart angle with a fixed 0.2 and turns FNeckPt about
                ' FUDartPoint at its own distance before drawing the arc to it.
                SideDartAngle = 0.2
                LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                Call LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
                ' The circle marking sits halfway along the arc; an arc of 6 puts it 3 from
                ' CfNeckPt.
                Call LocatePtArc(CfNeckPt, dpP1, FNeckPt, (gdFNeckLength / 2), dpP0)
                Call CircleMarking(dpP0)

                ' With a center-front box pleat, a short arc runs on the positive X side of center
                ' front out to half the pleat width, for example PleatWidth 2 gives X 1.
                ' DrawCenterFrontBoxPleat later drops the pleat edge from gdpCfPleatAtNeck.
                ' Component flag 2 skips it.
                If udtStyle.CFBoxPleat = True Then
                    If giComponentFlag <> 2 Then
                        dpP1.X = 0.25
                        dpP1.Y = CfNeckPt.Y
                        gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                        gdpCfPleatAtNeck.Y = CfNeckPt.Y + 0.125
                        Call AddArcBP(CfNeckPt, dpP1, gdpCfPleatAtNeck)
                    End If

                End If

                ' The turned neck point is written back so later drafting starts from the moved
                ' point.
                gdpFNeckPt.X = FNeckPt.X
                gdpFNeckPt.Y = FNeckPt.Y

            Case 22, 23
                ' Codes 22 and 23 draw nothing here. They only store the neck point turned about
                ' the shoulder point by four times the side-dart angle in gdpDrapedFNeckPt.
                LegLength = LINELENGTH(ShoulderPt, FNeckPt)
                Call LinePt(ShoulderPt, FNeckPt, LegLength, (SideDartAngle * 4), gdpDrapedFNeckPt)


            Case 14

                ' The arc's middle point sits 0.25 toward the side from CfNeckPt, shifted by the
                ' neck-width setting. On body side 1 both that offset and the shoulder X are
                ' mirrored.
                dpP1.X = CfNeckPt.X - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y
                Select Case giFBodySide
                    Case Is = 1
                        '  for back
                        dpP1.X = CfNeckPt.X + 0.25 - udtSetting.FNeckWidth
                        dpP1.Y = CfNeckPt.Y
                        ShoulderPt.X = -ShoulderPt.X
                        dpP0.X = ShoulderPt.X - 1
                        dpP0.Y = ShoulderPt.Y
                        Call AddLineBP(ShoulderPt, dpP0)
                        Call AddArcBP(CfNeckPt, dpP1, dpP0)
                    Case Else

                        ' A level line of length 1 runs from the shoulder point, and the neckline
                        ' arc ends at the far end of that line.
                        dpP0.X = ShoulderPt.X + 1
                        dpP0.Y = ShoulderPt.Y
                        Call AddLineBP(ShoulderPt, dpP0)
                        Call AddArcBP(CfNeckPt, dpP1, dpP0)
                        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, dpP0)
                End Select

            Case 13

                ' Two arcs meet at a shared point 2 in from center front (less the width setting),
                ' at Cf + 0.5 + twice BustAdj + FNeckHeight. The first runs to gdpFNeckPt with its
                ' middle 0.25 further out, the second runs to CfNeckPt through (-0.25,
                ' CfNeckPt.Y), and both lengths are added.
                dpP0.X = -2 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = -2.25 + udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, gdpFNeckPt)
                gdFNeckLength = LENGTHOFARC(dpP0, dpP1, gdpFNeckPt)
                dpP0.X = -2 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(dpP0, dpP1, CfNeckPt)
                gdFNeckLength = gdFNeckLength + LENGTHOFARC(dpP0, dpP1, CfNeckPt)
            'unreleased vintage neckline here
            Case 18
                ' The armscye intersection is found at the center-front neck height and its Y is
                ' set to that height, so the neckline is a level line from center front out to the
                ' armscye.
                Call CalcFrontUpperArmscyeInt(CfNeckPt.Y)
                gdpFArmscyeInt.Y = CfNeckPt.Y
                Call AddLineBP(CfNeckPt, gdpFArmscyeInt)
                gdFNeckLength = LINELENGTH(CfNeckPt, gdpFArmscyeInt)
            Case 6
                ' Boat takes the local CfNeckPt from above, where the other routines look it up
                ' themselves.
                Call DrawBoatNeckline(BustAdj, FUDartPoint, CfNeckPt, FNeckPt, SideDartAngle)
            Case 17
                ' These two routines get the layer and colour and no neck point.
                Call ShelleyNeckline(BustAdj, iLayerNum, LayerColor)
            Case 24
                Call SallyNeckline(BustAdj, iLayerNum, LayerColor)

        End Select

    End Sub


    '----------------------------------------
    'Jewel neckline draftings
    '----------------------------------------
    Friend Sub DrawJewelNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)

        ' Receives the true dart end from TrueDartEnd when FDarts is 11.
        Dim IntToCf As Point2d

        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' FDarts 3 and 11 split the jewel neckline with a neck dart; every other value draws one
        ' arc from the neck point to center front.
        Select Case udtStyle.FDarts

            Case 3, 11  'jewel with lower dart
                ' Dart legs start 0.6875 (11/16) in from the neck point and 0.8125 (13/16) past
                ' CfNeckPt in Y. dpP1 is the middle point of the side arc, 0.25 in and 1.75 past
                ' CfNeckPt.
                NeckTop.X = gdpFNeckPt.X + 0.6875
                NeckTop.Y = CfNeckPt.Y + 0.8125

                dpP1.X = gdpFNeckPt.X + 0.25
                dpP1.Y = CfNeckPt.Y + 1.75

                Select Case udtStyle.FDarts
                    Case Is = 11
                        NeckBottom.X = gdpFNeckPt.X + 0.6875
                        NeckBottom.Y = CfNeckPt.Y + 0.8125
                        ' NeckTop, dpP1 and FNeckPt are each passed at their own distance from
                        ' FUDartPoint with the same SideDartAngle, so the whole side section turns
                        ' together about the dart point and the dart opens between NeckBottom and
                        ' NeckTop.
                        LegLength = LINELENGTH(FUDartPoint, NeckBottom)
                        Call LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
                        LegLength = LINELENGTH(FUDartPoint, dpP1)
                        Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                        Call LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)

                        ' Dart legs are drawn only for component 1 with FDarts 11. TrueDartEnd
                        ' gets both legs, a point on center front at the neck height and the dart
                        ' point, and returns the end the two legs meet at.
                        If giComponentFlag = 1 Then
                            If (udtStyle.FDarts = 11) Then
                                dpP0.X = 0 ' vertical center front
                                dpP0.Y = CfNeckPt.Y
                                Call TrueDartEnd(NeckTop, NeckBottom, dpP0, FUDartPoint, IntToCf)
                                Call DrawDartLeg(NeckTop, IntToCf)
                                Call DrawDartLeg(NeckBottom, IntToCf)
                            End If
                        End If
                    ' FDarts 3 turns the same three points but draws no dart legs here; it stores
                    ' the legs in the globals below instead.
                    Case Is = 3
                        NeckBottom.X = gdpFNeckPt.X + 0.6875
                        NeckBottom.Y = CfNeckPt.Y + 0.8125
                        LegLength = LINELENGTH(FUDartPoint, NeckBottom)
                        Call LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
                        LegLength = LINELENGTH(FUDartPoint, dpP1)
                        Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                        Call LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                End Select
                Select Case udtStyle.FDarts
                    Case Is = 3
                        ' The dart-leg ends are stored globally for later use before NeckTop takes
                        ' part in the arc.
                        gdpNeckTop.X = NeckTop.X
                        gdpNeckTop.Y = NeckTop.Y
                        gdpNeckBottom.X = NeckBottom.X
                        gdpNeckBottom.Y = NeckBottom.Y
                        ' Unless component flag is 2, the side arc goes on layer 102 in
                        ' colUSFront. Drawing then returns to layer 100 and colUFront in every
                        ' case, whatever layer the caller had set.
                        If (giComponentFlag <> 2) Then
                            gActiveCAD.SetLayer(-1, 102)
                            gActiveCAD.SetColor(-1, colUSFront)
                        End If
                        NeckTop.X = NeckTop.X
                        NeckTop.Y = NeckTop.Y
                        Call AddArcBP(NeckTop, dpP1, FNeckPt)
                        gdFNeckLength = LENGTHOFARC(NeckTop, dpP1, FNeckPt)
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case Else
                        NeckTop.X = NeckTop.X
                        NeckTop.Y = NeckTop.Y
                        ' Garment type 1 draws the arc with DrawArcMarkings instead of AddArcBP;
                        ' its length is recorded either way.
                        If giGarmentType = 1 Then
                            Call DrawArcMarkings(NeckTop, dpP1, FNeckPt)
                        Else
                            Call AddArcBP(NeckTop, dpP1, FNeckPt)
                        End If
                        gdFNeckLength = LENGTHOFARC(NeckTop, dpP1, FNeckPt)
                End Select

                ' The center section runs from CfNeckPt to the unturned dart-bottom position, so
                ' the total length is the side arc plus this arc, without the dart opening.
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y

                dpP2.X = gdpFNeckPt.X + 0.6875
                dpP2.Y = CfNeckPt.Y + 0.8125
                If giGarmentType = 1 Then
                    Call DrawArcMarkings(CfNeckPt, dpP1, dpP2)
                Else
                    Call AddArcBP(CfNeckPt, dpP1, dpP2)
                End If
                'jewel neck length with neckline dart along arm's-eye
                gdFNeckLength = gdFNeckLength + LENGTHOFARC(CfNeckPt, dpP1, dpP2)

            Case Else ' All else Jewels without waistline darts 
                ' Dartless jewel: one arc from the neck point through (-0.25, CfNeckPt.Y) to
                ' center front.
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                If giGarmentType = 1 Then
                    Call DrawArcMarkings(FNeckPt, dpP1, CfNeckPt)
                Else
                    Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
                End If
                gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, CfNeckPt)
        End Select

        ' Writes back FNeckPt, which the dart cases turned. Without a dart it is the point passed
        ' in, so a caller passing another point, as the raglan routine does with gdpFMidNeck,
        ' moves gdpFNeckPt to it.
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub


    '----------------------------------------
    'Jeweled Vee neckline drafting
    '----------------------------------------
    Friend Sub DrawJeweledVeeNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)

        ' FExtension gives the X of the extension line used to cut off the facing seam.
        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)

        ' The vee's lower corner sits at X -1 plus FNeckWidth and Y Cf - 0.5 plus FNeckHeight. The
        ' curved side runs from there to FNeckPt with its middle 0.25 short of FNeckPt in Y, and
        ' gdFNeckLength takes only that arc.
        dpP0.X = -1 + udtSetting.FNeckWidth
        dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
        dpP1.X = FNeckPt.X
        dpP1.Y = FNeckPt.Y - 0.25
        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)
        ' Closures 0 and 4 draw the straight part from the corner to CfNeckPt themselves;
        ' bodysuit, flared center front and box pleat draw it as a plain line, everything else as
        ' a center-front line with a facing seam.
        Select Case udtStyle.UClosure
            Case Is = 0, 4 ' u len to waist or hip
                If udtStyleText.UStyle = "Bodysuit" Then
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
                    Call AddLineBP(dpP0, CfNeckPt)
                Else
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
                    If gbFlareCf = True Then
                        Call AddLineBP(dpP0, CfNeckPt)
                    Else
                        If udtStyle.CFBoxPleat = True Then
                            Call AddLineBP(dpP0, CfNeckPt)
                        Else
                            Call DrawCF(dpP0, CfNeckPt)
                            If udtSetting.SeamAll > 0 Then
                                ' P0 and P1 are each SeamAll along the straight part from either
                                ' end, then turned a right angle (opposite signs because they are
                                ' measured from opposite ends) so both sit SeamAll off the same
                                ' side.
                                Call Locate(dpP0, CfNeckPt, udtSetting.SeamAll, P0)
                                Call LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)
                                Call Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P1)
                                Call LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)

                                ' The line through P0 and P1 is intersected with the extension
                                ' line X = FExtension, running from CfNeckPt.Y to Y 0, so the
                                ' facing seam stops at the extension.
                                dpP0.X = FExtension
                                dpP0.Y = CfNeckPt.Y
                                dpP1.X = FExtension
                                dpP1.Y = 0
                                Call FindInt(P0, P1, dpP0, dpP1, Int1)

                                Call DrawHemlineSeam(P0, Int1)
                                dpP0.X = FExtension
                                dpP0.Y = CfNeckPt.Y
                                Call DrawCF(dpP0, Int1)

                                ' P1 becomes the point SeamAll beyond P0 away from the old P1; a
                                ' short seam to P0 and a square turn of SeamAll then close the
                                ' facing at the vee corner.
                                Call Locate(P0, P1, -udtSetting.SeamAll, P1)
                                Call DrawHemlineSeam(P1, P0)
                                Call LinePt(P1, P0, udtSetting.SeamAll, -gdRAngle, P0)
                                Call DrawHemlineSeam(P0, P1)

                            End If
                        End If
                    End If
                End If

            ' Other closures draw the straight part as a plain line and add no facing seam here.
            Case Else ' draft with facing
                dpP0.X = -1 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)
        End Select

    End Sub

    '----------------------------------------
    'Scoop neck drafting
    '----------------------------------------
    Friend Sub DrawScoopNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)


        ' Only CfNeckPt is looked up; the dart point and angle passed in do not change the scoop.
        Call GetCfNeckPoint(CfNeckPt)
        'scoop neck
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        Dim TempPt As Point2d
        ' The scoop corner sits 0.6875 plus FNeckWidth in from the neck point and 1.8125 plus
        ' FNeckHeight past CfNeckPt. With FNeckPt.X -3, CfNeckPt.Y 10 and both settings 0 it is
        ' (-2.3125, 11.8125). The arc to center front and the straight line from the neck point
        ' are summed.
        TempPt.X = FNeckPt.X + 0.6875 + udtSetting.FNeckWidth
        TempPt.Y = CfNeckPt.Y + 1.8125 + udtSetting.FNeckHeight
        Call AddArcBP(CfNeckPt, dpP1, TempPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, TempPt)
        Call AddLineBP(FNeckPt, TempPt)
        gdFNeckLength = gdFNeckLength + LINELENGTH(FNeckPt, TempPt)

    End Sub

    '----------------------------------------
    'Vee neckline draftings
    '----------------------------------------
    Friend Sub DrawVeeNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' FExtension places the vee's center end on the extension line for closures 0 and 4.
        Call GetExtensions(FExtension, BExtension)




        Call GetCfNeckPoint(CfNeckPt)

        ' Closures 0 and 4 start the vee on the extension line at the neck height; other closures
        ' start it at CfNeckPt.
        Select Case udtStyle.UClosure ' lgth to waist or hip
            Case Is = 0, 4
                dpP0.X = FExtension
                dpP0.Y = CfNeckPt.Y
                ' The vee is drawn as markings except with a box pleat or a bodysuit, where it is
                ' an outline.
                If (udtStyle.CFBoxPleat = False And udtStyleText.UStyle <> "Bodysuit") Then
                    Call DrawMarkings(dpP0, FNeckPt)
                Else
                    Call AddLineBP(dpP0, FNeckPt)
                End If
                gdFNeckLength = LINELENGTH(dpP0, FNeckPt)


                ' The facing seam uses the construction from DrawJeweledVeeNeckline with the line
                ' running the other way, so the right-angle signs are swapped and the seam runs
                ' from P1 to the extension line.
                If (udtSetting.SeamAll > 0 And udtStyleText.UStyle <> "Bodysuit") Then
                    Call Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)
                    Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)
                    Call Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                    Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)
                    dpP0.X = FExtension
                    dpP0.Y = CfNeckPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = 0
                    Call FindInt(P0, P1, dpP0, dpP1, Int1)
                    Call DrawHemlineSeam(P1, Int1)
                    dpP0.X = FExtension
                    dpP0.Y = CfNeckPt.Y
                    Call DrawCF(dpP0, Int1)
                    ' The closing step sits at the FNeckPt end: P0 moves SeamAll beyond P1, then a
                    ' square turn of SeamAll is drawn back.
                    Call Locate(P1, P0, -udtSetting.SeamAll, P0)
                    Call DrawHemlineSeam(P1, P0)
                    Call LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                    Call DrawHemlineSeam(P0, P1)
                End If
            Case Else
                Call AddLineBP(CfNeckPt, FNeckPt)
                gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
        End Select

    End Sub
    '----------------------------------------
    ' Curved Vee neck drafting. No Dart needed
    '----------------------------------------
    Friend Sub DrawCurvedVeeNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)

        ' FExtension is both the start X of the curve and the X of the facing end point.
        Call GetExtensions(FExtension, BExtension)

        Call GetCfNeckPoint(CfNeckPt)

        Select Case udtStyle.UClosure ' draft with facing
            Case Is = 0, 4
                dpP0.X = FExtension
                dpP0.Y = CfNeckPt.Y
                ' The curve's middle point is 0.25 in from the start plus FNeckWidth and 0.25 past
                ' the neck height plus FNeckHeight; with FExtension 0.5 and zero settings it is
                ' 0.25 in X.
                dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                ' Box pleat, FDarts 12 and bodysuit draw a plain arc. Other styles draw the arc as
                ' markings and may add a facing seam.
                If (udtStyle.CFBoxPleat = True Or udtStyle.FDarts = 12 Or udtStyleText.UStyle = "Bodysuit") Then 'special case for bodysuit
                    Call AddArcBP(dpP0, dpP1, FNeckPt)
                Else
                    Call DrawArcMarkings(dpP0, dpP1, FNeckPt)
                    gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)
                    If (udtSetting.SeamAll > 0 And udtStyleText.UStyle <> "Bodysuit") Then
                        ' dpP1 is rebuilt from dpP0 before the arc is walked, so the seam follows
                        ' the same curve that was drawn.
                        dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                        dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                        ' P2 is 3 along the curve and P3 SeamAll less; turning P2 square off that
                        ' short chord puts it SeamAll inside the curve, 3 along.
                        Call LocatePtArc(dpP0, dpP1, FNeckPt, 3, P2)
                        Call LocatePtArc(dpP0, dpP1, FNeckPt, 3 - udtSetting.SeamAll, P3)
                        Call LinePt(P2, P3, udtSetting.SeamAll, gdRAngle, P2)
                        Call Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)
                        Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)
                        Call Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                        Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)
                        ' The facing curve ends on the extension line SeamAll past the neck
                        ' height, a point set directly and not by intersection.
                        Int1.X = FExtension
                        Int1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawHemlineSeamCurve(P1, P2, Int1)
                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y
                        Call DrawCF(dpP0, Int1)
                        Call Locate(P1, P0, -udtSetting.SeamAll, P0)
                        Call DrawHemlineSeam(P1, P0)
                        Call LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                        Call DrawHemlineSeam(P0, P1)
                    End If
                End If
            Case Else
                ' Without closure 0 or 4 the curve starts at CfNeckPt; closures 1 and 20 add a
                ' level line out to the extension.
                dpP1.X = CfNeckPt.X - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + 0.25 + udtSetting.FNeckHeight
                Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
                Select Case udtStyle.UClosure
                    Case Is = 1, 20
                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y
                        Call AddLineBP(CfNeckPt, dpP1)
                End Select

        End Select


    End Sub
    '----------------------------------------
    'Sweetheart neckline drafting
    '----------------------------------------
    Friend Sub DrawSweetHeartNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)


        ' Locals hide the module CfNeckPt and CenterTop, so this routine's moves do not reach
        ' other routines.
        Dim CfNeckPt As Point2d
        Dim CenterNotch As Point2d
        Dim TempPoint1 As Point2d
        Dim CenterTop As Point2d
        ' lNum is passed to FindArcInt and starts at -1.
        Dim lNum As Long = -1
        Dim P5 As Point2d

        Call GetCfNeckPoint(CfNeckPt)
        ' The notch is 0.5 plus FNeckWidth in from gdpFNeckPt (not the FNeckPt parameter) and 1
        ' short of the neck depth, plus twice BustAdj and FNeckHeight. With Cf 14, FNeckDepth 5,
        ' BustAdj 0.25 and FNeckHeight 0 its Y is 10.5.
        CenterNotch.X = gdpFNeckPt.X + 0.5

        CenterNotch.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1 ' added NeckHeight to move center dart
        CenterNotch.X = CenterNotch.X + udtSetting.FNeckWidth
        CenterNotch.Y = CenterNotch.Y + (BustAdj * 2) + udtSetting.FNeckHeight

        ' With closure 0 the straight side is drawn as markings unless the garment is a bodysuit.
        Select Case udtStyle.UClosure
            Case Is = 0
                If udtStyleText.UStyle = "Bodysuit" Then
                    Call AddLineBP(FNeckPt, CenterNotch)
                Else
                    Call DrawMarkings(FNeckPt, CenterNotch)
                End If
            Case Else
                Call AddLineBP(FNeckPt, CenterNotch)
        End Select

        ' CenterTop and CfNeckPt give FindArcInt two points on the center-front line at X 0.
        CenterTop.X = 0
        CenterTop.Y = 20
        ' The curve's middle point is 0.25 beyond the notch in X at the notch height.
        P1.X = CenterNotch.X + 0.25 ' radius of arc
        P1.Y = CenterNotch.Y
        ' Closures 0 and 5, or back closure 1, draw the curve with DrawHemlineCurve for a facing
        ' unless a box pleat, FDarts 12 or bodysuit applies.
        If udtStyle.UClosure = 0 Or udtStyle.BClosure = 1 Or udtStyle.UClosure = 5 Then
            If udtStyle.CFBoxPleat = True Or udtStyle.FDarts = 12 Or udtStyleText.UStyle = "Bodysuit" Then
                Call AddArcBP(CenterNotch, P1, CfNeckPt)   ' draw without facing
            Else
                Call DrawHemlineCurve(CenterNotch, P1, CfNeckPt)  'do facing
            End If
        Else
            Call AddArcBP(CenterNotch, P1, CfNeckPt)  ' draw without facing  
        End If
        ' The recorded length is the curve plus the straight side, taken before CenterNotch is
        ' moved for the facing.
        gdFNeckLength = LENGTHOFARC(CenterNotch, P1, CfNeckPt) + LINELENGTH(FNeckPt, CenterNotch)
        'draw facing: offset the arc tops
        If udtStyle.UClosure = 0 Or udtStyle.BClosure = 1 Or udtStyle.UClosure = 5 Then
            If udtSetting.SeamAll > 0 And udtStyleText.UStyle <> "Bodysuit" Then
                ' TempPoint1 is SeamAll along the curve from CfNeckPt, turned square to sit
                ' SeamAll inside it.
                Call LocatePtArc(CfNeckPt, P1, CenterNotch, udtSetting.SeamAll, P0)
                Call LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, TempPoint1)
                ' CenterNotch itself moves to the facing line: SeamAll along the side from the
                ' notch, then SeamAll square off it. P5 is the matching offset at the neck-point
                ' end.
                Call Locate(CenterNotch, FNeckPt, udtSetting.SeamAll, P0)

                Call LinePt(P0, CenterNotch, udtSetting.SeamAll, gdRAngle, CenterNotch)

                Call Locate(FNeckPt, CenterNotch, udtSetting.SeamAll, P1)
                Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P5)


                ' The curve's middle point is rebuilt from the moved notch so the facing curve
                ' keeps the same shape.
                P1.X = CenterNotch.X + 0.25
                P1.Y = CenterNotch.Y
                Call FindArcInt(CenterTop, CfNeckPt, TempPoint1, P1, CenterNotch, Int1, TempPoint1, lNum)
                Call DrawHemlineSeam(P5, CenterNotch)
                Call DrawHemlineSeamCurve(CenterNotch, P1, TempPoint1)
                Call DrawCF(CfNeckPt, TempPoint1)
                ' P0 is SeamAll beyond FNeckPt away from the notch; the short seam from P5 closes
                ' the facing at the neck point.
                Call Locate(FNeckPt, CenterNotch, -udtSetting.SeamAll, P0)
                Call DrawHemlineSeam(P5, P0)
            End If
        End If


    End Sub

    '----------------------------------------
    'Square Neck
    '----------------------------------------
    Friend Sub DrawSquareNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)



        ' Draws the side line from FNeckPt to the corner dpP1, then the front line from center
        ' front at X 0 to that corner; gdFNeckLength holds both lines. With FDarts 12
        ' every point goes through the same LinePt step from FUDartPoint, so the square turns as a
        ' whole.
        Call GetCfNeckPoint(CfNeckPt)
        ' The square's corner is 1 plus FNeckWidth in from gdpFNeckPt and FNeckHeight past
        ' CfNeckPt; with gdpFNeckPt.X -3.5 and zero settings it is at X -2.5. Its X comes from
        ' gdpFNeckPt even when a different FNeckPt is passed in.
        dpP1.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case Is = 12 ' special function
                LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                Call LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(FNeckPt, dpP1)
        gdFNeckLength = LINELENGTH(FNeckPt, dpP1)

        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y

        ' The corner is rebuilt from scratch because the FDarts 12 step above already turned dpP1;
        ' turning it again would double the turn.
        dpP1.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case Is = 12
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select

        Call AddLineBP(dpP0, dpP1)
        gdFNeckLength = gdFNeckLength + LINELENGTH(dpP0, dpP1)

        ' With a box pleat, a level line runs from CfNeckPt to half the pleat width on the
        ' positive X side, and gdpCfPleatAtNeck keeps its end for DrawCenterFrontBoxPleat.
        If udtStyle.CFBoxPleat = True Then
            If giComponentFlag <> 2 Then
                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                gdpCfPleatAtNeck.Y = CfNeckPt.Y
                Call AddLineBP(CfNeckPt, gdpCfPleatAtNeck)
            End If
        End If

    End Sub

    '----------------------------------------
    'Vee Boat neckline drafting, No dart needed
    '----------------------------------------
    Friend Sub DrawVeeBoatNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)


        'set neck balance from RTW sloper here and pass to each call
        Call GetExtensions(FExtension, BExtension)
        ' This routine looks up its own center-front and dart points; the module copies are what
        ' FDarts 12 turns.
        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' The corner sits 1 in from center front less FNeckWidth at Cf + 0.5 + twice BustAdj +
        ' FNeckHeight, and the arc's middle is 0.25 further out at the same height.
        dpP0.X = -1 + udtSetting.FNeckWidth
        dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
        dpP1.X = -1.25 + udtSetting.FNeckWidth
        dpP1.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight

        Select Case udtStyle.FDarts
            Case Is = 12
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                ' With FDarts 12 the turned neck point is written into gdpFNeckPt itself, so later
                ' steps see the moved point.
                LegLength = LINELENGTH(FUDartPoint, gdpFNeckPt)
                Call LinePt(FUDartPoint, gdpFNeckPt, LegLength, SideDartAngle, gdpFNeckPt)
        End Select

        Call AddArcBP(dpP0, dpP1, gdpFNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, gdpFNeckPt)


        Select Case udtStyle.UClosure
            Case Is = 0, 4
                ' dpP0 is rebuilt and turned again from its unturned position because the earlier
                ' turn's result was already used for the arc; CfNeckPt, the module field, is
                ' turned here too.
                If udtStyleText.UStyle = "Bodysuit" Or udtStyle.FDarts = 12 Then 'special case for bodysuit
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                    Select Case udtStyle.FDarts
                        Case Is = 12
                            LegLength = LINELENGTH(FUDartPoint, dpP0)
                            Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                            LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                            Call LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                    End Select
                    Call AddLineBP(dpP0, CfNeckPt)
                Else
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                    Select Case udtStyle.FDarts
                        Case Is = 12
                            LegLength = LINELENGTH(FUDartPoint, dpP0)
                            Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                            LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                            Call LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                    End Select
                    If gbFlareCf = True Then
                        Call AddLineBP(dpP0, CfNeckPt)
                    Else
                        If udtStyle.CFBoxPleat = True Then
                            Call AddLineBP(dpP0, CfNeckPt)
                            ' The box-pleat branch replaces the arc's length with the straight
                            ' part's.
                            gdFNeckLength = LINELENGTH(dpP0, CfNeckPt)
                        Else
                            Call DrawCF(dpP0, CfNeckPt)
                            ' Facing construction as in DrawJeweledVeeNeckline: offsets SeamAll
                            ' off the straight part, cut at the extension line, then a closing
                            ' step at the corner.
                            If udtSetting.SeamAll > 0 Then
                                Call Locate(dpP0, CfNeckPt, udtSetting.SeamAll, P0)
                                Call LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)
                                Call Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P1)
                                Call LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)

                                dpP0.X = FExtension
                                dpP0.Y = CfNeckPt.Y
                                dpP1.X = FExtension
                                dpP1.Y = 0
                                Call FindInt(P0, P1, dpP0, dpP1, Int1)

                                Call DrawHemlineSeam(P0, Int1)
                                dpP0.X = FExtension
                                dpP0.Y = CfNeckPt.Y
                                Call DrawCF(dpP0, Int1)

                                Call Locate(P0, P1, -udtSetting.SeamAll, P1)
                                Call DrawHemlineSeam(P1, P0)
                                Call LinePt(P1, P0, udtSetting.SeamAll, -gdRAngle, P0)
                                Call DrawHemlineSeam(P0, P1)

                            End If
                        End If
                    End If
                End If

            ' Other closures draw the straight part only, turned the same way when FDarts is 12.
            Case Else ' draft with facing
                dpP0.X = -1 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                Select Case udtStyle.FDarts
                    Case Is = 12
                        LegLength = LINELENGTH(FUDartPoint, dpP0)
                        Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                        LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                        Call LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                End Select
                Call AddLineBP(dpP0, CfNeckPt)
        End Select


    End Sub

    '----------------------------------------
    'Taj neckline drafting
    '----------------------------------------
    Friend Sub DrawTajNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)


        ' Locals hide the module CfNeckPt and CenterTop.
        Dim CfNeckPt As Point2d
        Dim CenterNotch As Point2d
        Dim TempPoint1 As Point2d
        Dim TempPoint2 As Point2d
        Dim lNum As Long = -1

        Call GetCfNeckPoint(CfNeckPt)
        Dim CenterTop As Point2d
        ' CenterTop and CfNeckPt give FindArcInt the center-front line at X 0.
        CenterTop.X = 0
        CenterTop.Y = 20
        ' The notch is 0.75 plus FNeckWidth in from gdpFNeckPt and halfway between FNeckPt.Y and
        ' CfNeckPt.Y, plus FNeckHeight. With FNeckPt.Y 2 and CfNeckPt.Y 6 the notch Y is 2 - (-2)
        ' = 4.
        CenterNotch.X = gdpFNeckPt.X + 0.75 + udtSetting.FNeckWidth
        CenterNotch.Y = FNeckPt.Y - ((FNeckPt.Y - CfNeckPt.Y) / 2) + udtSetting.FNeckHeight

        ' The upper arc's middle is 0.5 in from gdpFNeckPt at 0.25 past the notch height.
        dpP1.X = gdpFNeckPt.X + 0.5
        dpP1.Y = CenterNotch.Y + 0.25
        Call AddArcBP(CenterNotch, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CenterNotch, dpP1, FNeckPt)
        P1.X = 0
        P1.Y = CfNeckPt.Y + 0.25
        ' Closures 0 and 5, or back closure 1, draw the lower arc as a facing curve unless there
        ' is a box pleat.
        If udtStyle.UClosure = 0 Or udtStyle.BClosure = 1 Or udtStyle.UClosure = 5 Then
            If udtStyle.CFBoxPleat = True Then
                Call AddArcBP(CfNeckPt, P1, CenterNotch)   ' draw without facing
            Else
                Call DrawHemlineCurve(CfNeckPt, P1, CenterNotch)  'do facing
            End If
        Else
            Call AddArcBP(CfNeckPt, P1, CenterNotch)
        End If
        gdFNeckLength = gdFNeckLength + LENGTHOFARC(CfNeckPt, P1, CenterNotch)
        'draw facing: Offset the arc tops
        If udtStyle.UClosure = 0 Or udtStyle.BClosure = 1 Or udtStyle.UClosure = 5 Then
            If udtSetting.SeamAll > 0 Then

                ' TempPoint1 is SeamAll along the lower arc from CfNeckPt and TempPoint2 SeamAll
                ' along it from the notch, each turned square so both sit inside the arc; the
                ' angle signs differ because they are measured from opposite ends.
                Call LocatePtArc(CfNeckPt, P1, CenterNotch, udtSetting.SeamAll, P0)
                Call LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, TempPoint1)
                Call LocatePtArc(CenterNotch, P1, CfNeckPt, udtSetting.SeamAll, P0)
                Call LinePt(CenterNotch, P0, udtSetting.SeamAll, gdRAngle, TempPoint2)
                Call LocatePtArc(CfNeckPt, P1, CenterNotch, udtSetting.SeamAll, P0)
                ' P1 is turned off the arc near CfNeckPt, and FindArcInt then moves TempPoint1 to
                ' the meeting with the center-front line.
                Call LinePt(P0, CfNeckPt, udtSetting.SeamAll, gdRAngle, P1)
                Call FindArcInt(CenterTop, CfNeckPt, TempPoint1, P1, CenterNotch, Int1, TempPoint1, lNum)
                ' The facing curve's middle is SeamAll along the arc through the two offset ends,
                ' and the curve runs from TempPoint2 to TempPoint1.
                Call LocatePtArc(TempPoint2, TempPoint1, P1, udtSetting.SeamAll, Int1)
                Call DrawHemlineSeamCurve(TempPoint2, Int1, TempPoint1)
                Call DrawCF(CfNeckPt, TempPoint1)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws one arc from the passed CfNeckPt to gdpFNeckPt with its middle 0.25 in from center
    ''' front, shifted by the width and height settings. With FDarts 12 all three points turn about
    ''' FUDartPoint first, and the turned neck point is written into gdpFNeckPt. A box pleat adds a
    ''' short arc out to gdpCfPleatAtNeck 0.25 past CfNeckPt.
    ''' </summary>
    Friend Sub DrawBoatNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)

        'set neck balance from RTW sloper here and pass to each call

        dpP1.X = -0.25 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case Is = 12
                LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                Call LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                LegLength = LINELENGTH(FUDartPoint, gdpFNeckPt)
                Call LinePt(FUDartPoint, gdpFNeckPt, LegLength, SideDartAngle, gdpFNeckPt)
                Call AddArcBP(CfNeckPt, dpP1, gdpFNeckPt)
            Case Else
                Call AddArcBP(CfNeckPt, dpP1, gdpFNeckPt)
        End Select
        ' The length is measured on the same three points as the arc, after any turn.
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, gdpFNeckPt)

        If udtStyle.CFBoxPleat = True Then
            If giComponentFlag <> 2 Then
                dpP1.X = 0.25
                dpP1.Y = CfNeckPt.Y
                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                gdpCfPleatAtNeck.Y = CfNeckPt.Y + 0.25
                Call AddArcBP(CfNeckPt, dpP1, gdpCfPleatAtNeck)
            End If
        End If


    End Sub

    '----------------------------------------
    'Triangle neckline drafting
    '----------------------------------------
    Friend Sub DrawTriangleNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d)


        ' The center-front neck point is looked up here and then limited by depth.
        Call GetCfNeckPoint(CfNeckPt)

        'follow to triangle neckline cf point and draw neckline
        If (udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength Then
            ' If Cf less FNeckDepth falls short of FrontFinLength, the point moves to 1 past the
            ' finished length. Otherwise a depth under 3 sets it to Cf - 3: with Cf 14 and depth 2
            ' it becomes 11. Other depths keep the looked-up point.
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf (udtSetting.FNeckDepth < 3) Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        ' The top arc runs from center front at Cf + twice BustAdj - 0.5 to the neck point, with
        ' its middle 0.25 out at the same height.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        ' A center-front piece runs down from that top by ButtonWidth + 0.5; with ButtonWidth 0.5
        ' it is 1 long. Closures 1 and 2 draw it as a center-front line, others as plain outline.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        Select Case udtStyle.UClosure
            Case 1, 2
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        ' The two lines meet at X -3 on the CfNeckPt level, so the lower edge runs from the
        ' center-front piece out to that point and back in to CfNeckPt.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        dpP1.X = -3
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = -3
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(CfNeckPt, dpP1)

        'extend cf, as necessary for buttonholes (single-breasted jacket)
        Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)

    End Sub

    '----------------------------------------
    ' Keyhole neck drafting
    '----------------------------------------
    Friend Sub DrawKeyholeNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d)
        ' Keyhole uses the same top arc, center-front piece and depth limit as the triangle, with
        ' a curved lower edge.
        Call GetCfNeckPoint(CfNeckPt)
        'follow to keyhole neckline cf point and draw neckline
        If (udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf (udtSetting.FNeckDepth < 3) Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5

        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        Select Case udtStyle.UClosure
            Case 1, 2
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y + 0.25
        ' The lower curve runs from the bottom of the center-front piece to CfNeckPt with its
        ' middle 0.25 out and 0.25 past CfNeckPt.
        Call AddArcBP(dpP0, dpP1, CfNeckPt)

        'extend cf, as necessary for buttonholes (single-breasted jacket)
        Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)

    End Sub

    '----------------------------------------
    ' Diamond neck drafting, shoulder to side seam
    '----------------------------------------
    Friend Sub DrawDiamondNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d)

        Dim CfNeckDiff As Double = 0

        ' Diamond uses the same top arc, center-front piece and depth limit as the triangle.
        Call GetCfNeckPoint(CfNeckPt)

        'follow to diamond neckline cf point and draw neckline
        If (udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf (udtSetting.FNeckDepth < 3) Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5

        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        Select Case udtStyle.UClosure
            Case 1, 2
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        ' CfNeckDiff is half the gap from CfNeckPt up to the bottom of the center-front piece.
        ' With Cf 14, BustAdj 0, ButtonWidth 0.5 and CfNeckPt.Y 8 the bottom is at 12.5, so the
        ' side point sits at Y 10.25 (plus FNeckHeight) and X -3 plus FNeckWidth.
        CfNeckDiff = (udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1) - CfNeckPt.Y) / 2
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        dpP1.X = -3 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + CfNeckDiff + udtSetting.FNeckHeight
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = -3 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + CfNeckDiff + udtSetting.FNeckHeight
        Call AddLineBP(CfNeckPt, dpP1)

        'extend cf, as necessary for buttonholes (single-breasted jacket)
        Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)

    End Sub

    '----------------------------------------
    '   extend CF up for buttonholes
    '----------------------------------------
    Friend Sub DrawTriangleNeckButtonExtension(ByVal CfNeckPt As Point2d, ByVal BustAdj As Double)


        ' dButtonHoleProtrude is 0.25 for buttons under 0.75 and 0.5 from 0.75 up.
        Dim dButtonHoleProtrude As Double = 0
        Dim dPleatPlacket As Double = 0

        If udtSetting.ButtonWidth < 0.75 Then dButtonHoleProtrude = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then dButtonHoleProtrude = 0.5

        Select Case udtStyle.UClosure
            Case Is = 1
                ' The placket width is half the button width plus the protrusion; it is set for
                ' closures 1 and 2 and stays 0 otherwise. ButtonWidth 0.5 gives 0.5 and
                ' ButtonWidth 1.0 gives 1.0.
                dPleatPlacket = (udtSetting.ButtonWidth / 2) + dButtonHoleProtrude
        End Select

        'follow to placket
        Select Case udtStyle.UClosure
            Case 1, 2

                'add for pleat placket (jacket)
                Select Case udtStyle.UClosure
                    Case Is = 2
                        dPleatPlacket = (udtSetting.ButtonWidth / 2) + dButtonHoleProtrude
                End Select
                'draw triangle neck to waist placket
                dpP0.X = dPleatPlacket
                ' The placket is a rectangle on the positive X side of center front between the
                ' same two heights as the center-front piece the calling routines drew, closed by
                ' level lines at top and bottom.
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                dpP1.X = dPleatPlacket
                dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                dpP1.X = dPleatPlacket
                dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
                dpP1.X = dPleatPlacket
                dpP1.Y = udtMeas.Cf + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
                Call AddLineBP(dpP0, dpP1)
                'markings
                dpP0.X = 0.125
                ' The buttonhole mark is centred in the placket: (ButtonWidth + 1.5) / 2 is the
                ' midpoint of 0.5 and ButtonWidth + 1, so ButtonWidth 0.5 puts it 1.0 below the
                ' top reference, between 0.5 and 1.5. It runs ButtonWidth + 0.125 toward the side
                ' from X 0.125.
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - ((udtSetting.ButtonWidth + 1.5) / 2)
                dpP1.X = dpP0.X - (udtSetting.ButtonWidth + 0.125)
                dpP1.Y = dpP0.Y
                Call DrawMarkings(dpP0, dpP1)
                ' A cross mark 0.25 long at X 0.125, centred on the buttonhole line.
                dpP0.Y = dpP0.Y + 0.125
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y - 0.25
                Call DrawMarkings(dpP0, dpP1)
        End Select
        If udtStyle.UClosure = 2 Then dPleatPlacket = 0


    End Sub

    '----------------------------------------
    'Stepped Design Neckline
    '----------------------------------------
    Friend Sub DrawSteppedNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)

        Dim NeckHeight As Double = 0.0
        Dim NeckWidth As Double = 0.0

        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' NeckHeight is the Y gap from the center-front neck to the neck point and NeckWidth the
        ' neck point's distance from center front. Steps fall at 30% and 67% of each: with
        ' gdpFNeckPt (-3, 2) and CfNeckPt.Y 8, NeckHeight is -6, the steps sit at Y 3.8 and 6.02,
        ' and the verticals at X -2.1 and -0.99.
        NeckHeight = gdpFNeckPt.Y - CfNeckPt.Y
        NeckWidth = Math.Abs(gdpFNeckPt.X)
        ' The first drop keeps the neck point's X plus FNeckWidth, so with width 0 it is vertical.
        dpP1.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        dpP1.Y = gdpFNeckPt.Y - (NeckHeight * 0.3)
        ' With FDarts 12 every segment end turns about FUDartPoint by the dart angle, so the whole
        ' stepped outline turns as a unit; each segment rebuilds its points from gdpFNeckPt
        ' because the previous ones were turned.
        Select Case udtStyle.FDarts
            Case Is = 12
                LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                Call LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(FNeckPt, dpP1)

        dpP0.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        dpP0.Y = gdpFNeckPt.Y - (NeckHeight * 0.3)
        dpP1.X = gdpFNeckPt.X + (NeckWidth * 0.3)
        dpP1.Y = gdpFNeckPt.Y - (NeckHeight * 0.3)
        Select Case udtStyle.FDarts
            Case Is = 12
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = gdpFNeckPt.X + (NeckWidth * 0.3)
        dpP0.Y = gdpFNeckPt.Y - (NeckHeight * 0.3)
        dpP1.X = gdpFNeckPt.X + (NeckWidth * 0.3)
        dpP1.Y = gdpFNeckPt.Y - (NeckHeight * 0.67)
        Select Case udtStyle.FDarts
            Case Is = 12
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = gdpFNeckPt.X + (NeckWidth * 0.3)
        dpP0.Y = gdpFNeckPt.Y - (NeckHeight * 0.67)
        dpP1.X = gdpFNeckPt.X + (NeckWidth * 0.67)
        dpP1.Y = gdpFNeckPt.Y - (NeckHeight * 0.67)
        Select Case udtStyle.FDarts
            Case Is = 12
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = gdpFNeckPt.X + (NeckWidth * 0.67)
        dpP0.Y = gdpFNeckPt.Y - (NeckHeight * 0.67)
        dpP1.X = gdpFNeckPt.X + (NeckWidth * 0.67)
        ' The last vertical runs down to the center-front neck height plus FNeckHeight, where a
        ' level line returns to center front.
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case Is = 12
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = gdpFNeckPt.X + (NeckWidth * 0.67)
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case Is = 12
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                Call LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select

        Call AddLineBP(dpP0, dpP1)

    End Sub

    '----------------------------------------
    'Pleated Neckline
    '----------------------------------------
    Friend Sub DrawPleatedNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)

        ' NeckHdiff holds the total pleat take-up spread over three pleats.
        Dim NeckHdiff As Double = 0.0

        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' A fixed 0.2 replaces the angle passed in, so the dart opening does not depend on the
        ' caller.
        SideDartAngle = 0.2
        ' The dart legs are built as in DrawJewelNeckline; their gap less 0.25 becomes the pleat
        ' take-up, and FNeckPt turns with the same angle.
        NeckBottom.X = gdpFNeckPt.X + 0.6875
        NeckBottom.Y = CfNeckPt.Y + (13 / 16)
        LegLength = LINELENGTH(FUDartPoint, NeckBottom)
        Call LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
        'arc drawings
        NeckHdiff = LINELENGTH(NeckTop, NeckBottom) - 0.25
        LegLength = LINELENGTH(FUDartPoint, FNeckPt)
        Call LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)

        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        ' The arc from center front through (-0.25, CfNeckPt.Y) to the turned neck point is
        ' measured but not drawn whole; it is drawn as straight pieces between pleat edges.
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        'start 1st leg

        Call LocatePtArc(dpP0, dpP1, FNeckPt, (gdFNeckLength * 0.1), P0)
        ' Pleats are centred at 10%, 30% and 50% of the arc length, each NeckHdiff / 3 wide. With
        ' length 5 and NeckHdiff 0.6, the first is centred at 0.5 with edges at 0.4 and 0.6.
        Call LocatePtArc(dpP0, dpP1, FNeckPt, ((gdFNeckLength * 0.1) - ((NeckHdiff / 3) / 2)), P1)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, ((gdFNeckLength * 0.1) + ((NeckHdiff / 3) / 2)), P2)
        ' Each edge gets a fold marking 2 long square off the arc. The center line starts 0.125
        ' back past the arc from P0 and is drawn with DrawPleatCenter.
        Call LinePt(P1, P0, 0.25, gdRAngle, P3)
        Call Locate(P1, P3, 2, P3)
        Call DrawMarkings(P1, P3)
        Call LinePt(P2, P0, 0.25, -gdRAngle, P3)
        Call Locate(P2, P3, 2, P3)
        Call DrawMarkings(P2, P3)
        Call LinePt(P0, P1, 0.25, -gdRAngle, P3)
        Call Locate(P0, P3, 2, P3)
        Call Locate(P0, P3, -0.125, P0)
        Call DrawPleatCenter(P0, P3)
        ' The outline runs from center front to the first edge, into the pleat center and out to
        ' the far edge.
        Call AddLineBP(dpP0, P1)
        Call AddLineBP(P1, P0)
        Call AddLineBP(P0, P2)

        'start 2nd leg

        Call LocatePtArc(dpP0, dpP1, FNeckPt, (gdFNeckLength * 0.3), P0)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, ((gdFNeckLength * 0.3) - ((NeckHdiff / 3) / 2)), P1)
        ' The joining piece from the previous far edge is drawn before P2 is overwritten with the
        ' new far edge.
        Call AddLineBP(P2, P1)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, ((gdFNeckLength * 0.3) + ((NeckHdiff / 3) / 2)), P2)
        Call LinePt(P1, P0, 0.25, gdRAngle, P3)
        Call Locate(P1, P3, 2, P3)
        Call DrawMarkings(P1, P3)
        Call LinePt(P2, P0, 0.25, -gdRAngle, P3)
        Call Locate(P2, P3, 2, P3)
        Call DrawMarkings(P2, P3)
        Call LinePt(P0, P1, 0.25, -gdRAngle, P3)
        Call Locate(P0, P3, 2, P3)
        Call Locate(P0, P3, -0.125, P0)
        Call DrawPleatCenter(P0, P3)
        Call AddLineBP(P1, P0)
        Call AddLineBP(P0, P2)

        'start 3rd leg

        Call LocatePtArc(dpP0, dpP1, FNeckPt, (gdFNeckLength * 0.5), P0)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, ((gdFNeckLength * 0.5) - ((NeckHdiff / 3) / 2)), P1)
        Call AddLineBP(P2, P1)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, ((gdFNeckLength * 0.5) + ((NeckHdiff / 3) / 2)), P2)
        Call LinePt(P1, P0, 0.25, gdRAngle, P3)
        Call Locate(P1, P3, 2, P3)
        Call DrawMarkings(P1, P3)
        Call LinePt(P2, P0, 0.25, -gdRAngle, P3)
        Call Locate(P2, P3, 2, P3)
        Call DrawMarkings(P2, P3)
        Call LinePt(P0, P1, 0.25, -gdRAngle, P3)
        Call Locate(P0, P3, 2, P3)
        Call Locate(P0, P3, -0.125, P0)
        Call DrawPleatCenter(P0, P3)
        Call AddLineBP(P1, P0)
        Call AddLineBP(P0, P2)
        ' The last far edge joins straight to the turned neck point.
        Call AddLineBP(P2, FNeckPt)

        If udtStyle.CFBoxPleat = True Then
            If giComponentFlag <> 2 Then
                dpP1.X = 0.25
                dpP1.Y = CfNeckPt.Y
                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                gdpCfPleatAtNeck.Y = CfNeckPt.Y + 0.25
                Call AddArcBP(CfNeckPt, dpP1, gdpCfPleatAtNeck)
            End If
        End If
        ' The turned neck point is written back for later drafting.
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    '----------------------------------------
    'Draped neckline
    '----------------------------------------
    Friend Sub DrawDrapedNeckline(ByVal ShoulderPt As Point2d, ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)


        ' CfNeckDiff is declared but the construction below works from the turned points.
        Dim CfNeckDiff As Double
        Dim IntToCf As Point2d
        Dim bOK As Boolean = False

        'set neck balance from RTW sloper here and pass to each call
        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' The neck point moves 0.5 toward the shoulder and P1 sits 1.5 along that line. P2 is the
        ' center-front neck point and P3 a point 1 from it on the center line.
        Call Locate(FNeckPt, ShoulderPt, 0.5, FNeckPt)
        Call Locate(FNeckPt, ShoulderPt, 1.5, P1)
        P2.X = 0
        P2.Y = CfNeckPt.Y
        P3.X = 0          ' vertical angle for keyhole only
        P3.Y = CfNeckPt.Y - 1

        dpP2.X = ShoulderPt.X + 1 'center of rotation for FlashBodice()
        dpP2.Y = ShoulderPt.Y
        ' dAngle is what CalcAngle gives for ShoulderPt, P3 and a point 1 along the level from
        ' ShoulderPt. P3, P2, P1 and FNeckPt then turn about ShoulderPt by it, each at its own
        ' distance.
        dAngle = CalcAngle(ShoulderPt, P3, dpP2)
        LegLength = LINELENGTH(ShoulderPt, P3)
        Call LinePt(ShoulderPt, P3, LegLength, dAngle, P3)
        LegLength = LINELENGTH(ShoulderPt, P2)
        Call LinePt(ShoulderPt, P2, LegLength, dAngle, P2)
        LegLength = LINELENGTH(ShoulderPt, P1)
        Call LinePt(ShoulderPt, P1, LegLength, dAngle, P1)
        LegLength = LINELENGTH(ShoulderPt, FNeckPt)
        Call LinePt(ShoulderPt, FNeckPt, LegLength, dAngle, FNeckPt)

        ' A second turn about P1, measured against a level point 1 past P1, moves P2 and produces
        ' the draped neck point in gdpDrapedFNeckPt.
        dpP2.X = P1.X + 1
        dpP2.Y = P1.Y
        dAngle = CalcAngle(P1, P2, dpP2)
        LegLength = LINELENGTH(P1, P2)
        Call LinePt(P1, P2, LegLength, dAngle, P2)
        LegLength = LINELENGTH(P1, FNeckPt)
        Call LinePt(P1, FNeckPt, LegLength, dAngle, gdpDrapedFNeckPt)

        dpP0.X = gdpDrapedFNeckPt.X + 10
        dpP0.Y = gdpDrapedFNeckPt.Y
        dpP1.X = 0
        dpP1.Y = FrontFinLength

        Call FindInt(gdpDrapedFNeckPt, dpP0, dpP1, P2, IntToCf)
        Call DrawCF(dpP1, IntToCf)

        ' gActiveCAD.Last must run straight after DrawCF so the handle it returns is the
        ' center-front line that SetMirrorLineXData tags.
        bOK = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)


        Call DrawMarkings(gdpDrapedFNeckPt, IntToCf)


        'draw a seam back 1" from the neck edge along the bias folded edge.
        'Not used to sew as the bias foldline is the edge to be sewn.

        Call LocatePtArc(gdpDrapedFNeckPt, P1, ShoulderPt, udtSetting.FacingWidth, P0)
        ' P0 is FacingWidth along the arc through the draped neck point and P1, then turned by
        ' twice the angle CalcAngle measures against a level point 1 away.
        dpP0.X = gdpDrapedFNeckPt.X - 1
        dpP0.Y = gdpDrapedFNeckPt.Y
        dAngle = CalcAngle(gdpDrapedFNeckPt, dpP0, P0)
        Call LinePt(gdpDrapedFNeckPt, P0, udtSetting.FacingWidth, -(dAngle * 2), P0)
        Call AddLineBP(gdpDrapedFNeckPt, P0)


        ' P1 is FacingWidth past IntToCf away from the hem point; the facing line runs from P0 to
        ' it, with a SeamAll marking when a seam allowance is set.
        dpP1.X = 0
        dpP1.Y = FrontFinLength
        Call Locate(IntToCf, dpP1, -udtSetting.FacingWidth, P1)
        Call AddLineBP(P0, P1)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = P1.X
            dpP0.Y = P1.Y + udtSetting.SeamAll
            Call DrawMarkings(dpP0, P1)
        End If

        Call DrawCF(IntToCf, P1)

        ' The label is drawn at (0, 3) at gdRAngle. gsPieceName is set before DrawTextToAngle,
        ' which takes no text argument, and the text angle goes back to 0 afterwards so later text
        ' is level.
        dpP0.X = 0
        dpP0.Y = 3

        gsPieceName = "Place on Bias Foldline"
        gActiveCAD.SetTextAngle(-1, gdRAngle)
        Call DrawTextToAngle(dpP0, gdRAngle)
        gActiveCAD.SetTextAngle(-1, 0)


    End Sub

    ''' <summary>
    ''' Builds the jewel dart legs and turns the side section about FUDartPoint. It stores the legs
    ''' in gdpNeckTop and gdpNeckBottom, then moves both a third of NeckTop's distance toward the
    ''' dart point. The upper arc to the shifted neck point goes on layer 101 and the lower arc to a
    ''' center point 3 above the dart bottom on layer 100.
    ''' </summary>
    Friend Sub DrawVictorianNeckline(ByVal ShoulderPt As Point2d, ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)


        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        NeckBottom.X = gdpFNeckPt.X + 0.6875
        NeckBottom.Y = CfNeckPt.Y + (13 / 16)
        LegLength = LINELENGTH(FUDartPoint, NeckBottom)
        Call LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
        LegLength = LINELENGTH(FUDartPoint, dpP1)
        Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        LegLength = LINELENGTH(FUDartPoint, FNeckPt)
        Call LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
        ' The globals get the legs before the width and height offsets are applied to NeckTop.
        gdpNeckTop.X = NeckTop.X
        gdpNeckTop.Y = NeckTop.Y
        gdpNeckBottom.X = NeckBottom.X
        gdpNeckBottom.Y = NeckBottom.Y
        NeckTop.X = NeckTop.X + udtSetting.FNeckWidth
        NeckTop.Y = NeckTop.Y + udtSetting.FNeckHeight

        ' The shoulder point turns with the side section, and gdpFNeckPt is set 2 from it toward
        ' the turned neck point.
        LegLength = LINELENGTH(FUDartPoint, gdpFShldPt)
        Call LinePt(FUDartPoint, gdpFShldPt, LegLength, SideDartAngle, ShoulderPt)
        Call Locate(ShoulderPt, FNeckPt, 2, gdpFNeckPt)

        ' Both legs move the same distance, a third of NeckTop's distance to the dart point; a
        ' distance of 6 moves each by 2.
        LegLength = LINELENGTH(NeckTop, FUDartPoint)
        Call Locate(NeckTop, FUDartPoint, LegLength / 3, gdpNeckTop)
        Call Locate(NeckBottom, FUDartPoint, LegLength / 3, gdpNeckBottom)

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP1.X = gdpNeckTop.X - 0.25
        dpP1.Y = gdpNeckTop.Y
        Call AddArcBP(gdpFNeckPt, dpP1, gdpNeckTop)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' The center-front end is placed 3 less in Y than the moved dart bottom, and the lower arc
        ' runs to it with its middle 0.25 out and 0.15 back.
        CfNeckPt.Y = gdpNeckBottom.Y - 3

        dpP1.X = gdpNeckBottom.X + 0.25
        dpP1.Y = gdpNeckBottom.Y - 0.15
        Call AddArcBP(CfNeckPt, dpP1, gdpNeckBottom)

    End Sub

    ''' <summary>
    ''' Funnel neck: finds a raised side neck point P0 from a side point on the bust line, then
    ''' draws two arcs, from the neck point up to P0 and from P0 across to center front.
    ''' </summary>
    Friend Sub DrawFunnelNeck(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)

        Dim dHalfBust As Double = 0
        Dim dSideY As Double = 0

        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' dSideY follows the shoulder slope: Sqrt(gdFSlope² - half bust²) plus FShoulderPoint, so
        ' gdFSlope 10 and FWidth 12 give 8 plus FShoulderPoint. gdFSlope must be at least half of
        ' FWidth, or Math.Sqrt returns NaN.
        dHalfBust = udtMeas.FWidth / 2
        dSideY = Math.Sqrt((gdFSlope ^ 2) - (dHalfBust ^ 2)) + udtSetting.FShoulderPoint
        Dim SidePt As Point2d
        SidePt.X = -dHalfBust
        SidePt.Y = dSideY
        ' follow to side neck point a little higher 
        Call Locate(SidePt, FNeckPt, ((udtMeas.ShLth / 2) + 1.5), P0)
        dAngle = INCHtoRAD(gdpBShldPt, P0, 1)
        LegLength = LINELENGTH(SidePt, P0)
        Call LinePt(SidePt, P0, LegLength, dAngle, P0)
        ' add first funnel arc facing centerfront
        Call Locate(FNeckPt, P0, 0.25, dpP1)
        dpP1.Y = dpP1.Y - 0.1
        Call AddArcBP(FNeckPt, dpP1, P0)
        ' add second funnel arc facing left and centerfront
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        ' Only the second arc's length is recorded.
        Call AddArcBP(P0, dpP1, CfNeckPt)
        gdFNeckLength = LENGTHOFARC(P0, dpP1, CfNeckPt)

    End Sub

    Friend Sub DrawBuiltUpNeck(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)


        Dim dHalfBust As Double = 0
        Dim dSideY As Double = 0

        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        dHalfBust = udtMeas.FWidth / 2
        dSideY = Math.Sqrt((gdFSlope ^ 2) - (dHalfBust ^ 2)) + udtSetting.FShoulderPoint
        Dim SidePt As Point2d
        SidePt.X = -dHalfBust
        SidePt.Y = dSideY
        ' follow to side neck point a little higher 
        Call Locate(SidePt, FNeckPt, ((udtMeas.ShLth / 2) + 1.5), P0)
        dAngle = INCHtoRAD(gdpBShldPt, P0, 1)
        LegLength = LINELENGTH(SidePt, P0)
        Call LinePt(SidePt, P0, LegLength, dAngle, P0)
        ' add first funnel arc facing centerfront
        Call Locate(FNeckPt, P0, 0.25, dpP1)
        dpP1.Y = dpP1.Y - 0.1
        Call AddArcBP(FNeckPt, dpP1, P0)
        ' add second funnel arc facing centerfront
        dpP1.X = 0
        dpP1.Y = CfNeckPt.Y + 0.25
        Call AddArcBP(CfNeckPt, dpP1, P0)

    End Sub


    ''' <summary>
    ''' Draws the box-pleat edge from gdpCfPleatAtNeck down to the finished length and the hem under
    ''' it. It needs a neckline routine to have set gdpCfPleatAtNeck first. Its HemAllowance
    ''' parameter hides the module field.
    ''' </summary>
    Friend Sub DrawCenterFrontBoxPleat(ByVal FrontFinLength As Double, ByVal HemAllowance As Double)

        ' Pleat drafting using the phantom front version
        'Draw and confirm finished hemline under pleat

        'pleat center front
        If udtStyle.CFBoxPleat = True Then
            'establish pleat outer bottom (edge)  then add pleat back and
            dpP1.X = gdpCfPleatAtNeck.X
            dpP1.Y = FrontFinLength
            Call AddLineBP(gdpCfPleatAtNeck, dpP1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = gdpCfPleatAtNeck.X
            dpP1.Y = FrontFinLength
            'hemline noted in foundation pattern
            If udtStyleText.HemlineTreatment = "None" Then
                ' HemlineTreatment "None" draws a hemline; any other treatment draws a plain line
                ' for a mitred hem.
                Call DrawHemline(dpP0, dpP1)
            Else
                Call AddLineBP(dpP0, dpP1) 'mitred hemline
            End If
            'add hemline facing, if any

            If udtSetting.SeamAll > 0 Then
                ' HemShape 1 sets the hem seam depth from HemAllowance, other shapes from SeamAll.
                ' Either way the seam reaches SeamAll beyond the pleat edge; with pleat edge 1 and
                ' SeamAll 0.5 it ends at X 1.5.
                Select Case udtStyle.HemShape
                    Case Is = 1
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - HemAllowance
                        dpP1.X = gdpCfPleatAtNeck.X + udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = gdpCfPleatAtNeck.X + udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = gdpCfPleatAtNeck.X + udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - udtSetting.SeamAll
                        dpP1.X = gdpCfPleatAtNeck.X + udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - udtSetting.SeamAll
                        Call DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = gdpCfPleatAtNeck.X + udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = gdpCfPleatAtNeck.X + udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - udtSetting.SeamAll
                        Call DrawHemlineSeam(dpP0, dpP1)
                End Select
            End If
        End If

    End Sub


    '----------------------------------------
    'front neckline with shoulder facing drafting routines
    '----------------------------------------
    Friend Sub DrawRaglanFrontNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double)

        ' Locals hide the module CfNeckPt; ShoulderPt is filled but not passed on.
        Dim CfNeckPt As Point2d
        Dim ShoulderPt As Point2d

        'set neck balance from RTW sloper here and pass to each call
        GetCfNeckPoint(CfNeckPt)

        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ShoulderPt.X = gdpFNeckPt.X
        ShoulderPt.Y = gdpFNeckPt.Y
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        ' gdpFMidNeck is 1.25 along the jewel arc from the neck point toward center front; the
        ' raglan neckline starts there.
        Call LocatePtArc(gdpFNeckPt, dpP1, CfNeckPt, 1.25, gdpFMidNeck)

        Select Case udtStyle.FNeckline
            Case 1, 15, 30
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                ' DrawJewelNeckline gets the mid-neck point and angle 0, so with no dart it writes
                ' gdpFMidNeck into gdpFNeckPt; the length is then measured to that updated point.
                Call LocatePtArc(gdpFNeckPt, dpP1, CfNeckPt, 1.25, gdpFMidNeck)
                Call DrawJewelNeckline(BustAdj, gdpFMidNeck, 0)
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, gdpFNeckPt)

            Case 10
                ' For triangle, keyhole and diamond the mid-neck point lies on the arc to those
                ' styles' center-front top. After drawing, the arc from that top to gdpFNeckPt
                ' replaces the length the routine recorded.
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                Call LocatePtArc(gdpFNeckPt, dpP1, dpP0, 1.25, gdpFMidNeck)
                Call DrawTriangleNeckline(FrontFinLength, BustAdj, gdpFMidNeck)
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                gdFNeckLength = LENGTHOFARC(dpP0, dpP1, gdpFNeckPt)
            Case 11
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                Call LocatePtArc(gdpFNeckPt, dpP1, dpP0, 1.25, gdpFMidNeck)
                Call DrawKeyholeNeckline(FrontFinLength, BustAdj, gdpFMidNeck)
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                gdFNeckLength = LENGTHOFARC(dpP0, dpP1, gdpFNeckPt)
            Case 12
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                Call LocatePtArc(gdpFNeckPt, dpP1, dpP0, 1.25, gdpFMidNeck)
                Call DrawDiamondNeckline(FrontFinLength, BustAdj, gdpFMidNeck)
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                dpP1.X = -0.25
                dpP1.Y = udtMeas.Cf + (BustAdj * 2) - 0.5
                gdFNeckLength = LENGTHOFARC(dpP0, dpP1, gdpFNeckPt)
            Case 3
                ' These styles get the mid-neck point as their neck point and angle 0, so no dart
                ' turn applies.
                Call DrawScoopNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
            Case 8
                Call DrawSweetHeartNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
            Case 9
                Call DrawSquareNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
            Case 5
                Call DrawCurvedVeeNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
            Case 4
                Call DrawVeeNeckline(BustAdj, FUDartPoint, gdpFMidNeck, 0)
            ' Codes 2, 6, 7, 13 and 14 draw no raglan neckline.
            Case 2
            Case 6
            Case 7
            Case 13
            Case 14

        End Select

    End Sub

    Friend Sub DrawYokeFrontNeckline(ByVal YokeDepth As Double, ByVal BustAdj As Double)

        ' Yoke work goes on layer 131 in colYFront.
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        Dim FNeckPt As Point2d, CfNeckPt As Point2d

        Call GetCfNeckPoint(CfNeckPt)
        Call GetExtensions(FExtension, BExtension)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' If the yoke line is past the center-front neck, the local CfNeckPt moves 0.5 beyond it;
        ' only the boat neckline and the closure routines below receive this local.
        If YokeDepth > CfNeckPt.Y Then
            CfNeckPt.Y = YokeDepth + 0.5
        End If

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        Dim YokeCfPt As Point2d
        YokeCfPt.X = 0 ' from neck center down to yoke cf
        YokeCfPt.Y = YokeDepth
        ' gdFinCFLength is the center-front length from the neck point to the yoke at X 0.
        gdFinCFLength = LINELENGTH(CfNeckPt, YokeCfPt)
        Select Case udtStyle.FNeckline

            Case 1, 15
                ' Angle 0 is passed throughout, so no dart turn applies on the yoke.
                Call DrawJewelNeckline(BustAdj, FNeckPt, 0)
            Case 2
                Call DrawJeweledVeeNeckline(BustAdj, FUDartPoint, FNeckPt, 0)
            Case 5
                Call DrawCurvedVeeNeckline(BustAdj, FUDartPoint, FNeckPt, 0)
            Case 4 'Vee Neck includes Vee Keyhole (14)
                Call DrawVeeNeckline(BustAdj, FUDartPoint, FNeckPt, 0)
            Case 7
                Call DrawVeeBoatNeckline(BustAdj, FNeckPt, 0)
            Case 8
                Call DrawSweetHeartNeckline(BustAdj, FUDartPoint, FNeckPt, 0)
            Case 3
                Call DrawScoopNeckline(BustAdj, FUDartPoint, FNeckPt, 0)
            Case 6
                Call DrawBoatNeckline(BustAdj, FUDartPoint, CfNeckPt, FNeckPt, 0)
            Case 9
                Call DrawSquareNeckline(BustAdj, FUDartPoint, FNeckPt, 0)

        End Select

        ' Closures are drawn unless YokeSeam is 4; closures 3, 5, 8, 9 and 10 draw nothing here.
        If Not udtStyle.YokeSeam = 4 Then
            Select Case udtStyle.UClosure
                Case 1, 11, 12, 20, 22
                    Call DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, YokeCfPt, udtSetting.SeamAll, 131, colYFront)
                Case 2, 6, 7
                    Call DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, YokeCfPt, udtSetting.SeamAll, 0, 131, colYFront)
                Case 0, 4
                    Call DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, YokeCfPt, udtSetting.SeamAll, 131, colYFront)
                Case 3
                Case 5
                Case 8
                Case 9
                Case 10
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Mirror image of the left-front drafting: the neck and shoulder X are negated, and each
    ''' offset changes sign (+0.25 where the left front uses -0.25, FNeckWidth subtracted instead of
    ''' added).
    ''' </summary>
    Friend Sub DrawRightFrontNeckline(ByVal BustAdj As Double, ByVal SideDartAngle As Double, ByVal FrontFinLength As Double)

        Dim NeckPt, FNeckPt, FShoulderPt As Point2d
        Dim FUDartPoint As Point2d
        Dim NeckTop, NeckBottom, IntToCf, CfNeckPt As Point2d

        'set neck balance from RTW sloper here and pass to each call
        GetCfNeckPoint(CfNeckPt)
        ' Fills the module dart points; the local FUDartPoint declared above is left as declared,
        ' and the dart cases turn points about it.
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        FNeckPt.X = -gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y
        FShoulderPt.X = -gdpFShldPt.X
        FShoulderPt.Y = gdpFShldPt.Y

        'draw all neck and shoulder-related work on the front layer
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        Select Case udtStyle.FNeckline
            Case 1, 15
                Select Case udtStyle.FDarts
                    Case 3, 11 'jewel with lower dart
                        NeckTop.X = FNeckPt.X - 0.6875 '(11 / 16)
                        NeckTop.Y = CfNeckPt.Y + 0.8125
                        dpP1.X = FNeckPt.X - 0.25
                        dpP1.Y = CfNeckPt.Y + 1.75

                        Select Case udtStyle.FDarts
                            Case Is = 11
                                NeckBottom.X = FNeckPt.X - 0.6875
                                NeckBottom.Y = CfNeckPt.Y + 0.8125
                                LegLength = LINELENGTH(FUDartPoint, NeckBottom)
                                Call LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
                                LegLength = LINELENGTH(FUDartPoint, dpP1)
                                Call LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                                LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                                Call LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)

                                ' Here TrueDartEnd gets CfNeckPt directly as its center-front
                                ' point, and the dart legs are drawn with no component check.
                                Call TrueDartEnd(NeckTop, NeckBottom, CfNeckPt, FUDartPoint, IntToCf)
                                Call DrawDartLeg(NeckTop, IntToCf)
                                Call DrawDartLeg(NeckBottom, IntToCf)
                        End Select

                        ' NeckTop moves by the width and height settings after the dart legs are
                        ' drawn, so the arc starts at the shifted point.
                        NeckTop.X = NeckTop.X - udtSetting.FNeckWidth
                        NeckTop.Y = NeckTop.Y + udtSetting.FNeckHeight
                        Call AddArcBP(NeckTop, dpP1, FNeckPt)
                        gdFNeckLength = LENGTHOFARC(NeckTop, dpP1, FNeckPt)

                        dpP1.X = 0.25
                        dpP1.Y = CfNeckPt.Y
                        ' notes on neck placement here
                        dpP2.X = FNeckPt.X - 0.6875 - udtSetting.FNeckWidth
                        ' The center arc ends at the unturned dart-bottom position shifted by the
                        ' width and height settings.
                        dpP2.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
                        Call AddArcBP(CfNeckPt, dpP1, dpP2)
                        'jewel neck length with neckline dart along arm's-eye
                        gdFNeckLength = gdFNeckLength + LENGTHOFARC(CfNeckPt, dpP1, dpP2)


                    Case Else ' neck-dart-less front treatment begins here

                        dpP1.X = 0.25
                        dpP1.Y = CfNeckPt.Y
                        Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
                        gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, CfNeckPt)
                End Select

            Case 14 'Right Vee Keyhole only
                FShoulderPt.X = -gdpFShldPt.X
                FShoulderPt.Y = gdpFShldPt.Y
                ' Vee keyhole on the right front: one arc from center front to the shoulder point.
                dpP1.X = 0.25 - udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(CfNeckPt, dpP1, FShoulderPt)

            Case 7 'Vee Boat
                dpP0.X = 1 - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = 1.25 - udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, FNeckPt)
                dpP0.X = 1 - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)

            Case 13
                dpP0.X = 2 - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = 2.25 - udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, FNeckPt)
                dpP0.X = 2 - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = 0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(dpP0, dpP1, CfNeckPt)
            'unreleased vintage neckline here

            Case 18
                ' Level line from center front to the mirrored armscye X at the neck height.
                Call CalcFrontUpperArmscyeInt(CfNeckPt.Y)
                dpP1.X = -gdpFArmscyeInt.X
                dpP1.Y = CfNeckPt.Y
                Call AddLineBP(CfNeckPt, dpP1)
            Case 21
                ' Built-up neck on the right front: raised point as in DrawBuiltUpNeck, a short
                ' level line from center front, and an arc from the raised point to its end.
                Call Locate(FShoulderPt, FNeckPt, ((udtMeas.ShLth / 2) + 1.5), NeckPt)
                dAngle = INCHtoRAD(gdpBShldPt, NeckPt, 1)
                LegLength = LINELENGTH(FShoulderPt, NeckPt)
                Call LinePt(FShoulderPt, NeckPt, LegLength, dAngle, NeckPt)

                Call Locate(FNeckPt, NeckPt, 0.25, dpP1)
                dpP1.Y = dpP1.Y - 0.1
                Call AddArcBP(FNeckPt, dpP1, NeckPt)

                dpP1.X = 0.25
                dpP1.Y = CfNeckPt.Y
                Call AddLineBP(dpP1, CfNeckPt)

                dpP1.X = -0.5
                dpP1.Y = CfNeckPt.Y + 0.05
                dpP2.X = 0.25
                dpP2.Y = CfNeckPt.Y
                Call AddArcBP(NeckPt, dpP1, dpP2)

            Case 4

                Call AddLineBP(CfNeckPt, FNeckPt)
                gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
            Case 3
                'scoop neck
                dpP1.X = 0.25
                dpP1.Y = CfNeckPt.Y
                ' Scoop corner mirrored: 0.6875 plus FNeckWidth toward center front from the neck
                ' point, 1.8125 plus FNeckHeight past CfNeckPt.
                dpP2.X = FNeckPt.X - 0.6875 - udtSetting.FNeckWidth
                dpP2.Y = CfNeckPt.Y + 1.8125 + udtSetting.FNeckHeight
                Call AddArcBP(CfNeckPt, dpP1, dpP2)
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, dpP2)
                dpP1.X = FNeckPt.X - 0.6875 - udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + 1.8125 + udtSetting.FNeckHeight
                Call AddLineBP(FNeckPt, dpP1)
                gdFNeckLength = gdFNeckLength + LINELENGTH(FNeckPt, dpP1)
            Case 6
                dpP1.X = 0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
            Case 8
                ' Sweetheart notch mirrored from DrawSweetHeartNeckline, with no facing.
                NeckPt.X = FNeckPt.X - 0.5
                NeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1
                dpP1.X = NeckPt.X - udtSetting.FNeckWidth
                dpP1.Y = NeckPt.Y + (BustAdj * 2) + udtSetting.FNeckHeight
                Call AddLineBP(FNeckPt, dpP1)

                dpP0.X = NeckPt.X - udtSetting.FNeckWidth
                dpP0.Y = NeckPt.Y + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = NeckPt.X - 0.25
                dpP1.Y = NeckPt.Y + (BustAdj * 2)
                Call AddArcBP(dpP0, dpP1, CfNeckPt)
            Case 9
                dpP1.X = FNeckPt.X - 1 - udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(FNeckPt, dpP1)
                gdFNeckLength = LINELENGTH(FNeckPt, dpP1)

                dpP0.X = FNeckPt.X - 1 - udtSetting.FNeckWidth
                dpP0.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)
            Case 27
                ' for stepped neckline

                Dim NeckHeight As Double = 0.0
                Dim NeckWidth As Double = 0.0

                ' Stepped neckline mirrored from DrawSteppedNeckline with the same 30% and 67%
                ' steps and no dart turn.
                NeckHeight = gdpFNeckPt.Y - CfNeckPt.Y
                NeckWidth = Math.Abs(gdpFNeckPt.X)
                dpP1.X = FNeckPt.X - udtSetting.FNeckWidth
                dpP1.Y = gdpFNeckPt.Y - (NeckHeight * 0.3)
                Call AddLineBP(FNeckPt, dpP1)

                dpP0.X = FNeckPt.X - udtSetting.FNeckWidth
                dpP0.Y = gdpFNeckPt.Y - (NeckHeight * 0.3)
                dpP1.X = FNeckPt.X - (NeckWidth * 0.3)
                dpP1.Y = gdpFNeckPt.Y - (NeckHeight * 0.3)
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FNeckPt.X - (NeckWidth * 0.3)
                dpP0.Y = gdpFNeckPt.Y - (NeckHeight * 0.3)
                dpP1.X = FNeckPt.X - (NeckWidth * 0.3)
                dpP1.Y = gdpFNeckPt.Y - (NeckHeight * 0.67)
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FNeckPt.X - (NeckWidth * 0.3)
                dpP0.Y = gdpFNeckPt.Y - (NeckHeight * 0.67)
                dpP1.X = FNeckPt.X - (NeckWidth * 0.67)
                dpP1.Y = gdpFNeckPt.Y - (NeckHeight * 0.67)
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FNeckPt.X - (NeckWidth * 0.67)
                dpP0.Y = gdpFNeckPt.Y - (NeckHeight * 0.67)
                dpP1.X = FNeckPt.X - (NeckWidth * 0.67)
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y
                dpP1.X = FNeckPt.X - (NeckWidth * 0.67)
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, dpP1)

            ' These codes draw nothing on the right front.
            Case 2
            Case 5
            Case 10
            Case 11
            Case 12
            Case 16
            Case 17
            Case 19
            Case 20

        End Select
    End Sub

    Friend Sub DrawStrappedFrontNeckline(ByRef CfNeckPt As Point2d, ByVal BustAdj As Double, ByVal SideDartAngle As Double, ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        'These strap necklines only

        Select Case udtStyle.FNeckline
            ' These codes become scoop: udtStyle.FNeckline itself is rewritten to 3, so later code
            ' reading the style sees 3.
            Case 1, 2, 5, 14, 16, 19, 20, 21, 25, 26, 100

                udtStyle.FNeckline = 3


        End Select
        Dim FUDartPoint, CfArmscyePt As Point2d

        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        CfNeckPt.X = 0
        ' CfNeckPt is ByRef and is returned to the caller with the depth applied.
        CfNeckPt.Y = udtMeas.Cf - 1 + (BustAdj * 2)

        ' The strap point is the armscye point at the starting neck height, moved StrapWidth in X.
        Call CalcFrontUpperArmscyeInt(CfNeckPt.Y)
        CfArmscyePt.X = gdpFArmscyeInt.X + udtSetting.StrapWidth

        CfArmscyePt.Y = gdpFArmscyeInt.Y

        ' A depth that falls short of the finished length puts the point 1 past it; otherwise the
        ' point is Cf - FNeckDepth + twice BustAdj, for example 14 - 5 + 0.5 = 9.5.
        If (CfNeckPt.Y - udtSetting.FNeckDepth) < FrontFinLength Then

            CfNeckPt.Y = FrontFinLength + 1

        Else
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        End If


        'do not handle custom shoulder deck point.
        Select Case udtStyle.FNeckline


            Case 4 'Vee Neck
                ' The vee runs to the strap point in place of the shoulder neck point.
                Call DrawVeeNeckline(BustAdj, FUDartPoint, CfArmscyePt, SideDartAngle)

            Case 3 'Scoop Neck

                dpP1.X = -0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddArcBP(CfNeckPt, dpP1, CfArmscyePt)
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, CfArmscyePt)

            Case 6 'Boat Neck

                ' Boat on a strap sits 0.75 short of the armscye height, and the module CfNeckPt
                ' returned to the caller moves with it.
                CfNeckPt.Y = gdpFArmscyeInt.Y - 0.75
                dpP1.X = CfNeckPt.X - 1
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(CfNeckPt, dpP1, CfArmscyePt)

            Case 7 'Vee Boat

                dpP0.X = -1 + udtSetting.FNeckWidth
                dpP0.Y = gdpFArmscyeInt.Y - 0.75
                dpP1.X = -1.25 + udtSetting.FNeckWidth
                dpP1.Y = gdpFArmscyeInt.Y - 0.75 + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, CfArmscyePt)
                Call AddLineBP(dpP0, CfNeckPt)

            Case 9 'Square

                dpP1.X = CfArmscyePt.X + 1 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(CfArmscyePt, dpP1)
                gdFNeckLength = LINELENGTH(CfArmscyePt, dpP1)

                dpP0.X = CfArmscyePt.X + 1 + udtSetting.FNeckWidth
                dpP0.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)

            Case 8 'Sweetheart
                ' The sweetheart center point is kept at least 1 past the dart point's Y.
                If CfNeckPt.Y < FUDartPoint.Y + 1 Then CfNeckPt.Y = FUDartPoint.Y + 1
                P0.X = CfArmscyePt.X + 0.5
                P0.Y = CfNeckPt.Y + 1
                dpP1.X = P0.X + udtSetting.FNeckWidth
                dpP1.Y = P0.Y + (BustAdj * 2) + udtSetting.FNeckHeight
                Call AddLineBP(CfArmscyePt, dpP1)

                dpP0.X = P0.X + udtSetting.FNeckWidth
                dpP0.Y = P0.Y + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = P0.X + 0.25
                dpP1.Y = P0.Y + 0.1 + (BustAdj * 2)
                Call AddArcBP(dpP0, dpP1, CfNeckPt)

        End Select

    End Sub

#Region " off shoulder neckline "


    Friend Sub OffShoulderFrontNeckline(ByVal BustAdj As Double, ByVal NeckPt As Point2d, ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        ' Sets the module CfNeckPt, which CorsetOffShoulderFrontNeckline also uses.
        CfNeckPt.X = 0
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' HemWidth applies for HemShape 1 with ULength other than 1 or 2, outside component flags
        ' 2 and 3, bodysuit, leotard and garment type 12; every other path uses SeamAll. The value
        ' stays in the module field for the corset routines.
        If giComponentFlag = 2 Or giComponentFlag = 3 Then
            HemAllowance = udtSetting.SeamAll
        Else
            Select Case udtStyleText.UStyle
                Case "Bodysuit", "Leotard"
                    HemAllowance = udtSetting.SeamAll
                Case Else
                    Select Case giGarmentType
                        Case Is = 12
                            HemAllowance = udtSetting.SeamAll
                        Case Else
                            Select Case udtStyle.HemShape
                                Case Is = 1
                                    If (udtStyle.ULength = 1 Or udtStyle.ULength = 2) Then
                                        HemAllowance = udtSetting.SeamAll
                                    Else
                                        HemAllowance = udtSetting.HemWidth
                                    End If
                                Case Else
                                    HemAllowance = udtSetting.SeamAll
                            End Select
                    End Select
            End Select
        End If

        Call GetExtensions(FExtension, BExtension)

        ' The center front is drawn to the finished length less the center-front extension.
        Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength - udtSetting.CfExtension, FExtension, HemAllowance, iLayerNum, LayerColor)

        ' Code 4 draws a straight line to the neck point; every other code draws an arc with its
        ' middle 0.25 in, shifted by the width and height settings.
        Select Case udtStyle.FNeckline
            Case Is = 4 ' draft with facing
                Call AddLineBP(CfNeckPt, NeckPt)
                gdFNeckLength = LINELENGTH(CfNeckPt, NeckPt)
            Case Else
                dpP0.X = CfNeckPt.X
                dpP0.Y = CfNeckPt.Y
                'adjusted here for box pleat fronts and 1.5" FNeckWidth
                dpP1.X = -0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddArcBP(CfNeckPt, dpP1, NeckPt)
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, NeckPt)
        End Select
    End Sub

    ''' <summary>
    ''' BustAdj, NeckPt, ShoulderPt and FrontFinLength are ByRef, and NeckPt and ShoulderPt are
    ''' returned to the caller. FExtension and HemAllowance are read from the module fields, so an
    ''' earlier routine here must have set them.
    ''' </summary>
    Friend Sub CorsetOffShoulderFrontNeckline(ByRef BustAdj As Double, ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d, ByRef FrontFinLength As Double)

        ' Only Y is set; X keeps its earlier value.
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
        ' ShoulderPt is 3 past the shoulder point away from the neck, then moved 2 square off the
        ' shoulder line; NeckPt is 0.5 from the shoulder point toward it.
        Call Locate(gdpFShldPt, gdpFNeckPt, -3, ShoulderPt)
        Call Locate(ShoulderPt, gdpFShldPt, 2, P1)
        Call LinePt(ShoulderPt, P1, 2, -gdRAngle, ShoulderPt)
        Call Locate(gdpFShldPt, ShoulderPt, 0.5, NeckPt)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        Call DrawCenterFront(0, BustAdj, FrontFinLength, FExtension, HemAllowance, 100, colUFront)

        ' Only scoop (3) and vee (4) draw a neckline here.
        Select Case udtStyle.FNeckline
            Case Is = 3
                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y + (BustAdj * 2)
                dpP1.X = -0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + (BustAdj * 2) + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, NeckPt)
                gdFNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt)
            Case Is = 4 ' draft with facing
                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y + (BustAdj * 2)
                Call AddLineBP(dpP0, NeckPt)
                gdFNeckLength = LINELENGTH(dpP0, NeckPt)
        End Select

    End Sub

    Friend Sub CorsetOffShoulderBackNeckline(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d, ByRef BackFinLength As Double)

        ' The center-back neck height is Cb less the back neck depth.
        Dim CbNeckY As Double = udtMeas.Cb - udtSetting.BNeckDepth
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Call DrawCenterBack(BackFinLength, HemAllowance, BExtension, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' Same off-shoulder construction as the front with the opposite right-angle sign, so the
        ' point moves to the mirrored side.
        Call Locate(gdpBShldPt, gdpBNeckPt, -3, ShoulderPt)
        Call Locate(ShoulderPt, gdpBShldPt, 2, P1)
        Call LinePt(ShoulderPt, P1, 2, gdRAngle, ShoulderPt)
        Call Locate(gdpBShldPt, ShoulderPt, 0.5, NeckPt)

        Select Case udtStyle.BNeckline
            Case Is = 3
                ' The back's center line lies at X -gdBodyWidth, so the arc's middle sits 0.25
                ' toward the side from it, shifted by BNeckWidth.
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbNeckY
                dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
                dpP1.Y = CbNeckY + udtSetting.BNeckHeight
                Call AddArcBP(dpP0, dpP1, NeckPt)
                gdBNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt)
            Case 4 ' draft with facing
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbNeckY
                Call AddLineBP(dpP0, NeckPt)
                gdBNeckLength = LINELENGTH(dpP0, NeckPt)
        End Select

    End Sub


#End Region


End Module
