Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports CADEngineCameo.NET
''' <summary>
''' Every routine in this module shares the Private Point2d and Double fields below as scratch
''' storage. That includes dpP0–dpP2, P0–P3, LegLength, dAngle, FExtension, CfNeckPt, FUDartPoint,
''' NeckTop and NeckBottom. Any routine may overwrite them, so set each one before use and do not
''' expect a value to survive a call into another routine here.
''' </summary>
Module modNecklineShapesFront

    'Jewel Neckline Variables
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private HemAllowance As Double
    Private lReturnVal As Int64

    'Scoop Neckline Variables
    Private CenterTop As Point2d
    Private CenterBottom As Point2d

    'Square Neckline Variables
    Private Int1 As Point2d

    'Jeweled Vee Variables
    Private BNeckPt As Point2d
    Private FUDartPoint As Point2d
    Private FLDartPoint As Point2d
    Private FExtension As Double
    Private BExtension As Double

    'Taj Neckline Variables
    Private LegLength As Double
    Private dAngle As Double

    'Steppped Neckline Variables
    Private CfNeckPt As Point2d
    Private CfWaistPt As Point2d
    Private NeckTop As Point2d
    Private NeckBottom As Point2d
    Private dpMidDart As Point2d

    ''' <summary>
    ''' Dispatches on udtStyle.FNeckline to the routine for each shape. FCF1 and the dart points are
    ''' fetched before the layer is set and before the Select, because many branches read FCF1 or
    ''' FUDartPoint directly. Drawing lands on iLayerNum/LayerColor unless the called routine
    ''' switches layer. Several of them return on layer 100 or 101.
    ''' </summary>
    Friend Sub DrawFrontNeckline(ByVal BustAdj As Double, ByVal SideDartAngle As Double, _
                              ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        ' Purpose: This subroutine draws the different necklines
        '
        Dim FNeck As New Point2d
        Dim FShld As New Point2d
        Dim SeamAllow As Double
        Dim Facing As Double
        Dim X As Double
        Dim FCF1 As New Point2d

        If udtSetting.ButtonWidth < 0.75 Then
            Facing = 0.25
        End If

        'gets last used values (see ConstraintCollars)
        If udtSetting.ButtonWidth >= 0.75 Then
            Facing = 0.5
        End If

        'This routine will draw the different necklines.
        Call GetCfNeckPoint(FCF1)

        ' This fills the module fields FUDartPoint and FLDartPoint. The branches below use
        ' FUDartPoint as the fixed point for their waist-dart moves.
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' FNeck and FShld start from gdpFNeckPt and gdpFShldPt. Some branches move them, and only
        ' some write the result back to the globals.
        FNeck.X = gdpFNeckPt.X
        FNeck.Y = gdpFNeckPt.Y
        FShld.X = gdpFShldPt.X
        FShld.Y = gdpFShldPt.Y
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Call the appropriate subroutine to draw the necklines
        Select Case udtStyle.FNeckline
            'A - G
            Case 40
                Call DrawFrontBellNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)    'Bell
            Case 41
                Call DrawFrontDoublePointedNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor) 'Double Pointed
            Case 43
                Call DrawFrontHeartNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)       'Heart
            Case 42
                Call DrawFrontInvertedTriangleNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)   'Inverted Triangle
            Case 45
                Call DrawFrontNotchedVeeNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)      'Notched Vee
            Case 46
                Call DrawFrontOvalNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)    'Oval
            Case 47
                Call DrawFrontOpenSquareNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)   'Open Square
            Case 48
                Call DrawFrontPetalNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)       'Petal
            Case 49
                Call DrawFrontPointedNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)        'Pointed
            Case 51
                Call DrawFrontPointedUpNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)      'Pointed Up
            Case 44
                Call DrawFrontNotchedSquareNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)     'Notched Square
            Case 50
                Call DrawFrontPointedSweetheartNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)      'Pointed Sweetheart
            Case 52
                Call DrawFrontRoundedSquareNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)  'Rounded Square
            Case 53
                Call DrawFrontScallopedNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)       'Scalloped
            Case 54
                Call DrawFrontStarNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)        'Star
            Case 55
                Call DrawFrontTeardropNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)        'Tear drop
            Case 56
                Call DrawFrontTunicNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)        'Tunic
                'H - Q
            Case 7    'Funnel Neck
                Call DrawFunnelNeck(BustAdj, FNeck, SideDartAngle)

            Case 15   'Built up neck
                Call DrawBuiltUpNeck(BustAdj, FNeck, SideDartAngle)
            Case 8   ' Draped Neckline
                Call DrawDrapedNeckline(FShld, FrontFinLength, BustAdj, FNeck, SideDartAngle)

            Case 31   ' Victorian Neckline
                Call DrawVictorianNeckline(FShld, BustAdj, FNeck, SideDartAngle)

            Case 24 ' Pleated Neckline
                Call DrawPleatedNeckline(BustAdj, FNeck, SideDartAngle)

            Case 26    'Stepped Treatment
                Call DrawSteppedNeckline(BustAdj, FNeck, SideDartAngle)
            Case 9    'Triangle Neck
                Call DrawTriangleNeckline(FrontFinLength, BustAdj, FNeck)
            Case 10   'Keyhole Neck
                Call DrawKeyholeNeckline(FrontFinLength, BustAdj, FNeck)
            Case 18   'Diamond Neck
                Call DrawDiamondNeckline(FrontFinLength, BustAdj, FNeck)

            Case 2, 58   'V3 and V10 front blouse single and double
                Call DrawScoopNeckline(BustAdj, FUDartPoint, FNeck, SideDartAngle)
            Case 28    'Jeweled Vee
                Call DrawJeweledVeeNeckline(BustAdj, FUDartPoint, FNeck, SideDartAngle)
            Case 17    'Vee Boat
                Call DrawVeeBoatNeckline(BustAdj, FNeck, SideDartAngle)
            Case 3    'Vee Neck
                Call DrawVeeNeckline(BustAdj, FUDartPoint, FNeck, SideDartAngle)
            Case 16   'Curved Vee
                Call DrawCurvedVeeNeckline(BustAdj, FUDartPoint, FNeck, SideDartAngle)
            Case 27   'Taj
                Call DrawTajNeckline(BustAdj, FUDartPoint, FNeck, SideDartAngle)
            Case 5    ' Sweetheart neckline
                Call DrawSweetHeartNeckline(BustAdj, FUDartPoint, FNeck, SideDartAngle)
            Case 6    ' Square Neck
                Call DrawSquareNeckline(BustAdj, FUDartPoint, FNeck, SideDartAngle)
            Case 1, 30, 33, 37
                Call DrawJewelNeckline(BustAdj, FNeck, SideDartAngle)
            Case 59   'V11 Diagonal (Diamond) keyhole neck
                Call DrawFrontDiagonalKeyholeNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)

                'R - Z
            Case 39   'Round Balanced neck
                ' Both ends of the Round Balanced neck are shifted by CollarWidth. The CF end
                ' takes its height from FNeck.Y − 0.5, not from FCF1.Y. With FNeck.Y = 14 and
                ' CollarWidth = 1 the CF end is at Y 14.5 and the neck end at Y 15.
                dpP0.X = FCF1.X
                dpP0.Y = FNeck.Y - 0.5 + udtSetting.CollarWidth
                Call AddLineBP(FCF1, dpP0)

                dpP0.X = FNeck.X
                dpP0.Y = FNeck.Y + udtSetting.CollarWidth
                Call AddLineBP(FNeck, dpP0)

                dpP0.X = FNeck.X
                dpP0.Y = FNeck.Y + udtSetting.CollarWidth
                dpP1.X = FNeck.X + 0.25
                dpP1.Y = FNeck.Y + udtSetting.CollarWidth
                dpP2.X = FCF1.X
                dpP2.Y = FNeck.Y - 0.5 + udtSetting.CollarWidth
                Call AddArcBP(dpP0, dpP1, dpP2)
            Case 38    ' V10 start of code for English Back Yoke and front skinny jog front
                Select Case giFBodySide
                    Case 1  ' Left Front
                        ' For the left front only the neck end is mirrored (X negated). FCF1 is
                        ' used as is, so the arc runs from the CF to the mirrored neck point.
                        dpP0.X = -FNeck.X
                        dpP0.Y = FNeck.Y
                        dpP1.X = 0.0#
                        dpP1.Y = FCF1.Y + 0.25
                        Call AddArcBP(FCF1, dpP1, dpP0)
                    Case Else   ' Right Front
                        dpP1.X = 0.0#
                        dpP1.Y = FCF1.Y + 0.25
                        Call AddArcBP(FCF1, dpP1, FNeck)
                End Select

            Case 25   'Split Neck
                ' Split Neck moves FNeck itself. LegLength is its present distance from
                ' FUDartPoint, and LinePt writes the result back into FNeck. The moved point is
                ' stored in gdpFNeckPt below.
                LegLength = LINELENGTH(FUDartPoint, FNeck)
                LinePt(FUDartPoint, FNeck, LegLength, SideDartAngle, FNeck)
                dpP1.X = -0.25
                dpP1.Y = FCF1.Y
                Call AddArcBP(FCF1, dpP1, FNeck)
                gdFNeckLength = LENGTHOFARC(FCF1, dpP1, FNeck)
                ' The circle marking sits half the arc length along the curve from FCF1, not at
                ' the chord midpoint. With gdFNeckLength = 6 it is 3 along the curve.
                Call LocatePtArc(FCF1, dpP1, FNeck, gdFNeckLength / 2, dpP0)
                Call CircleMarking(dpP0)
                gdpFNeckPt.X = FNeck.X
                gdpFNeckPt.Y = FNeck.Y

            Case 20, 21   'Lia & Anne Drape Adjustment
                'get the slanting neckline point
                LegLength = LINELENGTH(FShld, FNeck)
                ' This branch draws nothing. It only sets gdpDrapedFNeckPt and gdBLegLength for
                ' later use.
                LinePt(FShld, FNeck, LegLength, SideDartAngle * 4, gdpDrapedFNeckPt) 'double neckline slope
                ' The length keeps three decimals, and Round sends exact halves to the even digit,
                ' so 2.0625 becomes 2.062.
                gdBLegLength = Round(LegLength, 3)

            Case 23     'Front Folded back with Waist Darts
                dpP1.X = FCF1.X - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = FCF1.Y
                ' With waist darts FCF1, dpP1 and FShld are each moved about FUDartPoint with the
                ' same SideDartAngle, each with its own distance in LegLength. Moving only some
                ' points of the curve would change its shape.
                Select Case udtStyle.FDarts
                    Case 7  'Waist Darts
                        LegLength = LINELENGTH(FUDartPoint, FCF1)
                        LinePt(FUDartPoint, FCF1, LegLength, SideDartAngle, FCF1)
                        LegLength = LINELENGTH(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LINELENGTH(FUDartPoint, FShld)
                        LinePt(FUDartPoint, FShld, LegLength, SideDartAngle, FShld)
                End Select

                Select Case giFBodySide
                    Case 1    'Left Front
                        dpP1.X = FCF1.X + 0.25 - udtSetting.FNeckWidth
                        dpP1.Y = FCF1.Y
                        ' The left front negates FShld.X after any dart move above, and the 1.0
                        ' jog runs the other way (−1.0). dpP1 was rebuilt above with both signs
                        ' flipped.
                        FShld.X = -FShld.X
                        dpP0.X = FShld.X - 1.0#
                        dpP0.Y = FShld.Y
                        Call AddLineBP(FShld, dpP0)
                        Call AddArcBP(FCF1, dpP1, dpP0)
                    Case Else   'Right Front
                        dpP0.X = FShld.X + 1.0#
                        dpP0.Y = FShld.Y
                        Call AddLineBP(FShld, dpP0)
                        Call AddArcBP(FCF1, dpP1, dpP0)
                End Select

            Case 19   'Front Folded Right Hand Shape
                ' Both arcs of this shape meet at dpP0 = (−2 + FNeckWidth, Cf + 0.5 + 2·BustAdj +
                ' FNeckHeight). With Cf = 15, BustAdj = 0.25 and zero settings that is (−2, 16).
                dpP0.X = -2.0# + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                dpP1.X = -2.0# - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                Select Case udtStyle.FDarts
                    Case 7  'Waist Darts
                        LegLength = LINELENGTH(FUDartPoint, dpP0)
                        LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                        LegLength = LINELENGTH(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        ' gdpFNeckPt itself is moved here, not a local point. With waist darts
                        ' every later reader of gdpFNeckPt sees the moved position.
                        LegLength = LINELENGTH(FUDartPoint, gdpFNeckPt)
                        LinePt(FUDartPoint, gdpFNeckPt, LegLength, SideDartAngle, gdpFNeckPt)
                End Select
                Call AddArcBP(dpP0, dpP1, gdpFNeckPt)

                ' dpP0 and dpP1 are rebuilt from the settings because the waist-dart block above
                ' may have moved them. The second arc needs unmoved points before its own move.
                dpP0.X = -2.0# + udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                dpP1.X = -0.25
                dpP1.Y = FCF1.Y

                Select Case udtStyle.FDarts
                    Case 7  'Waist Darts
                        LegLength = LINELENGTH(FUDartPoint, dpP0)
                        LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                        LegLength = LINELENGTH(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LINELENGTH(FUDartPoint, FCF1)
                        LinePt(FUDartPoint, FCF1, LegLength, SideDartAngle, FCF1)
                End Select
                Call AddArcBP(dpP0, dpP1, FCF1)

            Case 22    'Front Folded Up to Waist Dart
                Call CalcFrontUpperArmscyeInt(FCF1)
                Select Case udtStyle.FDarts
                    Case 7  'Waist Darts
                        LegLength = LINELENGTH(FUDartPoint, FCF1)
                        LinePt(FUDartPoint, FCF1, LegLength, SideDartAngle, FCF1)
                        LegLength = LINELENGTH(FUDartPoint, gdpFArmscyeInt)
                        LinePt(FUDartPoint, gdpFArmscyeInt, LegLength, SideDartAngle, gdpFArmscyeInt)
                End Select
                Call AddLineBP(FCF1, gdpFArmscyeInt)
                Exit Sub

            Case 4   ' V2 Boat Neck
                Call DrawBoatNeckline(BustAdj, FUDartPoint, FCF1, FNeck, SideDartAngle)

            Case 11    'Notched Collar (Pg 30-31)
                Select Case udtStyle.CollarStyle
                    Case 28 'Revere Vest
                        Select Case udtStyleText.UStyle
                            Case "Formal Vest"
                                Call RevereVestNeckline()
                            Case Else
                                Call RevereNeckline(BustAdj, iLayerNum, LayerColor)
                        End Select
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "Formal Vest"
                                Call LapelVestNeckline()    'Lapel 4
                            Case Else
                                Call LapelNeckline(BustAdj, iLayerNum, LayerColor)    'Lapel
                        End Select
                End Select

            Case 12    'Shawl Collar (Pg 32)   'VB6 Code 0 'crossPoint is set to 0 in ChkUnit()
                Select Case udtStyle.ShawlType
                    Case 1  'Classic (Formal Vest)
                        Select Case udtStyleText.UStyle  'Formal Vest
                            Case "Formal Vest"
                                Call ShawlVestCollar()
                            Case Else
                                Call ShawlCollar(BustAdj, iLayerNum, LayerColor)
                        End Select
                    Case 2  'Wing
                        Call WingShawlCollar(BustAdj, iLayerNum, LayerColor)

                    Case 3  'Notched
                        Call NotchedShawlCollar(BustAdj, iLayerNum, LayerColor)

                    Case 4  'Scalloped
                        Call ScallopedShawlCollar(BustAdj, iLayerNum, LayerColor)
                End Select

            Case 34, 57 'Replacement for Sheer 1 Neckline
                Call ShelleyNeckline(BustAdj, iLayerNum, LayerColor)

            Case 14 'Band Collar (Pg 35)  'VB6 Code 12 'UClosures Band Collar  'crossPoint is set to 12 in ChkUnit()
                ' This overwrites the chosen closure with 14 for the rest of the run. Any later
                ' code that reads udtStyle.UClosure sees 14, not the user's choice. It is assigned
                ' before BandNeckline is called.
                udtStyle.UClosure = 14
                Call BandNeckline(FrontFinLength, BustAdj)

            Case 35
                Call SallyNeckline(BustAdj, iLayerNum, LayerColor)
        End Select
    End Sub

    ''' <summary>
    ''' Only "Pleated Crossover" does anything here. Every other style leaves all fields and the
    ''' drawing untouched.
    ''' </summary>
    Friend Sub DrawFrontNecklineByStyle(ByVal BustAdj As Double, ByVal SideDartAngle As Double, _
                                         ByVal FinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Select Case udtStyleText.UStyle
            Case "Pleated Crossover"
                ' FExtension and gdpCfNeckPt are shared fields. This value is what later routines
                ' that do not call GetExtensions themselves will read, such as
                ' CorsetOffShoulderFrontNeckline. With BustPoint = 4 and ButtonWidth = 0.5 the
                ' result is 4 − 1 + (0.25 + 0.5) = 3.75, and a LYokeDepth of 3 puts the CF neck at
                ' Y −1.5.
                FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + 0.5)
                gdpCfNeckPt.X = FExtension
                gdpCfNeckPt.Y = -(udtSetting.LYokeDepth / 2)
                Call AddLineBP(gdpFNeckPt, gdpCfNeckPt)
            Case Else
                'not an issue, meta data may seem wrong but created dynamically.
        End Select
    End Sub


    ''' <summary>
    ''' French darts (6, 12) split the curve at (gdpFNeckPt.X + 0.6875, CfNeckPt.Y + 0.8125), that
    ''' is 11 × 0.0625 and 13 × 0.0625. Waist darts (7) move every arc point. Other darts draw one
    ''' plain arc. The FNeckPt argument may be moved, and it becomes gdpFNeckPt on the right front.
    ''' </summary>
    Friend Sub DrawJewelNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' Purpose: To draw the jewel neckline
        '
        Dim Neck As New Point2d

        'For the Jewel neckline the neck point is transformed to (0,0)
        Call GetCfNeckPoint(CfNeckPt)

        ' get the def dart point
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' if it is the left side, first mirror the neck point about the y-axis

        Select Case giFBodySide
            Case 1  ' Left Front
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y
                dpP1.X = CfNeckPt.X + 0.25
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(dpP0, dpP1, CfNeckPt)
                ' The left front returns straight after the arc. The final store into gdpFNeckPt
                ' and any gdFNeckLength update are skipped, so both keep the values they had
                ' before this call.
                Exit Sub
            Case Else
                Select Case udtStyle.FDarts
                    ' NeckBottom keeps the unmoved split point. NeckTop is replaced by the LinePt
                    ' result for the same point, so the dart opening at the neckline lies between
                    ' NeckTop and NeckBottom.
                    Case 6, 12
                        '
                        ' replaces the break over point of the french dart
                        '
                        NeckTop.X = gdpFNeckPt.X + 0.0625 * 11
                        NeckTop.Y = CfNeckPt.Y + 0.0625 * 13
                        '
                        ' replaces the French Dart end point
                        '
                        dpP1.X = gdpFNeckPt.X + 0.25
                        dpP1.Y = CfNeckPt.Y + 1.75


                        If udtStyle.FDarts = 6 Then
                            '
                            ' The neckline touches the end of the French dart
                            '
                            NeckBottom.X = gdpFNeckPt.X + 0.0625 * 11
                            NeckBottom.Y = CfNeckPt.Y + 0.0625 * 13
                            LegLength = LINELENGTH(FUDartPoint, NeckBottom)
                            ' Each point gets its own distance from FUDartPoint in LegLength.
                            ' Passing another point's value would move it to the wrong place.
                            LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)

                            LegLength = LINELENGTH(FUDartPoint, dpP1)
                            LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)

                            LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                            LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                            ' Dart legs are drawn only for giComponentFlag = 1. They end at Neck,
                            ' the point TrueDartEnd returns, not at FUDartPoint.
                            If (giComponentFlag = 1) Then
                                ' find the true end points of the darts
                                ' laying the dart closed to the cf line.
                                If udtStyle.FDarts = 6 Then
                                    Call TrueDartEnd(NeckTop, NeckBottom, CfNeckPt, FUDartPoint, Neck)

                                    Call DrawDartLeg(NeckTop, Neck)
                                    Call DrawDartLeg(NeckBottom, Neck)
                                End If
                            End If

                        ElseIf udtStyle.FDarts = 12 Then
                            '
                            ' Neckline passes between French Dart legs
                            '
                            NeckBottom.X = gdpFNeckPt.X + 0.0625 * 11
                            NeckBottom.Y = CfNeckPt.Y + 0.0625 * 13
                            LegLength = LINELENGTH(FUDartPoint, NeckBottom)
                            LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)

                            LegLength = LINELENGTH(FUDartPoint, dpP1)
                            LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)

                            LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                            LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)

                        End If
                        Select Case udtStyle.FDarts
                            Case 12
                                ' with French dart, replaced point is used to draw
                                ' the neckline and is saved for use later in the front princess seam.
                                gdpNeckTop.X = NeckTop.X
                                gdpNeckTop.Y = NeckTop.Y
                                gdpNeckBottom.X = NeckBottom.X
                                gdpNeckBottom.Y = NeckBottom.Y
                                ' With giComponentFlag = 2 the outer curve stays on the caller's
                                ' layer. The CF part then goes to facing layer 129 below.
                                If giComponentFlag <> 2 Then
                                    gActiveCAD.SetLayer(-1, 102)   'Set Layer to Neckline Layer
                                    gActiveCAD.SetColor(-1, colUSFront)
                                End If
                                NeckTop.X = NeckTop.X
                                NeckTop.Y = NeckTop.Y
                                Call AddArcBP(NeckTop, dpP1, FNeckPt)
                                gdFNeckLength = LENGTHOFARC(NeckTop, dpP1, FNeckPt)
                                ' After a French dart (12) the layer is forced to 100, whatever
                                ' the caller chose. The CF portion below therefore lands on 100,
                                ' or on 129 when giComponentFlag = 2.
                                gActiveCAD.SetLayer(-1, 100)  'Set Layer to Default Layer
                                gActiveCAD.SetColor(-1, colUFront)
                            Case Else
                                NeckTop.X = NeckTop.X
                                NeckTop.Y = NeckTop.Y
                                ' Costume garments (giGarmentType = 1) get this curve as markings
                                ' rather than as a drawn line.
                                If (giGarmentType = 1) Then   ' Costume
                                    Call DrawArcMarkings(NeckTop, dpP1, FNeckPt)
                                Else
                                    Call AddArcBP(NeckTop, dpP1, FNeckPt)
                                End If
                                gdFNeckLength = LENGTHOFARC(NeckTop, dpP1, FNeckPt)
                        End Select
                        '
                        ' draw the center-front portion of the neckline (cloth C/F)
                        '
                        If giComponentFlag = 2 Then
                            gActiveCAD.SetLayer(-1, 129)  'set to facing layer
                            gActiveCAD.SetColor(-1, colFacingFront)
                        End If
                        ' The CF arc ends at the unmoved split point (NeckBottom's position). The
                        ' upper arc starts at NeckTop, so the two meet only when no dart is open.
                        ' gdFNeckLength adds this arc to the one measured above.
                        dpP1.X = CfNeckPt.X - 0.25
                        dpP1.Y = CfNeckPt.Y
                        dpP2.X = gdpFNeckPt.X + 0.0625 * 11
                        dpP2.Y = CfNeckPt.Y + 0.0625 * 13
                        If (giGarmentType = 1) Then   ' Costume
                            Call DrawArcMarkings(CfNeckPt, dpP1, dpP2)
                        Else
                            Call AddArcBP(CfNeckPt, dpP1, dpP2)
                        End If
                        '
                        gdFNeckLength = gdFNeckLength + LENGTHOFARC(CfNeckPt, dpP1, dpP2)

                    Case 7  'Waist Darts
                        dpP1.X = -0.25
                        dpP1.Y = CfNeckPt.Y
                        '
                        ' do the appropriate drawing
                        '
                        If udtStyle.FDarts = 7 Then  'Waist Darts
                            ' slant the neckline toward the new dart point
                            LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                            ' CfNeckPt, dpP1 and FNeckPt are all moved with the same angle before
                            ' the arc is drawn, so the whole curve turns as one piece.
                            LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                            LegLength = LINELENGTH(FUDartPoint, dpP1)
                            LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                            LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                            LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                        End If
                        Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
                        gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, CfNeckPt)

                    Case Else   ' French Dart Traditional, Bust dart cloth C/F
                        Select Case giFBodySide
                            Case 1  'left front
                                FNeckPt.X = -FNeckPt.X
                                dpP1.X = 0.25
                                dpP1.Y = CfNeckPt.Y
                                Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
                            Case Else
                                ' draw the half-scale neckline
                                dpP1.X = -0.25
                                dpP1.Y = CfNeckPt.Y
                                If (giGarmentType = 1) Then   ' Costume
                                    Call DrawArcMarkings(FNeckPt, dpP1, CfNeckPt)
                                Else
                                    Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
                                End If
                                gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, CfNeckPt)
                        End Select
                End Select
        End Select


        ' save global variable for neck point
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    ''' <summary>
    ''' The jeweled corner FCentOfArc is found on a reference curve. The neckline arcs from the neck
    ''' point to that corner, and a straight CF line joins the corner to CfNeckPt.
    ''' </summary>
    Friend Sub DrawJeweledVeeNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, _
                                      ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' Purpose: Draw the Jeweled Vee neckline for the front pattern.

        Dim FCentOfArc As New Point2d

        ' get the def dart point and neck extension
        Call GetExtensions(FExtension, BExtension)

        ' get the origin of curve
        Call GetCfNeckPoint(CfNeckPt)

        ' define the arc at the cfneck, with radius = .25,
        ' passing through the neck pt.  Then find the centre of the circle
        dpP0.X = udtSetting.FNeckWidth
        ' With Cf = 15 and FNeckHeight = 0, dpP0 is at Y 14.75. dpP1 shares that Y and sits 0.25
        ' further in −X.
        dpP0.Y = udtMeas.Cf - 0.25 + udtSetting.FNeckHeight
        dpP1.X = -0.25 + udtSetting.FNeckWidth
        dpP1.Y = dpP0.Y
        ' FCentOfArc is the point 1.0 along the curve dpP0–dpP1–FNeckPt. It is found before the
        ' side split, so both fronts use the same corner, the left one mirrored.
        Call LocatePtArc(dpP0, dpP1, FNeckPt, 1, FCentOfArc)

        ' if it is the left side, first mirror the neck point about the y-axis
        Select Case giFBodySide
            Case 1  ' Left Front
                FNeckPt.X = -FNeckPt.X
                dpP1.X = FNeckPt.X
                dpP1.Y = FNeckPt.Y - 0.25
                ' The left front mirrors the corner too and draws the arc starting at the neck
                ' point. It leaves gdFNeckLength unchanged.
                FCentOfArc.X = -FCentOfArc.X
                'draw the neckline
                Call AddArcBP(FNeckPt, dpP1, FCentOfArc)

                ' Now draw the cf line from the jeweled corner to extension
                Call AddLineBP(CfNeckPt, FCentOfArc)

            Case Else   'Right Front
                ' now draw the larger arc from the neck pt to the extension point
                ' and then draw the cf line on extension to the end of the larger arc
                ' first find imaginary corner of the square
                Select Case udtStyleText.UStyle
                    Case "Asymmetry 1", "Asymmetry 2", "Chevron", "Circles 1", "Lightning", "Rectangles 1", "Rectangles 2", "Squared Away", "Triangles 1"

                        dpP1.X = FNeckPt.X
                        dpP1.Y = FNeckPt.Y - 0.25
                        If giFBodySide = 1 Then
                            FNeckPt.X = -FNeckPt.X
                            dpP1.X = FNeckPt.X
                            dpP1.Y = FNeckPt.Y - 0.25
                            FCentOfArc.X = CfNeckPt.X + 1.0# + udtSetting.FNeckWidth
                        End If  'gbAsymmetry or gbMirrorImage True 
                        Call AddArcBP(FNeckPt, dpP1, FCentOfArc)
                        gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, FCentOfArc)
                        Call AddLineBP(CfNeckPt, FCentOfArc)

                    Case Else   'All other styles
                        dpP1.X = FNeckPt.X
                        dpP1.Y = FNeckPt.Y - 0.25
                        Call AddArcBP(FCentOfArc, dpP1, FNeckPt)
                        gdFNeckLength = LENGTHOFARC(FCentOfArc, dpP1, FNeckPt)

                        Select Case udtStyle.UClosure
                            Case 0, 5
                                ' A plain CF line with no seam markings goes to asymmetric cuts,
                                ' garment type 5 and darts 7, 14, 15 and 18. The same applies when
                                ' the CF is flared.
                                If gbAsymmetry Or (giGarmentType = 5) Or (udtStyle.FDarts = 7) Or (udtStyle.FDarts = 14) Or (udtStyle.FDarts = 15) Or (udtStyle.FDarts = 18) Then
                                    ' do not draw the center front line
                                    Call AddLineBP(FCentOfArc, CfNeckPt)
                                Else  'gbAsymmetry = False
                                    If gbFlareCf Then
                                        Call AddLineBP(FCentOfArc, CfNeckPt)
                                    Else
                                        'draw c/f with .75 facing
                                        Call DrawCF(FCentOfArc, CfNeckPt)
                                        ' P0 and P1 are the two ends of the CF line moved SeamAll
                                        ' along it and then offset SeamAll with ±gdRAngle. Int1 is
                                        ' where P0–P1 crosses the vertical at X = FExtension,
                                        ' between Y = CfNeckPt.Y and Y = 0.
                                        If udtSetting.SeamAll > 0 Then
                                            ' calculate for nf=1 and f=4
                                            Call Locate(FCentOfArc, CfNeckPt, udtSetting.SeamAll, P0)   'set basic facing width
                                            Call LinePt(FCentOfArc, P0, udtSetting.SeamAll, gdRAngle, P0)
                                            Call Locate(CfNeckPt, FCentOfArc, udtSetting.SeamAll, P1)
                                            Call LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                                            dpP0.X = FExtension
                                            dpP0.Y = CfNeckPt.Y
                                            dpP1.X = FExtension
                                            dpP1.Y = 0.0#
                                            Call FindInt(P0, P1, dpP0, dpP1, Int1)
                                            Call DrawHemlineSeam(P0, Int1)
                                            dpP0.X = FExtension
                                            dpP0.Y = CfNeckPt.Y
                                            Call DrawCF(dpP0, Int1)
                                            Call Locate(P0, P1, -udtSetting.SeamAll, P1)
                                            Call DrawHemlineSeam(P1, P0)
                                            Call LinePt(P1, P0, udtSetting.SeamAll, -gdRAngle, P0)
                                            Call DrawHemlineSeam(P0, P1)
                                        End If              'udtSetting.SeamAll > 0
                                    End If                  'gbFlareCf = True Then
                                End If                      'gbAsymmetry = true for boxpleat, twist, Mandarin laped collar extension
                            Case Else   'gnUClosure = 5 No or Facing only Closure
                                'draw the center front line
                                Call AddLineBP(FCentOfArc, CfNeckPt) 'Now draw the cf line from the jeweled corner to extension
                        End Select                          'gnUClosure = select case
                End Select                                  'Select Case gsUStyle
        End Select

    End Sub

    ''' <summary>
    ''' The scoop is an arc from CfNeckPt to FBackCorner plus a straight piece from FBackCorner to
    ''' the neck point. FBackCorner is 0.6875 across and 1.8125 (1.75 + 0.0625) from CfNeckPt.Y,
    ''' plus the width and height settings. With FNeckPt.X = 3, FNeckWidth = 0.25, CfNeckPt.Y = 12
    ''' and zero height the right-front corner is (3.9375, 13.8125). The left front subtracts in X.
    ''' </summary>
    Friend Sub DrawScoopNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, _
                                 ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' Purpose: Draw the Scoop neckline for the front pattern.
        '         Draws the longest of the neckline shapes because it stretches from the CF across the front to the shoulder.
        ' will add a large collar shaped shoulder drop for the Katori Blouse styles.
        '

        Dim FTemp As New Point2d
        Dim FBackCorner As New Point2d
        Dim FTemp1 As New Point2d
        Dim FTemp2 As New Point2d
        Dim FTemp3 As New Point2d

        ' get the origin of curve
        Call GetCfNeckPoint(CfNeckPt)

        ' if it is the left side, first mirror the neck point about the y-axis
        Select Case giFBodySide
            Case 1  ' Left Front
                Select Case udtStyle.FNeckline
                    Case 58
                        dpP0.X = -FNeckPt.X
                        dpP0.Y = FNeckPt.Y
                        FBackCorner.X = dpP0.X - 0.6875 - udtSetting.FNeckWidth
                        FBackCorner.Y = CfNeckPt.Y + 1.75 + 0.0625 + udtSetting.FNeckHeight
                        FTemp3.X = FBackCorner.X + 1.0# - udtSetting.FNeckWidth
                        FTemp3.Y = FBackCorner.Y + udtSetting.FNeckHeight
                        Call AddLineBP(dpP0, FTemp3)
                        Call AddLineBP(FTemp3, FBackCorner)
                        dpP1.X = 0.25
                        dpP1.Y = CfNeckPt.Y
                        Call AddArcBP(CfNeckPt, dpP1, FBackCorner)
                    Case Else
                        dpP0.X = -FNeckPt.X
                        dpP0.Y = FNeckPt.Y
                        'FBackCorner is for the blouse shoulder drop.
                        dpP1.X = CfNeckPt.X + 0.25
                        dpP1.Y = CfNeckPt.Y
                        FBackCorner.X = dpP0.X - 0.6875 - udtSetting.FNeckWidth
                        FBackCorner.Y = CfNeckPt.Y + 1.75 + 0.0625 + udtSetting.FNeckHeight
                        Call AddLineBP(dpP0, FBackCorner)

                        Call AddArcBP(CfNeckPt, dpP1, FBackCorner)
                End Select

            Case Else   '    ' draw the half-scale neckline
                Select Case udtStyleText.UStyle
                    ' The two Katori blouses differ only in the layer of the CF arc: 100 for
                    ' Single, 101 for Double. The straight piece is always on 102, and FBackCorner
                    ' is stored in gdpRaglanFMidNeck as the midpoint of the shoulder drop.
                    Case "Katori Blouse Single"
                        dpP1.X = -0.25

                        dpP1.Y = CfNeckPt.Y
                        FBackCorner.X = FNeckPt.X + 0.6875 + udtSetting.FNeckWidth
                        FBackCorner.Y = CfNeckPt.Y + 1.75 + 0.0625 + udtSetting.FNeckHeight
                        'the back corner is saved as the midpoint of the shoulder drop
                        gdpRaglanFMidNeck.X = FBackCorner.X
                        gdpRaglanFMidNeck.Y = FBackCorner.Y 'Raglan front

                        gActiveCAD.SetLayer(-1, 102)   'Set Layer to Neckline Layer
                        gActiveCAD.SetColor(-1, colUSFront)
                        Call AddLineBP(FNeckPt, FBackCorner)
                        gActiveCAD.SetLayer(-1, 100)  'Set Layer to Default Layer
                        gActiveCAD.SetColor(-1, colUFront)   'scoop front
                        Call AddArcBP(CfNeckPt, dpP1, FBackCorner)
                        gdpFNeckPt.X = FNeckPt.X
                        gdpFNeckPt.Y = FNeckPt.Y
                        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FBackCorner) + LINELENGTH(FNeckPt, FBackCorner)

                    Case "Katori Blouse Double"
                        'Do Not Break the Outer Layer with a gliitch
                        dpP1.X = -0.25
                        dpP1.Y = CfNeckPt.Y
                        FBackCorner.X = FNeckPt.X + 0.6875 + udtSetting.FNeckWidth
                        FBackCorner.Y = CfNeckPt.Y + 1.75 + 0.0625 + udtSetting.FNeckHeight

                        'the back corner is saved as the midpoint of the shoulder drop
                        gdpRaglanFMidNeck.X = FBackCorner.X
                        gdpRaglanFMidNeck.Y = FBackCorner.Y 'Raglan front

                        gActiveCAD.SetLayer(-1, 102)   'Set Layer to Neckline Layer
                        gActiveCAD.SetColor(-1, colUSFront)
                        Call AddLineBP(FNeckPt, FBackCorner)

                        ' Katori Blouse Double leaves the layer at 101 when it returns. The
                        ' caller's layer is not restored.
                        gActiveCAD.SetLayer(-1, 101)  'Set Layer to Outside Collar Layer
                        gActiveCAD.SetColor(-1, colUCFront)   'scoop front
                        Call AddArcBP(CfNeckPt, dpP1, FBackCorner)
                        gdpFNeckPt.X = FNeckPt.X
                        gdpFNeckPt.Y = FNeckPt.Y
                        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FBackCorner) + LINELENGTH(FNeckPt, FBackCorner)
                    Case Else
                        dpP1.X = -0.25
                        dpP1.Y = CfNeckPt.Y
                        FBackCorner.X = FNeckPt.X + 0.6875 + udtSetting.FNeckWidth
                        FBackCorner.Y = CfNeckPt.Y + 1.75 + 0.0625 + udtSetting.FNeckHeight

                        Select Case udtStyle.FDarts
                            Case 7  'Waist Darts
                                ' With waist darts the three arc points move here, before the arc
                                ' is drawn. FNeckPt moves later, in the inner Case 7, so the
                                ' straight piece joins two moved points.
                                LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                                LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                                LegLength = LINELENGTH(FUDartPoint, dpP1)
                                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                                LegLength = LINELENGTH(FUDartPoint, FBackCorner)
                                LinePt(FUDartPoint, FBackCorner, LegLength, SideDartAngle, FBackCorner)

                        End Select
                        Call AddArcBP(CfNeckPt, dpP1, FBackCorner)
                        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FBackCorner)

                        Select Case udtStyle.FNeckline
                            ' For 58 the neckline from FBackCorner to the neck point becomes two
                            ' straight pieces through the jog point FTemp2. gdFNeckLength adds
                            ' both pieces to the arc.
                            Case 58
                                ' V10 code for English Back & Jog
                                FTemp2.X = FBackCorner.X - 1.0# + udtSetting.FNeckWidth
                                FTemp2.Y = FBackCorner.Y + udtSetting.FNeckHeight
                                Call AddLineBP(FNeckPt, FTemp2)
                                Call AddLineBP(FTemp2, FBackCorner)
                                gdpFNeckPt.X = FNeckPt.X
                                gdpFNeckPt.Y = FNeckPt.Y
                                gdFNeckLength = gdFNeckLength + LINELENGTH(FNeckPt, FTemp2) + LINELENGTH(FTemp2, FBackCorner)
                            Case Else
                                Select Case udtStyle.FDarts
                                    Case 6 'French Darts
                                        LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                                        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                                        LegLength = LINELENGTH(FUDartPoint, FBackCorner)
                                        LinePt(FUDartPoint, FBackCorner, LegLength, SideDartAngle, FTemp)

                                        ' Dart legs are drawn only for giComponentFlag = 1.
                                        ' FUDartPoint is given to TrueDartEnd both as the apex and
                                        ' as the last argument, and the legs below are drawn to
                                        ' FUDartPoint after that call.
                                        If giComponentFlag = 1 Then     'true pattern piece
                                            '  find the end points of the darts for the front pattern pieces
                                            '  modify the neckline and dart points only for French darts.
                                            Call TrueDartEnd(FTemp, FBackCorner, CfNeckPt, FUDartPoint, FUDartPoint)
                                            ' draw dart
                                            Select Case udtStyle.FDartShape
                                                Case 1 'Curved
                                                    ' For a curved dart each leg gets a control point
                                                    ' 0.25 off its midpoint. The FTemp leg uses
                                                    ' −gdRAngle and the FBackCorner leg +gdRAngle. With
                                                    ' a leg 4 long the control point lies beside the
                                                    ' point 2 along it.
                                                    Call LocateMid(FUDartPoint, FTemp, FTemp1)
                                                    LegLength = LINELENGTH(FUDartPoint, FTemp1)
                                                    LinePt(FTemp1, FUDartPoint, LegLength, -gdRAngle, dpP2)
                                                    Call Locate(FTemp1, dpP2, 0.25, dpP2)
                                                    Call DrawCurvedUpperDartLeg(FUDartPoint, dpP2, FTemp)
                                                    Call LocateMid(FUDartPoint, FBackCorner, FTemp1)
                                                    LegLength = LINELENGTH(FUDartPoint, FTemp1)
                                                    LinePt(FTemp1, FUDartPoint, LegLength, gdRAngle, dpP2)
                                                    Call Locate(FTemp1, dpP2, 0.25, dpP2)
                                                    Call DrawCurvedUpperDartLeg(FUDartPoint, dpP2, FBackCorner)

                                                Case Else
                                                    Call DrawDartLeg(FTemp, FUDartPoint)
                                                    Call DrawDartLeg(FBackCorner, FUDartPoint)
                                            End Select
                                        End If              'giComponentFlag
                                        ' With French darts the neckline piece ends at FTemp, the
                                        ' moved position of FBackCorner. The arc still ends at
                                        ' FBackCorner, so the dart opening lies between the two.
                                        Call AddLineBP(FNeckPt, FTemp)
                                    Case 7 'Waist Darts
                                        LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                                        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                                        Call AddLineBP(FNeckPt, FBackCorner)

                                    Case Else
                                        Call AddLineBP(FNeckPt, FBackCorner)
                                End Select
                                gdpFNeckPt.X = FNeckPt.X
                                gdpFNeckPt.Y = FNeckPt.Y
                                gdFNeckLength = gdFNeckLength + LINELENGTH(FNeckPt, FBackCorner)
                        End Select
                End Select  '    ' draw the half-scale neckline
        End Select

    End Sub

    Friend Sub DrawVeeNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, _
                               ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' Purpose: To draw the vee neckline for the front pattern.
        'Amended to fix the marking bug. (Nov 2015)

        ' Sets the front extension for the different styles
        Call GetExtensions(FExtension, BExtension)

        ' get the fixed neckline depth
        Call GetCfNeckPoint(CfNeckPt)

        ' if it is the left side, first mirror the neck point about the y-axis
        Select Case giFBodySide
            Case 1  ' Left Front
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y
                Call AddLineBP(dpP0, CfNeckPt)
                ' The left front returns here, so gdpFNeckPt and gdFNeckLength are not updated for
                ' it.
                Exit Sub

            Case Else
                ' Asymmetric styles and darts 14, 15 and 18 also exit early after one straight
                ' line. They set gdFNeckLength but skip the gdpFNeckPt update at the end.
                Select Case udtStyleText.UStyle
                    Case "Asymmetry 1", "Asymmetry 2", "Chevron", "Circles 1", "Lightning", "Rectangles 1", "Rectangles 2", "Squared Away", "Triangles 1"
                        Call AddLineBP(FNeckPt, CfNeckPt)
                        gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
                        Exit Sub

                    Case Else  '    ' draw the half-scale neckline
                        Select Case udtStyle.FDarts
                            Case 14, 15, 18 'Lapped Princess Midriff and Bishops front.
                                Call AddLineBP(FNeckPt, CfNeckPt)
                                gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
                                Exit Sub
                            Case Else
                                Select Case udtStyle.UClosure
                                    Case 0, 5  ' closed, facing only, open
                                        ' For closures 0 and 5 the neckline starts at the
                                        ' extension edge (FExtension, CfNeckPt.Y), not at
                                        ' CfNeckPt.
                                        dpP0.X = FExtension
                                        dpP0.Y = CfNeckPt.Y
                                        If udtStyle.FDarts = 7 Then
                                            LegLength = LINELENGTH(FUDartPoint, dpP0)
                                            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                                            LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                                            LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                                        End If
                                        If gbFlareCf Then
                                            Call AddLineBP(dpP0, FNeckPt)
                                        Else
                                            If udtStyleText.UStyle = "Twist" Then
                                            Else
                                                ' Markings replace the drawn line only for
                                                ' symmetric, non-waist-dart, non-type-5 garments.
                                                ' The same conditions, plus SeamAll > 0 and no CF
                                                ' box pleat, control the seam markings below.
                                                If gbAsymmetry = False And (udtStyle.FDarts <> 7) And (giGarmentType <> 5) Then
                                                    '    facing is to be left
                                                    Call DrawMarkings(dpP0, FNeckPt)  'Old code for cfline
                                                Else
                                                    Call AddLineBP(dpP0, FNeckPt)   'center front, behind zipper, fy 9,10,11
                                                End If
                                                gdFNeckLength = LINELENGTH(dpP0, FNeckPt)
                                                'dpP0 = Zipper edge  FNeckPt = CF neck point

                                                If udtSetting.SeamAll > 0 And gbAsymmetry = False And udtStyle.CFBoxPleat = False And (udtStyle.FDarts <> 7) And giGarmentType <> 5 Then
                                                    ' calculate
                                                    Call Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)
                                                    Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)
                                                    Call Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                                                    Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)
                                                    dpP0.X = FExtension
                                                    dpP0.Y = CfNeckPt.Y
                                                    dpP1.X = FExtension
                                                    dpP1.Y = 0.0#
                                                    ' Int1 is where P0–P1 crosses the vertical at X =
                                                    ' FExtension, between CfNeckPt.Y and Y = 0. DrawCF
                                                    ' then runs from the extension edge down to it.
                                                    Call FindInt(P0, P1, dpP0, dpP1, Int1)
                                                    Call DrawHemlineSeam(P1, Int1)
                                                    dpP0.X = FExtension
                                                    dpP0.Y = CfNeckPt.Y
                                                    Call DrawCF(dpP0, Int1)
                                                    Call Locate(P1, P0, -udtSetting.SeamAll, P0)
                                                    Call DrawHemlineSeam(P1, P0)
                                                    Call LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                                                    Call DrawHemlineSeam(P0, P1)
                                                End If
                                            End If
                                        End If

                                    Case Else   '    facing is to be left
                                        If udtStyle.FDarts = 7 Then
                                            LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                                            LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                                            LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                                            LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                                        End If

                                        Call AddLineBP(CfNeckPt, FNeckPt)
                                        gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
                                End Select                  '  Facing is to be left
                        End Select
                End Select
        End Select
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    ''' <summary>
    ''' The arc's middle point sits 0.25 across and 0.25 in +Y from the arc start, plus FNeckWidth
    ''' and FNeckHeight. The left front takes +0.25 − FNeckWidth in X.
    ''' </summary>
    Friend Sub DrawCurvedVeeNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, _
                                 ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' Purpose: To draw the curved Vee neckline for the front pattern.

        '20hts 'Change to the Vee neckline layer
        'Add Noetations to the arcs.
        '20ltw Add .25 Facing to Shawl lapels, add a shaw Vest Style, Add Cheviron collar, Add 1/4" Facing,
        '       Ajust the collar so the back ends are not stair stepped, fix lapel length.
        '20lza  Added DescDim( and skip marking routine for Mandarin lapel collar.

        ' get the cross point and the neck extension
        Call GetExtensions(FExtension, BExtension)

        ' get the origin of curve
        Call GetCfNeckPoint(CfNeckPt)

        ' if it is the left side, first mirror the neck point about the y-axis
        Select Case giFBodySide
            Case 1  '  Left Front
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y
                ' The left front arcs from the mirrored neck point to CfNeckPt and returns.
                ' gdpFNeckPt and gdFNeckLength are not updated.
                dpP1.X = CfNeckPt.X + 0.25 - udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + 0.25 + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, CfNeckPt)
                Exit Sub

            Case Else   '   Right Front
                Select Case udtStyleText.UStyle
                    ' Chevron is missing from this list, unlike in DrawVeeNeckline and
                    ' DrawVeeBoatNeckline. Chevron therefore goes on to the style switch further
                    ' down and gets a straight CF line there.
                    Case "Asymmetry 1", "Asymmetry 2", "Circles 1", "Lightning", "Rectangles 1", "Rectangles 2", "Squared Away", "Triangles 1"
                        dpP1.X = CfNeckPt.X - 0.25 + udtSetting.FNeckWidth
                        dpP1.Y = CfNeckPt.Y + 0.25 + udtSetting.FNeckHeight
                        Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
                        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
                        Exit Sub
                    Case Else  'Scallop is handled in the scallop routine.
                        Select Case udtStyle.FDarts
                            Case 14, 15, 18 'Lapped Princess Midriff and Bishops front.
                                dpP1.X = CfNeckPt.X - 0.25 + udtSetting.FNeckWidth
                                dpP1.Y = CfNeckPt.Y + 0.25 + udtSetting.FNeckHeight
                                Call AddArcBP(FNeckPt, dpP1, CfNeckPt)
                                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
                                Exit Sub
                            Case Else
                                Select Case udtStyle.UClosure
                                    Case 0, 5  ' not quite a match since 3" facing and nothing special'
                                        'Calculate the Front Extension
                                        dpP0.X = FExtension
                                        dpP0.Y = CfNeckPt.Y
                                        If udtStyle.FDarts = 7 Then
                                            LegLength = LINELENGTH(FUDartPoint, dpP0)
                                            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                                            LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                                            LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                                        End If
                                        'dpP0 = Zipper edge  FNeckPt = CF neck point
                                        If gbFlareCf Then
                                            dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                                            dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                                            Call AddArcBP(dpP0, dpP1, FNeckPt)   'center front, behind zipper, fy 9,10,11

                                        Else
                                            dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                                            dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                                            If gbAsymmetry Or (udtStyle.FDarts = 7) Or (giGarmentType = 5) Then
                                                Call AddArcBP(dpP0, dpP1, FNeckPt) 'Stretch to Asymmetry hemlines
                                            Else           'gbAsymmetry = False Then
                                                Select Case udtStyleText.UStyle
                                                    Case "Chevron"
                                                        Call AddLineBP(dpP0, FNeckPt)
                                                    Case "Curved Yokes"
                                                        Call AddArcBP(dpP0, dpP1, FNeckPt)
                                                    Case Else
                                                        Call DrawArcMarkings(dpP0, dpP1, FNeckPt)
                                                        gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FNeckPt)
                                                        If udtSetting.SeamAll > 0 And (udtStyle.FDarts <> 7) And (giGarmentType <> 5) Then
                                                            'calculate
                                                            dpP1.X = dpP0.X - 0.25 + udtSetting.FNeckWidth
                                                            dpP1.Y = dpP0.Y + 0.25 + udtSetting.FNeckHeight
                                                            ' P2 is 3 along the curve from dpP0 and P3 is
                                                            ' SeamAll short of it, so SeamAll = 0.625 puts P3 at
                                                            ' 2.375. P2 is then replaced by the LinePt result.
                                                            Call LocatePtArc(dpP0, dpP1, FNeckPt, 3, P2)
                                                            Call LocatePtArc(dpP0, dpP1, FNeckPt, 3 - udtSetting.SeamAll, P3)
                                                            Call LinePt(P2, P3, udtSetting.SeamAll, gdRAngle, P2) ' rotated fixed angle for new CenterPt
                                                            Call Locate(dpP0, FNeckPt, udtSetting.SeamAll, P0)  'draw CF seam
                                                            Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)
                                                            Call Locate(FNeckPt, dpP0, udtSetting.SeamAll, P1)
                                                            Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)
                                                            ' Int1 is set directly at SeamAll from the CF-neck
                                                            ' height on the extension line, rather than found by
                                                            ' intersection as in the straight vee.
                                                            Int1.X = FExtension
                                                            Int1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                                            Call DrawHemlineSeamCurve(P1, P2, Int1)
                                                            dpP0.X = FExtension
                                                            dpP0.Y = CfNeckPt.Y
                                                            Call DrawCF(dpP0, Int1)
                                                            Call Locate(P1, P0, -udtSetting.SeamAll, P0)
                                                            Call DrawHemlineSeam(P1, P0)
                                                            Call LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)   'draw curve hemline and angled seam line
                                                            Call DrawHemlineSeam(P0, P1)
                                                        End If
                                                End Select
                                            End If
                                        End If                      'gbFlareCf = true
                                    Case Else
                                        ' closure for 2" facing
                                        'Calculate the Front Extension
                                        If udtStyle.FDarts = 7 Then
                                            LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                                            LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                                            LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                                            LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                                            dpP1.X = 0.0#
                                            dpP1.Y = CfNeckPt.Y
                                            LegLength = LINELENGTH(FUDartPoint, dpP1)
                                            LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP0)
                                        End If

                                        '101516 draw the curved line through arc points
                                        dpP1.X = CfNeckPt.X - 0.25 + udtSetting.FNeckWidth
                                        dpP1.Y = CfNeckPt.Y + 0.25 + udtSetting.FNeckHeight
                                        Call AddArcBP(CfNeckPt, dpP1, FNeckPt)
                                        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)

                                        ' Only closures 1 and 2 get the short line from CfNeckPt
                                        ' out to the extension.
                                        If udtStyle.UClosure = 1 Or udtStyle.UClosure = 2 Then
                                            dpP1.X = FExtension
                                            dpP1.Y = CfNeckPt.Y
                                            Call AddLineBP(CfNeckPt, dpP1)
                                        End If

                                End Select
                        End Select
                End Select

        End Select
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    ''' <summary>
    ''' FNewNeck1 is the corner where the straight piece from the neck point meets the arc to the
    ''' CF. It lies 0.5 beyond the neck point in X, at Cf − FNeckDepth + 1 + 2·BustAdj in Y, each
    ''' plus the width or height setting. With Cf = 15, FNeckDepth = 3, BustAdj = 0.25 and zero
    ''' settings, Y is 13.5.
    ''' </summary>
    Friend Sub DrawSweetHeartNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, _
                                      ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' Purpose: Draw the Sweetheart neckline for the front pattern.

        'sweetheart neck Rev Jan.31,2002
        Dim F2Inch As New Point2d
        Dim FNewNeck1 As New Point2d
        Dim FTemp As New Point2d
        Dim lEndEHandle As Int64 = -1
        Dim FDown2 As New Point2d
        Dim TempSeamPt As New Point2d

        ' define the center of the arc and the 2 inch arc location
        Call GetCfNeckPoint(F2Inch)

        ' if it is the left side, first mirror the neck point about the y-axis
        Select Case giFBodySide
            Case 1  ' Left Front
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y

                ' The left front mirrors both the corner (−0.5 − FNeckWidth) and the arc middle
                ' point (−0.25), then returns without updating gdpFNeckPt.
                FNewNeck1.X = -FNeckPt.X - 0.5 - udtSetting.FNeckWidth
                FNewNeck1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.0# + BustAdj * 2 + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, FNewNeck1)

                'draw the half-scale neckline
                P1.X = FNewNeck1.X - 0.25
                P1.Y = FNewNeck1.Y
                Call AddArcBP(FNewNeck1, P1, F2Inch)
                Exit Sub

            Case Else   '    ' draw the half-scale neckline
                Select Case udtStyleText.UStyle
                    Case "Katori Blouse Single"
                        ' These branches exit early, so they set gdpFNeckPt and gdFNeckLength
                        ' themselves, with the length being arc plus straight piece.
                        FNewNeck1.X = FNeckPt.X + 0.5 + udtSetting.FNeckWidth
                        FNewNeck1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.0# + BustAdj * 2 + udtSetting.FNeckHeight
                        gdpRaglanFMidNeck.X = FNewNeck1.X
                        gdpRaglanFMidNeck.Y = FNewNeck1.Y
                        gActiveCAD.SetLayer(-1, 102)   'Set Layer to Neckline Layer
                        gActiveCAD.SetColor(-1, colUSFront)
                        Call AddLineBP(FNeckPt, FNewNeck1)
                        gActiveCAD.SetLayer(-1, 100)  'Set Layer to Default Layer
                        gActiveCAD.SetColor(-1, colUFront)
                        P1.X = FNewNeck1.X + 0.25
                        P1.Y = FNewNeck1.Y
                        Call AddArcBP(FNewNeck1, P1, F2Inch)
                        gdpFNeckPt.X = FNeckPt.X
                        gdpFNeckPt.Y = FNeckPt.Y
                        gdFNeckLength = LENGTHOFARC(FNewNeck1, P1, F2Inch) + LINELENGTH(FNeckPt, FNewNeck1)
                        Exit Sub
                    Case "Katori Blouse Double"
                        FNewNeck1.X = FNeckPt.X + 0.5 + udtSetting.FNeckWidth
                        FNewNeck1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.0# + BustAdj * 2 + udtSetting.FNeckHeight
                        gdpRaglanFMidNeck.X = FNewNeck1.X
                        gdpRaglanFMidNeck.Y = FNewNeck1.Y
                        gActiveCAD.SetLayer(-1, 102)   'Set Layer to Neckline Layer
                        gActiveCAD.SetColor(-1, colUSFront)
                        Call AddLineBP(FNeckPt, FNewNeck1)
                        gActiveCAD.SetLayer(-1, 101)  'Set Layer to Outside Collar Layer
                        gActiveCAD.SetColor(-1, colUCFront)
                        P1.X = FNewNeck1.X + 0.25
                        P1.Y = FNewNeck1.Y
                        Call AddArcBP(FNewNeck1, P1, F2Inch)
                        gdpFNeckPt.X = FNeckPt.X
                        gdpFNeckPt.Y = FNeckPt.Y
                        gdFNeckLength = LENGTHOFARC(FNewNeck1, P1, F2Inch) + LINELENGTH(FNeckPt, FNewNeck1)
                        Exit Sub
                    Case "Asymmetry 1", "Asymmetry 2", "Circles 1", "Lightning", "Rectangles 1", "Rectangles 2", "Squared Away", "Triangles 1"
                        FNewNeck1.X = FNeckPt.X + 0.5 + udtSetting.FNeckWidth
                        FNewNeck1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.0# + BustAdj * 2 + udtSetting.FNeckHeight
                        Call AddLineBP(FNeckPt, FNewNeck1)
                        P1.X = FNewNeck1.X + 0.25
                        P1.Y = FNewNeck1.Y
                        Call AddArcBP(FNewNeck1, P1, F2Inch)
                        ' The asymmetric branch (and the darts 14, 15, 18 branch below) exit with
                        ' gdpFNeckPt and gdFNeckLength unchanged. The Katori branches set both
                        ' before leaving.
                        Exit Sub
                    Case Else

                        Select Case udtStyle.FDarts
                            Case 14, 15, 18
                                FNewNeck1.X = FNeckPt.X + 0.5 + udtSetting.FNeckWidth
                                FNewNeck1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.0# + BustAdj * 2 + udtSetting.FNeckHeight
                                Call AddLineBP(FNeckPt, FNewNeck1)
                                P1.X = FNewNeck1.X + 0.25
                                P1.Y = FNewNeck1.Y
                                Call AddArcBP(FNewNeck1, P1, F2Inch)
                                Exit Sub
                            Case Else
                                ' The default branch takes X from gdpFNeckPt rather than from the
                                ' FNeckPt argument, while the straight piece still starts at
                                ' FNeckPt.
                                FNewNeck1.X = gdpFNeckPt.X + 0.5
                                FNewNeck1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.0#
                                FNewNeck1.X = FNewNeck1.X + udtSetting.FNeckWidth
                                FNewNeck1.Y = FNewNeck1.Y + BustAdj * 2 + udtSetting.FNeckHeight
                                If udtStyle.FDarts = 7 Then
                                    LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                                    LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                                    LegLength = LINELENGTH(FUDartPoint, FNewNeck1)
                                    LinePt(FUDartPoint, FNewNeck1, LegLength, SideDartAngle, FNewNeck1)
                                End If

                                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                                    If gbAsymmetry Or (udtStyle.FDarts = 7) Or (giGarmentType = 5) Then
                                        Call AddLineBP(FNeckPt, FNewNeck1)
                                    Else
                                        Call DrawMarkings(FNeckPt, FNewNeck1)
                                    End If
                                Else
                                    Call AddLineBP(FNeckPt, FNewNeck1)
                                End If

                                FDown2.X = 0.0#
                                FDown2.Y = 20.0#

                                If udtStyle.FDarts = 7 Then
                                    ' With waist darts the arc middle point is taken 0.25 off
                                    ' FNewNeck1, offset with −gdRAngle along the piece toward
                                    ' FNeckPt instead of a plain +0.25 in X. This lets it follow
                                    ' the moved corner, and F2Inch is moved to match.
                                    Call Locate(FNewNeck1, FNeckPt, 0.25, P1)
                                    Call LinePt(FNewNeck1, P1, 0.25, -gdRAngle, P1)
                                    LegLength = LINELENGTH(FUDartPoint, F2Inch)
                                    LinePt(FUDartPoint, F2Inch, LegLength, SideDartAngle, F2Inch)
                                Else
                                    P1.X = FNewNeck1.X + 0.25
                                    P1.Y = FNewNeck1.Y
                                End If
                                ' toSweetheart ' drop to standard code for costume and build
                                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then  ' for costume, no facing but interfacing included
                                    If gbAsymmetry Or (udtStyle.FDarts = 7) Or (giGarmentType = 5) Then
                                        Call AddArcBP(FNewNeck1, P1, F2Inch)    'Stretch to Asymmetry hemlines
                                    Else
                                        Call DrawArcMarkings(FNewNeck1, P1, F2Inch)
                                    End If
                                Else
                                    Call AddArcBP(FNewNeck1, P1, F2Inch)
                                End If

                                If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                                    If udtSetting.SeamAll > 0 And gbAsymmetry = False And udtStyle.CFBoxPleat = False And (udtStyle.FDarts <> 7) And (giGarmentType <> 5) Then
                                        ' calculate for nf=1 and f=4
                                        Call LocatePtArc(F2Inch, P1, FNewNeck1, udtSetting.SeamAll, P0)
                                        Call LinePt(F2Inch, P0, udtSetting.SeamAll, -gdRAngle, FTemp)
                                        Call Locate(FNewNeck1, FNeckPt, udtSetting.SeamAll, P0)
                                        ' FNewNeck1 is overwritten with the offset seam point.
                                        ' After this line it is no longer the sweetheart corner,
                                        ' and P1 is rebuilt from the new value two lines down.
                                        Call LinePt(P0, FNewNeck1, udtSetting.SeamAll, gdRAngle, FNewNeck1)
                                        Call Locate(FNeckPt, FNewNeck1, udtSetting.SeamAll, P1)
                                        Call LinePt(FNeckPt, P1, udtSetting.SeamAll, gdRAngle, TempSeamPt)
                                        P1.X = FNewNeck1.X + 0.25
                                        P1.Y = FNewNeck1.Y
                                        ' FTemp is passed both as an input and as an output slot.
                                        ' The curve and CF markings after this call use whatever
                                        ' it holds afterwards.
                                        Call FindArcInt(FDown2, F2Inch, FTemp, P1, FNewNeck1, Int1, FTemp, lEndEHandle)

                                        Call DrawHemlineSeam(TempSeamPt, FNewNeck1)
                                        Call DrawHemlineSeamCurve(FNewNeck1, P1, FTemp)
                                        Call DrawCF(F2Inch, FTemp)
                                        Call Locate(FNeckPt, FNewNeck1, -udtSetting.SeamAll, P0)
                                        Call DrawHemlineSeam(TempSeamPt, P0)

                                    End If
                                End If      'gnUClosure = 0 = cloth costume

                        End Select
                End Select

        End Select
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y

    End Sub

    ''' <summary>
    ''' The two straight lines meet at IntNeck. For waist darts all three points are moved before
    ''' drawing.
    ''' </summary>
    Friend Sub DrawSquareNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, _
                                  ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' Purpose: Draw the Square neckline for the front pattern.
        Dim IntNeck As New Point2d

        ' 2 inches over the front from the cf neck point is the the
        ' distance to the top of the square corner, adjusted with width and height.
        Call GetCfNeckPoint(CfNeckPt)

        ' IntNeck is worked out from gdpFNeckPt, not from FNeckPt. With gdpFNeckPt.X = 3 and zero
        ' settings it is at X 4, at CF-neck height.
        IntNeck.X = gdpFNeckPt.X + 1.0# + udtSetting.FNeckWidth
        IntNeck.Y = CfNeckPt.Y + udtSetting.FNeckHeight

        ' if it is the left side, first mirror the neck point about the y-axis
        Select Case giFBodySide
            Case 1  '  Left Front
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y

                ' The left front recomputes IntNeck mirrored from FNeckPt and does not update
                ' gdpFNeckPt or gdFNeckLength.
                IntNeck.X = -FNeckPt.X - 1.0# - udtSetting.FNeckWidth
                IntNeck.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, IntNeck)
                Call AddLineBP(CfNeckPt, IntNeck)

            Case Else   ' Right Front
                Select Case udtStyleText.UStyle
                    Case "Katori Blouse Single"
                        gdpRaglanFMidNeck.X = IntNeck.X
                        gdpRaglanFMidNeck.Y = IntNeck.Y
                        ' add a layer for scoop neck outer off shoulder collars.
                        gActiveCAD.SetLayer(-1, 102)   'Set Layer to Neckline Layer
                        gActiveCAD.SetColor(-1, colUSFront)
                        Call AddLineBP(FNeckPt, IntNeck)
                        gActiveCAD.SetLayer(-1, 100)  'Set Layer to Default Layer
                        gActiveCAD.SetColor(-1, colUFront)   'Square front
                        Call AddLineBP(CfNeckPt, IntNeck)
                        gdpFNeckPt.X = FNeckPt.X
                        gdpFNeckPt.Y = FNeckPt.Y
                        gdFNeckLength = LINELENGTH(IntNeck, CfNeckPt) + LINELENGTH(FNeckPt, IntNeck)
                    Case "Katori Blouse Double"
                        gdpRaglanFMidNeck.X = IntNeck.X
                        gdpRaglanFMidNeck.Y = IntNeck.Y
                        ' add a layer for scoop neck outer off shoulder collars.
                        gActiveCAD.SetLayer(-1, 102)   'Set Layer to Neckline Layer
                        gActiveCAD.SetColor(-1, colUSFront)
                        Call AddLineBP(FNeckPt, IntNeck)
                        gActiveCAD.SetLayer(-1, 101)  'Set Layer to Outside Collar Layer
                        gActiveCAD.SetColor(-1, colUCFront)   'Square front
                        Call AddLineBP(CfNeckPt, IntNeck)
                        gdpFNeckPt.X = FNeckPt.X
                        gdpFNeckPt.Y = FNeckPt.Y
                        gdFNeckLength = LINELENGTH(IntNeck, CfNeckPt) + LINELENGTH(FNeckPt, IntNeck)
                    Case Else   'All the others   Construction method is inadequate.
                        ' if style is a waist dart pattern, adjust neck point and int point
                        If udtStyle.FDarts = 7 Then
                            ' FNeckPt and IntNeck are moved before the shoulder-side line.
                            ' CfNeckPt is moved only just before the CF-side line, so both lines
                            ' meet at the same moved IntNeck.
                            LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                            LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                            LegLength = LINELENGTH(FUDartPoint, IntNeck)
                            LinePt(FUDartPoint, IntNeck, LegLength, SideDartAngle, IntNeck)
                        End If
                        Call AddLineBP(FNeckPt, IntNeck)
                        gdFNeckLength = LINELENGTH(FNeckPt, IntNeck)

                        If udtStyle.FDarts = 7 Then
                            LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                            LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                        End If
                        Call AddLineBP(CfNeckPt, IntNeck)
                        gdpFNeckPt.X = FNeckPt.X
                        gdpFNeckPt.Y = FNeckPt.Y

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Two arc points lie on one horizontal line, 1.0 and 1.25 from the CF, at Y = Cf + 0.5 +
    ''' 2·BustAdj + FNeckHeight. With Cf = 15 and BustAdj = 0.25 that is Y 16. A straight line from
    ''' the 1.0 point finishes the neckline at CfNeckPt.
    ''' </summary>
    Friend Sub DrawVeeBoatNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, _
                              ByVal SideDartAngle As Double)
        ' Purpose: Draws the Vee Boat Neckline for the front pattern.
        '         Revised 1956 pattern

        ' get the def dart point and neck extension
        Call GetExtensions(FExtension, BExtension)

        ' get the origin of curve
        Call GetCfNeckPoint(CfNeckPt)
        '     ' Define the dart opint, then find slope for Armscyes and necklines
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' if it is the left side, first mirror the neck point about the y-axis
        Select Case giFBodySide
            Case 1  '  Left Front
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y

                ' 1.5 inch vertical position from cfneck
                ' 1.25 inches over from cf @ cfneck depth
                ' ends 1" inwards from that over and down to .75" marking.
                ' parallels bust point and then  - inward to use the 2" guide
                ' from bust point to shoulder, connecting as a smooth line
                dpP1.X = CfNeckPt.X + 1.25 - udtSetting.FNeckWidth
                ' For the left front the offsets are added to CfNeckPt.X and FNeckWidth is
                ' subtracted, mirroring the right-front points.
                dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                dpP2.X = CfNeckPt.X + 1.0# - udtSetting.FNeckWidth
                dpP2.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, dpP2)
                Call AddLineBP(CfNeckPt, dpP2)

            Case Else  '  Right Front
                Select Case udtStyleText.UStyle
                    Case "Asymmetry 1", "Asymmetry 2", "Chevron", "Circles 1", "Lightning", "Rectangles 1", "Rectangles 2", "Squared Away", "Triangles 1"
                        dpP1.X = CfNeckPt.X - 1.25 + udtSetting.FNeckWidth
                        dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                        dpP2.X = CfNeckPt.X - 1.0# + udtSetting.FNeckWidth
                        dpP2.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                        Call AddArcBP(FNeckPt, dpP1, dpP2)
                        gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, dpP2)
                        Call AddLineBP(CfNeckPt, dpP2)
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 14, 15, 18
                                dpP1.X = CfNeckPt.X - 1.25 + udtSetting.FNeckWidth
                                dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                                dpP2.X = CfNeckPt.X - 1.0# + udtSetting.FNeckWidth
                                dpP2.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                                Call AddArcBP(FNeckPt, dpP1, dpP2)
                                gdFNeckLength = LENGTHOFARC(FNeckPt, dpP1, dpP2)
                                Call AddLineBP(CfNeckPt, dpP2)

                            Case Else

                                ' The default branch builds its points from X = −1.0 directly
                                ' rather than from CfNeckPt.X, and its arc ends at gdpFNeckPt, not
                                ' at FNeckPt.
                                dpP0.X = -1.0# + udtSetting.FNeckWidth
                                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight

                                dpP1.X = -1.0# - 0.25 + udtSetting.FNeckWidth
                                dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight

                                If udtStyle.FDarts = 7 Then
                                    LegLength = LINELENGTH(FUDartPoint, dpP0)
                                    LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                                    LegLength = LINELENGTH(FUDartPoint, dpP1)
                                    LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                                    ' gdpFNeckPt itself is the output of LinePt here. This routine
                                    ' never writes gdpFNeckPt back, so with waist darts the moved
                                    ' neck point outlives the call.
                                    LegLength = LINELENGTH(FUDartPoint, gdpFNeckPt)
                                    LinePt(FUDartPoint, gdpFNeckPt, LegLength, SideDartAngle, gdpFNeckPt)
                                End If

                                Call AddArcBP(dpP0, dpP1, gdpFNeckPt)
                                Select Case udtStyle.UClosure
                                    Case 0, 5
                                        If gbAsymmetry Or (giGarmentType = 5) Or (udtStyle.FDarts = 7) Then
                                            ' dpP0 is rebuilt in every closure branch because the
                                            ' waist-dart block above may have moved it. It is then
                                            ' moved again together with CfNeckPt.
                                            dpP0.X = -1.0# + udtSetting.FNeckWidth
                                            dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                                            If udtStyle.FDarts = 7 Then
                                                LegLength = LINELENGTH(FUDartPoint, dpP0)
                                                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                                                LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                                                LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                                            End If
                                            'cf line with 3/4" facing
                                            Call AddLineBP(dpP0, CfNeckPt)
                                        Else
                                            dpP0.X = -1.0# + udtSetting.FNeckWidth
                                            dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                                            If udtStyle.FDarts = 7 Then
                                                LegLength = LINELENGTH(FUDartPoint, dpP0)
                                                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                                                LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                                                LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                                            End If
                                            If gbFlareCf Then
                                                Call AddLineBP(dpP0, CfNeckPt)
                                            Else
                                                Call DrawCF(dpP0, CfNeckPt) ' V9 code
                                                If udtSetting.SeamAll > 0 Then
                                                    ' calculate for nf=1 and f=4
                                                    Call Locate(dpP0, CfNeckPt, udtSetting.SeamAll, P0)
                                                    Call LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)
                                                    Call Locate(CfNeckPt, dpP0, udtSetting.SeamAll, P1)
                                                    Call LinePt(CfNeckPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
                                                    dpP0.X = FExtension
                                                    dpP0.Y = CfNeckPt.Y
                                                    dpP1.X = FExtension
                                                    dpP1.Y = 0.0#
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
                                    Case Else
                                        dpP0.X = -1.0# + udtSetting.FNeckWidth
                                        dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                                        If udtStyle.FDarts = 7 Then
                                            LegLength = LINELENGTH(FUDartPoint, dpP0)
                                            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                                            LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                                            LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                                        End If
                                        Call AddLineBP(dpP0, CfNeckPt)
                                End Select
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' The Taj neckline is an arc from FMidNeck to the neck point plus a large arc from F2InchArc
    ''' to FMidNeck. gdFNeckLength is the sum of the two.
    ''' </summary>
    Friend Sub DrawTajNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, _
                                    ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' Purpose: Draws the Taj neckline for the front pattern.
        Dim F2InchArc As New Point2d
        Dim FMidNeck As New Point2d
        Dim FTemp As New Point2d
        Dim FTemp1 As New Point2d
        Dim lEndEHandle As Int64 = -1
        Dim FDown2 As New Point2d

        ' get the origin of the arc @ 2 inches
        Call GetCfNeckPoint(F2InchArc)

        'Straighten the front in prep for the stack of small neckline slopes for the different styles.
        ' fix problem line causing a stair step on all garment styles with a taj neckline
        'find the straightened out neckline before testing for styles.
        FDown2.X = 0.0#
        FDown2.Y = 20.0#

        'Take the 2" arc line down to the hip line, Center at cfneck10 radius @ 2 inches
        'Uses line because the arc passes to the right of the point BUT stays at 2 inches!
        Select Case udtStyleText.UStyle
            ' The Katori blouses put the neck-side arc on layer 102. Their CF arc is switched to
            ' 100 or 101 below.
            Case "Katori Blouse Single", "Katori Blouse Double"  'or gbMirrorImage Or gbAsymmetry
                gActiveCAD.SetLayer(-1, 102)   'Set Layer to Neckline Layer
                gActiveCAD.SetColor(-1, colUSFront)
            Case Else

        End Select

        ' FMidNeck is 0.75 (12 × 0.0625) beyond gdpFNeckPt in X, and halfway between FNeckPt.Y and
        ' F2InchArc.Y. With 14 and 11 that gives Y 12.5, plus the settings.
        FMidNeck.X = gdpFNeckPt.X + 0.0625 * 12 + udtSetting.FNeckWidth
        FMidNeck.Y = FNeckPt.Y - (FNeckPt.Y - F2InchArc.Y) / 2 + udtSetting.FNeckHeight

        dpP1.X = gdpFNeckPt.X + 0.5
        dpP1.Y = FMidNeck.Y + 0.25

        ' gdpRaglanFMidNeck is written here for every style, not only the raglan ones.
        gdpRaglanFMidNeck.X = FMidNeck.X
        gdpRaglanFMidNeck.Y = FMidNeck.Y

        ' Drag the line down to the hipline by 2" marking to bust point.
        Call AddArcBP(FMidNeck, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(FMidNeck, dpP1, FNeckPt) 'reset for drawing known

        Select Case udtStyleText.UStyle
            Case "Katori Blouse Single"
                ' add a layer for scoop neck outer off shoulder collars.
                gActiveCAD.SetLayer(-1, 100)  'Set Layer to Default Layer
                gActiveCAD.SetColor(-1, colUFront)   'high neck front

            Case "Katori Blouse Double"
                gActiveCAD.SetLayer(-1, 101)  'Set Layer to Outside Collar Layer
                gActiveCAD.SetColor(-1, colUCFront)   'high neck outer collar

            Case Else
        End Select

        ' Draw a large arc from the neckline to the cf.
        P1.X = 0.0#
        P1.Y = F2InchArc.Y + 0.25

        ' Closures 0 and 5, and any asymmetric style, get the CF arc as a hemline curve, except
        ' garment type 5. All others get a plain arc.
        If gbAsymmetry Or udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
            If (giGarmentType = 5) Then
                Call AddArcBP(F2InchArc, P1, FMidNeck)   'Bishops front
            Else
                Call DrawHemlineCurve(F2InchArc, P1, FMidNeck)
            End If
        Else
            Call AddArcBP(F2InchArc, P1, FMidNeck)
        End If

        gdFNeckLength = gdFNeckLength + LENGTHOFARC(F2InchArc, P1, FMidNeck)

        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
            ' Seam markings need SeamAll > 0, a symmetric style, no CF box pleat and a garment
            ' type other than 5.
            If udtSetting.SeamAll > 0 And gbAsymmetry = False And udtStyle.CFBoxPleat = False And (giGarmentType <> 5) Then
                ' calculates the parallel to the @ 1.25 offsets for the arcs.
                Call LocatePtArc(F2InchArc, P1, FMidNeck, udtSetting.SeamAll, P0)
                Call LinePt(F2InchArc, P0, udtSetting.SeamAll, -gdRAngle, FTemp)
                Call LocatePtArc(FMidNeck, P1, F2InchArc, udtSetting.SeamAll, P0)
                Call LinePt(FMidNeck, P0, udtSetting.SeamAll, gdRAngle, FTemp1)
                Call LocatePtArc(F2InchArc, P1, FMidNeck, udtSetting.SeamAll, P0)
                ' P1 is reused here. From this call on it holds the offset seam point, not the arc
                ' middle point (0, F2InchArc.Y + 0.25). FindArcInt and the LocatePtArc below are
                ' given the offset point.
                Call LinePt(P0, F2InchArc, udtSetting.SeamAll, gdRAngle, P1)
                Call FindArcInt(FDown2, F2InchArc, FTemp, P1, FMidNeck, Int1, FTemp, lEndEHandle)
                ' connects line over to seam of the neckline (shoulder) and arc to the center front.
                Call LocatePtArc(FTemp1, FTemp, P1, udtSetting.SeamAll, Int1)
                Call DrawHemlineSeamCurve(FTemp1, Int1, FTemp)
                Call DrawCF(F2InchArc, FTemp)
            End If

        End If
        ' draw the half-scale neckline
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
        ' The layer always ends at 100 with colUFront, whatever layer the caller set before the
        ' call.
        gActiveCAD.SetLayer(-1, 100)  'Set Layer to Default Layer
        gActiveCAD.SetColor(-1, colUFront)   'high neck front

    End Sub
    ''' <summary>
    ''' The parameter CfNeckPt hides the module field of the same name. GetCfNeckPoint and the
    ''' waist-dart move both work on the parameter, so the module CfNeckPt is left as it was.
    ''' </summary>
    Friend Sub DrawBoatNeckline(ByVal BustAdj As Double, ByVal FUDartPoint As Point2d, _
                                ByVal CfNeckPt As Point2d, ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        ' Purpose: Draw the Boat neckline for the front pattern.
        ' draw the half-scale neckline
        Call GetCfNeckPoint(CfNeckPt)
        ' if it is the left side, first mirror the neck point about the y-axis
        Select Case giFBodySide
            Case 1  '  Left Front
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y
                dpP1.X = CfNeckPt.X + 0.25 - udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, CfNeckPt)

            Case Else '  Right Front
                dpP1.X = CfNeckPt.X - 0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Select Case udtStyle.FDarts
                    Case 7 'Waist Darts
                        LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                        LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)
                        LegLength = LINELENGTH(FUDartPoint, dpP1)
                        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
                        LegLength = LINELENGTH(FUDartPoint, gdpFNeckPt)
                        LinePt(FUDartPoint, gdpFNeckPt, LegLength, SideDartAngle, gdpFNeckPt)
                        Call AddArcBP(CfNeckPt, dpP1, gdpFNeckPt)
                    Case Else
                        Call AddArcBP(CfNeckPt, dpP1, gdpFNeckPt)

                End Select
                ' For waist darts gdpFNeckPt is moved above only to place the arc end. It is set
                ' back to FNeckPt here, so the move does not outlive the call. The left front
                ' never reaches this reset.
                gdpFNeckPt.X = FNeckPt.X
                gdpFNeckPt.Y = FNeckPt.Y
        End Select

    End Sub

    ''' <summary>
    ''' Triangle, keyhole and diamond share one depth rule and the same three points. Only the shape
    ''' that joins FBottomPt to CfNeckPt differs.
    ''' </summary>
    Friend Sub DrawTriangleNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d)
        Dim FCornerPt As New Point2d
        Dim FBottomPt As New Point2d

        'check for minimum neck depth
        'get the triangle dimensions
        Call GetCfNeckPoint(CfNeckPt)
        ' With Cf = 15, FNeckDepth = 2 and FrontFinLength = 10, the first test fails (13 ≥ 10) and
        ' the 3.0 minimum sets CfNeckPt.Y to 12. With FrontFinLength = 14 the first test wins, Y
        ' becomes 15, and the minimum is not checked.
        If ((udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength) Then
            ' fold line is not even, adjust CF neck point
            CfNeckPt.Y = FrontFinLength + 1.0#
        ElseIf (udtSetting.FNeckDepth < 3.0#) Then
            ' adjust the CF neck
            CfNeckPt.Y = udtMeas.Cf - 3.0#
        End If
        FCornerPt.X = 0.0#
        FCornerPt.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        FBottomPt.X = CfNeckPt.X
        ' The same expression sets CenterTop.Y in DrawTriangleNeckButtonExtension (every neckline
        ' except 43), so the extension lines meet FBottomPt. With Cf = 15, BustAdj = 0.25 and
        ' ButtonWidth = 0.5 this is 15 − 0.5 + 0.5 − 1.5 = 13.5, and FCornerPt.Y is 15.
        FBottomPt.Y = udtMeas.Cf - 0.5 + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

        dpP1.X = FCornerPt.X - 0.25
        dpP1.Y = FCornerPt.Y
        Call AddArcBP(FCornerPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(FCornerPt, dpP1, FNeckPt)

        Select Case udtStyle.UClosure
            Case 0, 5 'open with facing is exactly bust
                Call AddLineBP(FCornerPt, FBottomPt)
            Case Else
                Call DrawCF(FCornerPt, FBottomPt)
        End Select
        ' FBottomPt and CfNeckPt both run to X = −3 at CF-neck height, so the triangle closes on
        ' one point.
        dpP1.X = -3.0#
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(FBottomPt, dpP1)

        dpP1.X = -3.0#
        dpP1.Y = CfNeckPt.Y
        Call AddLineBP(CfNeckPt, dpP1)

        Call CircleMarking(FCornerPt)
        Call CircleMarking(FBottomPt)
        Call CircleMarking(CfNeckPt)
        ' The button extension is drawn only for closures other than 0 and 5.
        If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 5 Then
            Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    Friend Sub DrawKeyholeNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d)
        Dim FCornerPt As New Point2d
        Dim FBottomPt As New Point2d

        'check for minimum neck depth
        'get the triangle dimensions
        Call GetCfNeckPoint(CfNeckPt)
        If ((udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength) Then
            ' fold line is not even, adjust CF neck point
            CfNeckPt.Y = FrontFinLength + 1.0#
        ElseIf (udtSetting.FNeckDepth < 3.0#) Then
            ' adjust the CF neck
            CfNeckPt.Y = udtMeas.Cf - 3.0#
        End If
        FCornerPt.X = 0.0#
        FCornerPt.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        FBottomPt.X = CfNeckPt.X
        FBottomPt.Y = udtMeas.Cf - 0.5 + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

        dpP1.X = FCornerPt.X - 0.25
        dpP1.Y = FCornerPt.Y  'Creates an arc that catches the off angle of the vee as the vee dips down to create the vee.
        Call AddArcBP(FCornerPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(FCornerPt, dpP1, FNeckPt)

        Select Case udtStyle.UClosure
            Case 0, 5 'open with facing is exactly bust
                Call AddLineBP(FCornerPt, FBottomPt)
            Case Else
                Call DrawCF(FCornerPt, FBottomPt)
        End Select

        'draw a cap over the bottom of the arc to control the the neck point of the vee
        dpP1.X = -0.25
        ' The keyhole cap's middle point sits 0.25 off CfNeckPt in both X and Y.
        dpP1.Y = CfNeckPt.Y + 0.25
        Call AddArcBP(FBottomPt, dpP1, CfNeckPt)

        Call CircleMarking(FCornerPt)
        Call CircleMarking(FBottomPt)
        Call CircleMarking(CfNeckPt)

        If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 5 Then
            Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    Friend Sub DrawDiamondNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal FNeckPt As Point2d)
        Dim CenterLine As Double = 0.0#  'set the vertical line inside of the triangle neckline to a near center
        Dim FCornerPt As New Point2d
        Dim FBottomPt As New Point2d

        'check for minimum neck depth
        'get the triangle dimensions
        Call GetCfNeckPoint(CfNeckPt)
        If ((udtMeas.Cf - udtSetting.FNeckDepth) < FrontFinLength) Then
            ' fold line is not even, adjust CF neck point
            CfNeckPt.Y = FrontFinLength + 1.0#
        ElseIf (udtSetting.FNeckDepth < 3.0#) Then
            ' adjust the CF neck
            CfNeckPt.Y = udtMeas.Cf - 3.0#
        End If
        FCornerPt.X = 0.0#
        FCornerPt.Y = udtMeas.Cf + BustAdj * 2 - 0.5
        FBottomPt.X = CfNeckPt.X
        FBottomPt.Y = udtMeas.Cf - 0.5 + BustAdj * 2 - (udtSetting.ButtonWidth + 1)

        dpP1.X = FCornerPt.X - 0.25
        dpP1.Y = FCornerPt.Y  'Creates an arc that catches the off angle of the vee as the vee dips down to create the vee.
        Call AddArcBP(FCornerPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(FCornerPt, dpP1, FNeckPt)

        Select Case udtStyle.UClosure
            Case 0, 5 'open with facing is exactly bust
                Call AddLineBP(FCornerPt, FBottomPt)
            Case Else
                Call DrawCF(FCornerPt, FBottomPt)
        End Select

        'draw a cap over the bottom of the arc to control the the neck point of the vee
        CenterLine = (FBottomPt.Y - CfNeckPt.Y) / 2

        ' The diamond's apex is 3.0 across from the CF neck and halfway between CfNeckPt.Y and
        ' FBottomPt.Y. With 12 and 13.5 it sits at Y 12.75, plus the width and height settings.
        dpP1.X = CfNeckPt.X - 3.0# + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + CenterLine + udtSetting.FNeckHeight
        Call AddLineBP(FBottomPt, dpP1)

        dpP1.X = CfNeckPt.X - 3.0# + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + CenterLine + udtSetting.FNeckHeight
        Call AddLineBP(CfNeckPt, dpP1)

        Call CircleMarking(FCornerPt)
        Call CircleMarking(FBottomPt)
        Call CircleMarking(CfNeckPt)
        '
        If udtStyle.UClosure <> 0 And udtStyle.UClosure <> 5 Then
            Call DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End If

    End Sub

    ''' <summary>
    ''' Draws the CF extension box for the triangle necklines. CenterTop is the module field.
    ''' </summary>
    Friend Sub DrawTriangleNeckButtonExtension(ByVal CfNeckPt As Point2d, ByVal BustAdj As Double)
        'depth is measured above the bust line => BustAreaHieght may be used as an alternative
        'button width is defined in the style objects (measurements are in declare part.
        Dim smallFaceWidth As Double = 0
        ' This local FExtension hides the module field of the same name. Nothing assigned here
        ' reaches the module FExtension that the other routines read.
        Dim FExtension As Double = 0

        ' The facing width is 0.25 below a 0.75 button width and 0.5 from 0.75 up. ButtonWidth =
        ' 0.5 gives FExtension = 0.25 + 0.25 = 0.5, and ButtonWidth = 1.0 gives 0.5 + 0.5 = 1.0.
        If udtSetting.ButtonWidth < 0.75 Then
            smallFaceWidth = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            smallFaceWidth = 0.5
        End If

        If udtStyle.UClosure = 1 Then
            FExtension = udtSetting.ButtonWidth / 2 + smallFaceWidth  'last used (see ConstraintCollars)
        End If

        Select Case udtStyle.FNeckline
            Case 43 'falls to the center of everything
                CenterTop.X = CfNeckPt.X
                CenterTop.Y = CfNeckPt.Y - 3.0#
            Case Else 'falls to the bust point at depth.
                ' This must stay the same expression as FBottomPt.Y in the three triangle
                ' routines, so the button extension closes on the point they mark.
                CenterTop.X = CfNeckPt.X
                CenterTop.Y = udtMeas.Cf - 0.5 + BustAdj * 2 - (udtSetting.ButtonWidth + 1)
        End Select

        Select Case udtStyle.UClosure
            Case 0, 1, 3, 5
                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y
                Call AddLineBP(CfNeckPt, dpP1)
                Select Case udtStyle.UClosure
                    Case 0, 3, 5
                        FExtension = udtSetting.ButtonWidth / 2 + smallFaceWidth  'last used (see ConstraintCollars)
                End Select

                dpP0.X = FExtension
                dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
                dpP1.X = FExtension
                dpP1.Y = CenterTop.Y

                Call AddLineBP(dpP0, dpP1)
                dpP0.X = 0.0#
                dpP0.Y = udtMeas.Cf + BustAdj * 2 - 0.5
                dpP1.X = FExtension
                dpP1.Y = udtMeas.Cf + BustAdj * 2 - 0.5
                Call AddLineBP(dpP0, dpP1)

                dpP1.X = FExtension
                dpP1.Y = CenterTop.Y
                Call AddLineBP(CenterTop, dpP1)
                If udtStyle.UClosure = 3 Then
                    FExtension = 0
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The steps sit at 30% and 67% of TempHeight and TempWidth from gdpFNeckPt. With gdpFNeckPt.Y
    ''' = 14 and CfNeckPt.Y = 11 (TempHeight 3), the step heights are 13.1 and 11.99. The last riser
    ''' drops to CfNeckPt.Y + FNeckHeight.
    ''' </summary>
    Friend Sub DrawSteppedNeckline(ByVal BustAdj As Double, ByVal FNeckPt As Point2d, _
                                        ByVal SideDartAngle As Double)
        ' Purpose: Draws the Stepped treatment for the front pattern.

        Dim TempHeight As Double = 0.0#
        Dim TempWidth As Double = 0.0#

        ' define the center of the arc
        Call GetCfNeckPoint(CfNeckPt)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' get the height of the step (location where we will be accepting)
        TempHeight = gdpFNeckPt.Y - CfNeckPt.Y
        TempWidth = Abs(gdpFNeckPt.X)


        ' Starting new lines, we want to continue in a + up - left direction.
        dpP1.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        ' Each step point is rebuilt from gdpFNeckPt before its own waist-dart move. Only the
        ' first segment starts from FNeckPt.
        dpP1.Y = gdpFNeckPt.Y - TempHeight * 0.3
        Select Case udtStyle.FDarts
            Case 7 'Waist Darts
                LegLength = LINELENGTH(FUDartPoint, FNeckPt)
                LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(FNeckPt, dpP1)

        'orig up .5 inches
        dpP0.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        dpP0.Y = gdpFNeckPt.Y - TempHeight * 0.3
        dpP1.X = gdpFNeckPt.X + TempWidth * 0.3
        dpP1.Y = gdpFNeckPt.Y - TempHeight * 0.3
        Select Case udtStyle.FDarts
            Case 7 'Waist Darts
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(dpP0, dpP1)

        'orig up .5 inches
        dpP0.X = gdpFNeckPt.X + TempWidth * 0.3
        dpP0.Y = gdpFNeckPt.Y - TempHeight * 0.3
        dpP1.X = gdpFNeckPt.X + TempWidth * 0.3
        dpP1.Y = gdpFNeckPt.Y - TempHeight * 0.67
        Select Case udtStyle.FDarts
            Case 7 'Waist Darts
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(dpP0, dpP1)

        'move the next step out to .66666 of the width
        dpP0.X = gdpFNeckPt.X + TempWidth * 0.3
        dpP0.Y = gdpFNeckPt.Y - TempHeight * 0.67
        dpP1.X = gdpFNeckPt.X + TempWidth * 0.67
        dpP1.Y = gdpFNeckPt.Y - TempHeight * 0.67
        Select Case udtStyle.FDarts
            Case 7 'Waist Darts
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(dpP0, dpP1)

        'back to .66666 width and drop to the 1.5" from the cf line
        dpP0.X = gdpFNeckPt.X + TempWidth * 0.67
        dpP0.Y = gdpFNeckPt.Y - TempHeight * 0.67
        dpP1.X = gdpFNeckPt.X + TempWidth * 0.67
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case 7 'Waist Darts
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(dpP0, dpP1)

        '2004 draw to 1.5 inch point
        dpP0.X = 0.0#
        dpP0.Y = CfNeckPt.Y
        dpP1.X = gdpFNeckPt.X + TempWidth * 0.67
        dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        Select Case udtStyle.FDarts
            Case 7 'Waist Darts
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, dpP0)
                LegLength = LINELENGTH(FUDartPoint, dpP1)
                LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        End Select
        Call AddLineBP(dpP0, dpP1)

        ' gdpFNeckPt ends as FNeckPt. For waist darts that is the moved point.
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y    'restore the neck point original location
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

    ''' <summary>
    ''' Draws the bias-cut drape: every point is moved about ShoulderPt, then about P1, and a bias
    ''' facing and a CF fold line are added.
    ''' </summary>
    Friend Sub DrawDrapedNeckline(ByVal ShoulderPt As Point2d, ByVal FinLength As Double, ByVal BustAdj As Double, _
         ByVal FNeckPt As Point2d, ByVal SideDartAngle As Double)
        '
        ' Purpose: Draw the Drape neckline for the front pattern.
        '
        ' 19ngt note: 1/4" Facing found inside of hardcoded varables added.
        ' 20020 'Added a mirrored image T rendtion to show what it would look like with the neckline thickness added to the pattern
        ' and lengthen the neck to the new line with a seamline.
        '
        Dim Temp As New Point2d
        Dim bFillet As Boolean = False


        ' set point at CF and calculate shoulder point
        Call GetCfNeckPoint(CfNeckPt)

        '     ' Define the dart opint, then find slope for Armscyes and necklines
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' FNeckPt is moved 0.5 toward the shoulder first. P1 is 1.5 from that new position, not
        ' from the original neck point.
        Call Locate(FNeckPt, ShoulderPt, 0.5, FNeckPt)
        Call Locate(FNeckPt, ShoulderPt, 1.5, P1)

        ' calculate the bias line, slant from the 4 corners to make a draping diamond
        P2.X = 0.0#
        P2.Y = CfNeckPt.Y
        P3.X = 0.0#
        P3.Y = CfNeckPt.Y - 1.0#
        dpP2.X = ShoulderPt.X + 1.0#
        dpP2.Y = ShoulderPt.Y
        ' dpP2 gives CalcAngle a horizontal reference 1.0 from ShoulderPt. The same dAngle is then
        ' applied to P3, P2, P1 and FNeckPt.
        dAngle = CalcAngle(ShoulderPt, P3, dpP2)

        ' slant lines
        LegLength = LINELENGTH(ShoulderPt, P3)
        LinePt(ShoulderPt, P3, LegLength, dAngle, P3)

        LegLength = LINELENGTH(ShoulderPt, P2) '126
        LinePt(ShoulderPt, P2, LegLength, dAngle, P2)
        LegLength = LINELENGTH(ShoulderPt, P1) '126
        LinePt(ShoulderPt, P1, LegLength, dAngle, P1)
        LegLength = LINELENGTH(ShoulderPt, FNeckPt) '126
        LinePt(ShoulderPt, FNeckPt, LegLength, dAngle, FNeckPt)
        dpP2.X = P1.X + 1.0#  'cut the line back at the armscyte intesection
        dpP2.Y = P1.Y
        ' The second turn uses P1 as its fixed point. Its result is the draped neck point stored
        ' in gdpDrapedFNeckPt.
        dAngle = CalcAngle(P1, P2, dpP2)
        LegLength = LINELENGTH(P1, P2) '127
        LinePt(P1, P2, LegLength, dAngle, P2)  'cut the line back at the armscyte intesection
        LegLength = LINELENGTH(P1, FNeckPt) '127
        LinePt(P1, FNeckPt, LegLength, dAngle, gdpDrapedFNeckPt)

        ' calculate the vertical line of the pattern for fabric alignment to determine length
        dpP0.X = gdpDrapedFNeckPt.X + 10
        dpP0.Y = gdpDrapedFNeckPt.Y
        dpP1.X = 0.0#
        dpP1.Y = FinLength
        ' Temp is where the horizontal through gdpDrapedFNeckPt (10 to one side) crosses the line
        ' from (0, FinLength) to P2.
        Call FindInt(gdpDrapedFNeckPt, dpP0, dpP1, P2, Temp)        'Temp = LastArmscyePt

        Call DrawCF(dpP1, Temp)
        ' The handle read here is passed to SetMirrorLineXData straight after. Keep DrawCF, this
        ' call and SetMirrorLineXData together with no drawing between them, so the handle belongs
        ' to the CF line just drawn.
        bFillet = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)
        Call DrawMarkings(gdpDrapedFNeckPt, Temp)

        ' bias strip cut a little wide to the .25 wide attached binding
        Call LocatePtArc(gdpDrapedFNeckPt, P1, ShoulderPt, udtSetting.FacingWidth, P0)
        dpP0.X = gdpDrapedFNeckPt.X - 1.0# 'FacingWidth
        dpP0.Y = gdpDrapedFNeckPt.Y
        dAngle = CalcAngle(gdpDrapedFNeckPt, dpP0, P0)
        ' The facing line is offset by the facing width with twice the measured angle.
        Call LinePt(gdpDrapedFNeckPt, P0, udtSetting.FacingWidth, -(dAngle * 2), P0)
        Call AddLineBP(gdpDrapedFNeckPt, P0)

        ' parallel line to the center line drawing long way to the S Type treatment
        dpP1.X = 0.0#
        dpP1.Y = FinLength
        Call Locate(Temp, dpP1, -udtSetting.FacingWidth, P1)
        Call AddLineBP(P0, P1)

        ' The seam and hem markings are added only when a seam allowance is set. The hem mark runs
        ' HemWidth up from FinLength at X = 0.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = P1.X
            dpP0.Y = P1.Y + udtSetting.SeamAll
            Call DrawMarkings(dpP0, P1)  'seam line
            dpP0.X = 0
            dpP0.Y = FinLength
            dpP1.X = 0
            dpP1.Y = FinLength - udtSetting.HemWidth
            Call DrawMarkings(dpP0, dpP1)  'hemline
        End If

        Call DrawCF(Temp, P1)

        ' marking
        dpP0.X = 0.0#
        dpP0.Y = 3.0
        gsPieceName = "Place on Bias Foldline"
        gActiveCAD.SetTextAngle(-1, gdRAngle)
        Call DrawTextToAngle(dpP0, gdRAngle)
        ' The text angle is set back to 0 at once, so later text elsewhere is not drawn at
        ' gdRAngle. gsPieceName is a global and keeps "Place on Bias Foldline" after this call.
        gActiveCAD.SetTextAngle(-1, 0)
    End Sub

    ''' <summary>
    ''' Moves the French-dart neckline points toward FUDartPoint and draws the upper neckline on
    ''' layer 101 and the stitching line on 100.
    ''' </summary>
    Friend Sub DrawVictorianNeckline(ByVal ShoulderPt As Point2d, ByVal BustAdj As Double, ByVal FNeckPt As Point2d, _
                                     ByVal SideDartAngle As Double)
        '
        ' Purpose: Draw the Victorian neckline for the front pattern.
        ' 20121 Adjust the front diart to rotate around a point distance from the waste dart to keep it in position as the diagonal dart rotates.
        '
        ' get the center front a origin of curve
        Call GetCfNeckPoint(CfNeckPt)   'FCF1

        ' get the front dart point
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' find the neck ending point
        NeckBottom.X = gdpFNeckPt.X + 0.0625 * 11
        NeckBottom.Y = CfNeckPt.Y + 0.0625 * 13

        ' find the top of the neckline
        LegLength = LINELENGTH(FUDartPoint, NeckBottom)
        ' NeckTop is the LinePt result for NeckBottom.
        LinePt(FUDartPoint, NeckBottom, LegLength, SideDartAngle, NeckTop)

        ' find the new shoulder point
        LegLength = LINELENGTH(FUDartPoint, dpP1)
        LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, dpP1)
        LegLength = LINELENGTH(FUDartPoint, FNeckPt)
        LinePt(FUDartPoint, FNeckPt, LegLength, SideDartAngle, FNeckPt)

        ' save values for french dart
        gdpNeckTop.X = NeckTop.X
        gdpNeckTop.Y = NeckTop.Y
        gdpNeckBottom.X = NeckBottom.X
        gdpNeckBottom.Y = NeckBottom.Y

        ' adjust neckline according to shoulder width and height
        NeckTop.X = NeckTop.X + udtSetting.FNeckWidth
        ' The width and height settings are added after gdpNeckTop was saved, so only the later
        ' Locate results carry them.
        NeckTop.Y = NeckTop.Y + udtSetting.FNeckHeight

        ' define the new shoulder point
        LegLength = LINELENGTH(FUDartPoint, gdpFShldPt)
        LinePt(FUDartPoint, gdpFShldPt, LegLength, SideDartAngle, ShoulderPt)
        ' The new gdpFNeckPt is 2.0 from the moved shoulder point toward FNeckPt.
        Call Locate(ShoulderPt, FNeckPt, 2.0#, gdpFNeckPt)    ' define new neckpt

        ' bring neck points back up to the original distance
        LegLength = LINELENGTH(NeckTop, FUDartPoint)      ' define space to bring back
        ' adjust neckline point
        Call Locate(NeckTop, FUDartPoint, LegLength / 3, gdpNeckTop)
        ' The values saved into gdpNeckTop and gdpNeckBottom a few lines up are replaced here.
        ' Each point moves a third of the NeckTop–FUDartPoint distance toward FUDartPoint, and
        ' NeckTop already includes the width and height shift. With a distance of 4.5 both move
        ' 1.5.
        Call Locate(NeckBottom, FUDartPoint, LegLength / 3, gdpNeckBottom)

        gActiveCAD.SetLayer(-1, 101)   'Set Layer to Neckline Layer
        gActiveCAD.SetColor(-1, colUCFront) '5
        dpP1.X = gdpNeckTop.X - 0.25
        dpP1.Y = gdpNeckTop.Y
        Call AddArcBP(gdpFNeckPt, dpP1, gdpNeckTop)
        gActiveCAD.SetLayer(-1, 100)  'Set Layer to Default Layer
        gActiveCAD.SetColor(-1, colUFront)
        ' adjust the cfneck to a distance for developing the neckline stand
        CfNeckPt.Y = gdpNeckBottom.Y - 3.0#
        ' The CF neck is set 3.0 from gdpNeckBottom.Y for the stand. The arc's middle point is
        ' NeckBottom plus (0.25, −0.15), since 0.0625 × 2.4 is 0.15.
        dpP1.X = gdpNeckBottom.X + 0.25 * 1.0#
        dpP1.Y = gdpNeckBottom.Y - 0.0625 * 2.4
        Call AddArcBP(CfNeckPt, dpP1, gdpNeckBottom) 'Stitching line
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
    ''' Every shape is drawn from gdpRaglanFMidNeck instead of gdpFNeckPt, and SideDartAngle is
    ''' always 0, so the waist-dart moves inside the shape routines keep their points where they
    ''' are.
    ''' </summary>
    Friend Sub DrawRaglanFrontNeckline(ByVal FrontFinLength As Double, ByVal BustAdj As Double, ByVal iLayerNum As Integer,
                          ByVal LayerColor As Color)
        ' Purpose: This function will draw the different neckline for the Raglan pattern
        '        to be used in towelling.
        ' 16hss  Added Princess seam style
        '
        Dim FNeck As New Point2d
        Dim RaglanShoulderPt As New Point2d

        ' get the front darts and set them to porjection after closure is determined.
        ' option 'hip', 'midriff' or 'chest' & 'shoulder'
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        'for drawing, we need to find out if we are drawing the Raglan style or the Princess Seam so I'll skip the dart carrying over.
        'define the mid back neck point location for the right and left front patterns.
        RaglanShoulderPt.X = 0.0#
        ' With Cf = 15 the reference point is at (0, 14.5).
        RaglanShoulderPt.Y = udtMeas.Cf - 0.5 'CF - Raglan measurement at the base of the neck   may need to change for different measured neck points. centered up some
        dpP1.X = -0.25
        dpP1.Y = RaglanShoulderPt.Y
        ' The raglan neck point is 1.25 along the curve from gdpFNeckPt through (−0.25, 14.5) to
        ' the reference point.
        Call LocatePtArc(gdpFNeckPt, dpP1, RaglanShoulderPt, 1.25, gdpRaglanFMidNeck)  'founddpP1-gdpFNeckPt intersection

        'continue the move over
        FNeck.X = gdpRaglanFMidNeck.X
        FNeck.Y = gdpRaglanFMidNeck.Y
        ' Some shape routines called here write gdpRaglanFMidNeck again (Taj, Katori styles), so
        ' FNeck is captured before the dispatch.
        Select Case udtStyle.FNeckline
            Case 40
                Call DrawFrontBellNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)    'Bell
            ' The Diagonal Keyhole draws nothing in the raglan pattern.
            Case 59
                ' Diagonal Keyhole Neckline
            Case 41
                Call DrawFrontDoublePointedNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor) 'Double Pointed
            Case 43
                Call DrawFrontHeartNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)       'Heart
            Case 42
                Call DrawFrontInvertedTriangleNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)   'Inverted Triangle
            Case 45
                Call DrawFrontNotchedVeeNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)      'Notched Vee
            Case 46
                Call DrawFrontOvalNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)    'Oval
            Case 47
                Call DrawFrontOpenSquareNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)   'Open Square
            Case 48
                Call DrawFrontPetalNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)       'Petal
            Case 49
                Call DrawFrontPointedNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)        'Pointed
            Case 51
                Call DrawFrontPointedUpNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)      'Pointed Up
            Case 44
                Call DrawFrontNotchedSquareNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)     'Notched Square
            Case 50
                Call DrawFrontPointedSweetheartNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)      'Pointed Sweetheart
            Case 52
                Call DrawFrontRoundedSquareNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)  'Rounded Square
            Case 53
                Call DrawFrontScallopedNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)       'Scalloped
            Case 54
                Call DrawFrontStarNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)        'Star
            Case 55
                Call DrawFrontTeardropNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)        'Tear drop
            Case 56
                Call DrawFrontTunicNeckline(FNeck, FrontFinLength, iLayerNum, LayerColor)        'Tunic

            Case 38    ' start of code for English Back Yoke and front skinny jog front
                Select Case udtStyle.ULength 'new closure
                    Case 1  ' yoke
                        ' The arc start depends on ULength: 1 for a yoke, RaiseWaist + 2 for 2 and
                        ' 3, and 0 for all other lengths.
                        RaglanShoulderPt.Y = 1.0        ' fixed 1" yoke length
                    Case 2, 3  'Waist

                        RaglanShoulderPt.Y = udtSetting.RaiseWaist + 2.0#
                    Case Else   'Ankle
                        RaglanShoulderPt.Y = 0.0#
                End Select
                RaglanShoulderPt.X = 0.0#
                dpP1.X = 0.0#
                dpP1.Y = RaglanShoulderPt.Y + 0.25
                Call AddArcBP(RaglanShoulderPt, dpP1, FNeck)

            Case 9    'Triangle Neck
                Call DrawTriangleNeckline(FrontFinLength, BustAdj, FNeck)
            Case 10   'Keyhole Neck
                Call DrawKeyholeNeckline(FrontFinLength, BustAdj, FNeck)
            Case 18   'Diamond Neck
                Call DrawDiamondNeckline(FrontFinLength, BustAdj, FNeck)

            Case 1, 30, 33  'Jewel neckline
                Call DrawJewelNeckline(BustAdj, FNeck, 0.0#)
            Case 2, 58
                Call DrawScoopNeckline(BustAdj, FUDartPoint, FNeck, 0.0#)
            Case 5    ' Sweetheart neckline
                Call DrawSweetHeartNeckline(BustAdj, FUDartPoint, FNeck, 0.0#)
            Case 6    ' Square Neck
                Call DrawSquareNeckline(BustAdj, FUDartPoint, FNeck, 0.0#)
            Case 16   'Curved Vee
                Call DrawCurvedVeeNeckline(BustAdj, FUDartPoint, FNeck, 0.0#)
            Case 3    'Vee Neck
                Call DrawVeeNeckline(BustAdj, FUDartPoint, FNeck, 0.0#)
            Case 11    'Notched Collar (Pg 30-31)
                Call LapelNeckline(BustAdj, iLayerNum, LayerColor)    'Lapel

        End Select
    End Sub

    ''' <summary>
    ''' Draws the front yoke neckline on layer 131 and its closure, with giComponentFlag set to 7
    ''' for the duration of the call.
    ''' </summary>
    Friend Sub DrawYokeFrontNeckline(ByVal YokeDepth As Double, ByVal BustAdj As Double)

        Dim FNeckPt As New Point2d
        Dim FCFYoke As New Point2d
        Dim FCF3 As New Point2d

        ' giTempComponentFlag is one shared global and is restored only at the end of this
        ' routine. Do not call DrawShirtYokeFrontNeckline (or anything else that saves into it)
        ' from in between, or the first saved value is lost. There is no early exit, so the
        ' restore always runs.
        giTempComponentFlag = giComponentFlag
        giComponentFlag = 7
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront) 'Yoke layer

        ' get cf neckline center point for draw drape for the yoke
        Call GetCfNeckPoint(FCFYoke)
        Call GetExtensions(FExtension, BExtension)

        ' get the front dart point and get armscye point (FNew)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' find a new neckline center point to move neck pt for drawing
        If (YokeDepth > FCFYoke.Y) Then
            ' The CF point is pushed 0.5 beyond the yoke depth when the yoke would reach past it.
            ' With FCFYoke at (0, 12) and YokeDepth = 13 it moves to 13.5 and gdFinCFLength is
            ' 0.5. With YokeDepth = 10 it stays at 12 and the length is 2.
            FCFYoke.Y = YokeDepth + 0.5  'CF yoke depth
        End If

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y
        FCF3.X = 0.0#
        FCF3.Y = YokeDepth
        ' gdFinCFLength is measured after any adjustment above.
        gdFinCFLength = LINELENGTH(FCFYoke, FCF3)
        Select Case udtStyle.FNeckline
            Case 1, 33
                Call DrawJewelNeckline(BustAdj, FNeckPt, 0.0#)
            Case 28    'Jeweled Vee
                Call DrawJeweledVeeNeckline(BustAdj, FUDartPoint, FNeckPt, 0.0#)
            Case 16   'Curved Vee
                Call DrawCurvedVeeNeckline(BustAdj, FUDartPoint, FNeckPt, 0.0#)
            Case 3    'Vee Neck
                Call DrawVeeNeckline(BustAdj, FUDartPoint, FNeckPt, 0.0#)
            Case 17    'Vee Boat
                Call DrawVeeBoatNeckline(BustAdj, FNeckPt, 0.0#)
            Case 5    ' Sweetheart neckline
                Call DrawSweetHeartNeckline(BustAdj, FUDartPoint, FNeckPt, 0.0#)
            Case 2, 58 ' V3 and V10 front blouse single and double
                Call DrawScoopNeckline(BustAdj, FUDartPoint, FNeckPt, 0.0#)
            Case 4   ' V2 Boat Neck
                Call DrawBoatNeckline(BustAdj, FUDartPoint, FCFYoke, FNeckPt, 0.0#)
            Case 6 'Square Treatment
                Call DrawSquareNeckline(BustAdj, FUDartPoint, FNeckPt, 0.0#)
        End Select

        'VB6 UClosures was a mix of design types not edge treatment.  The major difference is yoke is or is not the closure.
        If udtStyle.YokeSeam <> 4 Then 'Split yoke (split lining) then all closures, no closures different from the VB6 closures.

            '20hhg Flipped the Yoke Back Seam notation code from the main closure. Fixed closure width on solid garment
            '20hhm Fixed Dart shape to be inline with LC, hid them from 1/4 size pattern and made them non printing in garmet
            'Draw the pattern variations based on closure:
            Select Case udtStyle.UClosure
                Case 8  'Buttons
                    ' The yoke layer 131 is passed to each closure routine explicitly. Some
                    ' neckline routines called above return with the layer at 100 or 101.
                    Call DrawButtonPlacketClosure(FExtension, FCFYoke, FNeckPt, FCF3, 131, colYFront)              'Yoke Layer
                Case 1, 2, 7, 11, 12  'Button Closure
                    Call DrawSingleBreastedClosure(FExtension, FCFYoke, FNeckPt, FCF3, 131, colYFront)              'Yoke Layer
                Case 3, 15  'Zipper closure and Princess zipper style pg 51
                    Call DrawFrontZipperClosure(FExtension, FCFYoke, FNeckPt, FCF3, 0.0#, 131, colYFront)           'Yoke Layer
                Case 0, 5  ' Closed, Open, and Facing Only
                    Call DrawFrontNoClosure(FExtension, FCFYoke, FNeckPt, FCF3, 0.0#, 131, colYFront)
                    ' With a seam allowance, short seam marks of length SeamAll are drawn at both
                    ' CF ends, at FCFYoke and at the yoke depth.
                    If udtSetting.SeamAll > 0 Then
                        dpP1.X = FCFYoke.X
                        dpP1.Y = FCFYoke.Y + udtSetting.SeamAll
                        Call DrawHemlineSeam(FCFYoke, dpP1)
                        dpP1.X = FCF3.X
                        dpP1.Y = FCF3.Y - udtSetting.SeamAll
                        Call DrawHemlineSeam(FCF3, dpP1)
                    End If
            End Select
        End If

        'revert to original draw values
        giComponentFlag = giTempComponentFlag

    End Sub

    ''' <summary>
    ''' Draws the shirt yoke's alternate CF and neckline, with giComponentFlag set to 7 for the
    ''' duration.
    ''' </summary>
    Friend Sub DrawShirtYokeFrontNeckline(ByVal FNeckPt As Point2d, ByVal FinLength As Double)

        Dim FCFtemp As New Point2d
        Dim TempStitchAllowance As Double = 0.0#

        ' This uses the same shared giTempComponentFlag as DrawYokeFrontNeckline, so the two must
        ' not be nested.
        giTempComponentFlag = giComponentFlag
        giComponentFlag = 7

        ' get cf neckline center point for draw drape for the yoke
        FCFtemp.X = 0.0#
        FCFtemp.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Call GetCfNeckPoint(FCFtemp)
        Call GetExtensions(FExtension, BExtension)

        Call DrawAlternateCenterFront(FCFtemp, FinLength, FExtension, 100, colUFront)
        ' get the front darts, and reset %
        Call BustCupAdjustment(TempStitchAllowance)
        'continue the move over
        Select Case udtStyle.FNeckline
            ' FUDartPoint is not refreshed in this routine. It holds whatever the last
            ' GetFrontDartPoint call in this module stored. The shapes get TempStitchAllowance in
            ' place of BustAdj.
            Case 1, 33
                Call DrawJewelNeckline(TempStitchAllowance, FNeckPt, 0.0#)
            Case 28    'Jeweled Vee
                Call DrawJeweledVeeNeckline(TempStitchAllowance, FUDartPoint, FNeckPt, 0.0#)
            Case 2, 58 ' V3 and V10 front blouse single and double
                Call DrawScoopNeckline(TempStitchAllowance, FUDartPoint, FNeckPt, 0.0#)

        End Select

        giComponentFlag = giTempComponentFlag

    End Sub

    ''' <summary>
    ''' Mirrors the front neckline for the right front: X values come from the negated gdpFNeckPt
    ''' and gdpFShldPt, and the width offsets are subtracted.
    ''' </summary>
    Friend Sub DrawRightFrontNeckline(ByVal BustAdj As Double, ByVal SideDartAngle As Double, ByVal FrontFinLength As Double)
        ' Purpose: Draw the Right Front neckline for the front pattern.

        Dim FNeckCorner As New Point2d
        Dim FCornerMidPt As New Point2d
        Dim FCornerMidPt90 As New Point2d
        Dim FDartEnd As New Point2d
        Dim FCornerExtension As New Point2d
        Dim FNeckPlace As New Point2d
        Dim FCornerChest As New Point2d
        Dim FCF1 As New Point2d
        Dim FCornerMidPt2 As New Point2d


        ' define the center of the arc and the 2 inch arc location
        Call GetCfNeckPoint(FCF1)

        ' FNeckCorner is the fixed point for the French-dart moves. With Cf = 15, FNeckPoint = 0,
        ' BustDepth = 10 and BustAdj = 0.25 it is at (BustPoint, 8.0).
        FNeckCorner.X = udtMeas.BustPoint
        FNeckCorner.Y = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint - udtMeas.BustDepth + BustAdj
        ' The neck and shoulder points are mirrored by negating X. Y is unchanged.
        FCornerExtension.X = -gdpFNeckPt.X
        FCornerExtension.Y = gdpFNeckPt.Y
        FCornerChest.X = -gdpFShldPt.X
        FCornerChest.Y = gdpFShldPt.Y
        '    ' set the layer of the neckline for drawing
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        Select Case udtStyle.FNeckline
            Case 1, 33
                Select Case udtStyle.FDarts
                    Case 6, 12
                        FCornerMidPt.X = FCornerExtension.X - 0.0625 * 11
                        FCornerMidPt.Y = FCF1.Y + 0.0625 * 13
                        '
                        ' replaces the French Dart end point
                        '
                        dpP1.X = FCornerExtension.X - 0.25
                        dpP1.Y = FCF1.Y + 1.75

                        If udtStyle.FDarts = 6 Then
                            '
                            ' The neckline touches the end of the French dart
                            '
                            FCornerMidPt90.X = FCornerExtension.X - 0.0625 * 11
                            FCornerMidPt90.Y = FCF1.Y + 0.0625 * 13
                            LegLength = LINELENGTH(FNeckCorner, FCornerMidPt90)
                            LinePt(FNeckCorner, FCornerMidPt90, LegLength, SideDartAngle, FCornerMidPt)

                            LegLength = LINELENGTH(FNeckCorner, dpP1)
                            LinePt(FNeckCorner, dpP1, LegLength, SideDartAngle, dpP1)

                            LegLength = LINELENGTH(FNeckCorner, FCornerExtension)
                            LinePt(FNeckCorner, FCornerExtension, LegLength, SideDartAngle, FCornerExtension)

                            Call TrueDartEnd(FCornerMidPt, FCornerMidPt90, FCF1, FNeckCorner, FDartEnd)
                            Call DrawDartLeg(FCornerMidPt, FDartEnd)   'Front pattern piece
                            Call DrawDartLeg(FCornerMidPt90, FDartEnd)
                        End If

                        ' Here the width is subtracted and the height added after the dart move,
                        ' so only the drawn corner carries them.
                        FCornerMidPt.X = FCornerMidPt.X - udtSetting.FNeckWidth
                        FCornerMidPt.Y = FCornerMidPt.Y + udtSetting.FNeckHeight
                        Call AddArcBP(FCornerMidPt, dpP1, FCornerExtension)
                        gdFNeckLength = LENGTHOFARC(FCornerMidPt, dpP1, FCornerExtension)

                        dpP1.X = 0.25
                        dpP1.Y = FCF1.Y
                        ' The CF arc ends at the unmoved split point. It is 0.6875 and 0.8125 (11
                        ' and 13 × 0.0625) from the neck and CF points, mirrored.
                        dpP2.X = -gdpFNeckPt.X - 0.0625 * 11 - udtSetting.FNeckWidth
                        dpP2.Y = FCF1.Y + 0.0625 * 13 + udtSetting.FNeckHeight
                        Call AddArcBP(FCF1, dpP1, dpP2)
                        gdFNeckLength = gdFNeckLength + LENGTHOFARC(FCF1, dpP1, dpP2)

                    Case Else
                        dpP1.X = 0.25
                        dpP1.Y = FCF1.Y
                        Call AddArcBP(FCornerExtension, dpP1, FCF1)
                        gdFNeckLength = LENGTHOFARC(FCornerExtension, dpP1, FCF1)

                End Select

            Case 23
                FCornerChest.X = -gdpFShldPt.X
                FCornerChest.Y = gdpFShldPt.Y
                dpP1.X = 0.25 - udtSetting.FNeckWidth
                dpP1.Y = FCF1.Y
                Call AddArcBP(FCF1, dpP1, FCornerChest)

            Case 17
                dpP0.X = 1.0# - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                dpP1.X = 1.25 - udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, FCornerExtension)

                dpP0.X = 1.0# - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, FCF1)


            Case 19
                dpP0.X = 2.0# - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                dpP1.X = 2.25 - udtSetting.FNeckWidth
                dpP1.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, FCornerExtension)

                dpP0.X = 2.0# - udtSetting.FNeckWidth
                dpP0.Y = udtMeas.Cf + 0.5 + BustAdj * 2 + udtSetting.FNeckHeight
                dpP1.X = 0.25
                dpP1.Y = FCF1.Y
                Call AddArcBP(dpP0, dpP1, FCF1)

            Case 22    'Front Folded to Waist Dart
                ' define the intersection point for the original front pattern piece
                Call CalcFrontUpperArmscyeInt(FCF1)
                Call AddLineBP(FCF1, gdpFArmscyeInt) '22
                Exit Sub

            Case 15  'Built up Neck
                ' get the new shoulder point for built up shoulder
                Call Locate(FCornerChest, FCornerExtension, (udtMeas.ShLth / 2 + 1.5), FNeckPlace)
                ' define the begining angle for the shoulder location
                dAngle = INCHtoRAD(gdpBShldPt, FNeckPlace, 1.0#)
                ' define the shoulder drop by the line length and angle
                LegLength = LINELENGTH(FCornerChest, FNeckPlace)
                LinePt(FCornerChest, FNeckPlace, LegLength, dAngle, FNeckPlace)
                ' define the split intersection and arc points
                Call Locate(FCornerExtension, FNeckPlace, 0.25, dpP1)
                dpP1.Y = dpP1.Y - 0.1
                Call AddArcBP(FCornerExtension, dpP1, FNeckPlace)

                ' draw the built up shoulder
                dpP1.X = 0.25
                dpP1.Y = FCF1.Y
                Call AddLineBP(dpP1, FCF1)

                dpP1.X = -0.5
                dpP1.Y = FCF1.Y + 0.05
                dpP2.X = 0.25
                dpP2.Y = FCF1.Y
                Call AddArcBP(FNeckPlace, dpP1, dpP2)

            Case 3       'Vee
                Call AddLineBP(FCF1, FCornerExtension)
                gdFNeckLength = LINELENGTH(FCF1, FCornerExtension)
                'Drop to bottom of basic line style when complete
            Case 58    ' Stand dive outer collar
                FCornerMidPt90.X = FCornerExtension.X - 0.0625 * 11 - udtSetting.FNeckWidth
                FCornerMidPt90.Y = FCF1.Y + 1.8125 + udtSetting.FNeckHeight
                FCornerMidPt2.X = FCornerMidPt90.X + 1.0# - udtSetting.FNeckWidth
                FCornerMidPt2.Y = FCornerMidPt90.Y + udtSetting.FNeckHeight
                Call AddLineBP(FCornerExtension, FCornerMidPt2)
                Call AddLineBP(FCornerMidPt2, FCornerMidPt90)
                gdpFNeckPt.X = FCornerExtension.X
                gdpFNeckPt.Y = FCornerExtension.Y
                gdFNeckLength = LINELENGTH(FCornerExtension, FCornerMidPt2) + LINELENGTH(FCornerMidPt2, FCornerMidPt90)
                dpP1.X = 0.25
                dpP1.Y = FCF1.Y
                dpP2.X = FCornerExtension.X - 0.0625 * 11 - udtSetting.FNeckWidth
                dpP2.Y = FCF1.Y + 1.8125 + udtSetting.FNeckHeight
                Call AddArcBP(FCF1, dpP1, dpP2)
                gdFNeckLength = gdFNeckLength + LENGTHOFARC(FCF1, dpP1, dpP2)

            Case 2  ' 2 inch Projected Outer Collar
                'Add projected shoulder seam by arc
                dpP1.X = 0.25
                dpP1.Y = FCF1.Y
                dpP2.X = FCornerExtension.X - 0.0625 * 11 - udtSetting.FNeckWidth
                dpP2.Y = FCF1.Y + 1.8125 + udtSetting.FNeckHeight
                Call AddArcBP(FCF1, dpP1, dpP2)
                gdFNeckLength = LENGTHOFARC(FCF1, dpP1, dpP2)
                'Add projected shoulder seam by line
                dpP1.X = FCornerExtension.X - 0.0625 * 11 - udtSetting.FNeckWidth
                dpP1.Y = FCF1.Y + 1.8125 + udtSetting.FNeckHeight

                Call AddLineBP(FCornerExtension, dpP1)
                gdFNeckLength = gdFNeckLength + LINELENGTH(FCornerExtension, dpP1)

            Case 4    'close fit V2 Blouse single Breast Right Front
                dpP1.X = 0.25
                dpP1.Y = FCF1.Y
                Call AddArcBP(FCF1, dpP1, FCornerExtension)

            Case 5   'close fit V5 Sweetheart neckline
                FNeckPlace.X = FCornerExtension.X - 0.5
                FNeckPlace.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.0#
                dpP1.X = FNeckPlace.X - udtSetting.FNeckWidth
                dpP1.Y = FNeckPlace.Y + BustAdj * 2 + udtSetting.FNeckHeight
                Call AddLineBP(FCornerExtension, dpP1) '380
                dpP0.X = FNeckPlace.X - udtSetting.FNeckWidth
                dpP0.Y = FNeckPlace.Y + BustAdj * 2 + udtSetting.FNeckHeight
                dpP1.X = FNeckPlace.X - 0.25
                dpP1.Y = FNeckPlace.Y + BustAdj * 2
                Call AddArcBP(dpP0, dpP1, FCF1)

            Case 6   'close fit V3 Square
                dpP1.X = FCornerExtension.X - 1.0# - udtSetting.FNeckWidth
                dpP1.Y = FCF1.Y + udtSetting.FNeckHeight
                Call AddLineBP(FCornerExtension, dpP1)
                gdFNeckLength = LINELENGTH(FCornerExtension, dpP1)
                dpP0.X = FCornerExtension.X - 1.0# - udtSetting.FNeckWidth
                dpP0.Y = FCF1.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, FCF1)

            Case 26  'Stepped neckline
                Dim TempHeight As Double = 0.0#
                Dim TempWidth As Double = 0.0#

                TempHeight = gdpFNeckPt.Y - FCF1.Y
                TempWidth = Abs(gdpFNeckPt.X)

                dpP1.X = FCornerExtension.X - udtSetting.FNeckWidth
                dpP1.Y = gdpFNeckPt.Y - TempHeight * 0.3
                Call AddLineBP(FCornerExtension, dpP1)

                dpP0.X = FCornerExtension.X - udtSetting.FNeckWidth
                dpP0.Y = gdpFNeckPt.Y - TempHeight * 0.3
                dpP1.X = FCornerExtension.X - TempWidth * 0.3
                dpP1.Y = gdpFNeckPt.Y - TempHeight * 0.3
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FCornerExtension.X - TempWidth * 0.3
                dpP0.Y = gdpFNeckPt.Y - TempHeight * 0.3
                dpP1.X = FCornerExtension.X - TempWidth * 0.3
                dpP1.Y = gdpFNeckPt.Y - TempHeight * 0.67
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FCornerExtension.X - TempWidth * 0.3
                dpP0.Y = gdpFNeckPt.Y - TempHeight * 0.67
                dpP1.X = FCornerExtension.X - TempWidth * 0.67
                dpP1.Y = gdpFNeckPt.Y - TempHeight * 0.67
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FCornerExtension.X - TempWidth * 0.67
                dpP0.Y = gdpFNeckPt.Y - TempHeight * 0.67
                dpP1.X = FCornerExtension.X - TempWidth * 0.67
                dpP1.Y = FCF1.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = 0.0#
                dpP0.Y = FCF1.Y
                dpP1.X = FCornerExtension.X - TempWidth * 0.67
                dpP1.Y = FCF1.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, dpP1) ' from the dart apex to the waist cf corner

        End Select
    End Sub

    ''' <summary>
    ''' The ByRef parameter CfNeckPt hides the module field CfNeckPt. The depth worked out here goes
    ''' back to the caller. DrawVeeNeckline (Case 3) gets its own CF point through GetCfNeckPoint
    ''' and the module field, so it does not see this depth.
    ''' </summary>
    Friend Sub DrawStrappedFrontNeckline(ByRef CfNeckPt As Point2d, ByVal BustAdj As Double, ByVal SideDartAngle As Double,
                                         ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        'Called by Camisole only. (Strap for camisole is ALT-StT in ConstraintCollars.vb
        ' 20mqd fixed the collar depth on the front

        Dim FUDartPt As New Point2d
        Dim FNewNeck1 As New Point2d

        ' set the layer of the neckline for drawing
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyle.FNeckline
            ' For these shapes udtStyle.FNeckline is rewritten to 2 (scoop) in the global style
            ' record. The change outlives this call, and the Select below then takes the Case 2
            ' branch.
            Case 1, 7, 11, 12, 13, 14, 15, 16, 23, 24, 25, 28
                'undefined neck line replaced with 2
                udtStyle.FNeckline = 2
            Case 8
                ' Draped Neckline
            Case 9
                'Pointed straight through arc shoulder shape
            Case 10
                'Keyhole Neck
            Case 17
                'Vee Boat Neck
            Case 18
                'Diamond Neck
            Case 19
                ' Front Folded Right Hand Shape
            Case 20, 21
                'Lia & Anne Drape Adjustment
            Case 22
                'Front Folded Up to Waist Dart
        End Select
        'set up 2" deep neck line with a .75" wide strap at the shoulder
        Call GetFrontDartPoint(FUDartPt, FLDartPoint)  'get the branch location
        ' CfNeckPt starts at Cf − 1 + 2·BustAdj only as the input to CalcFrontUpperArmscyeInt. It
        ' is replaced by the depth rule below.
        CfNeckPt.X = 0.0#
        CfNeckPt.Y = udtMeas.Cf - 1.0# + BustAdj * 2

        ' get where the width will be .75
        Call CalcFrontUpperArmscyeInt(CfNeckPt)
        ' The strap starts at the armscye point and is udtSetting.StrapWidth wide.
        FNewNeck1.X = gdpFArmscyeInt.X + udtSetting.StrapWidth  ' add 3/4 " for strap
        FNewNeck1.Y = gdpFArmscyeInt.Y
        ' if fold line is at cfneck then adjust it
        If (CfNeckPt.Y - udtSetting.FNeckDepth < FrontFinLength) Then
            ' fold line is not even, adjust CF neck point
            CfNeckPt.Y = FrontFinLength + 1.0#
        Else
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
        End If
        ' CfNeckPt.Y is now FrontFinLength + 1 when the starting value less FNeckDepth falls below
        ' FrontFinLength. Otherwise it is Cf − FNeckDepth + 2·BustAdj, for example 15 − 3 + 0.5 =
        ' 12.5.
        Select Case udtStyle.FNeckline
            Case 3 'Vee
                Call DrawVeeNeckline(BustAdj, FUDartPt, FNewNeck1, SideDartAngle)

            Case 2 'Scoop Neck
                dpP1.X = -0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddArcBP(CfNeckPt, dpP1, FNewNeck1)
                gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNewNeck1)

            Case 4 'close fit U2 Boat Neck
                ' The boat neck discards the depth rule and sits 0.75 from the armscye point's Y.
                CfNeckPt.Y = gdpFArmscyeInt.Y - 0.75
                dpP1.X = CfNeckPt.X - 1.0
                dpP1.Y = CfNeckPt.Y
                Call AddArcBP(CfNeckPt, dpP1, FNewNeck1)

            Case 17 'close fit U2 boat
                dpP0.X = -1.0 + udtSetting.FNeckWidth
                dpP0.Y = gdpFArmscyeInt.Y - 0.75
                dpP1.X = -1.25 + udtSetting.FNeckWidth
                dpP1.Y = gdpFArmscyeInt.Y - 0.75 + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, FNewNeck1)
                Call AddLineBP(dpP0, CfNeckPt)

            Case 6 'U3 'close fit Square
                dpP1.X = FNewNeck1.X + 1.0# + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(FNewNeck1, dpP1)
                gdFNeckLength = LINELENGTH(FNewNeck1, dpP1)

                dpP0.X = FNewNeck1.X + 1.0# + udtSetting.FNeckWidth
                dpP0.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                Call AddLineBP(dpP0, CfNeckPt)

            Case 5   'close fit U1 Sweetheart neckline
                ' The sweetheart CF neck is kept at least 1.0 from the dart point's Y.
                If (CfNeckPt.Y < FUDartPt.Y + 1.0#) Then CfNeckPt.Y = FUDartPt.Y + 1.0#
                P0.X = FNewNeck1.X + 0.5
                P0.Y = CfNeckPt.Y + 1.0#
                dpP1.X = P0.X + udtSetting.FNeckWidth
                dpP1.Y = P0.Y + BustAdj * 2 + udtSetting.FNeckHeight
                Call AddLineBP(FNewNeck1, dpP1)
                dpP0.X = P0.X + udtSetting.FNeckWidth
                dpP0.Y = P0.Y + BustAdj * 2 + udtSetting.FNeckHeight
                dpP1.X = P0.X + 0.25
                dpP1.Y = P0.Y + 0.1 + BustAdj * 2
                Call AddArcBP(dpP0, dpP1, CfNeckPt)

        End Select
    End Sub

    ''' <summary>
    ''' NeckPt and ShoulderPt are ByRef outputs. The caller gets the moved shoulder and the neck
    ''' point 0.5 from the old shoulder.
    ''' </summary>
    Friend Sub FrontOffShoulderNeckline(ByVal BustAdj As Double, ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d, _
                          ByVal FrontFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ' Purpose: This Function will draw the Front Pattern for OffShoulder
        ' We will be calculating the Front Neckline for this pattern
        '
        Dim FCF1 As New Point2d

        ' set the layer of the neckline for drawing
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' define the center of the arc and the 2 inch arc location
        FCF1.X = 0.0#
        FCF1.Y = udtMeas.Cf - udtSetting.FNeckDepth

        ' find the shoulder point from its reference
        Call Locate(gdpFShldPt, gdpFNeckPt, -3.0#, ShoulderPt)
        ' ShoulderPt was placed 3.0 past gdpFShldPt on the far side from gdpFNeckPt. P1 is 2.0
        ' back toward gdpFShldPt, and the new ShoulderPt is 2.0 off that with −gdRAngle.
        Call Locate(ShoulderPt, gdpFShldPt, 2.0#, P1)
        Call LinePt(ShoulderPt, P1, 2.0#, -gdRAngle, ShoulderPt)
        ' The new neck point is 0.5 from the old shoulder point toward the new one.
        Call Locate(gdpFShldPt, ShoulderPt, 0.5, NeckPt)

        ' The neckline is drawn on layer 100 whatever iLayerNum is. Only DrawAlternateCenterFront
        ' gets the caller's layer.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' HemAllowance is SeamAll for a train, HemWidth for hem shape 1, and SeamAll otherwise.
        If (udtStyle.TrainStyle = 1) Then
            HemAllowance = udtSetting.SeamAll
        Else
            If (udtStyle.HemShape = 1) Then
                HemAllowance = udtSetting.HemWidth
            Else
                HemAllowance = udtSetting.SeamAll
            End If
        End If
        ' draw the Front Pattern Piece and find the closure
        Call GetExtensions(FExtension, BExtension)
        ' If the style type = 2 (Cape/Wrap/Shawl) then brings back the original hemline for the cf fold
        '20 hht fold line in from hemline if not pleated.
        Call DrawAlternateCenterFront(FCF1, FrontFinLength - udtSetting.CfExtension, FExtension, iLayerNum, LayerColor)
        ' Now draw the half scale neckline
        Select Case udtStyle.FNeckline
            Case 3 'close fit Vee Neck
                ' FUDartPoint is not refreshed here. It is the module value from the last
                ' GetFrontDartPoint call.
                Call DrawVeeNeckline(BustAdj, FUDartPoint, NeckPt, 0.0#)
            Case Else
                dpP1.X = -0.25 + udtSetting.FNeckWidth
                dpP1.Y = FCF1.Y + udtSetting.FNeckHeight
                Call AddArcBP(FCF1, dpP1, NeckPt)
                gdFNeckLength = LENGTHOFARC(FCF1, dpP1, NeckPt)
        End Select
    End Sub

    ''' <summary>
    ''' All parameters are ByRef. ShoulderPt, NeckPt, NeckInt1 and NeckInt2 are outputs, and BustAdj
    ''' and FrontFinLength are not changed here.
    ''' </summary>
    Friend Sub FrontPrincessOffShoulderNeckline(ByRef OldShoulderPt As Point2d, ByRef ShoulderLeft As Point2d,
            ByRef ShoulderRight As Point2d, ByRef BustAdj As Double, ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d,
            ByRef FrontFinLength As Double, ByRef NeckInt1 As Point2d, ByRef NeckInt2 As Point2d)
        ' Purpose: This Function will draw the Front Pattern for Princess Off Shoulder
        '
        ' define the center of the arc and the 2 inch arc location
        Dim CfNeckTop2 As New Point2d

        ' find cf neck point, mirror x-axis, sets up for Armscye and Neckline
        Call GetCfNeckPoint(CfNeckTop2)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' find the shoulder point from its reference
        Call Locate(OldShoulderPt, ShoulderLeft, -3.0#, ShoulderPt)
        Call Locate(ShoulderPt, OldShoulderPt, 2.0#, P1)  ' Locate intersking lines
        Call LinePt(ShoulderPt, P1, 2.0#, -gdRAngle, ShoulderPt)

        ' The neck point is 0.5 from the old shoulder point toward the new one.
        Call Locate(OldShoulderPt, ShoulderPt, 0.5, NeckPt)
        ' Garment type 3 always uses SeamAll for the hem. Other types use HemWidth only for hem
        ' shape 1.
        If (giGarmentType = 3) Then
            HemAllowance = udtSetting.SeamAll
        Else
            If (udtStyle.HemShape = 1) Then
                HemAllowance = udtSetting.HemWidth
            Else
                HemAllowance = udtSetting.SeamAll
            End If
        End If
        ' draw the Front Pattern Piece and find the closure
        Call GetExtensions(FExtension, BExtension)
        Call DrawAlternateCenterFront(CfNeckTop2, FrontFinLength, FExtension, 100, colUFront)

        ' Now draw the half scale neckline, draw the longer shoulder every time we pass. which should be never.
        gActiveCAD.SetLayer(-1, 100)    'Set Layer to Default Layer
        gActiveCAD.SetColor(-1, colUFront)
        Select Case udtStyle.FNeckline
            Case 3 'close fit Vee Neck
                ' NeckInt1 is where the CF-to-neck line crosses the princess seam line from
                ' FUDartPoint to ShoulderLeft.
                Call FindInt(CfNeckTop2, NeckPt, FUDartPoint, ShoulderLeft, NeckInt1)
                LegLength = LINELENGTH(FUDartPoint, NeckInt1)
                ' NeckInt2 is placed on the FUDartPoint–ShoulderRight line at the same distance
                ' from FUDartPoint as NeckInt1. This keeps the two sides of the princess seam the
                ' same length where the neckline crosses them.
                Call Locate(FUDartPoint, ShoulderRight, LegLength, NeckInt2)

                gActiveCAD.SetLayer(-1, 102)    'Regetate Layer to
                gActiveCAD.SetColor(-1, colUSFront)
                Call AddLineBP(NeckPt, NeckInt1)

                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                Call AddLineBP(CfNeckTop2, NeckInt2)
            Case Else
                dpP0.X = 0.0#
                dpP0.Y = CfNeckTop2.Y
                dpP1.X = -0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckTop2.Y + udtSetting.FNeckHeight
                ' The outcome code goes into the module field lReturnVal, which nothing here
                ' reads.
                Call FindArcInt(FUDartPoint, ShoulderLeft, NeckPt, dpP1, dpP0, NeckInt1, NeckInt2, lReturnVal)
                'The (neck) arcs did not close at point of intersection but at the shoulder. Drawing the neckline to its intersection and drawing a normal figure.
                gActiveCAD.SetLayer(-1, 102)    'Regetate Layer to
                gActiveCAD.SetColor(-1, colUSFront)
                Call AddLineBP(NeckPt, NeckInt1)
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

                LegLength = LINELENGTH(FUDartPoint, NeckInt1)     ' manual off-set
                ' As in the Vee case, NeckInt2 mirrors NeckInt1's distance from FUDartPoint onto
                ' the ShoulderRight line. The CF arc is drawn to NeckInt2, not to the intersection
                ' found above.
                Call Locate(FUDartPoint, ShoulderRight, LegLength, NeckInt2)
                Call AddArcBP(dpP0, dpP1, NeckInt2)
        End Select

        ' Only closures 1, 2 and 8 get the line from the CF neck out to FExtension.
        Select Case udtStyle.UClosure
            Case 1, 2, 8  'lap ,single 2, right over left and left over right
                dpP1.X = FExtension
                dpP1.Y = CfNeckTop2.Y
                Call AddLineBP(CfNeckTop2, dpP1)
        End Select
    End Sub

    ''' <summary>
    ''' Draws the corset's front neckline with the shoulder moved 3.0 outward and a hem allowance of
    ''' SeamAll.
    ''' </summary>
    Friend Sub CorsetOffShoulderFrontNeckline(ByRef BustAdj As Double, ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d, _
                           ByRef FrontFinLength As Double)
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
        HemAllowance = udtSetting.SeamAll
        'figure the shoulder point from its reference
        Call Locate(gdpFShldPt, gdpFNeckPt, -3.0#, ShoulderPt)
        Call Locate(ShoulderPt, gdpFShldPt, 2.0#, P1)
        Call LinePt(ShoulderPt, P1, 2.0#, -gdRAngle, ShoulderPt)
        Call Locate(gdpFShldPt, ShoulderPt, 0.5, NeckPt)

        'draw the Front Pattern Piece and find the closure
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        ' FExtension is not fetched here. It holds the last value stored by GetExtensions or
        ' DrawFrontNecklineByStyle.
        Call DrawCenterFront(0.0#, BustAdj, FrontFinLength, FExtension, 100, colUFront)
        'Now draw the half scale neckline
        Select Case udtStyle.FNeckline
            Case 3 'close fit Vee Neck
                dpP0.X = 0.0#
                ' The neckline starts at X = 0, so only CfNeckPt.Y is used, raised by 2·BustAdj.
                dpP0.Y = CfNeckPt.Y + (BustAdj * 2)
                Call AddLineBP(dpP0, NeckPt)
                gdFNeckLength = LINELENGTH(dpP0, NeckPt)
            Case Else
                dpP0.X = 0.0#
                dpP0.Y = CfNeckPt.Y + (BustAdj * 2)
                dpP1.X = -0.25 + udtSetting.FNeckWidth
                dpP1.Y = CfNeckPt.Y + (BustAdj * 2) + udtSetting.FNeckHeight
                Call AddArcBP(dpP0, dpP1, NeckPt)
                gdFNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt)
        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart of CorsetOffShoulderFrontNeckline. It uses layer 104 and the back neck and
    ''' shoulder points.
    ''' </summary>
    Friend Sub CorsetOffShoulderBackNeckline(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d, _
                           ByRef BackFinLength As Double)
        Dim BackFoldLine As Double = 0.0#
        ' With Cb = 16 and BNeckDepth = 2 the back fold line is at Y 14.
        BackFoldLine = udtMeas.Cb - udtSetting.BNeckDepth
        HemAllowance = udtSetting.SeamAll
        'draw the Back Pattern Piece and find the closure
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Call DrawCenterBack(BackFinLength, BExtension, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)    'Set to Default Layer
        gActiveCAD.SetColor(-1, colUBack)

        'figure the shoulder point from its reference
        Call Locate(gdpBShldPt, gdpBNeckPt, -3.0#, ShoulderPt)
        Call Locate(ShoulderPt, gdpBShldPt, 2.0#, P1)
        ' The back uses +gdRAngle where the front uses −gdRAngle, so the shoulder moves the
        ' mirrored way.
        Call LinePt(ShoulderPt, P1, 2.0#, gdRAngle, ShoulderPt)
        Call Locate(gdpBShldPt, ShoulderPt, 0.5, NeckPt)

        'Now draw the half scale neckline
        Select Case udtStyle.BNeckline
            Case 3 'close fit Vee Neck
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFoldLine
                Call AddLineBP(dpP0, NeckPt)
                gdBNeckLength = LINELENGTH(dpP0, NeckPt)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFoldLine
                dpP1.X = -(gdBodyWidth - 0.25) + udtSetting.BNeckWidth
                dpP1.Y = BackFoldLine + udtSetting.BNeckHeight
                Call AddArcBP(dpP0, dpP1, NeckPt)
                gdBNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt)
        End Select
    End Sub

    ''' <summary>
    ''' Places the CF box pleat at half the pleat width and draws its fold and seam marks.
    ''' gdpCfPleatAtNeck is left set for later use.
    ''' </summary>
    Friend Sub DrawCenterFrontBoxPleat(ByVal CfNeckPt As Point2d, ByVal CfHem As Point2d)
        ' Purpose: Draw the Box Pleats for the front pattern.
        '
        '20mla Added top pleat sewing mark to match cfneckline notch style.
        Call GetHemAllowance(HemAllowance)

        Select Case udtStyle.FNeckline
            ' determinePleat Position
            Case 1, 33
                ' For jewel necks without a yoke the pleat top sits 0.25 + PleatWidth/3 past the
                ' CF neck. With PleatWidth = 1.5 that is X 0.75, and 0.75 past CfNeckPt.Y.
                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                If udtStyle.FYoke Then
                    gdpCfPleatAtNeck.Y = CfNeckPt.Y   'FCF3d.p.Y is ch = cfneck pt.y
                Else
                    gdpCfPleatAtNeck.Y = CfNeckPt.Y + 0.25 + udtSetting.PleatWidth / 3.0#
                End If
            Case Else   '** changed fold line from FNeckDepth to CfNeckPt.Y fn 3/16/06
                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                gdpCfPleatAtNeck.Y = CfNeckPt.Y
        End Select  ' Draw the pleat line from neckline to hip
        If (udtStyle.FYoke = False) Then
            Select Case udtStyle.FNeckline
                Case 1, 33
                    dpP1.X = 0.25
                    dpP1.Y = CfNeckPt.Y
                    Call DrawArcMarkings(CfNeckPt, dpP1, gdpCfPleatAtNeck)
                Case Else
                    Call DrawMarkings(CfNeckPt, gdpCfPleatAtNeck)
            End Select

        End If
        dpP1.X = gdpCfPleatAtNeck.X
        dpP1.Y = CfHem.Y
        Call DrawHemline(gdpCfPleatAtNeck, dpP1)

        ' With no seam allowance the pleat's hemline is drawn at the hem. With an allowance, marks
        ' are drawn instead, offset by the allowance.
        If udtSetting.SeamAll = 0 Then
            dpP1.X = gdpCfPleatAtNeck.X
            dpP1.Y = CfHem.Y
            Call DrawHemline(CfHem, dpP1)
        End If

        If udtSetting.SeamAll > 0 Then
            If udtStyle.FYoke Then
                dpP0.X = CfNeckPt.X
                dpP0.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                dpP1.X = gdpCfPleatAtNeck.X
                dpP1.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                Call DrawMarkings(dpP0, dpP1)
                dpP0.X = gdpCfPleatAtNeck.X
                dpP0.Y = gdpCfPleatAtNeck.Y + udtSetting.SeamAll
                Call DrawMarkings(dpP0, gdpCfPleatAtNeck)

            Else          'use CF neck point with arc
                Select Case udtStyle.FNeckline
                    Case 1, 33
                        dpP0.X = CfNeckPt.X '(0 + .25 arc)
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        dpP1.X = (CfNeckPt.X + 0.25) 'arc point
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawArcMarkings(gdpCfPleatAtNeck, dpP1, dpP0)
                    Case Else
                        dpP0.X = CfNeckPt.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll

                        dpP1.X = gdpCfPleatAtNeck.X
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawMarkings(dpP0, dpP1)
                        dpP0.X = gdpCfPleatAtNeck.X
                        dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawMarkings(dpP0, gdpCfPleatAtNeck)
                End Select
            End If
            Select Case udtStyle.HemShape

                ' Hem shape 1 offsets the hem marks by HemAllowance from GetHemAllowance. All
                ' other shapes use SeamAll.
                Case 1
                    dpP0.X = 0.0#
                    dpP0.Y = CfHem.Y - HemAllowance
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = gdpCfPleatAtNeck.X
                    dpP0.Y = CfHem.Y
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                Case Else
                    dpP0.X = 0.0#
                    dpP0.Y = CfHem.Y - udtSetting.SeamAll
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                    Call DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = gdpCfPleatAtNeck.X
                    dpP0.Y = CfHem.Y
                    dpP1.X = gdpCfPleatAtNeck.X
                    dpP1.Y = CfHem.Y - udtSetting.SeamAll
                    Call DrawHemlineSeam(dpP0, dpP1)
            End Select
        End If
    End Sub

End Module
