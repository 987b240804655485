Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports CADEngineCameo.NET

Module modNecklineShapesFront

    ''' <summary>
    ''' Scratch points and values shared by every routine in this module; each routine overwrites
    ''' them, so between calls they hold whatever the last routine left.
    ''' </summary>
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d

    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d

    ''' <summary>
    ''' Within this file HemAllowance is assigned only in OffShoulderFrontNeckline; both corset
    ''' routines read it as that routine left it, or 0 if it has not run.
    ''' </summary>
    Private HemAllowance As Double = 0

    Private FExtension As Double = 0

    Private BExtension As Double = 0

    Private CenterTop As Point2d

    Private CenterBottom As Point2d

    Private Int1 As Point2d

    Private LegLength As Double = 0

    Private dAngle As Double = 0

    Private BNeckPt As Point2d

    Private FUDartPoint, FLDartPoint As Point2d

    ''' <summary>
    ''' Module-level center-front point used by routines that do not declare their own.
    ''' DrawFrontNeckline, DrawSweetHeartNeckline, DrawTajNeckline, DrawBoatNeckline,
    ''' DrawRaglanFrontNeckline, DrawYokeFrontNeckline and DrawRightFrontNeckline work on a local or
    ''' parameter of the same name instead.
    ''' </summary>
    Private CfNeckPt As Point2d

    Private NeckTop As Point2d

    Private NeckBottom As Point2d

    Private dpMidDart As Point2d

    '----------------------------------------
    'front neckline drawing routines
    '----------------------------------------
    Friend Sub DrawFrontNeckline(ByVal BustAdj As Double, ByVal SideDartAngle As Double, ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        'set neck balance from RTW sloper here and pass to each call
        Dim FNeckPt As Point2d
        ' Dispatches on udtStyle.FNeckline to the drawing routine for that style; a value that
        ' matches no Case draws nothing. The caller's layer and color are set first, but the jewel
        ' routine with FDarts 3 and the Victorian routine switch layers themselves and leave layer
        ' 100 active.
        Dim ShoulderPt As Point2d
        Dim dHlength As Double = 0.0
        Dim dCfNeckSize As Double = 0.0

        'neck adjustment
        Dim dFrontNeckLength As Double = 0.0
        ' This local shadows the module CfNeckPt, so GetCfNeckPoint below fills only the local;
        ' the called routines fetch their own center-front point.
        Dim CfNeckPt As Point2d
        Dim IntToCf As Point2d

        If udtSetting.ButtonWidth < 0.75 Then dCfNeckSize = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then dCfNeckSize = 0.5

        ' Must run before any Case that reads CfNeckPt directly (33, 26, 14, 13, 18 and 6).
        GetCfNeckPoint(CfNeckPt)


        ' Fills the module FUDartPoint, which Case 26 and the routines handed FUDartPoint use as
        ' the start of every LinePt dart step.
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' Working copies of the global neck and shoulder points; a Case that moves FNeckPt has to
        ' copy it back to gdpFNeckPt itself, as Case 26 does.
        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y


        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.FNeckline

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
                Call DrawTriangleNeckline(FrontFinLength, BustAdj, FNeckPt)
            Case 11
                Call DrawKeyholeNeckline(FrontFinLength, BustAdj, FNeckPt)
            Case 12
                Call DrawDiamondNeckline(FrontFinLength, BustAdj, FNeckPt)
            Case 3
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
                Select Case giFBodySide
                    ' Side 1 negates FNeckPt.X, mirroring the neck point across X = 0, so the same
                    ' arc is drawn on the opposite side of center.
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
                End Select
            Case 26
                ' Case 26 ignores the caller's SideDartAngle and always uses 0.2.
                SideDartAngle = 0.2
                LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                ' Passing the current distance as LegLength keeps the moved FNeckPt as far from
                ' FUDartPoint as before; only its direction changes by the angle.
                Call LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
                ' The arc length becomes gdFNeckLength, and its halfway point gets the circle
                ' marking; a 6 inch arc is marked 3 along.
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
                Call LocatePtArc(CfNeckPt, dpP1, FNeckPt, (gdFNeckLength / 2), dpP0)
                Call CircleMarking(dpP0)

                If udtStyle.CFBoxPleat = True Then
                    ' Component flag 2 skips the pleat arc; DrawCenterFrontBoxPleat reads
                    ' gdpCfPleatAtNeck whenever CFBoxPleat is True.
                    If giComponentFlag <> 2 Then
                        dpP1.X = 0.25
                        dpP1.Y = CfNeckPt.Y
                        ' The pleat top sits half the pleat width from center, e.g. PleatWidth 3
                        ' puts it at X 1.5, at CfNeckPt.Y + 0.125.
                        gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                        gdpCfPleatAtNeck.Y = CfNeckPt.Y + 0.125
                        Call AddArcBP(CfNeckPt, dpP1, gdpCfPleatAtNeck)
                    End If

                End If

                ' Writing the moved point back means anything reading gdpFNeckPt afterwards gets
                ' the rotated position.
                gdpFNeckPt.X = FNeckPt.X
                gdpFNeckPt.Y = FNeckPt.Y

            Case 22, 23
                ' Styles 22 and 23 only set gdpDrapedFNeckPt, using four times the side dart angle
                ' from the shoulder point; nothing is drawn in this branch.
                LegLength = LINELENGTH(ShoulderPt, FNeckPt)
                Call LinePt(ShoulderPt, FNeckPt, LegLength, (SideDartAngle * 4), gdpDrapedFNeckPt)


            Case 14

                ' Front value first; the back branch replaces it, flipping the sign of both the
                ' 0.25 and the FNeckWidth terms.
                dpP1.X = CfNeckPt.X - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y
                Select Case giFBodySide
                    Case Is = 1
                        '  for back
                        dpP1.X = CfNeckPt.X + 0.25 - udtSetting.FNeckWidth
                        dpP1.Y = CfNeckPt.Y
                        ' Negating X puts the shoulder point on the mirrored side before the 1
                        ' inch shoulder stub is drawn to 1 less in X.
                        ShoulderPt.X = -ShoulderPt.X
                        dpP0.X = ShoulderPt.X - 1
                        dpP0.Y = ShoulderPt.Y
                        Call AddLineBP(ShoulderPt, dpP0)
                        Call AddArcBP(CfNeckPt, dpP1, dpP0)
                    Case Else

                        dpP0.X = ShoulderPt.X + 1
                        dpP0.Y = ShoulderPt.Y
                        Call AddLineBP(ShoulderPt, dpP0)
                        Call AddArcBP(CfNeckPt, dpP1, dpP0)
                End Select

            Case 13

                ' Both arcs of style 13 share the point (-2 + FNeckWidth, Cf + 0.5 + 2*BustAdj +
                ' FNeckHeight): one runs to gdpFNeckPt, the other to CfNeckPt.
                dpP0.X = -2 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = -2.25 + udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, gdpFNeckPt)
                dpP0.X = -2 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + (BustAdj * 2) + udtSetting.FNeckHeight
                dpP1.X = -0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(dpP0, dpP1, CfNeckPt)
            'unreleased vintage neckline here
            Case 18
                ' The arms-eye intersection is found at the center-front neck height, then its Y
                ' is forced to that height so style 18 is a horizontal line from center front to
                ' the arms-eye.
                Call CalcFrontUpperArmscyeInt(CfNeckPt.Y)
                gdpFArmscyeInt.Y = CfNeckPt.Y
                Call AddLineBP(CfNeckPt, gdpFArmscyeInt)
            Case 6
                Call DrawBoatNeckline(BustAdj, FUDartPoint, CfNeckPt, FNeckPt, SideDartAngle)
            Case 17
                Call ShelleyNeckline(BustAdj, iLayerNum, LayerColor)
            Case 24
                Call SallyNeckline(BustAdj, iLayerNum, LayerColor)

        End Select

    End Sub

    '----------------------------------------
    'Stepped Design Neckline
    '----------------------------------------
    Friend Sub DrawSteppedNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)

        ' Draws a two-step staircase from FNeckPt to center front, with steps at 30% and 67% of
        ' the neck height and width. E.g. gdpFNeckPt (-3, 16) and CfNeckPt.Y 12 give height 4 and
        ' width 3, step heights 14.8 and 13.32, and step X values -2.1 and -0.99. FNeckWidth
        ' shifts only the first riser and FNeckHeight only the last one; with FDarts 12 every
        ' point goes through the same LinePt step. gdFNeckLength is not set.
        Dim NeckHeight As Double = 0.0
        Dim NeckWidth As Double = 0.0

        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        NeckHeight = gdpFNeckPt.Y - CfNeckPt.Y
        NeckWidth = Math.Abs(gdpFNeckPt.X)
        dpP1.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        dpP1.Y = gdpFNeckPt.Y - (NeckHeight * 0.3)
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

    ''' <summary>
    ''' Opens the neck dart by SideDartAngle as the jewel does and stores the dart ends, then
    ''' overwrites gdpFNeckPt with a point 2 from the moved shoulder point toward FNeckPt. The upper
    ''' arc is drawn on layer 101 and the lower arc on layer 100.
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
        gdpNeckTop.X = NeckTop.X
        gdpNeckTop.Y = NeckTop.Y
        gdpNeckBottom.X = NeckBottom.X
        gdpNeckBottom.Y = NeckBottom.Y
        NeckTop.X = NeckTop.X + udtSetting.FNeckWidth
        NeckTop.Y = NeckTop.Y + udtSetting.FNeckHeight

        LegLength = LINELENGTH(FUDartPoint, gdpFShldPt)
        Call LinePt(FUDartPoint, gdpFShldPt, LegLength, SideDartAngle, ShoulderPt)
        Call Locate(ShoulderPt, FNeckPt, 2, gdpFNeckPt)

        LegLength = LINELENGTH(NeckTop, FUDartPoint)
        ' Both stored dart ends move a third of the NeckTop-to-FUDartPoint distance toward
        ' FUDartPoint; NeckBottom uses that same distance, not its own.
        Call Locate(NeckTop, FUDartPoint, LegLength / 3, gdpNeckTop)
        Call Locate(NeckBottom, FUDartPoint, LegLength / 3, gdpNeckBottom)

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP1.X = gdpNeckTop.X - 0.25
        dpP1.Y = gdpNeckTop.Y
        Call AddArcBP(gdpFNeckPt, dpP1, gdpNeckTop)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' The module CfNeckPt is set 3 less in Y than the lower dart end, as the start of the
        ' lower arc.
        CfNeckPt.Y = gdpNeckBottom.Y - 3

        dpP1.X = gdpNeckBottom.X + 0.25
        dpP1.Y = gdpNeckBottom.Y - 0.15
        Call AddArcBP(CfNeckPt, dpP1, gdpNeckBottom)

    End Sub

    '----------------------------------------
    '   extend CF up for buttonholes
    '----------------------------------------
    Friend Sub DrawTriangleNeckButtonExtension(ByVal CfNeckPt As Point2d, ByVal BustAdj As Double)


        ' For closures 1 and 2, draws a placket rectangle from X 0 to dPleatPlacket between the
        ' two button-segment heights, plus a buttonhole mark; other closures draw nothing.
        ' dPleatPlacket = ButtonWidth / 2 + protrusion, e.g. ButtonWidth 0.5 gives 0.25 + 0.25 =
        ' 0.5 and ButtonWidth 1 gives 0.5 + 0.5 = 1.
        Dim dButtonHoleProtrude As Double = 0
        Dim dPleatPlacket As Double = 0

        ' The protrusion steps from 0.25 to 0.5 at a ButtonWidth of exactly 0.75.
        If udtSetting.ButtonWidth < 0.75 Then dButtonHoleProtrude = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then dButtonHoleProtrude = 0.5

        Select Case udtStyle.UClosure
            Case Is = 1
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
                ' The buttonhole line is centred at Cf + 2*BustAdj - (ButtonWidth + 1.5) / 2 and
                ' runs from X 0.125 back by ButtonWidth + 0.125; e.g. ButtonWidth 0.5 gives Y Cf +
                ' 2*BustAdj - 1 and X 0.125 to -0.5. The second mark is a 0.25 long cross line at
                ' X 0.125.
                dpP0.Y = udtMeas.Cf + (BustAdj * 2) - ((udtSetting.ButtonWidth + 1.5) / 2)
                dpP1.X = dpP0.X - (udtSetting.ButtonWidth + 0.125)
                dpP1.Y = dpP0.Y
                Call DrawMarkings(dpP0, dpP1)
                dpP0.Y = dpP0.Y + 0.125
                dpP1.X = dpP0.X
                dpP1.Y = dpP0.Y - 0.25
                Call DrawMarkings(dpP0, dpP1)
        End Select
        If udtStyle.UClosure = 2 Then dPleatPlacket = 0


    End Sub

    Private Depth As Double

    Private lReturnVal As Long

    ''' <summary>
    ''' Draws a centre-front box pleat from neck to hem with its seam lines. It also sets
    ''' gdpCfPleatAtNeck.
    ''' </summary>
    Friend Sub DrawCenterFrontBoxPleat(ByVal CfNeckPt As Point2d, ByVal CfHem As Point2d, ByVal HemAllowance As Double)
        '------------------------------------------------------------------------
        ' Routine:    DrawCenterFrontBoxPleat
        ' Purpose:    Draw a center front box pleat for the A-line COSTUME SKIRT
        '             from neck to hem with seam lines.
        ' Note:       Global parameters modified: gdpCfPleatAtNeck.X and gdpCfPleatAtNeck.Y
        ' Date:       03/01/07
        Dim dFrontPleat10Cf0Pt25 As Double
        Dim dFrontPleat8Cf0Pt625 As Double
        Dim Pt1 As Point2d


        ' H2  ' CenterBackOffset, Hem for neck down was calculated w/o SA
        ' Settings DF Program. Place a pleat turn at the neckline , a 1/2 pleat width.
        Select Case udtStyle.FNeckline
            Case 1, 21 'jewelry (round)
                ' The pleat turns at half the pleat width from centre front. For example,
                ' PleatWidth 1.5 gives X 0.75. On a round neck without a yoke the turn is also
                ' raised 0.25 + 1.5/3 = 0.75 above the neck point.
                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                If udtStyle.FYoke Then gdpCfPleatAtNeck.Y = CfNeckPt.Y
                If (udtStyle.FYoke = False) Then gdpCfPleatAtNeck.Y = CfNeckPt.Y + 0.25 + udtSetting.PleatWidth / 3 '7/30/08 vert dist. from CF to pleat area

            Case Else
                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                gdpCfPleatAtNeck.Y = CfNeckPt.Y                                              ' 4/20/01
        End Select
        ' A yoke covers the neck end, so the pleat-to-neck marking is drawn only without a front
        ' yoke.
        If udtStyle.FYoke = False Then
            Select Case udtStyle.FNeckline
                Case 1, 21 'jewelry (round)

                    dpP1.X = 0.25
                    dpP1.Y = CfNeckPt.Y
                    Call DrawArcMarkings(CfNeckPt, dpP1, gdpCfPleatAtNeck)
                Case Else
                    Call DrawMarkings(CfNeckPt, gdpCfPleatAtNeck)
            End Select
        End If


        ' draw seam at pleat hem, calculate pleat hem center line
        dpP1.X = gdpCfPleatAtNeck.X
        dpP1.Y = CfHem.Y
        ' The pleat fold line runs at the same X from the neck turn straight down to the hem
        ' height.
        Call DrawHemline(gdpCfPleatAtNeck, dpP1)

        ' draw seam allowance lines for skirt front
        If udtSetting.SeamAll > 0 Then

            ' first, draw the seam allowance line at the center front neckline
            If (udtStyle.FYoke = True) Then
                dpP0.X = CfNeckPt.X
                dpP0.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                dpP1.X = gdpCfPleatAtNeck.X
                dpP1.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                Call DrawMarkings(dpP0, dpP1)

                dpP0.X = gdpCfPleatAtNeck.X
                dpP0.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                Call DrawMarkings(dpP0, gdpCfPleatAtNeck)
            Else
                Select Case udtStyle.FNeckline
                    Case 1, 21 'jewelry (round)
                        dpP0.X = CfNeckPt.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        dpP1.X = CfNeckPt.X + 0.25
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawArcMarkings(gdpCfPleatAtNeck, dpP1, dpP0)
                    Case Else
                        dpP0.X = CfNeckPt.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        dpP1.X = gdpCfPleatAtNeck.X
                        dpP1.Y = (CfNeckPt.Y) + udtSetting.SeamAll
                        Call DrawMarkings(dpP0, dpP1)

                        dpP0.X = gdpCfPleatAtNeck.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawMarkings(dpP0, gdpCfPleatAtNeck)
                End Select
            End If


            Select Case udtStyle.HemShape

                ' Hem shape 1 uses the separate hem allowance for the hem seam line. Every other
                ' shape uses the ordinary seam allowance.
                Case 1 ' allow extra depth for hem facing(Best)

                    ' draw the seam allowance line at the hem
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                    ' draw the seam allowance line at the hem for pleat.
                    dpP0.X = gdpCfPleatAtNeck.X
                    dpP0.Y = CfHem.Y
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - HemAllowance 'changing this from (-) to (:) changes the points in the table.
                    Call DrawHemlineSeam(dpP0, dpP1)


                Case Else

                    ' draw the seam allowance line at the hem
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - udtSetting.SeamAll
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                    Call DrawHemlineSeam(dpP0, dpP1)

                    ' draw the seam allowance line at the hem for pleat overlap
                    dpP0.X = gdpCfPleatAtNeck.X
                    dpP0.Y = CfHem.Y
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                    Call DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws one arc from the given centre-front point to the global shoulder-neck point. The
    ''' FNeckPt argument does not affect the curve, and no length is recorded.
    ''' </summary>
    Friend Sub DrawBoatNeckline(ByVal FUDartPoint As Point2d, ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawBoatNeckline
        '^
        '^ Description: This routine draws the Boat neckline.
        '^
        '^    Date: 0/0/07
        '^

        dpP1.X = -0.25 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call AddArcBP(CfNeckPt, dpP1, gdpFNeckPt)


    End Sub

    ''' <summary>
    ''' Curved vee drawn as a three-point arc. The middle point is offset 0.25 across and 0.25 up
    ''' from the centre-front end, plus the width and height settings.
    ''' </summary>
    Friend Sub DrawCurvedVeeNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '--------------------------------------------------------------------------
        ' Routine:    DrawCurvedVeeNeckline
        ' Purpose:    Create curved vee neckline pattern.
        ' Date:       11/14/97
        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)
        Select Case udtStyle.UClosure

            Case 0, 5 'no closure

                dpP0.X = FExtension    'NO FRONT EXTENSION
                dpP0.Y = CfNeckPt.Y

                If (gbFlareCf = True) Then

                    dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                    dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                    Call AddArcBP(dpP0, dpP1, FNeckPt)

                Else 'no flare cf

                    dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                    dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                    ' On this path no length is recorded, so gdFNeckLength keeps its previous
                    ' value.
                    If (udtStyle.FDarts = 4) Or (giGarmentType = 5) Then
                        Call AddArcBP(dpP0, dpP1, FNeckPt)
                    Else
                        Call DrawArcMarkings(dpP0, dpP1, FNeckPt)

                        ' Set global for use in dart calculations later
                        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

                        If (udtSetting.SeamAll > 0) And (udtStyle.FDarts <> 4) And (giGarmentType <> 5) Then

                            dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                            dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                            ' P2 is the point 3 along the arc, squared off by the seam allowance.
                            ' It is the middle point of the curved facing seam.
                            Call LocatePtArc(dpP0, dpP1, FNeckPt, 3, P2)
                            Call LocatePtArc(dpP0, dpP1, FNeckPt, 3 - udtSetting.SeamAll, P3)
                            Call LinePt(P2, P3, udtSetting.SeamAll, gdRAngle, P2)

                            Call Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)
                            Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)

                            Call Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                            Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)

                            Int1.X = FExtension 'NO FRONT EXTENSION
                            ' The facing seam ends one seam allowance above the centre-front neck
                            ' point on the extension edge.
                            Int1.Y = CfNeckPt.Y + udtSetting.SeamAll

                            Call DrawHemlineSeamCurve(P1, P2, Int1)

                            dpP0.X = FExtension  'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y

                            Call DrawCF(dpP0, Int1)

                            Call Locate(P1, P0, -udtSetting.SeamAll, P0)
                            Call DrawHemlineSeam(P1, P0)
                            Call LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                            Call DrawHemlineSeam(P0, P1)

                        End If
                    End If
                End If

            Case Else

                dpP1.X = CfNeckPt.X - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + 0.25 + udtSetting.FNeckHeight
                Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
                ' Set global for use in dart calculations later
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)

                ' Single-breasted closures get a level line from the neck point out to the
                ' extension edge.
                Select Case udtStyle.UClosure
                    Case 1, 2 'single breasted closures
                        dpP1.X = FExtension  'NO FRONT EXTENSION
                        dpP1.Y = CfNeckPt.Y
                        Call AddLineBP(CfNeckPt, dpP1)
                End Select

        End Select

    End Sub

    Friend Sub DrawDiamondNeckline(ByVal FrontFinLength As Double, ByVal FNeckPt As Point2d)

        Dim Offset As Double

        Call GetCfNeckPoint(CfNeckPt)
        If (udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf udtSetting.FNeckDepth < 3 Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

        Select Case udtStyle.UClosure

            Case 1, 3
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        ' Offset is half the drop from the bottom of the slit to the centre-front neck point. With
        ' slit bottom 14.5 and CfNeckPt.Y 10 it is 2.25, so the diamond's side point sits at 12.25
        ' plus FNeckHeight.
        Offset = (udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1) - CfNeckPt.Y) / 2

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)
        dpP1.X = -3 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + Offset + udtSetting.FNeckHeight
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = -3 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + Offset + udtSetting.FNeckHeight
        Call AddLineBP(CfNeckPt, dpP1)

        Call DrawTriangleNeckButtonExtension(CfNeckPt)

    End Sub

    ''' <summary>
    ''' Draws a round neck from the shoulder-neck point to centre front. It also sets the
    ''' module-level CfNeckPt and FUDartPoint as a side effect.
    ''' </summary>
    Friend Sub DrawJewelNeckline(ByVal FNeckPt As Point2d)

        '^
        '^ Routine: DrawJewelNeckline
        '^
        '^ Description: This routine draws the front jewel neckline.
        '^
        '^    Date: 11/17/97
        '^
        '03/05/07 Code restructure - this routine is called from utility only

        Call GetCfNeckPoint(CfNeckPt)

        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        ' Garment type 1 gets the arc as a marking. Other types get a boundary arc.
        If (giGarmentType = 1) Then
            Call DrawArcMarkings(FNeckPt, dpP1, CfNeckPt)
        Else
            Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
        End If

        gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, CfNeckPt)

    End Sub

    ''' <summary>
    ''' Draws an arc from a point below the shoulder-neck point to FNeckPt, then joins it straight
    ''' down to centre front.
    ''' </summary>
    Friend Sub DrawJeweledVeeNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)

        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)
        '
        '   Calculate Jeweled front neckline point
        dpP0.X = -1 + udtSetting.FNeckWidth
        dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight

        dpP1.X = FNeckPt.X
        dpP1.Y = FNeckPt.Y - 0.25

        Call AddArcBP(dpP0, dpP1, FNeckPt)
        ' Only the arc is counted. The straight leg to centre front is not part of gdFNeckLength.
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        Select Case udtStyle.UClosure

            Case 0, 5 'no closure

                ' Garment type 5 and dart style 4 always get a plain boundary line, with no fold
                ' or seam lines.
                If (giGarmentType = 5) Or (udtStyle.FDarts = 4) Then
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
                    Call AddLineBP(dpP0, CfNeckPt)
                Else

                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
                    ' With a flared centre front the leg is an ordinary boundary line. Otherwise
                    ' it is drawn as the centre-front fold.
                    If (gbFlareCf = True) Then
                        Call AddLineBP(dpP0, CfNeckPt)
                    Else
                        Call DrawCF(dpP0, CfNeckPt)

                        If (udtSetting.SeamAll > 0) Then
                            ' P0 and P1 are the neck ends moved inward by the seam allowance and
                            ' squared off the neck line. Their line is cut at the extension edge
                            ' to place the facing seam.
                            Call Locate(dpP0, CfNeckPt, udtSetting.SeamAll, P0)
                            Call LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)

                            Call Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P1)
                            Call LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)

                            ' dpP0 is reused here as the top of the extension edge. The neck point
                            ' it held above is no longer needed.
                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = FExtension 'NO FRONT EXTENSION
                            dpP1.Y = 0

                            Call FindInt(P0, P1, dpP0, dpP1, Int1)
                            Call DrawHemlineSeam(P0, Int1)

                            dpP0.X = FExtension 'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y

                            Call DrawCF(dpP0, Int1)

                            ' A negative distance places P1 behind P0, extending the facing seam
                            ' past the neck line.
                            Call Locate(P0, P1, -udtSetting.SeamAll, P1)
                            Call DrawHemlineSeam(P1, P0)
                            Call LinePt(P1, P0, udtSetting.SeamAll, -gdRAngle, P0)
                            Call DrawHemlineSeam(P0, P1)

                        End If
                    End If
                End If
            Case Else
                dpP0.X = -1 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf - 0.5 + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)
        End Select

    End Sub

    ''' <summary>
    ''' Keyhole neck uses the same slit as the triangle, closed below by an arc to the centre-front
    ''' neck point.
    ''' </summary>
    Friend Sub DrawKeyholeNeckline(ByVal FrontFinLength As Double, ByVal FNeckPt As Point2d)

        Call GetCfNeckPoint(CfNeckPt)
        If (udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf udtSetting.FNeckDepth < 3 Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

        Select Case udtStyle.UClosure

            Case 1, 3
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y + 0.25
        Call AddArcBP(dpP0, dpP1, CfNeckPt)

        Call DrawTriangleNeckButtonExtension(CfNeckPt)

    End Sub

    ''' <summary>
    ''' Draws an arc from centre front up to NeckPt, then a straight line to the shoulder-neck
    ''' point. gdFNeckLength is the sum of both.
    ''' </summary>
    Friend Sub DrawScoopNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '----------------------------------------------------
        ' Routine:    DrawScoopNeckline
        ' Purpose:    Create scoop neckline pattern.
        ' Date:       11/14/97
        '
        '   Calculate center front neckline point
        Call GetCfNeckPoint(CfNeckPt)

        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y

        Dim NeckPt As New Point2d
        ' NeckPt is offset 0.6875 across and 1.8125 up from the neck. For example, FNeckPt.X -3
        ' and CfNeckPt.Y 10 give (-2.3125, 11.8125) when the settings are 0.
        NeckPt.X = FNeckPt.X + 0.6875 + udtSetting.FNeckWidth
        NeckPt.Y = CfNeckPt.Y + 1.8125 + udtSetting.FNeckHeight
        Call AddArcBP(CfNeckPt, dpP1, NeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, NeckPt)

        Call AddLineBP(FNeckPt, NeckPt)
        gdFNeckLength = gdFNeckLength + LINELENGTH(FNeckPt, NeckPt)

    End Sub

    ''' <summary>
    ''' Draws a square neck as a line from the shoulder-neck point to a corner, then a level line to
    ''' centre front. Only the first line is counted in gdFNeckLength.
    ''' </summary>
    Friend Sub DrawSquareNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawSquareNeckline
        '^
        '^ Description: This routine draws the square neckline.
        '^
        '^    Date: 11/14/97
        '^
        Call GetCfNeckPoint(CfNeckPt)

        ' The corner is placed from the global gdpFNeckPt, not the FNeckPt argument. A caller that
        ' passes a different point moves only the start of the line.
        dpP1.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call AddLineBP(FNeckPt, dpP1)
        gdFNeckLength = LINELENGTH(FNeckPt, dpP1)

        dpP0.X = 0
        dpP0.Y = CfNeckPt.Y
        dpP1.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Call AddLineBP(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Draws a straight line from the shoulder-neck point down to FShldPt, then an arc to centre
    ''' front. gdFNeckLength is not set here.
    ''' </summary>
    Friend Sub DrawSweetHeartNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawSweetHeartNeckline
        '^
        '^ Description: This routine draws the sweetheart neckline.
        '^    NOTE: do not extend this shape at the shoulder...it messes up the lapel sewing
        '^
        '^    Date: 11/18/97
        '^

        Dim CfNeckPt As Point2d
        Dim FShldPt As Point2d
        Dim L1ands234 As Point2d
        Dim ArcCenter10A As Point2d
        Dim Radius As Point2d
        Dim ArcCenter9A As Point2d
        Dim ArcCenter3A As Point2d
        Dim ArcCenter8A As Point2d
        Dim ArcCenter8 As Point2d
        Dim ArcCenter2 As Point2d
        Dim lReturnVal As Long
        lReturnVal = -1

        Call GetCfNeckPoint(CfNeckPt)

        ' FShldPt here is not the shoulder point. It is the lower corner of the sweetheart, 0.5
        ' across from the neck point and 1 below the neck depth.
        FShldPt.X = gdpFNeckPt.X + 0.5
        FShldPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1

        FShldPt.X = FShldPt.X + udtSetting.FNeckWidth
        FShldPt.Y = FShldPt.Y + BustAdj * 2 + udtSetting.FNeckHeight

        ' Draw First Line
        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            If (udtStyle.FDarts = 4) Or (giGarmentType = 5) Then
                Call AddLineBP(FNeckPt, FShldPt)
            Else
                Call DrawHemline(FNeckPt, FShldPt)
            End If
        Else
            Call AddLineBP(FNeckPt, FShldPt)
        End If
        ' Radius is passed to FindArcInt as a point with Y 20.
        Radius.X = 0
        Radius.Y = 20

        P1.X = FShldPt.X + 0.25
        P1.Y = FShldPt.Y

        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            If (udtStyle.FDarts = 4) Or (giGarmentType = 5) Then
                Call AddArcBP(FShldPt, P1, CfNeckPt)
            Else
                Call DrawHemlineCurve(FShldPt, P1, CfNeckPt)
            End If
        Else
            Call AddArcBP(FShldPt, P1, CfNeckPt)
        End If

        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            If (udtSetting.SeamAll > 0) And (udtStyle.FDarts <> 4) And (giGarmentType <> 5) Then
                ' Draw the facing band.
                Call LocatePtArc(CfNeckPt, P1, FShldPt, udtSetting.SeamAll, P0)
                Call LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, ArcCenter2)

                Call Locate(FShldPt, FNeckPt, udtSetting.SeamAll, P0)
                ' From here on FShldPt and FNeckPt hold the facing points offset by the seam
                ' allowance, not the neckline points.
                Call LinePt(P0, FShldPt, udtSetting.SeamAll, gdRAngle, FShldPt)

                Call Locate(FNeckPt, FShldPt, udtSetting.SeamAll, P1)
                Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, FNeckPt)

                P1.X = FShldPt.X + 0.25
                P1.Y = FShldPt.Y

                ' ArcCenter2 is passed both as an input and as the output. After this call it
                ' holds the facing point found on the arc.
                Call FindArcInt(Radius, CfNeckPt, ArcCenter2, P1, FShldPt, Int1, ArcCenter2, lReturnVal)
                Call DrawHemlineSeam(FNeckPt, FShldPt)
                Call DrawHemlineSeamCurve(FShldPt, P1, ArcCenter2)
                Call DrawCF(CfNeckPt, ArcCenter2)

                Call Locate(FNeckPt, FShldPt, -udtSetting.SeamAll, P0)
                Call DrawHemlineSeam(FNeckPt, P0)
                Call LinePt(FNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                Call Locate(P0, P1, udtSetting.SeamAll, P1)
                Call DrawHemlineSeam(P0, P1)

            End If
        End If


    End Sub

    ''' <summary>
    ''' Draws the Taj neck as an upper arc from the shoulder-neck point to Pt1 and a lower arc from
    ''' Pt1 to centre front.
    ''' </summary>
    Friend Sub DrawTajNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawTajNeckline
        '^
        '^ Description: This routine draws the Taj neckline.
        '^    NOTE: do not extend the Taj shape to start at the shoulder...
        '^    it messes up the lapel sewing.
        '^
        '^    Date: 0/0/07
        '^
        Dim CfNeckPt As Point2d
        Dim Pt1 As Point2d
        Dim ArcCenter As Point2d
        Dim ArcCenter1 As Point2d
        Dim ArcCenter2 As Point2d
        Dim ArcCenter3 As Point2d
        Dim ArcCenter4 As Point2d
        Dim RDs As Point2d
        Dim lReturnVal As Long

        lReturnVal = -1

        ' calculate center front neckline point
        Call GetCfNeckPoint(CfNeckPt)

        RDs.X = 0
        RDs.Y = 20

        Pt1.X = gdpFNeckPt.X + 0.75 + udtSetting.FNeckWidth
        ' Pt1 is halfway in height between the shoulder-neck point and centre front. With
        ' FNeckPt.Y 14 and CfNeckPt.Y 10 it is 12 before FNeckHeight is added.
        Pt1.Y = FNeckPt.Y - (FNeckPt.Y - CfNeckPt.Y) / 2 + udtSetting.FNeckHeight

        dpP1.X = gdpFNeckPt.X + 0.5
        dpP1.Y = Pt1.Y + 0.25
        Call AddArcBP(Pt1, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(Pt1, dpP1, FNeckPt)

        P1.X = 0
        P1.Y = CfNeckPt.Y + 0.25
        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            ' Here only garment type 5 gets a plain boundary arc. Dart style 4 still gets the
            ' hemline curve, which differs from the sweetheart neckline.
            If (giGarmentType = 5) Then
                Call AddArcBP(CfNeckPt, P1, Pt1)
            Else
                Call DrawHemlineCurve(CfNeckPt, P1, Pt1)
            End If
        Else
            Call AddArcBP(CfNeckPt, P1, Pt1)
        End If
        ' The recorded length is the sum of both arcs, the upper one to the shoulder and the lower
        ' one to centre front.
        gdFNeckLength = gdFNeckLength + LENGTHOFARC(CfNeckPt, P1, Pt1)

        If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 5) Then
            If (udtSetting.SeamAll > 0) And (giGarmentType <> 5) Then
                ' Draw the facing band.
                Call LocatePtArc(CfNeckPt, P1, Pt1, udtSetting.SeamAll, P0)
                Call LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, ArcCenter1)

                Call LocatePtArc(Pt1, P1, CfNeckPt, udtSetting.SeamAll, P0)
                Call LinePt(Pt1, P0, udtSetting.SeamAll, gdRAngle, ArcCenter2)
                Call LocatePtArc(CfNeckPt, P1, Pt1, udtSetting.SeamAll, P0)
                Call LinePt(P0, CfNeckPt, udtSetting.SeamAll, gdRAngle, P1)

                Call FindArcInt(RDs, CfNeckPt, ArcCenter1, P1, Pt1, Int1, ArcCenter1, lReturnVal)

                Call LocatePtArc(ArcCenter2, ArcCenter1, P1, udtSetting.SeamAll, Int1)

                Call DrawHemlineSeamCurve(ArcCenter2, Int1, ArcCenter1)
                Call DrawCF(CfNeckPt, ArcCenter1)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Triangle neck: an arc neck 0.5 below Cf, a front slit, and a slanted line down to the
    ''' centre-front neck point.
    ''' </summary>
    Friend Sub DrawTriangleNeckline(ByVal FrontFinLength As Double, ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawTriangleNeckline
        '^
        '^ Description: This routine draws the triangle neckline.
        '^
        '^    Date: 11/17/97 Changed neckpt back to bustdepth 7/29/02
        '^
        Call GetCfNeckPoint(CfNeckPt)
        ' The centre-front neck point is clamped. If the neck depth would put it below the
        ' finished length, it is set 1 above the finished length. Otherwise the depth is held to
        ' at least 3. For example, with Cf 16, FNeckDepth 2 and FinLength 12, it becomes 13.
        If (udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength Then
            CfNeckPt.Y = FrontFinLength + 1
        ElseIf udtSetting.FNeckDepth < 3 Then
            CfNeckPt.Y = udtMeas.Cf - 3
        End If

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        Call AddArcBP(dpP0, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        dpP1.X = 0
        ' The slit bottom is ButtonWidth+1 below Cf. With ButtonWidth 0.5 the slit is 1 long, from
        ' Cf-0.5 to Cf-1.5.
        dpP1.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

        Select Case udtStyle.UClosure

            ' Closures 1 and 3 draw the slit as a centre-front fold. Other closures draw it as a
            ' boundary line.
            Case 1, 3  '2/6/08 1= triangle closure, 3=palm beach
                Call DrawCF(dpP0, dpP1)
            Case Else
                Call AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + BustAdj * 2 - (udtSetting.ButtonWidth + 1)
        dpP1.X = -3
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = -3
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(CfNeckPt, dpP1)

        Call DrawTriangleNeckButtonExtension(CfNeckPt)

    End Sub

    ''' <summary>
    ''' Draws an arc from the global shoulder-neck point to a point 0.5 above Cf, then a straight
    ''' vee to centre front. gdFNeckLength is not set here.
    ''' </summary>
    Friend Sub DrawVeeBoatNeckline(ByVal FNeckPt As Point2d)
        '^
        '^ Routine: DrawVeeBoatNeckline
        '^
        '^ Description: This routine draws the boat neckline with a vee at center front.
        '^
        '^    Date: 01/01/07
        '^
        Dim Radius As Double

        Call GetExtensions(FExtension, BExtension)
        Call GetCfNeckPoint(CfNeckPt)

        FUDartPoint.X = -udtMeas.BustPoint
        FUDartPoint.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth

        dpP0.X = -1 + udtSetting.FNeckWidth
        dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight

        dpP1.X = -1.25 + udtSetting.FNeckWidth
        dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
        Call AddArcBP(dpP0, dpP1, gdpFNeckPt)

        Select Case udtStyle.UClosure

            Case 0, 5 'no closure  'Should flare and darts be allowed on shirt or jewelry

                If (giGarmentType = 5) Or (udtStyle.FDarts = 4) Then
                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                    Call AddLineBP(dpP0, CfNeckPt)
                Else

                    dpP0.X = -1 + udtSetting.FNeckWidth
                    dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                    If (gbFlareCf = True) Then
                        Call AddLineBP(dpP0, CfNeckPt)
                    Else
                        Call DrawCF(dpP0, CfNeckPt)
                        If (udtSetting.SeamAll > 0) Then
                            Call Locate(dpP0, CfNeckPt, udtSetting.SeamAll, P0)
                            Call LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)

                            Call Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P1)
                            Call LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)

                            dpP0.X = FExtension
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = FExtension  'NO FRONT EXTENSION
                            dpP1.Y = 0

                            Call FindInt(P0, P1, dpP0, dpP1, Int1)
                            Call DrawHemlineSeam(P0, Int1)

                            dpP0.X = FExtension 'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y

                            Call DrawCF(dpP0, Int1)

                            Call Locate(P0, P1, -udtSetting.SeamAll, P1)
                            Call DrawHemlineSeam(P1, P0)
                            Call LinePt(P1, P0, udtSetting.SeamAll, -gdRAngle, P0)
                            Call DrawHemlineSeam(P0, P1)
                        End If
                    End If
                End If
            Case Else
                dpP0.X = -1 + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)

        End Select

    End Sub

    ''' <summary>
    ''' Straight vee from centre front to the shoulder-neck point. Without a closure it starts at
    ''' the extension edge.
    ''' </summary>
    Friend Sub DrawVeeNeckline(ByVal FUDartPoint As Point2d, ByVal FNeckPt As Point2d)
        '--------------------------------------------------------------------------
        ' Routine:    DrawVeeNeckline
        ' Purpose:    Create vee neckline pattern.
        ' Date:       11/14/97
        Call GetExtensions(FExtension, BExtension)
        '
        '   Calculate center front neckline point
        Call GetCfNeckPoint(CfNeckPt)

        Select Case udtStyle.UClosure

            Case 0, 5 'no closure

                dpP0.X = FExtension 'NO FRONT EXTENSION
                dpP0.Y = CfNeckPt.Y

                ' On this path, and for the Twist style, gdFNeckLength keeps whatever value it had
                ' before.
                If (gbFlareCf = True) Then

                    Call AddLineBP(dpP0, FNeckPt)

                Else 'no flare cf

                    If (udtStyleText.UStyle <> "Twist") Then

                        If (udtStyle.FDarts <> 4) And (giGarmentType <> 5) Then
                            Call DrawMarkings(dpP0, FNeckPt)
                        Else
                            Call AddLineBP(dpP0, FNeckPt)
                        End If

                        ' Set global for use in dart calculations later
                        gdFNeckLength = LINELENGTH(dpP0, FNeckPt)

                        ' Facing seam lines are only drawn when there is a seam allowance and the
                        ' front is not dart style 4 or garment type 5.
                        If (udtSetting.SeamAll > 0) And (udtStyle.FDarts <> 4) And (giGarmentType <> 5) Then

                            Call Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)
                            Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)

                            Call Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                            Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)

                            dpP0.X = FExtension  'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y
                            dpP1.X = FExtension 'NO FRONT EXTENSION
                            dpP1.Y = 0
                            Call FindInt(P0, P1, dpP0, dpP1, Int1)
                            Call DrawHemlineSeam(P1, Int1)

                            dpP0.X = FExtension  'NO FRONT EXTENSION
                            dpP0.Y = CfNeckPt.Y
                            Call DrawCF(dpP0, Int1)

                            Call Locate(P1, P0, -udtSetting.SeamAll, P0)
                            Call DrawHemlineSeam(P1, P0)
                            Call LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                            Call DrawHemlineSeam(P0, P1)

                        End If
                    End If
                End If

            Case Else

                Call AddLineBP(CfNeckPt, FNeckPt)
                ' Set global for use in dart calculations later
                gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)

        End Select

    End Sub

    Private CfWaistPt As Point2d

    ''' <summary>
    ''' Same shoulder construction as DrawFunnelNeck. The two differ only in the CF arc, which here
    ''' runs straight from CfNeckPt to P0.
    ''' </summary>
    Friend Sub DrawBuiltUpNeck(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, _
                               ByVal SideDartAngle As Double)
        ' Purpose: Draw the Built up neckline for the front pattern.

        Dim FHalfWidth As Double = 0.0# ' For The central back neck corners
        Dim FYIntVal As Double = 0.0#
        Dim FShldPt As New Point2d

        ' get the origin of the CF neckline
        Call GetCfNeckPoint(CfNeckPt)

        ' Define the dart opint, then find slope for Armscyes and necklines
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' find the x and y values for the shoulder point relative to the cf at (0,0)
        ' FOR RIGHT FRONT FHALFWIDTH IS +, FOR LEFT FRONT FHALFWIDTH IS -
        FHalfWidth = udtMeas.FWidth / 2
        '     ' FIND THE X & Y VALUES FOR THE FRONT NECK PT @ OTHER CORNER
        FYIntVal = Sqrt((gdFSlope ^ 2) - FHalfWidth ^ 2) + udtSetting.FShoulderPoint
        FShldPt.X = -FHalfWidth
        FShldPt.Y = FYIntVal

        Call Locate(FShldPt, FNeckPt, (udtMeas.ShLth / 2 + 1.5), P0)
        dAngle = INCHtoRAD(gdpBShldPt, P0, 1.0#)
        LegLength = LINELENGTH(FShldPt, P0)
        LinePt(FShldPt, P0, LegLength, dAngle, P0)

        ' FIND THE .25 BROAD POINT
        Call Locate(FNeckPt, P0, 0.25, dpP1)
        dpP1.Y = dpP1.Y - 0.1
        Call AddArcBP(FNeckPt, dpP1, P0)
        gdTempLength = LENGTHOFARC(FNeckPt, dpP1, P0)

        dpP1.X = 0.0#
        dpP1.Y = CfNeckPt.Y + 0.25
        Call AddArcBP(CfNeckPt, dpP1, P0)
        ' gdFNeckLength holds the CF arc only, not the shoulder-side arc measured into
        ' gdTempLength.
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, P0)

    End Sub

    ''' <summary>
    ''' Draws the funnel neck from a shoulder point rebuilt from FWidth and gdFSlope.
    ''' </summary>
    Friend Sub DrawFunnelNeck(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, _
                                ByVal SideDartAngle As Double)
        ' Purpose: Draw the Funnel neckline for the front pattern.

        Dim FHalfWidth As Double = 0.0# ' For the central back neck corners
        Dim FYIntVal As Double = 0.0#
        Dim FShldPt As New Point2d

        ' get the origin of the CF neckline
        Call GetCfNeckPoint(CfNeckPt)
        ' Define the dart opint, then find slope for Armscyes and necklines
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' find the x and y values for the shoulder point relative to the cf at (0,0)
        ' FOR RIGHT FRONT FHALFWIDTH IS +, FOR LEFT FRONT FHALFWIDTH IS -
        FHalfWidth = udtMeas.FWidth / 2
        '     ' FIND THE X & Y VALUES FOR THE FRONT NECK PT @ OTHER CORNER
        FYIntVal = Sqrt((gdFSlope ^ 2) - FHalfWidth ^ 2) + udtSetting.FShoulderPoint
        ' FYIntVal is one leg of a right triangle whose long side is gdFSlope and whose other side
        ' is FHalfWidth, plus udtSetting.FShoulderPoint. With gdFSlope = 5 and FWidth = 8 the leg
        ' is Sqrt(25 − 16) = 3. Sqrt returns NaN when FHalfWidth is larger than gdFSlope.
        FShldPt.X = -FHalfWidth
        FShldPt.Y = FYIntVal

        ' locate the edge of the funnel neck
        Call Locate(FShldPt, FNeckPt, (udtMeas.ShLth / 2 + 1.5), P0)
        ' P0 is ShLth/2 + 1.5 from FShldPt toward FNeckPt, so ShLth = 5 puts it 4.0 along, before
        ' it is moved with the angle from gdpBShldPt.
        dAngle = INCHtoRAD(gdpBShldPt, P0, 1.0#)
        LegLength = LINELENGTH(FShldPt, P0)
        LinePt(FShldPt, P0, LegLength, dAngle, P0)

        Call Locate(FNeckPt, P0, 0.25, dpP1)
        ' Taking 0.1 off the Y of the arc's middle point gives the curve its bow. With dpP1 on the
        ' straight line the arc would be flat.
        dpP1.Y = dpP1.Y - 0.1
        Call AddArcBP(FNeckPt, dpP1, P0)
        ' Only gdTempLength is stored here. gdFNeckLength is left as it was.
        gdTempLength = LENGTHOFARC(FNeckPt, dpP1, P0)

        ' locate the neck corner with a 0.25 radius
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        Call AddArcBP(P0, dpP1, CfNeckPt)
    End Sub

    ''' <summary>
    ''' Three pleat groups are placed at 10%, 30% and 50% of the arc length along the reference
    ''' curve. The neckline itself is drawn as straight pieces between the pleat points.
    ''' </summary>
    Friend Sub DrawPleatedNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, _
                                   ByVal SideDartAngle As Double)
        ' Purpose: Draw the Pleated neckline for the front pattern.
        '
        ' 20lzp Nov-2019
        Dim PleatSpace As Double = 0.0#

        ' get the cf neckline center point
        Call GetCfNeckPoint(CfNeckPt)               'FCF1 = (0, cf - fndep) 0.25 radius, center of arc

        ' get the front dart point
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' find the distance from the center of the arc (2-inch arc) to the shoulder point
        NeckBottom.X = gdpFNeckPt.X + 0.0625 * 11        'bottom of waist dart
        NeckBottom.Y = CfNeckPt.Y + 0.0625 * 13
        LegLength = LINELENGTH(FUDartPoint, NeckBottom)
        LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)
        ' The pleat take-up is the NeckTop–NeckBottom gap less 0.25, split over three groups. A
        ' 1.45 gap gives 1.2, so each group spans 0.4, that is ±0.2 around its centre.
        PleatSpace = LINELENGTH(NeckTop, NeckBottom) - 0.25     ' TempPleat 0 Neck

        ' define the approximate slope of the front shoulder
        LegLength = LINELENGTH(FUDartPoint, FNeckPt)
        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)

        ' define a point at the cf
        dpP0.X = 0.0#
        dpP0.Y = CfNeckPt.Y
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        ' gdFNeckLength is the length of the reference arc, which is never drawn. With a length of
        ' 6 the pleat centres fall at 0.6, 1.8 and 3.0 along it.
        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)

        ' draw 1st of 4 groups of pleats
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.1, P0)  'TempLeng1 = Me.PLeatStart
        ' P1 and P2 are the pleat edges PleatSpace/6 either side of P0.
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.1 - PleatSpace / 3 / 2, P1)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.1 + PleatSpace / 3 / 2, P2)

        '.25 inches outside of arc and drawn 2" long is the pleat marking arm

        Call LinePt(P1, P0, 0.25, gdRAngle, P3)
        ' Each pleat arm starts 0.25 off the edge point and is then extended to 2.0 from it.
        Call Locate(P1, P3, 2.0#, P3)
        Call DrawMarkings(P1, P3)
        Call LinePt(P2, P0, 0.25, -gdRAngle, P3)
        Call Locate(P2, P3, 2.0#, P3)
        Call DrawMarkings(P2, P3)
        Call LinePt(P0, P1, 0.25, -gdRAngle, P3)
        Call Locate(P0, P3, 2.0#, P3)
        ' The centre mark starts 0.125 behind P0, so the pleat centre line reaches past the
        ' neckline.
        Call Locate(P0, P3, -0.125, P0)
        Call DrawPleatCenter(P0, P3)
        Call AddLineBP(dpP0, P1)
        Call AddLineBP(P1, P0)
        Call AddLineBP(P0, P2)

        ' draw second group of pleats
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.3, P0)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.3 - PleatSpace / 3 / 2, P1)
        ' This joins the last point of the previous pleat group to the first point of this group.
        ' It must stay before P2 is reassigned on the next line; moved later, it would join two
        ' points of the same group.
        Call AddLineBP(P2, P1)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.3 + PleatSpace / 3 / 2, P2)

        Call LinePt(P1, P0, 0.25, gdRAngle, P3)
        Call Locate(P1, P3, 2.0#, P3)
        Call DrawMarkings(P1, P3)
        Call LinePt(P2, P0, 0.25, -gdRAngle, P3)
        Call Locate(P2, P3, 2.0#, P3)
        Call DrawMarkings(P2, P3)
        Call LinePt(P0, P1, 0.25, -gdRAngle, P3)
        Call Locate(P0, P3, 2.0#, P3)
        Call Locate(P0, P3, -0.125, P0)
        Call DrawPleatCenter(P0, P3)
        Call AddLineBP(P1, P0)
        Call AddLineBP(P0, P2)

        ' draw third group of pleats
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.5, P0)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.5 - PleatSpace / 3 / 2, P1)
        Call AddLineBP(P2, P1)
        Call LocatePtArc(dpP0, dpP1, FNeckPt, gdFNeckLength * 0.5 + PleatSpace / 3 / 2, P2)

        Call LinePt(P1, P0, 0.25, gdRAngle, P3)
        Call Locate(P1, P3, 2.0#, P3)
        Call DrawMarkings(P1, P3)
        Call LinePt(P2, P0, 0.25, -gdRAngle, P3)
        Call Locate(P2, P3, 2.0#, P3)
        Call DrawMarkings(P2, P3)
        Call LinePt(P0, P1, 0.25, -gdRAngle, P3)
        Call Locate(P0, P3, 2.0#, P3)
        Call Locate(P0, P3, -0.125, P0)
        Call DrawPleatCenter(P0, P3)
        Call AddLineBP(P1, P0)
        Call AddLineBP(P0, P2)

        'add in the extension to the shoulder
        Call AddLineBP(P2, FNeckPt)

        ' save global variable for neck point
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

End Module
