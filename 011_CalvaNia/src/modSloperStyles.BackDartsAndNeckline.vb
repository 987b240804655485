' Builds a women's sloper's neck and shoulder points, back shoulder darts, back armhole depth and
' bust-cup allowance, mostly by reading and overwriting module-level points and lengths shared
' across modSloperStyles. DrawSloperWomen sets the base slopes and widths that CalcSloperNeckline
' reads. CalcSloperNeckline turns those into the neck and shoulder fields that
' CalcSloperNeckShoulderPoints places as SloperFNeckPt, SloperBNeckPt and the shoulder points. The
' two back dart subs then read SloperBNeckPt and SloperBShoulderPt and overwrite them with rotated
' copies, so they need those points in place first.
Option Explicit On
Imports System.Math

Imports CalvaNia.modGlobals
Imports COAG = CalvaNia.modGlobals
Imports CalvaNia.modStructures
Imports CalvaNia.modDefaultsStructures
Imports CalvaNia.modFileIO
Imports CC = CalvaNia.modCalculations
Imports CDG = CalvaNia.modDraw
Imports CSTY = CalvaNia.modSloperStyles

Partial Module modSloperStyles

#Region "Declarations"
#End Region
#Region "Declarations for frmSloper"
    'variables used for the Sloper form/calculation.
    'Used both for drawing and reporting - the value come either by precalculation for report or screen values for view.

