' Builds pattern geometry for bra pieces from udtMeas measurements and udtSetting values, and
' emits outlines through AddLineBP and AddArcBP. UnderwireBraBase places the shared points (front
' dart point, centre front, back dart, side seams), then fits the total wire and seam length to
' BustCurve. The drawing routines read and overwrite those module fields. DrawBraUpperCup stores
' its seam length in dBraCupSeamLen for DrawBraLowerCupHorizontal, so UnderwireBraBase must run
' first, then the upper cup, then the lower cup.
Imports CADEngineCameo.NET

Module modBraStyles
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Only DrawBraUpperCup sets this and DrawBraLowerCupHorizontal reads it; it starts at 0 and is
    ''' never reset, so the lower cup uses whatever the last upper-cup call left.
    ''' </summary>
    Private dBraCupSeamLen As Double = 0
    ''' <summary>
    ''' Points and lengths shared across routines: UnderwireBraBase fills them, and drawing routines
    ''' overwrite several (CfTop, CFUpperMid, CFLowerMid, P0, P1), so repeating or reordering calls
    ''' moves their inputs.
    ''' </summary>
    Private ScalePoint As Point2d,
 UpperBustSeamLength As Double, LowerBustSeamLength As Double,
 HorizontalDartAngle As Double, CFDartAngle As Double, SSDartAngle As Double,
 MidLtDiagTop As Point2d, MidRtDiagTop As Point2d, MidLtDiagBottom As Point2d, MidRtDiagBottom As Point2d,
 RtDiagTop As Point2d, RtDiagBottom As Point2d, LtDiagTop As Point2d,
 LtDiagBottom As Point2d, CPCfUpperMid As Point2d, CPMidRtWireCurve As Point2d, CPWaistRight As Point2d,
 dBraBandDiff As Double, BustSeamAdj As Double, BShHt As Double, CurveAdj As Double,
 FStrapPt As Point2d, BStrapPt As Point2d, dStrapWidthAdj As Double, USSHeight As Point2d, Cb As Double,
 TempFSSMid As Point2d, TempCFLowerMid As Point2d, UFSSMid As Point2d, LFSSMid As Point2d, SideTopLength As Double,
 SideBottomLength As Double, RtWireCurveLength As Double, LtWireCurveLength As Double, BWaistDartAngle As Double,
 BWaistRight As Point2d, BWaistLeft As Point2d, BDartPoint As Point2d, FArmDepth As Point2d, FSideWaist As Point2d,
 BArmDepth As Point2d, BSideWaist As Point2d, CenterTop As Point2d, CenterBottom As Point2d, ShoulderLeft As Point2d,
 ShoulderRight As Point2d, ArmscyeBottom As Point2d
    Private ArmscyeTop As Point2d, SideDartAngle As Double, WaistDartAngle As Double, ShoulderDartAngle As Double,
 SideTop As Point2d, SideBottom As Point2d, WaistLeft As Point2d, WaistRight As Point2d, SideAtArm As Point2d,
 BSideseamLength As Double, FWaist As Double, BChest As Double, dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d,
 BodSideseam As Double, FChest As Double, Depth As Double, BWaist As Double, SideWaist As Point2d, DartAngle As Double,
 FUDartPoint As Point2d, LegLength As Double, Int1 As Point2d, Int2 As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d,
 P3 As Point2d, P4 As Point2d, P5 As Point2d, dAngle As Double, CbWaist As Double, BWaistDart As Double, ArmDepth As Point2d,
 BustAdj As Double, MidShlth As Point2d, nBodyWidth As Double, MidBustCurve As Point2d,
 MidLtWireCurve As Point2d, MidRtWireCurve As Point2d,
 MidLtBustCurve As Point2d, MidRtBustCurve As Point2d, MidWireCurve As Point2d, RtWireCurve As Point2d,
 LtWireCurve As Point2d, UBustPt As Point2d, LBustPt As Point2d, CfTop As Point2d, CFBottom As Point2d,
 CfMid As Point2d, CFUpperMid As Point2d, CFLowerMid As Point2d,
 CBTop As Point2d, CBBottom As Point2d, SSTop As Point2d, SSBottom As Point2d, FSSTop As Point2d, FSSBottom As Point2d,
 FSSMid As Point2d, CurveLength1 As Double, CurveLength2 As Double,
 CurveLength3 As Double, CurveLength4 As Double
    Friend Sub UnderwireBraBase()
        Try
            BraBustCupAdjustment(BustAdj)
            GetFrontBraDartPoint(FUDartPoint)
            GetBraChest(FChest, BChest)
            GetWaist(udtMeas.WaistCir, FWaist, BWaist)
            CalcNeckline(Cb, BustAdj)
            CalcNeckShoulderPoints(BustAdj)
            ' Depth is half udtMeas.Cb, so CbWaist always comes out as 1; e.g. Cb 30 gives 15 + 1
            ' - 15.
            Depth = udtMeas.Cb / 2#
            CbWaist = Depth + 1 - udtMeas.Cb / 2#
            ' The dart point is shifted by half the centre-front width before the geometry below
            ' reads it, while centre-front points are built at x = 0.
            FUDartPoint.X = FUDartPoint.X + udtSetting.BraCfWidth / 2
            BWaistDart = BraBackDartWidth()

            LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            ' Strap lengths are written back into udtSetting, so this routine changes shared
            ' settings as well as module fields.
            udtSetting.FStrapLength = LINELENGTH(FUDartPoint, FStrapPt)
            LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            ' Body width is BChest minus ArmDepth.X; e.g. ArmDepth.X -4 and BChest 8 give 12,
            ' which puts centre back at x = -12.
            nBodyWidth = -(ArmDepth.X - BChest)
            ' Both waist points are placed at BustRadius from the dart point, and the curve fit
            ' below repeats this step.
            Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' The shoulder points turn a quarter of SideDartAngle in opposite directions, and the
            ' angle left between them becomes ShoulderDartAngle, which later rotates the
            ' centre-front points.
            LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)

            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            LinePt(FUDartPoint, ShoulderLeft, LegLength, (SideDartAngle / 4), ShoulderLeft)

            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)

            CfTop.X = 0
            ' Top and bottom sit half of BraCfHeight either side of the dart height; e.g. height
            ' 1.5 and dart Y 10 give 10.75 and 9.25. The three mid points all start at the dart
            ' height.
            CfTop.Y = FUDartPoint.Y + udtSetting.BraCfHeight / 2

            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - udtSetting.BraCfHeight / 2

            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y

            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y

            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            CBTop.X = -nBodyWidth
            CBTop.Y = FUDartPoint.Y + 0.5
            CBBottom.X = -nBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight + udtSetting.BraBand - 0.5)

            ' The back dart sits BWaistDart/2 inside the left waist leg; e.g. nBodyWidth 12 and
            ' BWaistDart 1 give left -9, right -8 and dart -8.5, one unit above the front dart
            ' height.
            BDartPoint.X = -(nBodyWidth - 3 - BWaistDart / 2)

            BDartPoint.Y = FUDartPoint.Y + 1
            BWaistRight.X = -(nBodyWidth - 3 - BWaistDart)
            BWaistRight.Y = 0
            BWaistLeft.X = -(nBodyWidth - 3)
            BWaistLeft.Y = 0.0#

            udtSetting.BStrapLength = LINELENGTH(BDartPoint, BStrapPt)

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            ' The angle is doubled, and each leg is turned half of it and set to BraCbHeight +
            ' 0.25. The angle is then measured again and used to turn the centre-back edge.
            BWaistDartAngle = BWaistDartAngle * 2

            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + 0.25, BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + 0.25, BWaistLeft)

            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            ' dpP0 and dpP1 are scratch points that form a vertical line, here at ArmDepth.X,
            ' which FindInt crosses with the back top line to give SSTop; they are reused for
            ' later verticals.
            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1
            FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)

            Locate(SSTop, dpP1, udtSetting.BraCbHeight + 0.5, SSBottom)

            ' This vertical sits at x = -(BustMound - BraCfWidth/2); e.g. BustMound 4 and width 1
            ' put it at -3.5.
            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y

            dpP1.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP1.Y = FUDartPoint.Y - 1
            FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5
            FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)
            ' FSSBottom is found before FSSTop is raised by BraUnderarmHeight, so it uses the
            ' unraised top; FSSMid below uses both moved points.
            FSSBottom.X = FSSBottom.X + 0.375
            FSSTop.Y = FSSTop.Y + udtSetting.BraUnderarmHeight

            dpP0.X = -(udtMeas.BustMound - udtSetting.BraCfWidth / 2)
            dpP0.Y = FUDartPoint.Y
            FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            LegLength = LINELENGTH(BDartPoint, CBTop)
            LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            CurveLength1 = LINELENGTH(FSSTop, FSSMid)
            Locate(WaistLeft, FSSBottom, 0.25, MidLtWireCurve)
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)
            Locate(WaistRight, CFBottom, 0.25, MidRtWireCurve)
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)
            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight

            ' The two branches are exact complements, so one always runs. Within 0.25 both seam
            ' mids stay at FSSMid. Otherwise a quarter of the excess becomes the distance for each
            ' adjustment, e.g. (9.0 - 8.6) / 4 = 0.1, and it is negative when the curve is short.
            If Math.Abs(CurveLength4 - udtMeas.BustCurve) < 0.25 Then
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y
            ElseIf Math.Abs(CurveLength4 - udtMeas.BustCurve) >= 0.25 Then
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 4
                Locate(FSSTop, FSSMid, 0.15, FSSTop)
                Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight

                LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)

                LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                ' After sliding along the wire arcs, the waist points are placed back at
                ' BustRadius from the dart point.
                Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

                LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            End If

            ' The arc mid points are rebuilt from the final ends, 0.25 along and 0.1 lower in Y,
            ' before the wire lengths are stored.
            Locate(WaistLeft, LFSSMid, 0.25, MidLtWireCurve)
            MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1#
            Locate(WaistRight, CFLowerMid, 0.25, MidRtWireCurve)
            MidRtWireCurve.Y = MidRtWireCurve.Y - 0.1#
            RtWireCurveLength = LENGTHOFARC(CFLowerMid, MidRtWireCurve, WaistRight)
            LtWireCurveLength = LENGTHOFARC(LFSSMid, MidLtWireCurve, WaistLeft)

            DrawBraCenterPiece()
        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod()
            Dim strProcName As String = st.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    Friend Sub DrawBraCenterPiece()
        Dim dAngle As Double = 0, dLen As Double = 0
    End Sub
    Friend Sub DrawBraUpperCup()
        Dim dAngle As Double = 0

        LegLength = LINELENGTH(FUDartPoint, CfTop)
        ' CfTop and CFUpperMid each turn by -ShoulderDartAngle about the dart point and keep their
        ' own leg lengths.
        LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)
        LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
        LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)
        LegLength = LINELENGTH(CFUpperMid, FUDartPoint)

        CfTop.X = CFUpperMid.X
        Locate(CFUpperMid, CfTop, udtSetting.BraCfHeight, CfTop)
        AddLineBP(CFUpperMid, CfTop)

        Dim dpPtSH As Point2d
        dpPtSH.X = ShoulderLeft.X + udtSetting.FStrapOffset
        dpPtSH.Y = ShoulderLeft.Y
        FindInt(UFSSMid, CFUpperMid, FUDartPoint, dpPtSH, Int1)
        Locate(Int1, FUDartPoint, -udtSetting.BraHeight, dpPtSH)

        Locate(FUDartPoint, CFUpperMid, dAngle, MidBustCurve)
        ' This arc length is the seam the lower cup must match, and DrawBraLowerCupHorizontal
        ' reads it from dBraCupSeamLen.
        dBraCupSeamLen = LENGTHOFARC(CFUpperMid, MidBustCurve, UFSSMid)
    End Sub
    Friend Sub DrawBraUpperCupNursingStyle()
        Dim dAngle As Double = 0
        LegLength = LINELENGTH(FUDartPoint, CfTop)
        LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)
        LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
        LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)
        LegLength = LINELENGTH(CFUpperMid, FUDartPoint)

        Dim dpPtSH As Point2d
        dpPtSH.X = ShoulderLeft.X + udtSetting.FStrapOffset
        dpPtSH.Y = ShoulderLeft.Y
        FindInt(UFSSMid, CFUpperMid, FUDartPoint, dpPtSH, Int1)
        Locate(Int1, FUDartPoint, -udtSetting.BraHeight, dpPtSH)

        ' Strap width grows by the stretch factor; e.g. width 0.5 and BraStretchReduction0 0.1
        ' give 0.55, and half of that offsets P0 from the strap point.
        dStrapWidthAdj = udtSetting.StrapWidth + (udtSetting.StrapWidth * udtSetting.BraStretchReduction0)
        Locate(dpPtSH, FUDartPoint, dStrapWidthAdj / 2, P0)
        LinePt(dpPtSH, P0, dStrapWidthAdj / 2, gdRAngle, P0)
        Locate(P0, dpPtSH, dStrapWidthAdj, P1)
        ' P2 and P3 are local and hide the module fields of the same names, while P0, P1, P4 and
        ' P5 here overwrite shared fields.
        Dim P2 As Point2d
        Locate(P0, P1, udtSetting.StrapWidth * 2, P2)
        Dim P3 As Point2d
        Locate(P1, P0, udtSetting.StrapWidth * 2, P3)
        LinePt(P0, P2, udtSetting.StrapWidth * 2, -gdRAngle, P2)
        LinePt(P1, P3, udtSetting.StrapWidth * 2, gdRAngle, P3)
        P3.Y += 0.2
        CfTop.X = CFUpperMid.X
        Dim dpMidCf As Point2d
        LocateMid(CFUpperMid, CfTop, dpMidCf)
        AddLineBP(dpMidCf, CFUpperMid)
        ' Each arc's middle point is taken 0.25 along the chord and moved 0.1 in Y, so the three
        ' points are not in line.
        Locate(dpMidCf, P0, 0.25, P4)
        P4.Y -= 0.1
        Dim dpMidSS As Point2d, dpP2 As Point2d
        LocatePtArc(P2, P4, dpMidCf, 0.375, dpP2)
        AddArcBP(dpMidCf, P4, dpP2)
        LocateMid(FSSMid, FSSTop, dpMidSS)
        Locate(dpMidSS, P1, 0.25, P5)
        P5.Y -= 0.1
        Dim dpP3 As Point2d
        LocatePtArc(P3, P5, dpMidSS, 0.375, dpP3)
        ' dpP3 is placed again from dpP2 at StrapWidth - 0.1, which fixes the strap's lower edge;
        ' e.g. 0.4 for a 0.5 strap.
        Locate(dpP2, dpP3, udtSetting.StrapWidth - 0.1, dpP3)
        AddArcBP(dpMidSS, P5, dpP3)
        AddLineBP(dpP2, dpP3)

        Locate(FUDartPoint, CFUpperMid, dAngle, MidBustCurve)
        AddArcBP(CFUpperMid, MidBustCurve, UFSSMid)
        AddLineBP(UFSSMid, dpMidSS)

        AddLineBP(CFUpperMid, CfTop)
        AddLineBP(P2, P3)
        Locate(CfTop, P0, 0.25, P0)
        P0.Y -= 0.1
        AddArcBP(CfTop, P0, P2)
        Locate(FSSTop, P1, 0.25, P1)
        P1.Y -= 0.1
        AddArcBP(FSSTop, P1, P3)
        Locate(UFSSMid, CFUpperMid, 0.25, P4)
        P4.Y += 0.1
        AddArcBP(UFSSMid, P4, CFUpperMid)
        AddLineBP(UFSSMid, FSSTop)
    End Sub
    Friend Sub DrawBraLowerCupHorizontal()
        Dim dAngle As Double = 0

        WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)
        LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
        ' A trial turn into P0 picks the direction: if -WaistDartAngle lands above the dart
        ' height, CFLowerMid turns by +WaistDartAngle instead.
        LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, P0)
        If P0.Y > FUDartPoint.Y Then
            LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
        Else
            LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)
        End If

        Locate(FUDartPoint, CFLowerMid, dAngle, MidRtBustCurve)
        ' CFLowerMid is placed along the lower bust arc using dBraCupSeamLen, so the lower cup
        ' depends on the last DrawBraUpperCup call.
        LocatePtArc(LFSSMid, MidRtBustCurve, CFLowerMid, dBraCupSeamLen, CFLowerMid)

        AddArcBP(LFSSMid, MidRtBustCurve, CFLowerMid)
        AddArcBP(LFSSMid, WaistLeft, CFLowerMid)
    End Sub
    Friend Sub LowerBraCupHorizontalTwoPc()

        Dim dAngle As Double = 0

        WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)
        LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
        LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, P0)
        If P0.Y > FUDartPoint.Y Then
            LinePt(FUDartPoint, CFLowerMid, LegLength, WaistDartAngle, CFLowerMid)
        Else
            LinePt(FUDartPoint, CFLowerMid, LegLength, -WaistDartAngle, CFLowerMid)
        End If

        Dim dpBustPt As Point2d
        Locate(FUDartPoint, CFLowerMid, dAngle, dpBustPt)
        LocatePtArc(LFSSMid, dpBustPt, CFLowerMid, 0.25, MidLtBustCurve)
        LocatePtArc(CFLowerMid, dpBustPt, LFSSMid, 0.25, MidRtBustCurve)
        LocatePtArc(LFSSMid, WaistLeft, CFLowerMid, 0.25, LtWireCurve)
        LocatePtArc(CFLowerMid, WaistLeft, LFSSMid, 0.25, RtWireCurve)

        AddArcBP(LFSSMid, MidLtBustCurve, dpBustPt)
        AddArcBP(LFSSMid, LtWireCurve, WaistLeft)
        ' Both arcs from the bust point to WaistLeft use the midpoint of the same chord, shifted
        ' +0.2 and -0.2 in X, so the two pieces get separate curved edges; P0 is overwritten for
        ' each.
        LocateMid(dpBustPt, WaistLeft, P0) : P0.X += 0.2
        AddArcBP(dpBustPt, P0, WaistLeft)
        AddArcBP(CFLowerMid, MidRtBustCurve, dpBustPt)
        AddArcBP(CFLowerMid, RtWireCurve, WaistLeft)
        LocateMid(dpBustPt, WaistLeft, P0) : P0.X -= 0.2
        AddArcBP(dpBustPt, P0, WaistLeft)

    End Sub
    Friend Sub ShapeTemplate()

    End Sub
End Module