#End Region

    ''' <summary>
    ''' Moves back shoulder ease into a dart: an apex 3.0 from mid-shoulder toward the back centre
    ''' waist, two legs straddling mid-shoulder, then the neck point and centre-back neck points
    ''' rotated by the dart angle so the dart ends up on the centre back.
    ''' </summary>
    Friend Sub SloperBackCenterDarts(ByRef DartPoint As Point2d, ByRef Cb As Double, ByRef BShoulderNeck As Point2d)
        MidShlth = LocateMid1(SloperBNeckPt, SloperBShoulderPt)
        BShLth = LINELENGTH(SloperBNeckPt, SloperBShoulderPt)
        gdBShldDiff = BShLth - gdFShLth
        ' A back shoulder longer than the front by under 0.25 is raised to 0.25, so each leg sits
        ' at least 0.125 from mid-shoulder.
        If gdBShldDiff >= 0.25 Then gbBackShoulderDart = True Else gdBShldDiff = 0.25 : gbBackShoulderDart = True

        ' draw back dart
        If gbBackShoulderDart = False Then
            BShoulderNeck.X = SloperBNeckPt.X
            BShoulderNeck.Y = SloperBNeckPt.Y
        Else
            dpP0.X = -gdBodyWidth : dpP0.Y = 0#
            Locate(MidShlth, dpP0, 3.0, gdpBShoulderDtPt)

            Locate(MidShlth, SloperBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, SloperBShoulderPt, gdBShldDiff / 2, gdpRightBackDt)
            ' The right leg is cut to the left leg's length so both legs match before the angle
            ' between them is measured.
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            ' get angle of shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, SloperBShoulderPt)
            ' The shoulder end is rotated about the apex by the dart angle, and the line from the
            ' neck to that rotated point is then intersected with the left leg to fix the left
            ' leg's end.
            LinePt(gdpBShoulderDtPt, SloperBShoulderPt, LegLength, dAngle, NewBShldArm)
            'locate neck point of dart
            FindInt(SloperBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
            ' Locate new shoulder-tip position
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            ' get angle of shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt)
            'Locate new neck point
            LegLength = LINELENGTH(gdpBShoulderDtPt, SloperBNeckPt)
            ' SloperBNeckPt is overwritten here, so later code sees the rotated neck point, not
            ' the one from CalcSloperNeckShoulderPoints.
            LinePt(gdpBShoulderDtPt, SloperBNeckPt, LegLength, dAngle, SloperBNeckPt)
            'draw top and back of dart
            dpP0.X = -gdBodyWidth : dpP0.Y = Cb
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpCbNeck)
            dpP0.X = -(gdBodyWidth - 0.5) : dpP0.Y = Cb
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpBDartMidNeck)

            dpP0.X = -gdBodyWidth : dpP0.Y = gdpBShoulderDtPt.Y
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpRightBackDt)
            ' The left leg end is finally placed on the centre back, level with the apex.
            gdpLeftBackDt.X = -gdBodyWidth : gdpLeftBackDt.Y = gdpBShoulderDtPt.Y
        End If
    End Sub

    ''' <summary>
    ''' Same dart setup as SloperBackCenterDarts, but the apex distance comes from
    ''' udtShell.BShoulderDartLength and the dart is closed toward the armhole instead of the centre
    ''' back.
    ''' </summary>
    Friend Sub SloperBackArmscyeDarts()
        MidShlth = LocateMid1(SloperBNeckPt, SloperBShoulderPt)
        BShLth = LINELENGTH(SloperBNeckPt, SloperBShoulderPt)
        gdBShldDiff = BShLth - gdFShLth
        If gdBShldDiff >= 0.25 Then gbBackShoulderDart = True Else gdBShldDiff = 0.25 : gbBackShoulderDart = True

        If gbBackShoulderDart = True Then
            dpP0.X = -gdBodyWidth : dpP0.Y = 0#
            Locate(MidShlth, dpP0, udtShell.BShoulderDartLength, gdpBShoulderDtPt)
            Locate(MidShlth, SloperBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, SloperBShoulderPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, SloperBShoulderPt)
            LinePt(gdpBShoulderDtPt, SloperBShoulderPt, LegLength, dAngle, NewBShldArm)
            FindInt(SloperBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, SloperBShoulderPt)
            ' The shoulder point is rotated by -dAngle, the opposite turn from the centre-back
            ' version, and replaces SloperBShoulderPt.
            LinePt(gdpBShoulderDtPt, SloperBShoulderPt, LegLength, -dAngle, SloperBShoulderPt)
            'arc the back armscye
            dpP0.X = SloperBShoulderPt.X - 0.5 + udtShell.BChestWidth : dpP0.Y = SloperBShoulderPt.Y - 5.0 + udtShell.BChestLevel - udtShell.ArmDropSetting
            dpP1.X = SloperBShoulderPt.X - 0.5 + udtShell.BChestWidth : dpP1.Y = SloperBShoulderPt.Y - 6.5 + udtShell.BChestLevel - udtShell.ArmDropSetting
            P0.X = 0 : P0.Y = gdpBShoulderDtPt.Y
            ' The level line through the apex (from x = 0) is passed with the arc points; the
            ' result becomes the left leg, and rotating it by -dAngle gives the right leg.
            Call FindArcInt(gdpBShoulderDtPt, P0, SloperBShoulderPt, dpP0, dpP1, gdpLeftBackDt, P0, lReturnVal)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Call LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)
        End If
    End Sub

    ''' <summary>
    ''' Settles the back armhole depth point so its distance from the back side waist equals the
    ''' front side-seam length; only its Y survives, since X is reset at the end.
    ''' </summary>
    Friend Sub CalcSloperBackArmDepth(ByVal dSloperFSideseamLength As Double, ByRef BSideWaist As Point2d, ByRef ArmscyeTop As Point2d, ByRef BArmDepth As Point2d)
        'find out if back waist is lower than armscye and determine amount, if necessary, to add to front depth
        'armdepth is characterized as a LINE - end point stays constant, front end is adjusted based on the waist value
        'FIRST - DETERMINE IF BACK ARMDEPTH/Back Waistline INTERSECT - assumes Front and back may have different waist levels
        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        ' The arm-depth point is turned about the side waist by gdRAngle, and that line is
        ' intersected with the back waistline y = 0 to get P0.
        LinePt(BSideWaist, BArmDepth, LegLength, gdRAngle, P1)
        dpP0.X = BSideWaist.X : dpP0.Y = 0.0#     '=back center waist
        dpP1.X = -gdBodyWidth : dpP1.Y = 0.0#
        FindInt(dpP0, dpP1, P1, BSideWaist, P0)
        ' If the intersection falls past the back centre, the turned point is nudged up 0.1 and
        ' the intersection retried once.
        If P0.X < dpP1.X Then
            P1.Y = P1.Y + 0.1
            FindInt(dpP0, dpP1, P1, BSideWaist, P0)

        End If
        dAngle = CalcAngle(ArmscyeTop, BSideWaist, P0)
        ' Half the angle at the side waist between the armscye top and P0 is used to swing the
        ' depth point.
        dAngle = dAngle / 2
        ' When the side waist is at or right of the depth point, the depth point is only
        ' re-measured from the waist point; otherwise it is first swung about ArmscyeTop by the
        ' half angle.
        If BSideWaist.X >= BArmDepth.X Then 'This test is to see if the adjusted armscye point needs adjustment
            dpP2.X = BArmDepth.X : dpP2.Y = BArmDepth.Y
            P0.X = -(gdBodyWidth - (BHip - 0.75)) : P0.Y = 0 ' waist point
            Call Locate(P0, dpP2, dSloperFSideseamLength, BArmDepth)
        Else
            dpP2.X = BArmDepth.X : dpP2.Y = BArmDepth.Y
            LegLength = LINELENGTH(ArmscyeTop, dpP2)
            LinePt(ArmscyeTop, dpP2, LegLength, -dAngle, BArmDepth)
            P0.X = -(gdBodyWidth - (BHip - 0.75)) : P0.Y = 0 ' waist point
            Call Locate(P0, BArmDepth, dSloperFSideseamLength, BArmDepth)

        End If
        ' X is forced to the chest line, so the steps above only decide the Y.
        BArmDepth.X = -(gdBodyWidth - BChest)
    End Sub

    ''' <summary>
    ''' Maps chest minus (underbust + 4), rounded by CInt, to a front ease adjustment in BustAdj.
    ''' </summary>
    Private Sub SloperBustCupAdjustment(ByRef BustAdj As Double)
        Dim difference As Integer
        Dim tUnderBust As Double

        tUnderBust = udtShell.UnderBust + 4
        ' CInt rounds halves to even, so a difference of 2.5 gives 2 and BustAdj 0.
        difference = CInt(udtMeas.ChestCir - tUnderBust)
        'br difference     big difference, small cup so add back ease
        '-1                 -0.375
        '0                  -0.25
        '1                 -0.1875
        '2                     0
        '3      one cup       0.1875

        Select Case difference
            Case Is = -1
                BustAdj = -0.375
            Case Is = 0
                BustAdj = -0.25
            Case Is = 1
                BustAdj = -0.1875
            Case Is = 2
                BustAdj = 0
            Case Else
                ' Above 2 each step adds 0.1875: 3 gives 0.1875, 4 gives 0.375; below -1 it goes
                ' negative fast, -2 giving -0.75.
                BustAdj = (difference - 2) * 0.375 / 2
        End Select
    End Sub
    ''' <summary>
    ''' Estimates underbust as chest circumference less 3 for AA, rising by 1 per cup letter up to
    ''' 20 for Q; any other cup text is treated like AA.
    ''' </summary>
    Friend Function GetShellUnderbustMeasurement() As Double
        'new to wl6. Used to adjust bust measurement for the low bust division.

        Select Case udtShell.BraCupSize
            Case "AA"
                Return udtMeas.ChestCir - 3
            Case "A"
                Return udtMeas.ChestCir - 4
            Case "B"
                Return udtMeas.ChestCir - 5
            Case "C"
                Return udtMeas.ChestCir - 6
            Case "D"
                Return udtMeas.ChestCir - 7
            Case "E"
                Return udtMeas.ChestCir - 8
            Case "F"
                Return udtMeas.ChestCir - 9
            Case "G"
                Return udtMeas.ChestCir - 10
            Case "H"
                Return udtMeas.ChestCir - 11
            Case "I"
                Return udtMeas.ChestCir - 12
            Case "J"
                Return udtMeas.ChestCir - 13
            Case "K"
                Return udtMeas.ChestCir - 14
            Case "L"
                Return udtMeas.ChestCir - 15
            Case "M"
                Return udtMeas.ChestCir - 16
            Case "N"
                Return udtMeas.ChestCir - 17
            Case "O"
                Return udtMeas.ChestCir - 18
            Case "P"
                Return udtMeas.ChestCir - 19
            Case "Q"
                Return udtMeas.ChestCir - 20
            Case Else
                Return udtMeas.ChestCir - 3
        End Select
    End Function
    ''' <summary>
    ''' Derives neck-to-shoulder length, neck depths, shoulder heights and half widths for front and
    ''' back into module fields used by CalcSloperNeckShoulderPoints.
    ''' </summary>
    Friend Sub CalcSloperNeckline(ByRef Cb As Double)
        ' Example: front width 14, neck 14 gives (14 - 4.456) / 2 - 0.625 = 4.147, rounded to
        ' 4.15.
        dSloperShlth = Math.Round(((SloperFWidth - udtMeas.NeckCir / PI) / 2 - 0.625), 2)
        Ff = SloperCf + 2.75 + udtShell.FNeckPoint 'CHANGED from CF + 2.75 as the adjust by shell
        FSw = SloperFWidth / 2
        ' Shoulder height is the vertical leg of a right triangle with the slope as hypotenuse and
        ' half the width as base, plus shell offsets.
        FShHt = Sqrt(SloperFSlope ^ 2 - FSw ^ 2) + udtShell.ShoulderHeight + udtShell.FShoulderPoint
        RiseA = Ff - FShHt
        RiseB = dSloperShlth ^ 2 - RiseA ^ 2
        ' If the neck rise exceeds the shoulder length, RiseB is negative and Math.Sqrt returns
        ' NaN, which carries into FShRise.
        FShRise = FSw - Sqrt(RiseB)
        Depth = SloperCf / 3 * 2
        Cb = udtMeas.Cb : Fb = Cb + 1 + udtShell.BNeckPoint
        Bsw = udtMeas.BWidth / 2
        BShHt = Sqrt(SloperBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2) + udtShell.ShoulderHeight + udtShell.BShoulderPoint
        ' Example: neck 14 gives (7.5 - 1) / 2 = 3.25.
        Neck = ((udtMeas.NeckCir + 1) / 2 - 1) / 2
        ' Positive and negative splits both add half the split, so -1 narrows by 0.5 and +1 widens
        ' by 0.5; zero changes nothing.
        If udtShell.FNeckSplit < 0 Then FSw = FSw + udtShell.FNeckSplit / 2
        If udtShell.FNeckSplit < 0 Then FShRise = FShRise + udtShell.FNeckSplit / 2
        If udtShell.BNeckSplit > 0 Then Bsw = Bsw + udtShell.BNeckSplit / 2
        If udtShell.BNeckSplit > 0 Then Neck = Neck + udtShell.BNeckSplit / 2
        If udtShell.FNeckSplit > 0 Then FSw = FSw + udtShell.FNeckSplit / 2
        If udtShell.FNeckSplit > 0 Then FShRise = FShRise + udtShell.FNeckSplit / 2
        If udtShell.BNeckSplit < 0 Then Bsw = Bsw + udtShell.BNeckSplit / 2
        If udtShell.BNeckSplit < 0 Then Neck = Neck + udtShell.BNeckSplit / 2
    End Sub
    ''' <summary>
    ''' Places front and back neck and shoulder points from the CalcSloperNeckline fields; back X
    ''' values are offsets from the back centre at -gdBodyWidth.
    ''' </summary>
    Friend Sub CalcSloperNeckShoulderPoints(ByVal BustAdj As Double)
        Dim pt1 As New Point2d, pt2 As New Point2d, FShoulderPt As New Point2d, BShoulderPt As New Point2d

        'make neckline calculations and save points
        pt1.X = -FShRise : pt1.Y = Ff
        FShoulderPt.X = -FSw : FShoulderPt.Y = FShHt
        pt2.X = -(gdBodyWidth - (Neck - 0.25)) : pt2.Y = Fb
        BShoulderPt.X = -(gdBodyWidth - Bsw) : BShoulderPt.Y = BShHt

        ' Both neck points are set along their neck-to-shoulder lines using udtShell.NeckWidth.
        Locate(pt1, FShoulderPt, udtShell.NeckWidth, SloperFNeckPt)
        Locate(pt2, BShoulderPt, udtShell.NeckWidth, SloperBNeckPt)

        'Sloper Front Shoulder points
        SloperFNeckPt.Y = SloperFNeckPt.Y + (BustAdj * 2)
        SloperFShoulderPt.X = -FSw : SloperFShoulderPt.Y = FShHt + (BustAdj * 2)
        'sloper back shoulder points
        SloperBShoulderPt.X = BShoulderPt.X : SloperBShoulderPt.Y = BShoulderPt.Y
    End Sub
    ''' <summary>
    ''' Sets base front length, front width and slopes from the measurements, keeping them within
    ''' fixed ranges of the back length Cb.
    ''' </summary>
    Private Sub DrawSloperWomen()
        SloperCf = udtMeas.Cb - 1.5
        SloperFWidth = udtMeas.FWidth
        SloperBSlope = udtMeas.Cb + 1.25
        SloperFSlope = SloperCf + 3
        ' The back slope is held between Cb + 0.5 and Cb + 2.
        If SloperBSlope < udtMeas.Cb + 0.5 Then SloperBSlope = udtMeas.Cb + 0.5
        If SloperBSlope > udtMeas.Cb + 2 Then SloperBSlope = udtMeas.Cb + 2
        If SloperCf > udtMeas.Cb Then SloperCf = udtMeas.Cb - 1.5
        ' A front slope outside CF + 2.5 to CF + 3.5 is reset to CF + 3.
        If SloperFSlope < SloperCf + 2.5 Then SloperFSlope = SloperCf + 3
        If SloperFSlope > SloperCf + 3.5 Then SloperFSlope = SloperCf + 3
        ' Front width may not exceed back width: front 15 with back 14.5 becomes 14.
        If SloperFWidth > udtMeas.BWidth Then SloperFWidth = udtMeas.BWidth - 0.5
    End Sub

End Module
